Imports System.Globalization

<Collection("Program")>
Public Class WaffenbuchTests

    ''' <summary>
    ''' Starts the program's main window (trial, database update) on a UI thread and runs pAction once it is shown.
    ''' Dialogs whose type is in poDialogs are answered by their action; every other modal window (message boxes,
    ''' print previews) is recorded with its text and closed. Returns what was recorded.
    ''' </summary>
    Private Shared Function RunInProgram(pAction As Action(Of List(Of String)), Optional poDialogs As Dictionary(Of Type, Action(Of Form)) = Nothing) As List(Of String)
        Dim oBoxes As New List(Of String)
        Dim oError As Exception = Nothing
        Dim oUi As New Thread(
            Sub()
                Settings.Default.LICENSE_Datestring = Date.Now.ToString("dd.MM.yyyy")
                Using oTimer As New Windows.Forms.Timer With {.Interval = 200}
                    AddHandler oTimer.Tick, Sub()
                                                Dim oDialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso poDialogs IsNot Nothing AndAlso poDialogs.ContainsKey(f.GetType()))
                                                If oDialog IsNot Nothing Then poDialogs(oDialog.GetType())(oDialog) Else ProgramFixture.CloseModalWindows(oBoxes)
                                            End Sub
                    oTimer.Start()
                    Dim oMain As New frmMain()
                    AddHandler oMain.Shown, Sub()
                                                Try
                                                    pAction(oBoxes)
                                                Catch ex As Exception
                                                    oError = ex
                                                End Try
                                                oMain.Close()
                                            End Sub
                    Application.Run(oMain)
                End Using
            End Sub) With {.CurrentCulture = New CultureInfo("de-DE")}
        oUi.SetApartmentState(ApartmentState.STA)
        oUi.Start()
        Assert.True(oUi.Join(TimeSpan.FromMinutes(3)), "the program did not finish")
        If oError IsNot Nothing Then Throw New Exception("error on the UI thread", oError)
        Return oBoxes
    End Function

    ''' <summary>A weapons book made through the book management, as the user makes one.</summary>
    Private Shared Sub NeuesWaffenbuch(psBuch As String, pdEroeffnung As Date)
        Using oFrm As New frmBuchverwaltung()
            oFrm.Show()
            Application.DoEvents()
            oFrm.txtBuch.EditValue = psBuch
            oFrm.txtBezeichnung.EditValue = "Waffenbuch " & psBuch
            oFrm.cboBuchart.EditValue = "Waffenbuch"
            oFrm.dteEroeffnungsdatum.EditValue = pdEroeffnung
            oFrm.cmdSave.PerformClick()
            oFrm.Close()
        End Using
    End Sub

    ''' <summary>The weapons book as frmMain opens it (F2), on the book psBuch.</summary>
    Private Shared Function OpenWaffenbuch(psBuch As String) As frmWaffenbuch
        Dim oFrm As New frmWaffenbuch()
        oFrm.Show()
        Application.DoEvents()
        oFrm.lueBuch.EditValue = psBuch
        Return oFrm
    End Function

    Private Shared Function Eintraege(psBuch As String) As DataTable
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        Dim oTable As DataTable = oSQLData.GetDataTable("SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & psBuch & "' ORDER BY LfdNr", "Eintraege")
        oSQLData.CloseDatabaseConnection()
        Return oTable
    End Function

    <Fact>
    Public Sub ReceiptSaleEditPrintCopyAndTakeOver()
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmAdressauswahl), Sub(f)
                                             Dim oAuswahl = CType(f, frmAdressauswahl)
                                             oAuswahl.GridView.FocusedRowHandle = 0
                                             oAuswahl.cmdOK.PerformClick()
                                         End Sub},
            {GetType(frmDatensatzKopieren), Sub(f)
                                                Dim oKopie = CType(f, frmDatensatzKopieren)
                                                oKopie.txtAnzahl.EditValue = 2
                                                oKopie.chkAutoNummernvergabe.Checked = True
                                                oKopie.txtSeriennummer.EditValue = "K-"
                                                oKopie.txtStartnummer.EditValue = 5
                                                oKopie.cmdOK.PerformClick()
                                            End Sub},
            {GetType(frmWaffenbuchuebernahme), Sub(f)
                                                   Dim oUebernahme = CType(f, frmWaffenbuchuebernahme)
                                                   oUebernahme.lueBuch.EditValue = "WBT2"
                                                   oUebernahme.cmdOK.PerformClick()
                                               End Sub}}
        Dim sProtokoll As String = Nothing
        Dim oBoxes = RunInProgram(
            Sub(oRecorded)
                NeuesWaffenbuch("WBT1", New Date(2026, 1, 1))
                NeuesWaffenbuch("WBT2", New Date(2026, 1, 1))
                oRecorded.Clear()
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
                    oFrm.cmdEingangsadresseSpeichern.PerformClick()
                    ' Sale to that address, then an edit of the number.
                    oFrm.TabbedGroupWaffenbuch.SelectedTabPage = oFrm.tabAusgangsdaten
                    oFrm.dteAusgangsdatum.EditValue = New Date(2026, 4, 3)
                    oFrm.cmdAusgangsadresse.PerformClick()
                    oFrm.txtWaffennummer.EditValue = "P1-0816"
                    oFrm.cmdSave.PerformClick()
                    sProtokoll = oFrm.txtProtokoll.Text
                    oFrm.BarButtonItemPrintWaffenbuch.PerformClick()
                    oFrm.BarButtonItemWaffenbegleitscheinAusgang.PerformClick()
                    oFrm.BarButtonItemPrintBehoerdenmeldung.PerformClick()
                    oFrm.BarButtonItemDatensatzKopieren.PerformClick()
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
        Assert.Equal({"2 K-5", "3 K-6"}, oBuch1)
        Dim oUebernommen As DataRow = Eintraege("WBT2").Rows.Cast(Of DataRow)().Single()
        Assert.Equal(1, CInt(oUebernommen("LfdNr")))
        Assert.Equal("P1-0816", oUebernommen("Waffennummer"))
        Assert.Equal(New Date(2026, 4, 3), oUebernommen("Ausgangsdatum"))
        Assert.Equal("Jagd Huber", oUebernommen("Erwerber_Firma"))
    End Sub

    <Fact>
    Public Sub EntryWithoutName_ShowsTheProgramsMessageAndIsNotSaved()
        Dim oBoxes = RunInProgram(
            Sub(oRecorded)
                NeuesWaffenbuch("WBT3", New Date(2026, 1, 1))
                oRecorded.Clear()
                Using oFrm = OpenWaffenbuch("WBT3")
                    oFrm.cmdNew.PerformClick()
                    oFrm.txtWaffennummer.EditValue = "X-1"
                    oFrm.cmdSave.PerformClick()
                End Using
            End Sub)

        Assert.Equal({"Eingabeprüfung: Register: 'Waffendaten' - Bitte geben Sie eine Waffenbezeichnung ein!"}, oBoxes)
        Assert.Equal(0, Eintraege("WBT3").Rows.Count)
    End Sub

    <Fact>
    Public Sub SaleBeforeTheBooksOpening_IsRefusedAndTheEscortNoteNeedsASaleDate()
        Dim oBoxes = RunInProgram(
            Sub(oRecorded)
                NeuesWaffenbuch("WBT4", New Date(2026, 6, 1))
                oRecorded.Clear()
                Using oFrm = OpenWaffenbuch("WBT4")
                    oFrm.cmdNew.PerformClick()
                    oFrm.txtWaffenbezeichnung.EditValue = "Flinte F"
                    oFrm.txtWaffennummer.EditValue = "F-1"
                    oFrm.dteAusgangsdatum.EditValue = New Date(2026, 5, 31)
                    oFrm.cmdSave.PerformClick()
                    oFrm.dteAusgangsdatum.EditValue = Nothing
                    oFrm.cmdSave.PerformClick()
                    oFrm.BarButtonItemWaffenbegleitscheinAusgang.PerformClick()
                End Using
            End Sub)

        Assert.Equal({"Eingabeprüfung: Register: 'Ausgangsdaten' - Das Ausgangsdatum darf nicht vor dem Eröffnungsdatum des Waffenbuchs liegen!",
                      "Nicht gespeicherter Datensatz!: Bei ausgehenden Waffenbegleitscheinen müssen Ausgangsdaten gesetzt sein!"}, oBoxes)
        Assert.Equal(DBNull.Value, Eintraege("WBT4").Rows.Cast(Of DataRow)().Single()("Ausgangsdatum"))
    End Sub

    <Fact>
    Public Sub LeavingTheWeaponTypeOfAStoredEntry_KeepsItsClassification()
        Dim sAnlage1 As String = Nothing
        RunInProgram(
            Sub(oRecorded)
                ' Catalogue and matrix: type 1 allows the types of annex 1 "10" and "11", both of category "A".
                Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
                oSQLData.Command.CommandText = "INSERT INTO XWaffeKatalog (xw_ShortName, xw_Version, xw_Code, xw_CodeName) VALUES " &
                    "('waffentypfeingliederung', '1', '1', 'Typ 1'), ('waffentypanlage1', '1', '10', 'Anlage 10'), " &
                    "('waffentypanlage1', '1', '11', 'Anlage 11'), ('waffenkategorie', '1', 'A', 'Kategorie A'); " &
                    "INSERT INTO XWaffeMatrix (Id, Kategorie, WaffentypAnlage1, WaffentypFeingliederung, Bezeichnung) VALUES (1, 'A', 10, 1, 'W10'), (2, 'A', 11, 1, 'W11')"
                oSQLData.Command.ExecuteNonQuery()
                oSQLData.CloseDatabaseConnection()
                NeuesWaffenbuch("WBT5", New Date(2026, 1, 1))
                Using oFrm = OpenWaffenbuch("WBT5")
                    oFrm.Activate()
                    oFrm.cmdNew.PerformClick()
                    oFrm.txtWaffenbezeichnung.EditValue = "Buechse B"
                    oFrm.txtWaffennummer.EditValue = "B-1"
                    oFrm.lueNWRWaffentypFeingliederung.EditValue = "1"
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
        Assert.Equal("11", Eintraege("WBT5").Rows(0)("NWRwaffentypAnlage1Code"))
    End Sub

End Class
