''' <summary>
''' These tests drive frmWaffenbuch on books created through NeuesBuch. They cover receipt and sale
''' with the address register, the edit log, prints, record copies and take-over into another book.
''' They also cover input checks, a weapon classification that must survive focus changes, and a
''' save that the database refuses. Modal pickers are answered by oDialogs handlers keyed by form
''' type. Results are read straight from EVBEVIOWaHaWaffenbuch through Eintraege. Each test uses its
''' own book names, so rows from one test do not affect another in the shared database.
''' </summary>
<Collection("Program")>
Public Class WaffenbuchTests

    Private Shared Function Eintraege(psBuch As String) As DataTable
        ' Rows are ordered by LfdNr, so the assertions can compare running numbers in sequence.
        Return Tabelle("SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & psBuch & "' ORDER BY LfdNr")
    End Function

    <Fact>
    Public Sub ReceiptSaleEditPrintCopyAndTakeOver()
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmAdressauswahl), Sub(f)
                                             Dim oAuswahl = CType(f, frmAdressauswahl)
                                             ' The address chooser focuses the row whose
                                             ' Firmenname is the supplier stored during the
                                             ' receipt.
                                             oAuswahl.GridView.FocusedRowHandle = Zeile(oAuswahl.GridView, "Firmenname", "Jagd Huber")
                                             oAuswahl.cmdOK.PerformClick()
                                         End Sub},
            {GetType(frmDatensatzKopieren), Sub(f)
                                                Dim oKopie = CType(f, frmDatensatzKopieren)
                                                ' Two copies with automatic numbering, prefix "K-"
                                                ' and start 5, give the Waffennummer values K-5 and
                                                ' K-6.
                                                oKopie.txtAnzahl.EditValue = 2
                                                oKopie.chkAutoNummernvergabe.Checked = True
                                                oKopie.txtSeriennummer.EditValue = "K-"
                                                oKopie.txtStartnummer.EditValue = 5
                                                oKopie.cmdOK.PerformClick()
                                            End Sub},
            {GetType(frmWaffenbuchuebernahme), Sub(f)
                                                   Dim oUebernahme = CType(f, frmWaffenbuchuebernahme)
                                                   ' The take-over target is WBT2, the second book
                                                   ' created in this test.
                                                   oUebernahme.lueBuch.EditValue = "WBT2"
                                                   oUebernahme.cmdOK.PerformClick()
                                               End Sub}}
        Dim sProtokoll As String = Nothing
        Dim oBoxes = RunMain(
            Sub(oMain)
                NeuesBuch("WBT1", "Waffenbuch")
                NeuesBuch("WBT2", "Waffenbuch")
                Using oFrm = OpenWaffenbuch("WBT1")
                    ' Receipt from a supplier, whose address is kept in the address register.
                    oFrm.cmdNew.PerformClick()
                    oFrm.txtWaffenbezeichnung.EditValue = "Pistole P1"
                    oFrm.txtWaffennummer.EditValue = "P1-0815"
                    oFrm.dteEingangsdatum.EditValue = New Date(2026, 3, 2)
                    oFrm.txtUeberlasser_Firma.EditValue = "Jagd Huber"
                    oFrm.txtUeberlasser_Ort.EditValue = "Passau"
                    oFrm.txtMeldebehoerde.Text = "Landratsamt Passau"
                    oFrm.cmdSave.PerformClick()
                    oFrm.TabbedGroupWaffenbuch.SelectedTabPage = oFrm.tabEingangsdaten
                    ' Saving the receipt address puts Jagd Huber into the address register, which
                    ' frmAdressauswahl then offers for the sale.
                    oFrm.cmdEingangsadresseSpeichern.PerformClick()
                    ' Sale to that address, then an edit of the number.
                    oFrm.TabbedGroupWaffenbuch.SelectedTabPage = oFrm.tabAusgangsdaten
                    oFrm.dteAusgangsdatum.EditValue = New Date(2026, 4, 3)
                    ' cmdAusgangsadresse opens frmAdressauswahl, and the handler picks Jagd Huber
                    ' as buyer.
                    oFrm.cmdAusgangsadresse.PerformClick()
                    oFrm.txtWaffennummer.EditValue = "P1-0816"
                    oFrm.cmdSave.PerformClick()
                    ' The log is read right after the second save, which changed the number from
                    ' P1-0815 to P1-0816.
                    sProtokoll = oFrm.txtProtokoll.Text
                    oFrm.BarButtonItemPrintWaffenbuch.PerformClick()
                    oFrm.BarButtonItemWaffenbegleitscheinAusgang.PerformClick()
                    oFrm.BarButtonItemPrintBehoerdenmeldung.PerformClick()
                    oFrm.BarButtonItemDatensatzKopieren.PerformClick()
                    ' Row 0 is the original entry, so the take-over moves it rather than one of
                    ' the copies.
                    oFrm.GridView.FocusedRowHandle = 0
                    oFrm.BarButtonItemWaffeUebernehmen.PerformClick()
                End Using
            End Sub, oDialogs)

        Assert.Equal({"Adresse Speichern: Die Adresse wurde gespeichert",
                      "Druckvorschau - rptWaffenbuch", "Druckvorschau - rptWaffenbegleitschein", "Druckvorschau - rptBehoerdenmeldung",
                      "Vorgang erfolgreich!: Es wurden 2 Duplikate des Datensatzes angelegt!",
                      "Übernahme erfolgreich durchgeführt!: Die Waffe wurde erfolgreich in Waffenbuch 'WBT2' übernommen!"}, oBoxes)
        Assert.Contains("Änderung an: 'Waffennummer' - Vorheriger Wert: P1-0815", sProtokoll)
        Dim oBuch1 = Eintraege("WBT1").AsEnumerable().Select(Function(r) r("LfdNr").ToString() & " " & r("Waffennummer").ToString()).ToList()
        ' The original, LfdNr 1, has left WBT1, so only the two copies remain, numbered 2 and 3.
        Assert.Equal({"2 K-5", "3 K-6"}, oBuch1)
        Dim oUebernommen As DataRow = Eintraege("WBT2").Rows.Cast(Of DataRow)().Single()
        ' In WBT2 the moved entry is numbered from 1 and keeps its number, sale date and buyer.
        Assert.Equal(1, CInt(oUebernommen("LfdNr")))
        Assert.Equal("P1-0816", oUebernommen("Waffennummer"))
        Assert.Equal(New Date(2026, 4, 3), oUebernommen("Ausgangsdatum"))
        Assert.Equal("Jagd Huber", oUebernommen("Erwerber_Firma"))
    End Sub

    <Fact>
    Public Sub EntryWithoutName_ShowsTheProgramsMessageAndIsNotSaved()
        Dim oBoxes = RunMain(
            Sub(oMain)
                NeuesBuch("WBT3", "Waffenbuch")
                Using oFrm = OpenWaffenbuch("WBT3")
                    oFrm.cmdNew.PerformClick()
                    oFrm.txtWaffennummer.EditValue = "X-1"
                    oFrm.cmdSave.PerformClick()
                End Using
            End Sub)

        ' Only the validation box appears, because the save stops before writing and the book
        ' stays empty.
        Assert.Equal({"Eingabeprüfung: Register: 'Waffendaten' - Bitte geben Sie eine Waffenbezeichnung ein!"}, oBoxes)
        Assert.Equal(0, Eintraege("WBT3").Rows.Count)
    End Sub

    <Fact>
    Public Sub SaleBeforeTheBooksOpening_IsRefusedAndTheEscortNoteNeedsASaleDate()
        Dim oBoxes = RunMain(
            Sub(oMain)
                ' The book opens one day after the sale date set below, so the first save must be
                ' refused.
                NeuesBuch("WBT4", "Waffenbuch", pdEroeffnung:=New Date(2026, 6, 1))
                Using oFrm = OpenWaffenbuch("WBT4")
                    oFrm.cmdNew.PerformClick()
                    oFrm.txtWaffenbezeichnung.EditValue = "Flinte F"
                    oFrm.txtWaffennummer.EditValue = "F-1"
                    oFrm.dteAusgangsdatum.EditValue = New Date(2026, 5, 31)
                    oFrm.cmdSave.PerformClick()
                    ' With the sale date cleared, the entry is saved, and the escort note
                    ' afterwards finds no sale data.
                    oFrm.dteAusgangsdatum.EditValue = Nothing
                    oFrm.cmdSave.PerformClick()
                    oFrm.BarButtonItemWaffenbegleitscheinAusgang.PerformClick()
                End Using
            End Sub)

        Assert.Equal({"Eingabeprüfung: Register: 'Ausgangsdaten' - Das Ausgangsdatum darf nicht vor dem Eröffnungsdatum des Waffenbuchs liegen!",
                      "Nicht gespeicherter Datensatz!: Bei ausgehenden Waffenbegleitscheinen müssen Ausgangsdaten gesetzt sein!"}, oBoxes)
        ' Exactly one row was stored, and it has no Ausgangsdatum.
        Assert.Equal(DBNull.Value, Eintraege("WBT4").Rows.Cast(Of DataRow)().Single()("Ausgangsdatum"))
    End Sub

    <Fact>
    Public Sub LeavingTheWeaponTypeOfAStoredEntry_KeepsItsClassification()
        Dim sAnlage1 As String = Nothing
        RunMain(
            Sub(oMain)
                ' Catalogue and matrix: type 1 allows the types of annex 1 "10" and "11", both of category "A".
                Exec("INSERT INTO XWaffeKatalog (xw_ShortName, xw_Version, xw_Code, xw_CodeName) VALUES " &
                     "('waffentypfeingliederung', '1', '1', 'Typ 1'), ('waffentypanlage1', '1', '10', 'Anlage 10'), " &
                     "('waffentypanlage1', '1', '11', 'Anlage 11'), ('waffenkategorie', '1', 'A', 'Kategorie A'); " &
                     "INSERT INTO XWaffeMatrix (Id, Kategorie, WaffentypAnlage1, WaffentypFeingliederung, Bezeichnung) VALUES (1, 'A', 10, 1, 'W10'), (2, 'A', 11, 1, 'W11')")
                NeuesBuch("WBT5", "Waffenbuch")
                Using oFrm = OpenWaffenbuch("WBT5")
                    oFrm.Activate()
                    oFrm.cmdNew.PerformClick()
                    oFrm.txtWaffenbezeichnung.EditValue = "Buechse B"
                    oFrm.txtWaffennummer.EditValue = "B-1"
                    oFrm.lueNWRWaffentypFeingliederung.EditValue = "1"
                    ' Focusing the Feingliederung lookup and then txtNwrModellbezeichnung makes
                    ' the lookup lose focus as a user passing through would. Anlage 1 is set only
                    ' afterwards, to 11, one of the two codes the matrix allows for type 1.
                    oFrm.lueNWRWaffentypFeingliederung.Focus()
                    oFrm.txtNwrModellbezeichnung.Focus()
                    oFrm.lueNWRWaffentypAnlage1.EditValue = "11"
                    oFrm.cmdSave.PerformClick()
                    ' The stored entry is loaded again and the user passes through its weapon type.
                    oFrm.GridView.FocusedRowHandle = 0
                    oFrm.lueNWRWaffentypFeingliederung.Focus()
                    oFrm.txtNwrModellbezeichnung.Focus()
                    sAnlage1 = CStr(oFrm.lueNWRWaffentypAnlage1.EditValue)
                End Using
            End Sub)

        Assert.Equal("11", sAnlage1)
        ' The stored column also holds 11.
        Assert.Equal("11", Eintraege("WBT5").Rows(0)("NWRwaffentypAnlage1Code"))
    End Sub

    <Fact>
    Public Sub NewEntryTheDatabaseRefuses_IsSavedOnceWhenCorrected()
        Dim oBoxes = RunMain(
            Sub(oMain)
                NeuesBuch("WBT6", "Waffenbuch")
                Using oFrm = OpenWaffenbuch("WBT6")
                    oFrm.cmdNew.PerformClick()
                    oFrm.txtWaffenbezeichnung.EditValue = "Flinte F"
                    oFrm.txtWaffennummer.EditValue = "F-6"
                    ' A mistyped year, before the range of the database's datetime.
                    oFrm.dteEingangsdatum.EditValue = New Date(1026, 3, 2)
                    ' The first save fails in the database and shows its error. The form must keep
                    ' the entry as new, so that the second save inserts it once.
                    oFrm.cmdSave.PerformClick()
                    oFrm.dteEingangsdatum.EditValue = New Date(2026, 3, 2)
                    oFrm.cmdSave.PerformClick()
                End Using
            End Sub)

        ' Assert.Single proves that only the error box appeared, with nothing shown for the
        ' successful second save.
        Assert.StartsWith("Fehler: Fehler in frmWaffenbuch.SaveEntry(): ", Assert.Single(oBoxes))
        ' Single also proves the failed save left no row behind, so there is no duplicate.
        Assert.Equal(New Date(2026, 3, 2), Eintraege("WBT6").Rows.Cast(Of DataRow)().Single()("Eingangsdatum"))
    End Sub

End Class
