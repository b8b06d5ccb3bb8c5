Imports Calrador.Common.DataTypes.mTypeEVBEVIODate

''' <summary>
''' Checks that the date wrapper treats unparsable text, DBNull and Date.MinValue alike as null, and
''' that its display text and database value both follow from the one stored date.
''' </summary>
Public Class EVBEVIODateTests

    <Fact>
    Public Sub EmptyOrInvalidDateIsNullAndGoesToDbAsDBNull()
        Dim oDate As New EVBEVIODate
        oDate.Value = "2014-10-31 23:59:00"
        Assert.False(oDate.IsNull)
        ' Value(True) gives day.month.year with the time, whatever form the input took.
        Assert.Equal("31.10.2014 23:59:00", oDate.Value(True))
        Assert.Equal(New Date(2014, 10, 31, 23, 59, 0), oDate.DBValue)

        oDate.Value = "kein Datum"
        Assert.True(oDate.IsNull)
        Assert.Equal("", oDate.Value)
        Assert.Equal("", oDate.Value(True))
        Assert.Equal(DBNull.Value, oDate.DBValue)

        oDate.DBValue = New Date(2020, 1, 2)
        Assert.False(oDate.IsNull)
        ' DBNull and the empty date (MinValue) both count as null.
        oDate.DBValue = DBNull.Value
        Assert.True(oDate.IsNull)
        oDate.DBValue = New Date(2020, 1, 2)
        oDate.DBValue = Date.MinValue
        Assert.True(oDate.IsNull)
    End Sub

End Class
