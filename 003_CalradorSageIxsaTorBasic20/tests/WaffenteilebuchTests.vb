Imports System.Globalization
Imports System.Reflection

''' <summary>
''' The weapon parts book as frmMain opens it (F5), on parts books made in the book management: parts in and out,
''' part selection, installing and taking out (transfer), take-over into another book, closing, and the reports.
''' </summary>
<Collection("Program")>
Public Class WaffenteilebuchTests

    ''' <summary>
    ''' Starts frmMain (trial, database update) on a UI thread, makes the parts books psBuecher in the book
    ''' management, opens the parts book with F5 and runs pAction on it. Dialogs of a type in poDialogs are answered
    ''' by their action; every other modal window (message boxes, print previews) is recorded with its text and
    ''' closed, so no question is answered with Yes. Returns what was recorded.
    ''' </summary>
    Private Shared Function RunF5(psBuecher As String(), pAction As Action(Of frmWaffenteilebuch), Optional poDialogs As Dictionary(Of Type, Action(Of Form)) = Nothing) As List(Of String)
        Dim oBoxes As New List(Of String)
        Dim oSeen As New HashSet(Of Form)
        Dim oError As Exception = Nothing
        Dim oUi As New Thread(
            Sub()
                Settings.Default.LICENSE_Datestring = Date.Now.ToString("dd.MM.yyyy")
                Using oTimer As New Windows.Forms.Timer With {.Interval = 200}
                    AddHandler oTimer.Tick,
                        Sub()
                            For Each oForm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso oSeen.Add(f)).ToList()
                                If TypeOf oForm Is frmWaffenteilebuch Then
                                    ' Run from the message loop, not inside this tick, so the timer answers the dialogs it opens.
                                    oForm.BeginInvoke(Sub()
                                                          Try
                                                              pAction(CType(oForm, frmWaffenteilebuch))
                                                          Catch ex As Exception
                                                              oError = ex
                                                          End Try
                                                          oForm.Close()
                                                      End Sub)
                                ElseIf poDialogs IsNot Nothing AndAlso poDialogs.ContainsKey(oForm.GetType()) Then
                                    poDialogs(oForm.GetType())(oForm)
                                Else
                                    Dim oText As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                    oBoxes.Add(oForm.Text & If(oText Is Nothing, String.Empty, ": " & CStr(oText.GetValue(oForm))))
                                    oForm.Close()
                                End If
                            Next
                        End Sub
                    oTimer.Start()
                    Dim oMain As New frmMain()
                    AddHandler oMain.Shown, Sub()
                                                For Each sBuch As String In psBuecher
                                                    Using oBuecher As New frmBuchverwaltung()
                                                        oBuecher.Show()
                                                        oBuecher.txtBuch.EditValue = sBuch
                                                        oBuecher.txtBezeichnung.EditValue = "Teilebuch " & sBuch
                                                        oBuecher.cboBuchart.EditValue = "Waffenteilebuch"
                                                        oBuecher.dteEroeffnungsdatum.EditValue = New Date(2026, 1, 1)
                                                        oBuecher.cmdSave.PerformClick()
                                                    End Using
                                                Next
                                                oBoxes.Clear()
                                                oMain.cmdTeileverwaltung.PerformClick()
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
        Dim nHandle As Integer = 0
        Do Until CInt(poView.GetDataRow(nHandle)("Id")) = pnId
            nHandle += 1
        Loop
        poView.FocusedRowHandle = nHandle
        Application.DoEvents()
    End Sub

    Private Shared Function Teile(psWhere As String) As List(Of String)
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        Dim oTable As DataTable = oSQLData.GetDataTable("SELECT WTBuch, Id, WaBuch, LfdNr, Seriennummer FROM EVBEVIOWaHaWTBuch WHERE " & psWhere & " ORDER BY Id", "Teile")
        oSQLData.CloseDatabaseConnection()
        Return oTable.AsEnumerable().Select(Function(r) String.Join(" ", r.ItemArray)).ToList()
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
        Dim oBoxes = RunF5({"WTT1", "WTT2", "WTT3"},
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
        Dim oBoxes = RunF5({"WTT4"},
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
