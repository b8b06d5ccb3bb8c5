' Handles printing, grid-layout storage and the menu-bar events of the weapon-parts book form.
' Each menu click goes to a handler that calls one worker method inside its own Try/Catch, so an
' error shows up as a message box naming that handler or method. The three single-entry reports
' share the same guards on the form state _bNew and _oRow: an unsaved new record is refused first,
' then a missing loaded row, and only then is a report built for that row's Id and shown in a
' modal preview. Grid layouts are kept as two XML files in the application folder, written by
' SaveGridLayout and read back by LoadGridLayout.
Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports System.Data.OleDb
Imports Calrador.Common.Functions
Imports ISS.Tools.LicenseManager
Imports DevExpress.XtraGrid.Columns
Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Membervariablen"

#End Region

#Region "Methoden"

    ''' <summary>
    ''' Shows the report for the loaded entry only; the report gets the form's whole book table and
    ''' is narrowed to one record by a filter on the row's Id.
    ''' </summary>
    Private Function PrintEntry() As Boolean
        Try
            ' An unsaved new record is refused before the row check, so the message about saving
            ' wins even when _oRow is also set.
            If _bNew Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie den Waffenteilebucheintrag drucken können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                If _oRow Is Nothing Then
                    Call MessageBox.Show("Sie müssen erst einen Eintrag aus dem Waffenteilebuch laden bevor Sie den Waffenteilebucheintrag drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    Dim oReportTool As ReportPrintTool
                    ' The report is built over _atbWTBuch.Table, the data the form already holds,
                    ' so no query runs here.
                    Dim oReport As New rptWTBuch(_atbWTBuch.Table)

                    oReport.SetReportFilter(sConvertToString(_oRow.Item("Id")))
                    oReportTool = New ReportPrintTool(oReport, False)
                    ' The preview is modal, so the disposal below runs only after the user has
                    ' closed it; the tool is disposed before the report it wraps.
                    oReportTool.ShowPreviewDialog()
                    oReportTool.Dispose()
                    oReport.Dispose()
                    oReport = Nothing
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.PrintEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Prints the book grid through its own print preview; paper size, orientation and margins are
    ''' set in GridViewWTBuch_PrintInitialize when the view is printed.
    ''' </summary>
    Private Function PrintGrid() As Boolean
        Try
            GridControlWTBuch.ShowPrintPreview()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.PrintGrid(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Benötigte Methode zum Laden der alten GridLayouts aus dem aktuellen Assembly-Pfad.
    ''' </summary>
    ''' <returns>Boolean</returns>
    Private Function LoadGridLayout() As Boolean
        Try
            ' Each file is checked on its own, so a missing main or sub layout leaves that view as
            ' designed while the other is still restored. The paths are the application folder
            ' plus the same file name constants that SaveGridLayout writes to.
            If File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE) Then
                GridViewWTBuch.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            End If
            If File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB) Then
                GridViewWaffenteile.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.LoadGridLayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Benötigte Methode zum Speichern der Grids in den Layouts im aktuellen Assembly Ordner. 
    ''' </summary>
    ''' <returns>Boolean</returns>
    Private Function SaveGridLayout() As Boolean
        Try
            ' Both views are written without an existence check, replacing earlier files; if the
            ' first save throws, the catch skips the sub-grid layout as well.
            GridViewWTBuch.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            GridViewWaffenteile.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SaveGridLayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Druck der Behördenmeldung
    ''' </summary>
    ''' <returns>Boolean</returns>
    Private Function PrintBehoerdenmeldung() As Boolean
        Try

            ' Same guard order as PrintEntry: unsaved record first, then no loaded row, then the
            ' authority address.
            If _bNew Then 'Neu erfasster datensatz
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie eine Behördenmeldung drucken können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                If _oRow Is Nothing Then 'Kein Datensatz ausgewählt
                    Call MessageBox.Show("Sie müssen erst einen Eintrag aus dem Waffenteilebuch laden bevor Sie eine Behördenmeldung drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    ' Only an exactly empty text is refused; the content of the field is not
                    ' checked any further.
                    If txtMeldebehoerde.Text = String.Empty Then
                        MessageBox.Show("Sie müssen im Register 'Waffenteiledaten' die vollständige Adresse der Meldebehörde angeben und anschließend den Datensatz speichern bevor Sie die Behördenmeldung drucken können!", "Fehlende Meldeadresse!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        'Fokussierung innerhalb der Taberseite
                        TabbedGroupWTBuch.SelectedTabPage = tabWaffenteiledaten
                        ' The tab page is switched first because a text box on a hidden tab page
                        ' cannot take the focus.
                        txtMeldebehoerde.Focus()
                    Else
                        Dim oReportTool As ReportPrintTool
                        Dim oReport As New rptWTBehoerdenmeldung(_atbWTBuch.Table)

                        oReport.SetReportFilter(sConvertToString(_oRow.Item("Id")))
                        oReportTool = New ReportPrintTool(oReport, False)
                        oReportTool.ShowPreviewDialog()
                        oReportTool.Dispose()
                        oReport.Dispose()
                        oReport = Nothing
                    End If
                End If
            End If

            ' True follows any guard message as well as a shown preview; False comes only from the
            ' catch, so the result tells whether an error occurred, not whether anything was
            ' printed.
            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler In frmWaffenteilebuch.PrintBehoerdenmeldung() :  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Prints a parts slip for the loaded row, incoming with nModus 1 and outgoing with 2. Unlike
    ''' the other reports it reads the main row and its installed parts from the database again
    ''' instead of using the form's table.
    ''' </summary>
    Private Function PrintWTBegleitschein(nModus As Integer) As Boolean
        Try

            If _bNew Then 'Neu erfasster datensatz
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie einen Waffenteilbegleitschein drucken können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf _oRow Is Nothing Then 'Kein Datensatz ausgewählt
                MessageBox.Show("Sie müssen erst einen Eintrag aus dem Waffenteilebuch laden bevor Sie einen Waffenteilbegleitschein drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf nModus = 1 AndAlso dteEingangsdatum.EditValue Is Nothing Then
                MessageBox.Show("Bei eingehenden Waffenteilbegleitscheinen müssen Eingangsdaten gesetzt sein!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf nModus = 2 AndAlso dteAusgangsdatum.EditValue Is Nothing Then
                MessageBox.Show("Bei ausgehenden Waffenteilbegleitscheinen müssen Ausgangsdaten gesetzt sein!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else

                Dim nId As Integer
                Dim sWTBuch As String
                Dim strSQL As String
                Dim oDT As DataTable
                Dim oSubWT As DataTable
                ' The Id comes from the loaded row, the book name from the current choice in
                ' lueBuch; both feed the two queries below.
                nId = nConvertToInteger(_oRow.Item("Id"))
                sWTBuch = sConvertToString(lueBuch.EditValue)

                ' Single quotes in the book name are doubled so it stays inside the SQL string
                ' literal; for Id 42 and book Lager'A the condition reads WHERE Id = 42 AND WTBuch
                ' = 'Lager''A'.
                strSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE Id = " & nId & " AND WTBuch = '" & Replace(sWTBuch, "'", "''") & "'"
                oDT = clsFunctions.SQLData.GetDataTable(strSQL, "EVBEVIOWaHaWTBuch")

                ' Part rows must match three conditions: WaBuch equals the selected book, LfdNr
                ' equals the entry's Id and WTBuch is the fixed text 'Eingebaut'. With Id 42, only
                ' rows whose LfdNr is 42 are taken.
                strSQL = "Select * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & Replace(sWTBuch, "'", "''") & "' AND LfdNr = " & nId & " AND WTBuch = 'Eingebaut'"
                oSubWT = clsFunctions.SQLData.GetDataTable(strSQL, "EVBEVIOWaHaSubWaffenteile")

                Dim oReportTool As ReportPrintTool
                ' The report gets the main row table, the mode unchanged and the part table, so
                ' the mode decides the slip's variant inside rptWTBegleitschein.
                Dim oReport As New rptWTBegleitschein(oDT, nModus, oSubWT)

                ' Same modal preview followed by disposal as in PrintEntry.
                oReportTool = New ReportPrintTool(oReport, False)
                oReportTool.ShowPreviewDialog()
                oReportTool.Dispose()
                oReport.Dispose()
                oReport = Nothing
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler In frmWaffenteilebuch.PrintWTBegleitschein() :  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Gui-Modus Editierung-Freigabe
    ''' </summary>
    Private Sub SetGUIOpen()
        Try
            ' cmdNeu and cmdSpeichern are the only controls that differ between this method and
            ' SetGUIClosed; ddbOptions is enabled in both.
            cmdNeu.Enabled = True
            cmdSpeichern.Enabled = True
            ddbOptions.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.SetGUIOpen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' GUI-Modus Editierung-Sperre
    ''' </summary>
    Private Sub SetGUIClosed()
        Try
            cmdNeu.Enabled = False
            cmdSpeichern.Enabled = False
            ' The options menu stays usable while new and save are locked.
            ddbOptions.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.SetGUIClosed(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' MenueBar => Optionen => Schnittstellen Import => Excel
    ''' </summary>
    Private Sub BarButtonItemExcelImport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExcelImport.ItemClick
        Try
            ' The import and its own error handling live in Schnittstellenimport; this catch
            ' reports only what escapes it, under the handler's name.
            Call Schnittstellenimport()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemExcelImport_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MenueBar => Datensatz => Datensatz kopieren
    ''' </summary>
    Private Sub BarButtonItemDatensatzKopieren_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDatensatzKopieren.ItemClick
        Try
            ' The copy is made by DatensatzKopieren; no reload of the book follows here.
            Call DatensatzKopieren()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemDatensatzKopieren_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MenueBar => Drucken => Waffenteilebuch drucken
    ''' </summary>
    Private Sub BarButtonItemWaffenteilebuchDrucken_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemWaffenteilebuchDrucken.ItemClick
        Try
            ' Calls PrintWTBuch; the single-entry report and the grid printout have separate menu
            ' items below.
            PrintWTBuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemWaffenteilebuchDrucken_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MenueBar => Drucken => Eintrag drucken
    ''' </summary>
    Private Sub BarButtonItemEintragDrucken_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEintragDrucken.ItemClick
        Try
            ' The Boolean result is discarded; PrintEntry shows its own guard and error messages.
            PrintEntry()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemEintragDrucken_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MenubarItem zum ausdrucken der angezeigten Grid-Liste.
    ''' </summary>
    Private Sub BarButtonItemPrintGrid_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrintGrid.ItemClick
        Try
            ' The page setup for this printout is applied by GridViewWTBuch_PrintInitialize, not
            ' here.
            PrintGrid()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemPrintGrid_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Datagrid Initialization für das Drucken der Grid-Liste
    ''' </summary>
    Private Sub GridViewWTBuch_PrintInitialize(sender As Object, e As PrintInitializeEventArgs) Handles GridViewWTBuch.PrintInitialize
        Try
            ' Runs when GridViewWTBuch is printed, for example from PrintGrid, and sets A4
            ' landscape with a margin of 15 on every side; the margin warning is switched off so
            ' these margins do not prompt the user.
            Dim ps As PrintingSystemBase = DirectCast(e.PrintingSystem, PrintingSystemBase)

            ' Set the paper to A4.
            ps.PageSettings.PaperKind = PaperKind.A4

            ' Set the page orientation to Landscape.
            ps.PageSettings.Landscape = True

            ' Adjust the top margin.
            ps.PageSettings.TopMargin = 15

            ' Adjust the left margin.
            ps.PageSettings.LeftMargin = 15

            ' Adjust the right margin.
            ps.PageSettings.RightMargin = 15

            ' Adjust the bottom margin.
            ps.PageSettings.BottomMargin = 15

            ' Disable the Margins Warning.
            ps.ShowMarginsWarning = False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GridViewWTBuch_PrintInitialize(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MenueBar => Waffenteilebuch abschließen.
    ''' </summary>
    Private Sub BarButtonItemBuchAbschließen_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBuchAbschließen.ItemClick
        Try
            ' Closing the book happens in Waffenteilebuchabschluss; unlike the take-over and
            ' update handlers, no reload follows.
            Call Waffenteilebuchabschluss()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemBuchAbschließen_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MenueBar => Einzelnes Waffenteil ins Waffenteilebuch übernehmen.
    ''' </summary>
    Private Sub BarButtonItemWaffenteilUebernehmen_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemWaffenteilUebernehmen.ItemClick
        Try
            Call WTBuchuebernahmeEinzeln()
            ' LoadWTBuch runs only if the take-over returned without throwing, so the grid then
            ' shows the new entry; on an exception the catch skips the reload.
            Call LoadWTBuch() ' refresh nach update
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemWaffenteilUebernehmen_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MenueBar => Datensatz => Waffenteilebucheinträge aus Katalog aktualisieren.
    ''' </summary>
    Private Sub BarButtonItemAktualisiereXWaffeBuch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktualisiereXWaffeBuch.ItemClick
        Try
            ' 2 is passed here and 1 in the single-entry handler below; the reload afterwards
            ' shows the values changed from the catalogue.
            Call XWaffe_AktualisierenAusKatalog(2)
            Call LoadWTBuch() ' refresh nach update
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemAktualisiereXWaffeBuch_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MenueBar => Datensatz => Waffenteilebucheintrag aus Katalog aktualisieren.
    ''' </summary>
    Private Sub BarButtonItemAktualisiereXWaffeEintrag_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAktualisiereXWaffeEintrag.ItemClick
        Try
            ' Same update with 1 for the single entry, followed by the same reload.
            Call XWaffe_AktualisierenAusKatalog(1)
            Call LoadWTBuch() ' refresh nach update
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemAktualisiereXWaffeEintrag_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' MenueBar => Drucken => Behördenmeldung drucken
    ''' </summary>
    Private Sub BarButtonItemBehoerdenmeldungDrucken_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBehoerdenmeldungDrucken.ItemClick
        Try
            ' The guards and the message about a missing authority address are inside
            ' PrintBehoerdenmeldung; its result is not used here.
            PrintBehoerdenmeldung()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemBehoerdenmeldungDrucken_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarButtonItemWTBegleitscheinEingang_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemWTBegleitscheinEingang.ItemClick
        Try
            ' Mode 1 makes PrintWTBegleitschein require an incoming date before printing.
            Call PrintWTBegleitschein(1)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemWTBegleitscheinEingang_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarButtonItemWTBegleitscheinAusgang_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemWTBegleitscheinAusgang.ItemClick
        Try
            ' Mode 2 makes PrintWTBegleitschein require an outgoing date before printing.
            Call PrintWTBegleitschein(2)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.BarButtonItemWTBegleitscheinAusgang_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
