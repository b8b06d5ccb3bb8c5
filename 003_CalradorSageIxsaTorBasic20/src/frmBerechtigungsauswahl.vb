' A modal picker lists the permission records stored for one address id and hands back the one the
' user last focused. On form load the records are fetched with a single query filtered by that id
' and bound to the grid, and the connection is closed again whatever happens. Each time grid focus
' lands on a data row, a fresh clsBerechtigung is built from that row and kept in a field. Callers
' go through Berechtigungsauswahl, which shows the form modally and returns that field once it
' closes, or Nothing if no data row was ever focused.
Imports Calrador.Common.Functions.cBasics

Public Class frmBerechtigungsauswahl

#Region "Variables"

    ''' <summary>
    ''' Filters the query to one address. The parameterless constructor sets it to 0.
    ''' </summary>
    Private _nAdressId As Integer
    Private _dtbBerechtigungen As DataTable
    ''' <summary>
    ''' Stays Nothing until a data row gains focus. After that, each focus change replaces it with a
    ''' new object.
    ''' </summary>
    Private _oBerechtigung As clsBerechtigung = Nothing

#End Region

#Region "Constructors"

    Public Sub New()
        InitializeComponent()
        _nAdressId = 0
    End Sub
    Public Sub New(ByVal nAdressId As Integer)
        InitializeComponent()
        _nAdressId = nAdressId
    End Sub

#End Region

#Region "Form Event Procedures"

    Private Sub frmBerechtigungsauswahl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call GetDataBerechtigungen()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBerechtigungsauswahl.frmBerechtigungsauswahl_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Facility Procedures"

    Private Function GetDataBerechtigungen() As Boolean
        Try
            Dim sSQL As String = String.Empty
            ' The Finally block disconnects on every path, including when the connect check fails
            ' or an exception is thrown.
            If clsFunctions.bSQLConnect() Then
                ' On a reload, the earlier table is emptied and dropped before the new one is
                ' fetched.
                If _dtbBerechtigungen IsNot Nothing Then
                    _dtbBerechtigungen.Clear()
                    _dtbBerechtigungen = Nothing
                End If
                sSQL = "SELECT * FROM EVBEVIOWaHaBerechtigungen WHERE AdressId = " & _nAdressId & " ORDER BY ID "
                _dtbBerechtigungen = clsFunctions.SQLData.GetDataTable(sSQL, "EVBEVIOWaHaBerechtigungen")
                If _dtbBerechtigungen IsNot Nothing Then
                    GridControl1.DataSource = _dtbBerechtigungen
                    ' The auto-filter row is not a data row, so the focus handler builds no record
                    ' here. A selection exists only once the user focuses a real row.
                    GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBerechtigungen'!" & vbNewLine & vbNewLine & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBerechtigungsauswahl.GetDataBerechtigungen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

#End Region

#Region "Public Procedures"

    Friend Function Berechtigungsauswahl() As clsBerechtigung
        Try
            Me.DialogResult = Windows.Forms.DialogResult.None
            ' Blocks until the form closes. The returned value is whatever the focus handler last
            ' stored, whichever button closed the dialog.
            Me.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBerechtigungsauswahl.Berechtigungsauswahl(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return _oBerechtigung
    End Function

#End Region

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ' OK and Abort let a caller reading DialogResult tell confirmation from cancellation.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBerechtigungsauswahl.cmdOk_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBerechtigungsauswahl.cmdCancel_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridView_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        Try
            ' Group and filter rows are skipped, so the previously built record stays in place.
            If GridView.IsDataRow(e.FocusedRowHandle) Then
                Dim drwDataRow As DataRow = GridView.GetDataRow(e.FocusedRowHandle)
                _oBerechtigung = New clsBerechtigung
                ' The conversion helpers come from the imported cBasics module.
                _oBerechtigung.LfdNr = nConvertToInteger(drwDataRow("LfdNr"))
                _oBerechtigung.NWRErlaubnisId = sConvertToString(drwDataRow("NWRErlaubnisId"))
                _oBerechtigung.EWB = sConvertToString(drwDataRow("EWB"))
                _oBerechtigung.EWBNummer = sConvertToString(drwDataRow("EWBNummer"))
                _oBerechtigung.Ausstellungsbehoerde = sConvertToString(drwDataRow("Ausstellungsbehoerde"))
                Dim dtTemp As Date
                ' A date is set only when the column is not DBNull and its text parses. Otherwise
                ' the property keeps the value it has on a new object. For example, a null
                ' GueltigBis leaves GueltigBis untouched.
                If drwDataRow("Ausstellungsdatum") IsNot DBNull.Value AndAlso Date.TryParse(sConvertToString(drwDataRow("Ausstellungsdatum")), dtTemp) Then
                    _oBerechtigung.Ausstellungsdatum = dtTemp
                End If
                If drwDataRow("GueltigVon") IsNot DBNull.Value AndAlso Date.TryParse(sConvertToString(drwDataRow("GueltigVon")), dtTemp) Then
                    _oBerechtigung.GueltigVon = dtTemp
                End If
                If drwDataRow("GueltigBis") IsNot DBNull.Value AndAlso Date.TryParse(sConvertToString(drwDataRow("GueltigBis")), dtTemp) Then
                    _oBerechtigung.GueltigBis = dtTemp
                End If
                If drwDataRow("Ausstellungsdatum") IsNot DBNull.Value AndAlso Date.TryParse(sConvertToString(drwDataRow("Ausstellungsdatum")), dtTemp) Then
                    _oBerechtigung.Ausstellungsdatum = dtTemp
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBerechtigungsauswahl.frmBerechtigungsauswahl_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
