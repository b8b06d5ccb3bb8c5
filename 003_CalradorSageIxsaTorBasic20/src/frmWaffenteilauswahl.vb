' Modal dialog that lets the user pick one weapon part from an open weapon-parts book and hands it
' back as a clsWaffenteil. On load, the book lookup is filled with open books of type
' 'Waffenteilebuch', newest opening date first, and the first entry is selected. Changing the
' selected book reloads the grid with that book's parts that have no exit date. Moving the grid
' focus rebuilds the shared _oWaffenteil field from the focused row, or clears it.
' Waffenteilauswahl shows the dialog and returns whatever that field holds when the dialog closes;
' each database routine disconnects in Finally and reports errors in a message box instead of
' raising them.
Option Strict On
Option Explicit On

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports Calrador.Common


Public Class frmWaffenteilauswahl

#Region "Property"

    ''' <summary>
    ''' Property DataTable Waffenteile
    ''' </summary>
    Private _dtbWaffenteile As DataTable

    ''' <summary>
    ''' Eigenschaft für eine neue Objektvariable(n) vom Typ "Waffenteil"
    ''' </summary>
    Private _oWaffenteil As clsWaffenteil

    ''' <summary>
    ''' Open weapon-parts books bound to lueBuch; rebuilt on every call of
    ''' GetDataWaffenteilebuecher.
    ''' </summary>
    Private _dtbWaffenteilebuecher As DataTable

#End Region


#Region "Event-Sub/-Funktion"

    Private Sub frmWaffenteilauswahl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            'Daten wWaffenteilebücher laden
            GetDataWaffenteilebuecher()
            ' Selecting the first book changes EditValue, which raises lueBuch_EditValueChanged
            ' and so loads the first grid contents.
            lueBuch.ItemIndex = 0
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilauswahl.frmWaffenteilauswahl_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function GetDataWaffenteilebuecher() As Boolean
        Try
            Dim strSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                ' The previous table is emptied and released before the query runs again, so no
                ' stale rows remain if the load fails.
                If _dtbWaffenteilebuecher IsNot Nothing Then
                    _dtbWaffenteilebuecher.Clear()
                    _dtbWaffenteilebuecher = Nothing
                End If

                ' ISNULL(Abgeschlossen, 0) = 0 counts a book with no closed flag as open, so only
                ' unfinished books are offered.
                strSQL = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen " &
                                    "FROM EVBEVIOWaHaBuecher WHERE Buchart = 'Waffenteilebuch' AND ISNULL(Abgeschlossen, 0) = 0 " & _
                                    "ORDER BY Eroeffnungsdatum DESC "

                ' A Nothing result is treated as a read failure and raised as
                ' SQLGetDataTableException, which is caught below and shown.
                _dtbWaffenteilebuecher = clsFunctions.SQLData.GetDataTable(strSQL, "EVBEVIOWaHaBuecher")

                If _dtbWaffenteilebuecher IsNot Nothing Then
                    lueBuch.Properties.DataSource = _dtbWaffenteilebuecher
                    lueBuch.Properties.DisplayMember = "Bezeichnung"
                    ' The book key "Buch" becomes lueBuch.EditValue, which filters the parts query
                    ' and is copied into WTBuch of the selected part.
                    lueBuch.Properties.ValueMember = "Buch"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & Microsoft.VisualBasic.vbCrLf & Microsoft.VisualBasic.vbCrLf & strSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataWaffenteilebuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs after the caught exception as well, so the connection is closed on every path.
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Daten der Wawffenteiel des Buches oeffnen
    ''' </summary>
    Private Function GetDataWaffenteile() As Boolean
        Try
            Dim strSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then
                If _dtbWaffenteile IsNot Nothing Then
                    _dtbWaffenteile.Clear()
                    _dtbWaffenteile = Nothing
                End If

                ' Single quotes in the book key are doubled, e.g. A'1 becomes 'A''1'.
                ' ISNULL(Ausgangsdatum, '') = '' keeps only parts whose exit date is null or
                ' empty.
                strSQL = "SELECT *  FROM EVBEVIOWaHaWTBuch WHERE WTBuch = '" & Common.Functions.cBasics.sConvertToString(lueBuch.EditValue).Replace("'", "''") & "' AND ISNULL(Ausgangsdatum, '') = '' ORDER BY Id"


                _dtbWaffenteile = clsFunctions.SQLData.GetDataTable(strSQL, "EVBEVIOWaHaWTBuch")

                If _dtbWaffenteile IsNot Nothing Then
                    GridControl.DataSource = _dtbWaffenteile
                    ' Focus moves to the auto-filter row, so no data row is preselected after a
                    ' reload.
                    GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWTBuch'!" & Microsoft.VisualBasic.vbCrLf & Microsoft.VisualBasic.vbCrLf & strSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilauswahl.GetDataWaffenteile(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Anzeige der Daten im Grid
    ''' </summary>
    Friend Function Waffenteilauswahl() As clsWaffenteil
        Try
            ' Clears any result from an earlier showing before the form opens modally again.
            DialogResult = DialogResult.None
            ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilauswahl.Waffenteilauswahl(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Returns the part built for the last focused data row, or Nothing; the closing button
        ' does not change what is returned.
        Return _oWaffenteil
    End Function

    Private Sub lueBuch_EditValueChanged(sender As Object, e As EventArgs) Handles lueBuch.EditValueChanged
        Try
            GetDataWaffenteile()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueBuch_EditValueChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' The OK result ends the modal loop; the selection itself is already held in
            ' _oWaffenteil.
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilauswahl.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Try
            ' Abort closes the dialog but leaves _oWaffenteil untouched.
            DialogResult = DialogResult.Abort
            Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilauswahl.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        Try
            ' Non-data handles such as the auto-filter row fail this test and reset the selection
            ' to Nothing.
            If GridView.IsDataRow(e.FocusedRowHandle) Then
                Dim drWaffenteil As DataRow = GridView.GetDataRow(e.FocusedRowHandle)

                _oWaffenteil = New clsWaffenteil
                _oWaffenteil.Id = Common.Functions.cBasics.nConvertToInteger(drWaffenteil.Item("Id"))
                ' The book key comes from the lookup rather than the row, because the grid only
                ' shows parts of that book.
                _oWaffenteil.WTBuch = Common.Functions.cBasics.sConvertToString(lueBuch.EditValue)
                _oWaffenteil.WaBuch = Common.Functions.cBasics.sConvertToString(drWaffenteil.Item("WaBuch"))
                _oWaffenteil.LfdNr = Common.Functions.cBasics.nConvertToInteger(drWaffenteil.Item("LfdNr"))
                _oWaffenteil.Bezeichnung = Common.Functions.cBasics.sConvertToString(drWaffenteil.Item("Bezeichnung"))
                _oWaffenteil.Seriennummer = Common.Functions.cBasics.sConvertToString(drWaffenteil.Item("Seriennummer"))
                _oWaffenteil.NWRWaffenteilID = Common.Functions.cBasics.sConvertToString(drWaffenteil.Item("NWRWaffenteilID"))
                _oWaffenteil.NWRWesentlichesWaffenteil = Common.Functions.cBasics.sConvertToString(drWaffenteil.Item("NWRWesentlichesWaffenteil"))
            Else
                _oWaffenteil = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilauswahl.GridView_FocusedRowChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


End Class
