''' <summary>
''' The weapon parts book as frmMain opens it (F5), on parts books made in the book management: parts in and out,
''' part selection, installing and taking out (transfer), take-over into another book, closing, and the reports.
''' </summary>
<Collection("Program")>
Public Class WaffenteilebuchTests

    ''' <summary>A part received from a supplier, saved as a new entry of the shown book.</summary>
    Private Shared Sub Eingang(poFrm As frmWaffenteilebuch, psBezeichnung As String, psSeriennummer As String)
        poFrm.cmdNeu.PerformClick()
        poFrm.txtBezeichnung.Text = psBezeichnung
        poFrm.txtSeriennummer.Text = psSeriennummer
        poFrm.dteEingangsdatum.EditValue = New Date(2026, 3, 2)
        poFrm.txtUeberlasser_Firma.Text = "Jagd Huber"
        poFrm.cmdSpeichern.PerformClick()
    End Sub

    ''' <summary>Loads the entry with Id pnId, as a click on its row does.</summary>
    Private Shared Sub Zeile(poView As DevExpress.XtraGrid.Views.Grid.GridView, pnId As Integer)
        poView.FocusedRowHandle = Programm.Zeile(poView, "Id", pnId)
        Application.DoEvents()
    End Sub

    Private Shared Function Teile(psWhere As String) As List(Of String)
        Return Zeilen("SELECT WTBuch, Id, WaBuch, LfdNr, Seriennummer FROM EVBEVIOWaHaWTBuch WHERE " & psWhere & " ORDER BY Id", " ")
    End Function

    <Fact>
    Public Sub PartsInAndOut_InstallTakeOverPrintAndClose()
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmWaffenteilauswahl), Sub(f)
                                                 Dim oAuswahl = CType(f, frmWaffenteilauswahl)
                                                 oAuswahl.lueBuch.EditValue = "WTT1"
                                                 Zeile(oAuswahl.GridView, 2)
                                                 oAuswahl.cmdOK.PerformClick()
                                             End Sub},
            {GetType(frmWaffenteiltransfer), Sub(f)
                                                  CType(f, frmWaffenteiltransfer).lueBuch.EditValue = "WTT2"
                                                  CType(f, frmWaffenteiltransfer).cmdOk.PerformClick()
                                              End Sub},
            {GetType(frmWaffenteilebuchuebernahme), Sub(f)
                                                         CType(f, frmWaffenteilebuchuebernahme).lueBuch.EditValue = "WTT2"
                                                         CType(f, frmWaffenteilebuchuebernahme).cmdOK.PerformClick()
                                                     End Sub},
            {GetType(frmWaffenteilebuchabschluss), Sub(f)
                                                        CType(f, frmWaffenteilebuchabschluss).lueBuch.EditValue = "WTT3"
                                                        CType(f, frmWaffenteilebuchabschluss).cmdOK.PerformClick()
                                                    End Sub}}
        Dim oBoxes = RunBuch(Of frmWaffenteilebuch)({"WTT1|Waffenteilebuch", "WTT2|Waffenteilebuch", "WTT3|Waffenteilebuch"}, Sub(m) m.cmdTeileverwaltung.PerformClick(),
            Sub(oFrm)
                oFrm.lueBuch.EditValue = "WTT1"
                Eingang(oFrm, "Gehäuse", "G-1")
                Eingang(oFrm, "Lauf", "L-1")
                Eingang(oFrm, "Verschluss", "V-1")
                Eingang(oFrm, "Schaft", "S-1")
                ' The Verschluss is sold.
                Zeile(oFrm.GridViewWTBuch, 3)
                oFrm.dteAusgangsdatum.EditValue = New Date(2026, 5, 4)
                oFrm.txtErwerber_Nachname.Text = "Maier"
                oFrm.cmdSpeichern.PerformClick()
                oFrm.BarButtonItemWTBegleitscheinAusgang.PerformClick()
                ' The Lauf is installed into the Gehäuse, which is then taken over into WTT2 with it.
                Zeile(oFrm.GridViewWTBuch, 1)
                oFrm.TabbedGroupWTBuch.SelectedTabPage = oFrm.tabUnterWT
                oFrm.cmdWTHinzufuegen.PerformClick()
                Zeile(oFrm.GridViewWTBuch, 1)
                oFrm.BarButtonItemWaffenteilUebernehmen.PerformClick()
                ' In WTT2 the Lauf is taken out of the Gehäuse again and booked into WTT2.
                oFrm.lueBuch.EditValue = "WTT2"
                Zeile(oFrm.GridViewWTBuch, 1)
                oFrm.TabbedGroupWTBuch.SelectedTabPage = oFrm.tabUnterWT
                oFrm.GridViewWaffenteile.FocusedRowHandle = 0
                oFrm.cmdWaffenteilEntfernen.PerformClick()
                oFrm.lueBuch.EditValue = "WTT1"
                oFrm.BarButtonItemWaffenteilebuchDrucken.PerformClick()
                oFrm.BarButtonItemBuchAbschließen.PerformClick()
            End Sub, oDialogs)

        Assert.Equal({"Druckvorschau - rptWTBegleitschein",
                      "Übernahme erfolgreich durchgeführt!: Das Waffenteil wurde erfolgreich eingebaut!",
                      "Waffenteil nachmelden: Sie haben ein unregistriertes Waffenteil eingebaut. Möchten Sie dieses nun ans NWR nachmelden?",
                      "Übernahme erfolgreich durchgeführt!: Das Waffenteil wurde erfolgreich in Waffenteilebuch 'WTT2' übernommen!",
                      "Übernahme erfolgreich durchgeführt!: Das Waffentei wurde erfolgreich aus dem übergeordneten Waffenteil ausgebaut!",
                      "Waffenteil entfernen: Möchten Sie die Waffenteilentnahme gleich an das NWR melden?",
                      "Druckvorschau - rptWTBuch",
                      "Übernahme erfolgreich durchgeführt!: Waffenteilebuch 'WTT1' wurde erfolgreich in Waffenbuch 'WTT3' übernommen!"}, oBoxes)
        ' The Lauf can be taken out in WTT2 only because it followed the Gehäuse to its new book and number.
        Assert.Equal({"WTT2 1  0 G-1", "WTT2 2  0 L-1"}, Teile("WTBuch = 'WTT2'"))
        ' Only the part still held is carried into WTT3; the sold Verschluss and the installed Lauf stay behind.
        Assert.Equal({"WTT3 1  0 S-1"}, Teile("WTBuch = 'WTT3'"))
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        Assert.Equal(1, oSQLData.GetIntFromDB("EVBEVIOWaHaBuecher", "COUNT(*)", "Buch = 'WTT1' AND Abgeschlossen = 1"))
        oSQLData.CloseDatabaseConnection()
    End Sub

    <Fact>
    Public Sub EntryWithoutName_OutBeforeOpeningAndClosingInstalledParts_ShowTheProgramsMessages()
        Dim oBoxes = RunBuch(Of frmWaffenteilebuch)({"WTT4|Waffenteilebuch"}, Sub(m) m.cmdTeileverwaltung.PerformClick(),
            Sub(oFrm)
                oFrm.lueBuch.EditValue = "WTT4"
                oFrm.cmdNeu.PerformClick()
                oFrm.txtSeriennummer.Text = "X-1"
                oFrm.cmdSpeichern.PerformClick()
                oFrm.txtBezeichnung.Text = "Lauf"
                oFrm.dteAusgangsdatum.EditValue = New Date(2025, 12, 31)
                oFrm.cmdSpeichern.PerformClick()
                oFrm.lueBuch.EditValue = "Eingebaut"
                oFrm.BarButtonItemBuchAbschließen.PerformClick()
            End Sub)

        Assert.Equal({"Eingabeprüfung: Register: 'Waffenteiledaten' - Bitte geben Sie eine Bezeichnung ein!",
                      "Eingabeprüfung: Register: 'Ausgangsdaten' - Das Ausgangsdatum darf nicht vor dem Eröffnungsdatum des Waffenteilebuchs liegen!",
                      "Gesperrtes Waffenteilebuch!: Das Waffenteilebuch der eingebauten Waffenteile darf nicht abgeschlossen werden!"}, oBoxes)
        Assert.Empty(Teile("WTBuch = 'WTT4'"))
    End Sub

End Class
