' Provides the printing, layout and state helpers of the weapons-book form, plus the click
' handlers that route toolbar and button actions to the form's worker methods. Printing builds a
' companion-document report from two database queries for the current row, or previews the grid
' through the first link of the printing component. Grid layouts are kept as two XML files beside
' the executable, and the last opened book name goes through settings key 51, which SaveOpenWaBu
' writes and GetOpenWaBu reads back. The open and closed book states each set the same toolbar
' items and tab pages. Every method catches its own exceptions and reports them in a message box
' naming itself.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    '--------------------------------------------------------------------------------------------------------------------
    ' PrintWaffenbegleitschein: Druckt den Waffenbegleitschein für den selektierten Datensatz
    '--------------------------------------------------------------------------------------------------------------------
    Private Function PrintWaffenbegleitschein(nModus As Integer)
        ' Each early exit below shows a warning and leaves before any query runs, so no report is
        ' built for an unsaved row or a missing date.
        Try
            ' A new record has no stored LfdNr yet, so both queries below could not find it in the
            ' database.
            If _bNew = True Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie einen Waffenbegleitschein drucken können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If
            ' Mode 1 is the incoming document, which needs the entry date. Mode 2 below needs the
            ' exit date instead. Any other mode value skips both checks and goes straight to the
            ' queries.
            If nModus = 1 Then
                If dteEingangsdatum.EditValue Is Nothing Then
                    MessageBox.Show("Bei eingehenden Waffenbegleitscheinen müssen Eingangsdaten gesetzt sein!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Function
                End If
            End If
            If nModus = 2 Then
                If dteAusgangsdatum.EditValue Is Nothing Then
                    MessageBox.Show("Bei ausgehenden Waffenbegleitscheinen müssen Ausgangsdaten gesetzt sein!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Function
                End If
            End If
            ' The current row's running number and the selected book name together identify the
            ' entry. The same pair selects both the main record and its installed parts.
            Dim nLfdNr As Integer = cBasics.nConvertToInteger(_oRow("LfdNr"))
            ' Single quotes are doubled because the name is concatenated into SQL string literals.
            ' A book "B'2" becomes 'B''2' in the WHERE clause.
            Dim sBuch As String = Replace(cBasics.sConvertToString(lueBuch.EditValue), "'", "''")
            ' With book "B'2" and LfdNr 17 this gives: SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE
            ' Buch = 'B''2' AND LfdNr = 17.
            Dim sSQL As String = "SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & sBuch & "' " & _
                                 " AND LfdNr = " & nLfdNr
            ' The table usually holds the single matching entry. It is passed to the report
            ' unchanged, so an empty result still produces a report, just without data.
            Dim tab As DataTable = clsFunctions.SQLData.GetDataTable(sSQL, "EVBEVIOWaHaWaffenbuch")
            ' Only part-book rows marked 'Eingebaut' for this book and number are loaded. Parts in
            ' any other state do not appear on the document.
            sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & sBuch & "' AND LfdNr = " & nLfdNr & " AND WTBuch = 'Eingebaut'"
            ' The second argument only names the DataTable. It differs from the SQL table name
            ' EVBEVIOWaHaWTBuch.
            Dim tabWT As DataTable = clsFunctions.SQLData.GetDataTable(sSQL, "EVBEVIOWaHaWaffenteile")
            ' The report gets the entry table, the mode, which decides incoming versus outgoing,
            ' and the installed-parts table.
            Dim rptWaBuEntry As New rptWaffenbegleitschein(tab, nModus, tabWT)
            ' The tool wraps the report for preview and printing from the preview window.
            Dim rptTool As New ReportPrintTool(rptWaBuEntry, False)
            ' The preview is modal, so the disposals below run only after the user closes it.
            rptTool.ShowPreviewDialog()
            ' The tool is disposed before the report it wraps, and the local reference is cleared
            ' after both.
            rptTool.Dispose()
            rptWaBuEntry.Dispose()
            rptWaBuEntry = Nothing

        Catch ex As Exception
            ' Any failure in the checks, queries or report construction ends up here. The user
            ' sees the message and no report is shown.
            MessageBox.Show("Fehler in frmWaffenbuch.PrintWaffenbegleitschein(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ' --------------------------------------------------------------------------------------------------------------------
    ' PrintGrid: Druckt die aktuelle Ansicht
    '--------------------------------------------------------------------------------------------------------------------
    Private Function PrintGrid() As Boolean
        ' Druck der aktuellen Ansicht des Grids
        Try
            ' The first link of the printing component is reused on every call, so the settings
            ' below are written again each time rather than relying on earlier values.
            Dim link As PrintableComponentLink = psPrinting.Links(0)
            ' A4 landscape gives wide grids more room per page before columns are split across
            ' pages.
            link.PaperKind = System.Drawing.Printing.PaperKind.A4
            link.Landscape = True
            ' System.Drawing.Printing margins are in hundredths of an inch, so 15 on each side is
            ' 0.15 inch.
            link.Margins.Top = 15
            link.Margins.Left = 15
            link.Margins.Right = 15
            link.Margins.Bottom = 15
            ' Such narrow margins can fall outside a printer's printable area. Turning off the
            ' warning keeps the preview from opening with a margin prompt.
            link.PrintingSystem.ShowMarginsWarning = False
            ' The document must be built after the page settings change so the preview reflects
            ' them and the grid's current filtering and sorting.
            link.CreateDocument()
            ' Printing is done from inside the preview window rather than sent straight to the
            ' printer.
            link.ShowPreviewDialog()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.PrintGrid(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    '--------------------------------------------------------------------------------------------------------------------
    ' LoadGridLayout: Laden des Layouts des WaBu-Grids
    '--------------------------------------------------------------------------------------------------------------------
    Private Function LoadGridLayout() As Boolean
        ' Laden des Grid-Layouts WaffenbuchGrid
        Try
            ' Each layout file is checked on its own. A missing file leaves that view with its
            ' designed layout, while the other view can still be restored.
            If File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE) Then
                GridView.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            End If
            ' The second file belongs to the parts sub-grid, so the two views can be restored
            ' independently.
            If File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB) Then
                GridViewWaffenteile.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.LoadGridLayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    '--------------------------------------------------------------------------------------------------------------------
    ' SaveGridLayout: Abspeichern des Layouts des WaBu-Grids
    '--------------------------------------------------------------------------------------------------------------------
    Private Function SaveGridLayout() As Boolean
        'Abspeichern des Grid-Layouts WaffenbuchGrid
        Try
            ' Both files are written to the application directory and overwritten on every save.
            ' If writing the main layout throws, the parts layout is not saved either, because
            ' both share one Try block.
            GridView.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            ' The file name here must match the one LoadGridLayout reads for the parts view, or
            ' the saved layout is never restored.
            GridViewWaffenteile.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SaveGridLayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    '--------------------------------------------------------------------------------------------------------------------
    ' SaveOpenWaBu: Abspeichern des zuletzt geöffneten Waffenbuchs
    '--------------------------------------------------------------------------------------------------------------------
    Private Function SaveOpenWaBu() As Boolean
        ' The current book selection is stored as text, so a later GetOpenWaBu call can find the
        ' same book again by name.
        Try
            ' Key 51 must match the key read in GetOpenWaBu.
            clsEVBEVIOGrundlagen.SetGrundlagen(51, sConvertToString(lueBuch.EditValue), "Item Index Letztes Waffenbuch", "")
            ' True is returned only when the settings write did not throw. A failure shows the
            ' message and returns False.
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SaveOpenWaBu(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    '--------------------------------------------------------------------------------------------------------------------
    ' GetOpenWaBu: Zeilenindex des zuletzt geöffneten Waffenbuchs in _dtbWaffenbuecher (0, wenn keins gefunden)
    '--------------------------------------------------------------------------------------------------------------------
    Private Function GetOpenWaBu() As Integer
        Try
            ' Returns an empty string when nothing has been stored yet, which leads to index 0.
            Dim sBuch As String = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(51))
            Dim nIndex As Integer = 0

            ' Without a stored name there is nothing to search, so the default index 0 selects the
            ' first book.
            If sBuch <> String.Empty Then
                ' Quotes are doubled for the DataTable filter syntax. A stored name "A'1" becomes
                ' the filter Buch = 'A''1'.
                Dim oFoundRows As DataRow() = _dtbWaffenbuecher.Select("Buch = '" & sBuch.Replace("'", "''") & "'")
                If oFoundRows.Count > 0 Then
                    ' IndexOf gives the row's position in the table. If the match is the third
                    ' row, the result is 2. A name no longer in the table leaves 0.
                    nIndex = _dtbWaffenbuecher.Rows.IndexOf(oFoundRows(0))
                End If
            End If

            ' 0 stands both for the first book and for "not found", so the caller always gets a
            ' valid position when the table has rows.
            Return nIndex
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetOpenWaBu(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On error the first book is used as a fallback.
            Return 0
        End Try
    End Function

    '--------------------------------------------------------------------------------------------------------------------
    ' SetGUIOpen: Setzt das GUI in den Zustand "offener Waffenbuchabschluss"
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub SetGUIOpen()
        Try
            ' In the open state every editing, printing and closing action is available.
            cmdNew.Enabled = True
            cmdSave.Enabled = True
            ' The options menu stays enabled in both states. Only the items set differently in
            ' SetGUIClosed depend on the state.
            ddbOptions.Enabled = True
            BarButtonItemPrintWaffenbuch.Enabled = True
            BarButtonItemPrintEntry.Enabled = True
            BarButtonItemPrintBehoerdenmeldung.Enabled = True
            BarButtonItemWaffenbuchabschluss.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SetGUIOpen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' SetGUIClosed: Setzt das GUI in den Zustand "geschlossener Waffenbuchabschluss"
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub SetGUIClosed()
        Try
            ' A closed book can no longer get new records or saved changes.
            cmdNew.Enabled = False
            cmdSave.Enabled = False
            ' Options and the printing of the book and single entries stay available, so a closed
            ' book can still be viewed and printed.
            ddbOptions.Enabled = True
            BarButtonItemPrintWaffenbuch.Enabled = True
            BarButtonItemPrintEntry.Enabled = True
            ' The authority report and a repeated closing are available only while the book is
            ' open.
            BarButtonItemPrintBehoerdenmeldung.Enabled = False
            BarButtonItemWaffenbuchabschluss.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SetGUIClosed(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' SetEntryOpen: Setzt die Eingabefelder in den Zustand "offener Waffenbuchabschluss"
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub SetEntryOpen()
        Try
            ' All five data tab pages are switched together. Disabling a tab page also disables
            ' every editor on it.
            tabWaffendaten.Enabled = True
            tabEingangsdaten.Enabled = True
            tabAusgangsdaten.Enabled = True
            tabZusatzdaten.Enabled = True
            tabProtokoll.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SetEntryOpen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' SetEntryClosed: Setzt die Eingabefelder in den Zustand "geschlossener Waffenbuchabschluss"
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub SetEntryClosed()
        Try
            ' Disabling the tab pages makes the entry read-only for a closed book without changing
            ' each editor on its own.
            tabWaffendaten.Enabled = False
            tabEingangsdaten.Enabled = False
            tabAusgangsdaten.Enabled = False
            tabZusatzdaten.Enabled = False
            tabProtokoll.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SetEntryClosed(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "Click"

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Waffenbuch drucken
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemPrintWaffenbuch_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrintWaffenbuch.ItemClick
        Try
            ' The worker does the printing. Anything it lets escape is reported here under this
            ' handler's name.
            PrintWaffenbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemPrintWaffenbuch_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Eintrag drucken
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemPrintEntry_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrintEntry.ItemClick
        Try
            ' The entry printout relies on the worker. This handler only adds error reporting.
            PrintEntry()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemPrintEntry_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Behördenmeldung drucken
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemPrintBehoerdenmeldung_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrintBehoerdenmeldung.ItemClick
        Try
            ' This item is disabled in the closed state, so this handler runs only while the book
            ' is open.
            PrintBehoerdenmeldung()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemPrintBehoerdenmeldung_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Drucken aktuelle Ansicht
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemPrintGrid_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrintGrid.ItemClick
        Try
            ' PrintGrid has its own error handling, so this Catch only sees failures outside it.
            PrintGrid()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemPrintGrid_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click VDB-Schnittstelle
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemVDBSchnittstelle_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVDBSchnittstelle.ItemClick
        Try
            ' The interface work is delegated entirely, and its failures surface here.
            VDBSchnittstelle()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemVDBSchnittstelle_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Waffenbuchabschluss
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemWaffenbuchabschluss_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemWaffenbuchabschluss.ItemClick
        Try
            ' After the book is closed, the worker is responsible for any state change.
            ' SetGUIClosed disables this item in the closed state.
            Waffenbuchabschluss()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemWaffenbuchabschluss_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Datensatz kopieren
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemDatensatzKopieren_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDatensatzKopieren.ItemClick
        Try
            ' Copying the current record is delegated. This handler does not reload the grid
            ' itself.
            DatensatzKopieren()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemDatensatzKopieren_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Import aus Ewaffe-Datei
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemImportFromFile_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportFromFile.ItemClick
        Try
            ' The file import is delegated. Any refresh of the displayed data is left to the
            ' worker.
            Schnittstellenimport()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemImportFromFile_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Statistik
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemStatistik_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStatistik.ItemClick
        Try
            ' Showing the statistics changes no data, so there is no reload.
            StatistikAnzeigen()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemStatistik_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Waffe Übernehmen
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemWaffeUebernehmen_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemWaffeUebernehmen.ItemClick
        Try
            ' The transfer runs first, then the book is reloaded so the grid shows the transferred
            ' weapon. If the transfer throws, the reload is skipped.
            WaffenbuchuebernahmeEinzeln()
            ' The reload always follows a transfer that completes without error, even if the
            ' transfer changed nothing.
            LoadWaffenbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemWaffeUebernehmen_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Aktualisierungs-XWaffe auf ganzes Waffenbuch anwenden
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemAktualisierungXWaffeWaBu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualisierungXWaffeWaBu.ItemClick
        Try
            ' Argument 2 is the only difference from the single-entry handler below, which passes
            ' 1. The reload afterwards shows the updated catalog data.
            XWaffe_AktualisierenAusKatalog(2)
            LoadWaffenbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemAktualisierungXWaffeWaBu_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click Aktualisierungs-XWaffe auf Eintrag anwenden
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemAktualisiserungXWaffeEintrag_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktualisiserungXWaffeEintrag.ItemClick
        Try
            ' Argument 1 applies the catalog update to the current entry only. The grid is
            ' reloaded afterwards as in the whole-book variant.
            XWaffe_AktualisierenAusKatalog(1)
            LoadWaffenbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemAktualisiserungXWaffeEintrag_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click eingehender Waffenbegleitschein
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemWaffenbegleitscheinEingang_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemWaffenbegleitscheinEingang.ItemClick
        Try
            ' Mode 1 requires an entry date before the report is built, as checked in
            ' PrintWaffenbegleitschein.
            PrintWaffenbegleitschein(1)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemWaffenbegleitscheinEingang_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click ausgehender Waffenbegleitschein
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub BarButtonItemWaffenbegleitscheinAusgang_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemWaffenbegleitscheinAusgang.ItemClick
        Try
            ' Mode 2 requires an exit date before the report is built.
            PrintWaffenbegleitschein(2)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemWaffenbegleitscheinAusgang_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR-MeldeCenter
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdNWRMeldeCenter_Click(sender As Object, e As EventArgs) Handles cmdNWRMeldeCenter.Click
        Try
            ' The notification center is opened by the worker. Errors it lets escape are reported
            ' under this handler's name.
            NWRMeldeCenter()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdNWRMeldeCenter_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR_Meldung Handel/Erwerb
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdHandelErwerb_Click(sender As Object, e As EventArgs) Handles cmdHandelErwerb.Click
        Try
            ' Of the notification handlers here, only this one and the Überlassungsabsicht handler
            ' pass True as the second argument. All of them pass Nothing for the last two
            ' arguments.
            NWRErstelleMeldung("Erwerb", True, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdHandelErwerb_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR-Meldung Erstellen Überlassungsabsicht
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdUeberlassungsabsicht_Click(sender As Object, e As EventArgs) Handles cmdUeberlassungsabsicht.Click
        Try
            ' The report type text is passed as written, so its exact spelling, umlaut included,
            ' is what NWRErstelleMeldung receives.
            NWRErstelleMeldung("Überlassungsabsicht", True, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdUeberlassungsabsicht_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR-Meldung erstellen Überlassung
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdUeberlassung_Click(sender As Object, e As EventArgs) Handles cmdUeberlassung.Click
        Try
            ' Same call pattern as the other notification handlers: report type text, False, and
            ' two Nothing arguments.
            NWRErstelleMeldung("Überlassung", False, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdUeberlassung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR_Meldung Abhandenkommen
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdAbhandenkommen_Click(sender As Object, e As EventArgs) Handles cmdAbhandenkommen.Click
        Try
            ' The loss report goes through the same shared creation method with False as the
            ' second argument.
            NWRErstelleMeldung("Abhandenkommen", False, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdAbhandenkommen_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR_Produktionsplanung
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdHerstellungProduktionsplanung_Click(sender As Object, e As EventArgs) Handles cmdHerstellungProduktionsplanung.Click
        Try
            ' Production-planning reports differ from the other handlers only in the report type
            ' text.
            NWRErstelleMeldung("Produktionsplanung", False, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdHerstellungProduktionsplanung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR_StornoPlan Produktionsplanung oder Erwerbsavis
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdHerstellungStornoPlan_Click(sender As Object, e As EventArgs) Handles cmdHerstellungStornoPlan.Click
        Try
            ' The long text names one report type that covers cancelling either a production plan
            ' or a purchase notice.
            NWRErstelleMeldung("Storno einer Produktionsplanung oder eines Erwerbsavis", False, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdHerstellungStornoPlan_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR_Fertigstellung nach Produktionsplanung
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdHerstellungFertigPlan_Click(sender As Object, e As EventArgs) Handles cmdHerstellungFertigPlan.Click
        Try
            ' Completion after a production plan uses its own report type text, separate from the
            ' plain completion handler below.
            NWRErstelleMeldung("Fertigstellung nach Produktionsplanung", False, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdHerstellungFertigPlan_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR_Fertigstellung
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdHerstellungFertigstellung_Click(sender As Object, e As EventArgs) Handles cmdHerstellungFertigstellung.Click
        Try
            ' Plain completion without a preceding plan.
            NWRErstelleMeldung("Fertigstellung", False, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdHerstellungFertigstellung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR-Meldung erstellen Bestand
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdBestand_Click(sender As Object, e As EventArgs) Handles cmdBestand.Click
        Try
            ' The stock report uses the same shared creation method.
            NWRErstelleMeldung("Bestand", False, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdBestand_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR-Meldung erstellen Verbauen Waffenteil
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdWerkstattVerbauenWT_Click(sender As Object, e As EventArgs) Handles cmdWerkstattVerbauenWT.Click
        Try
            ' Installing a part is reported under the text "Hinzufügen eines Waffenteils", not
            ' under the button's name.
            NWRErstelleMeldung("Hinzufügen eines Waffenteils", False, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdWerkstattVerbauenWT_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Click NWR-Zerlegung
    '--------------------------------------------------------------------------------------------------------------------
    Private Sub cmdWerkstattZerlegung_Click(sender As Object, e As EventArgs) Handles cmdWerkstattZerlegung.Click
        Try
            ' The disassembly report follows the same call pattern as the other workshop handlers.
            NWRErstelleMeldung("Zerlegung", False, Nothing, Nothing)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdWerkstattZerlegung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    '--------------------------------------------------------------------------------------------------------------------
    ' Klick NWR-Meldung Waffenteilaustausch
    '------------------------------------------------------------------------------------------------------------------------
    Private Sub cmdWerkstattAustausch_Click(sender As Object, e As EventArgs) Handles cmdWerkstattAustausch.Click
        Try
            ' This button creates no report. It only tells the user that a part exchange is
            ' reported together with the exchange on the parts tab.
            MessageBox.Show("Der Waffenteilaustausch wird direkt mit dem Austausch selbst gemeldet." & vbNewLine _
                            & "Bitte den Reiter ""Waffenteile"" benutzen!", "Waffenteil Austausch", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdWerkstattAustausch_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
