' Lets the user filter a protocol of sent messages by date range and message type, then shows the
' result as a report preview. Loading the form fills the type lookup from the XWaffeKatalog table.
' OK builds a WHERE clause from the filters and reads SLIn rows joined with their SLOut answers
' and catalog texts. It passes that table to rptNWRMeldecenterProtokoll and shows a modal preview.
' The form closes only when that succeeded, and every error is shown in a German message box.
Option Explicit On
Option Strict Off

Imports DevExpress.XtraReports.UI
Imports System.Windows.Forms
Imports Calrador.Common.Functions.cBasics

Public Class frmNWRMeldeProtokollFilter

    Private _dtbProtokollTable As DataTable
    ''' <summary>
    ''' Catalog rows bound as the lookup's data source; each call to GetDataMeldearten replaces
    ''' them.
    ''' </summary>
    Private _dtbMeldearten As DataTable

    ''' <summary>
    ''' Loading the types here gives the lookup its list before any filter is chosen; if the read
    ''' fails, the form still opens with an empty list.
    ''' </summary>
    Private Sub frmNWRMeldeProtokollFilter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            GetDataMeldearten()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeProtokollFilter.frmNWRMeldeProtokollFilter_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Connects, reads the catalog entries without a replacement code (xw_ErsatzCode IS NULL) from
    ''' both type lists, and binds them, showing xw_CodeName and storing xw_Code. The Finally block
    ''' disconnects even when the connect or the read fails, and errors end in a message box instead
    ''' of reaching the caller.
    ''' </summary>
    Private Function GetDataMeldearten() As Boolean
        Try
            Dim strSQL As String = String.Empty
            If (bSQLConnect()) Then
                ' Clearing and dropping the previous table before the new read keeps a failed read
                ' from leaving stale rows behind.
                If (Not _dtbMeldearten Is Nothing) Then
                    _dtbMeldearten.Clear()
                    _dtbMeldearten = Nothing
                End If
                strSQL = "SELECT xw_Code, xw_CodeName, xw_Version" &
                         " FROM XWaffeKatalog" &
                         " WHERE xw_ShortName IN ('Meldungsart', 'MeldungsartCode')" &
                         " AND xw_ErsatzCode IS NULL" &
                         " ORDER BY xw_Code "
                _dtbMeldearten = SQLData.GetDataTable(strSQL, "NWRMeldearten")
                If Not _dtbMeldearten Is Nothing Then
                    lueNWRMeldearten.Properties.DataSource = _dtbMeldearten
                    lueNWRMeldearten.Properties.DisplayMember = "xw_CodeName"
                    lueNWRMeldearten.Properties.ValueMember = "xw_Code"
                Else
                    ' A Nothing result is raised as an exception so the message box also shows the
                    ' failing SQL text.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & strSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeProtokollFilter.GetDataMeldearten(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Wraps Close so that an error while closing is reported here instead of reaching the button
    ''' handlers.
    ''' </summary>
    Private Sub Closing()

        Try
            Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeProtokollFilter.Close(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function GetProtokoll() As Boolean
        Try
            Dim strWhere As String = String.Empty
            ' Both dates give an inclusive BETWEEN, only the start gives >=, only the end gives
            ' <=, and no date adds no date condition; dates are sent as yyyy-MM-dd text.
            If dteDatumVon.EditValue IsNot Nothing Then
                If dteDatumBis.EditValue IsNot Nothing Then
                    strWhere = "SlIn.K_Datum BETWEEN '" & CDate(dteDatumVon.EditValue).ToString("yyyy-MM-dd") & "' AND '" & CDate(dteDatumBis.EditValue).ToString("yyyy-MM-dd") & "'"
                Else
                    strWhere = "SlIn.K_Datum >= '" & CDate(dteDatumVon.EditValue).ToString("yyyy-MM-dd") & "'"
                End If
            Else
                If dteDatumBis.EditValue IsNot Nothing Then
                    strWhere = "SlIn.K_Datum <= '" & CDate(dteDatumBis.EditValue).ToString("yyyy-MM-dd") & "'"
                End If
            End If
            ' The type condition is joined with AND when a date condition already exists; single
            ' quotes are doubled, so a code A'B is sent as 'A''B'.
            If sConvertToString(lueNWRMeldearten.EditValue) <> String.Empty Then
                If strWhere = String.Empty Then
                    strWhere = "SlIn.K_Meldungsart = '" & sConvertToString(lueNWRMeldearten.EditValue).Replace("'", "''") & "'"
                Else
                    strWhere = strWhere & " AND SlIn.K_Meldungsart = '" & sConvertToString(lueNWRMeldearten.EditValue).Replace("'", "''") & "'"
                End If
            End If

            ' WHERE is added only when there is a condition, so with no filters every SLIn row is
            ' read.
            If strWhere <> String.Empty Then
                strWhere = " WHERE " & strWhere
            End If

            ' LEFT JOINs keep each SLIn row even without an SLOut answer or catalog text, leaving
            ' those columns null. For type '19', the serial number comes from the SLIn row whose
            ' K_MeldungID equals this row's K_RecursiveMeldungID, with ID 0 excluded. Rows are
            ' sorted by SlInID.
            Dim strSQL As String = "SELECT  SlIn.K_MeldungID," &
                                   " SlIn.K_Datum," &
                                   " SlIn.K_Meldungsart," &
                                   " KatalogMeldungsart.xw_CodeName AS MeldungsartText," &
                                   " CASE WHEN SlIn.K_Meldungsart = '19' THEN" &
                                   " RueckMeldung.K_Seriennummer" &
                                   " ELSE SlIn.K_Seriennummer" &
                                   " END AS K_Seriennummer," &
                                   " SlOut.TransaktionsID," &
                                   " SlOut.Statuscode," &
                                   " SlOut.Statustext," &
                                   " SlOut.Verarbeitungscode," &
                                   " SlOut.Verarbeitungstext," &
                                   " SlOut.NWRFehlertext," &
                                   " SlOut.NWRFehlercode," &
                                   " KatalogFehlercode.xw_CodeName As FehlercodeText," &
                                   " SlOut.WeitereInformationen " &
                                   " FROM SLIn LEFT JOIN SLOut ON SLIn.K_MeldungID = SLOut.MeldungID" &
                                   " LEFT JOIN XWaffeKatalog KatalogMeldungsart ON SlIn.K_Meldungsart = KatalogMeldungsart.xw_Code And KatalogMeldungsart.xw_ShortName = 'Meldungsart'" &
                                   " LEFT JOIN XWaffeKatalog KatalogFehlercode ON SlOut.NWRFehlercode = KatalogFehlercode.xw_Code And KatalogFehlercode.xw_ShortName = 'fehlernummerkopfstelle'" &
                                   " LEFT JOIN SlIn As RueckMeldung ON SlIn.K_RecursiveMeldungID = RueckMeldung.K_MeldungID AND RueckMeldung.K_MeldungID <> 0" & strWhere &
                                   " ORDER BY SlIn.SlInID ASC"

            Dim dtbProtokollTable As DataTable = Calrador.Sage.IxsaTor.Basic20.clsFunctions.SQLData.GetDataTable(strSQL, "NWRMeldungsprotokoll")
            Dim rptNWRMeldungsprotokoll As rptNWRMeldecenterProtokoll = New rptNWRMeldecenterProtokoll(dtbProtokollTable)
            ' ShowPreviewDialog blocks until the preview is closed, so the disposals below run
            ' only after the user is done with it.
            Dim printTool As New ReportPrintTool(rptNWRMeldungsprotokoll, False)
            printTool.ShowPreviewDialog()
            printTool.Dispose()
            rptNWRMeldungsprotokoll.Dispose()
            rptNWRMeldungsprotokoll = Nothing

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeProtokollFilter.GetProtokoll(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Returning False keeps the filter form open so the user can change the filters and
            ' try again.
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Cancel closes the form without running any query.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Try
            Closing()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeProtokollFilter.btnCancel_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Try
            ' The form closes only after the preview was shown without error.
            If GetProtokoll() = True Then
                Closing()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeProtokollFilter.btnOk_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
