Imports System.Reflection

<Collection("Program")>
Public Class DatenbankTests

    <Fact>
    Public Sub UpdateDatabase_ASecondRunChangesNothing()
        Dim sColumns As String = "SELECT Table_Name, Column_Name, Data_Type, Character_Maximum_Length FROM Information_Schema.Columns ORDER BY Table_Name, Column_Name"
        Dim oBefore As List(Of String) = Nothing, oAfter As List(Of String) = Nothing
        Dim oModal As List(Of String) = RunMain(
            Sub(oMain)
                oBefore = Zeilen(sColumns)
                GetType(frmMain).GetMethod("UpdateDatabase", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oMain, Nothing)
                oAfter = Zeilen(sColumns)
            End Sub)

        Assert.Empty(oModal)
        Assert.Contains(oBefore, Function(s) s.StartsWith("EVBEVIOWaHaWTBuch|WTBuch|", StringComparison.OrdinalIgnoreCase))
        Assert.Equal(oBefore, oAfter)
    End Sub

    <Fact>
    Public Sub TableAdapter_FillsInsertsUpdatesAndDeletesARow()
        RunMain(Sub(oMain)
                               End Sub)
        Dim oAdapter As New dsIxsaTorMunitionsbuchTableAdapters.EVBEVIOWaHaMunitionsbuchTableAdapter()
        Dim oTable As dsIxsaTorMunitionsbuch.EVBEVIOWaHaMunitionsbuchDataTable = oAdapter.GetData()
        Dim oRow = oTable.NewEVBEVIOWaHaMunitionsbuchRow()
        oRow.Buch = "DB1" : oRow.LfdNr = 1 : oRow.Munitionsbezeichnung = "9 mm Luger" : oRow.Buchungsmenge = 50D
        oRow.Buchungsdatum = New Date(2026, 3, 1) : oRow.Straße = "Hauptstraße 1"
        oTable.AddEVBEVIOWaHaMunitionsbuchRow(oRow)
        Assert.Equal(1, oAdapter.Update(oTable))

        oTable = oAdapter.GetData()
        oRow = oTable.Single(Function(r) r.Buch = "DB1")
        Assert.Equal(50D, oRow.Buchungsmenge)
        Assert.Equal("Hauptstraße 1", oRow.Straße)
        oRow.Buchungsmenge = 20D
        Assert.Equal(1, oAdapter.Update(oTable))
        Assert.Equal(20D, oAdapter.GetData().Single(Function(r) r.Buch = "DB1").Buchungsmenge)

        oTable.Single(Function(r) r.Buch = "DB1").Delete()
        Assert.Equal(1, oAdapter.Update(oTable))
        Assert.DoesNotContain(oAdapter.GetData(), Function(r) r.Buch = "DB1")
    End Sub

End Class
