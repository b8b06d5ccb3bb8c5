Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Runs a book window as frmMain opens it, for the ammunition and powder book tests.
''' </summary>
Friend Module BuchRunner

    ''' <summary>
    ''' Starts frmMain (trial, database update) on a UI thread, makes the books psBuecher ("Buch|Buchart") in the book
    ''' management, opens the book window through pOpen and runs pAction on it once it shows. Dialogs of a type in
    ''' poDialogs are answered by their action; every other modal window (message boxes, print previews) is recorded
    ''' as "caption: text" and closed. Returns what was recorded.
    ''' </summary>
    Friend Function RunBuch(Of T As Form)(psBuecher As String(), pOpen As Action(Of frmMain), pAction As Action(Of T), Optional poDialogs As Dictionary(Of Type, Action(Of Form)) = Nothing) As List(Of String)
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
                                If TypeOf oForm Is T Then
                                    ' From the message loop, so this timer answers the dialogs the action opens.
                                    oForm.BeginInvoke(Sub()
                                                          Try
                                                              pAction(CType(oForm, T))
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
                                                        oBuecher.txtBuch.EditValue = sBuch.Split("|"c)(0)
                                                        oBuecher.txtBezeichnung.EditValue = sBuch.Replace("|", " ")
                                                        oBuecher.cboBuchart.EditValue = sBuch.Split("|"c)(1)
                                                        oBuecher.dteEroeffnungsdatum.EditValue = New Date(2026, 1, 1)
                                                        oBuecher.cmdSave.PerformClick()
                                                    End Using
                                                Next
                                                oBoxes.Clear()
                                                pOpen(oMain)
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

    ''' <summary>The rows of psSQL, each as its values joined by "|".</summary>
    Friend Function BuchZeilen(psSQL As String) As List(Of String)
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        Dim oTable As DataTable = oSQLData.GetDataTable(psSQL, "Zeilen")
        oSQLData.CloseDatabaseConnection()
        Return oTable.AsEnumerable().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(o) If(TypeOf o Is Date, CDate(o).ToString("dd.MM.yyyy"), Convert.ToString(o, CultureInfo.InvariantCulture))))).ToList()
    End Function

End Module

''' <summary>
''' The ammunition book as frmMain opens it (F3), on books made in the book management.
''' </summary>
<Collection("Program")>
Public Class MunitionsbuchTests

    Private Shared Sub Buchung(poFrm As frmMunitionsbuch, psArt As String, pnMenge As Decimal, psNachname As String)
        poFrm.cmdNew.PerformClick()
        poFrm.cboBuchungsart.EditValue = psArt
        poFrm.txtMunitionsbezeichnung.EditValue = "9 mm Luger"
        poFrm.ceBuchungsmenge.EditValue = pnMenge
        poFrm.dteBuchungsdatum.EditValue = New Date(2026, 3, 2)
        poFrm.txtNachname.EditValue = psNachname
        poFrm.txtGeburtsort.EditValue = "Ulm"
        poFrm.cmdSave.PerformClick()
    End Sub

    <Fact>
    Public Sub ReceiptSaleEditPrintAndClose()
        Dim oBoxes = RunBuch(Of frmMunitionsbuch)({"MU1|Munitionsbuch"}, Sub(m) m.Munitionsbuch.PerformClick(),
            Sub(f)
                f.lueBuch.EditValue = "MU1"
                Buchung(f, "Eingang", 1000D, "Geco")
                Buchung(f, "Ausgang", 50D, "Maier")
                ' The receipt is corrected: the change is logged.
                f.GridView.FocusedRowHandle = 0
                f.ceBuchungsmenge.EditValue = 1200D
                f.cmdSave.PerformClick()
                f.BarButtonItemPrintMunitionsbuch.PerformClick()
                f.BarButtonItemMunitionsbuchabschluss.PerformClick()
            End Sub,
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmMunitionsbuchabschluss), Sub(d) CType(d, frmMunitionsbuchabschluss).cmdOK.PerformClick()}})

        Assert.Equal({"Druckvorschau - rptMunitionsbuch",
                      "Buchabschluss erfolgreich durchgeführt!: Munitionsbuch 'MU1 wurde erfolgreich abgeschlossen!"}, oBoxes)
        Assert.Equal({"1|Eingang|1200.0000|Geco|Ulm", "2|Ausgang|50.0000|Maier|Ulm"},
                     BuchZeilen("SELECT LfdNr, Buchungsart, Buchungsmenge, Nachname, Geburtsort FROM EVBEVIOWaHaMunitionsbuch WHERE Buch = 'MU1' ORDER BY LfdNr"))
        Assert.Contains("Änderung an: 'Buchungsmenge' - Vorheriger Wert: 1000", BuchZeilen("SELECT Protokoll FROM EVBEVIOWaHaMunitionsbuch WHERE Buch = 'MU1' AND LfdNr = 1").Single())
        Assert.Equal({"True"}, BuchZeilen("SELECT Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buch = 'MU1'"))
    End Sub

    <Fact>
    Public Sub MissingDesignationOrQuantity_IsRefusedAndACancelledClosingLeavesTheBookOpen()
        Dim oBoxes = RunBuch(Of frmMunitionsbuch)({"MU2|Munitionsbuch"}, Sub(m) m.Munitionsbuch.PerformClick(),
            Sub(f)
                f.lueBuch.EditValue = "MU2"
                f.cmdSave.PerformClick()
                f.txtMunitionsbezeichnung.EditValue = ".22 lfB"
                f.ceBuchungsmenge.EditValue = 0D
                f.cmdSave.PerformClick()
                f.BarButtonItemPrintMunitionsbuch.PerformClick()
                f.BarButtonItemMunitionsbuchabschluss.PerformClick()
            End Sub,
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmMunitionsbuchabschluss), Sub(d) CType(d, frmMunitionsbuchabschluss).cmdAbort.PerformClick()}})

        Assert.Equal({"Eingabeprüfung: Register: 'Munitionsdaten' - Bitte geben Sie eine Munitionsbezeichnung ein!",
                      "Eingabeprüfung: Register: 'Munitionsdaten' - Bitte geben Sie eine gültige Buchungsmenge ein!",
                      "Keine Einträge vorhanden: Dieses Munitionsbuch enthält aktuell keine Einträge und kann daher nicht gedruckt werden!"}, oBoxes)
        Assert.Empty(BuchZeilen("SELECT LfdNr FROM EVBEVIOWaHaMunitionsbuch WHERE Buch = 'MU2'"))
        Assert.Equal({"False"}, BuchZeilen("SELECT Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buch = 'MU2'"))
    End Sub

End Class
