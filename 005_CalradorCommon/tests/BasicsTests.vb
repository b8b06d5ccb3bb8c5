Imports System.Globalization
Imports System.Threading
Imports Calrador.Common.Functions

Public Class BasicsTests

    <Fact>
    Public Sub ConvertToString_BlankAndNullGiveEmpty()
        Assert.Equal("", cBasics.sConvertToString(Nothing))
        Assert.Equal("", cBasics.sConvertToString(DBNull.Value))
        ' A whitespace-only value becomes empty, while other strings keep their spaces, as " a "
        ' shows.
        Assert.Equal("", cBasics.sConvertToString("   "))
        Assert.Equal(" a ", cBasics.sConvertToString(" a "))
        Assert.Equal("42", cBasics.sConvertToString(42))
    End Sub

    <Fact>
    Public Sub ConvertToNumbers_FollowCultureAndFailToNeutralValue()
        Dim oOld As CultureInfo = Thread.CurrentThread.CurrentCulture
        Try
            ' de-DE makes the comma the decimal separator, so "12,5" parses as 12.5. The culture
            ' is restored in Finally because the thread goes on to run other tests.
            Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
            Assert.Equal(12.5D, cBasics.dcConvertToDecimal("12,5"))
            Assert.Equal(0D, cBasics.dcConvertToDecimal(DBNull.Value))
            Assert.Equal(17, cBasics.nConvertToInteger("17"))
            ' Halves round to even.
            Assert.Equal(2, cBasics.nConvertToInteger("2,5"))
            Assert.Equal(0, cBasics.nConvertToInteger("abc"))
            ' Overflow is caught: 0, or the given error value.
            Assert.Equal(0, cBasics.nConvertToInteger("3000000000"))
            Assert.Equal(-1, cBasics.nConvertToInteger("3000000000", -1))
            Assert.Equal(-1, cBasics.nConvertToInteger(Nothing, -1))
            ' A real zero returns 0, not the error value -1.
            Assert.Equal(0, cBasics.nConvertToInteger("0", -1))
            ' The value that overflows Integer above fits in Long.
            Assert.Equal(3000000000L, cBasics.lConvertToLong("3000000000"))
        Finally
            Thread.CurrentThread.CurrentCulture = oOld
        End Try
    End Sub

    <Fact>
    Public Sub RangeFilter_OnlyUpperBoundStillFilters()
        ' With no lower bound, only the upper-bound clause is produced, starting with " and " so
        ' it can be appended to a WHERE clause.
        Assert.Equal(" and Nr <= 20", cBasics.PruefeFeldinhalt("", "20", True, "Nr"))
    End Sub

    <Fact>
    Public Sub SaveFileFromByteArray_OverwritesLongerFile()
        Dim sFile As String = Path.GetTempFileName()
        Try
            Assert.True(cBasics.bSaveFileFromByteArray(sFile, New Byte() {1, 2, 3, 4}))
            ' Writing one byte must truncate the four-byte file, not overwrite only its start.
            Assert.True(cBasics.bSaveFileFromByteArray(sFile, New Byte() {9}))
            Assert.Equal(New Byte() {9}, File.ReadAllBytes(sFile))
        Finally
            File.Delete(sFile)
        End Try
    End Sub

End Class
