Imports System.Reflection
Imports <xmlns="http://schemas.openxmlformats.org/spreadsheetml/2006/main">

''' <summary>
''' "Vorlage speichern" in the import window as each book's "Import aus Datei" opens it: the template of the book
''' type is written to the chosen file, one worksheet whose first row names the columns the import reads, then two example rows.
''' </summary>
<Collection("Program")>
Public Class SchnittstellenimportTests

    <Fact>
    Public Sub VorlageSpeichern_WritesTheTemplateOfEachBookType()
        For Each sBuchart As String In {"Waffenbuch", "Munitionsbuch", "Pulverbuch", "Waffenteilebuch"}
            Dim sDatei As String = Path.Combine(Path.GetTempPath(), "vorlage-" & Guid.NewGuid().ToString("N") & ".xlsx")
            Dim oSpalten As List(Of String) = Nothing
            RunForm(Function() New frmSchnittstellenimport(New clsSchnittstellenargumente With {.Buch = "SI1", .Buchart = sBuchart}),
                    Sub(oForm)
                        oForm.cmdGetBeispiel.PerformClick()
                        ' The columns the import fills from the sheet's columns in turn and then reads by name.
                        Dim oTabelle As DataTable = GetType(frmSchnittstellenimport).GetMethod("SetupImportTable", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oForm, {"ImportTable"})
                        oSpalten = oTabelle.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToList()
                    End Sub, psDatei:=sDatei)

            Using oZip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(sDatei)
                Dim fXml = Function(psTeil As String) XDocument.Load(oZip(psTeil).OpenReader())
                Assert.Single(fXml("xl/workbook.xml")...<sheet>)
                Dim oTexte As List(Of String) = fXml("xl/sharedStrings.xml")...<si>.Select(Function(s) s.Value).ToList()
                Dim oZeilen As List(Of XElement) = fXml("xl/worksheets/sheet1.xml")...<row>.ToList()
                Assert.Equal(oSpalten, oZeilen(0).<c>.Select(Function(c) oTexte(CInt(c.Value))))
                ' The two example rows that the import skips while "Importdatei enthält die Beispielzeilen" is ticked.
                Assert.Equal({"2", "3"}, oZeilen.Skip(1).Select(Function(z) z.@r))
                Assert.All(oZeilen.Skip(1), Sub(z) Assert.NotEmpty(oTexte(CInt(z.<c>.Single(Function(c) c.@r = "A" & z.@r).Value))))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ImportOfAMissingFile_ShowsTheErrorAndLeavesTheDialogOpen()
        Dim bOffen As Boolean
        Dim eErgebnis As DialogResult
        Dim oBoxes = RunForm(Function() New frmSchnittstellenimport(New clsSchnittstellenargumente With {.Buch = "SI2", .Buchart = "Waffenbuch"}),
                             Sub(oForm)
                                 oForm.txtDateiPfad.Text = Path.Combine(Path.GetTempPath(), "fehlt-" & Guid.NewGuid().ToString("N") & ".xlsx")
                                 oForm.cmdOK.PerformClick()
                                 bOffen = Not oForm.IsDisposed AndAlso oForm.Visible
                                 eErgebnis = oForm.DialogResult
                             End Sub)

        Assert.Equal({"Fehler: Fehler in frmSchnittstellenimport.StartImport(): Worksheet konnte nicht ermittelt werden!"}, oBoxes)
        Assert.True(bOffen)
        Assert.NotEqual(DialogResult.OK, eErgebnis)
    End Sub
End Class
