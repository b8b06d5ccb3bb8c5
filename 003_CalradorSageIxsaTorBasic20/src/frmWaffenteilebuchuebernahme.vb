' Shows a modal picker for another open weapon-parts book that the caller's current book can be
' taken over into. The caller goes through Waffenteilebuchuebernahme, which stores the current
' book before ShowDialog. The Load handler then runs GetDataWaffenteilebuecher, which reads that
' stored value to leave the current book out of the lookup list. The OK and Abort buttons only set
' DialogResult, which closes the dialog. The caller then gets the selected Buch value after OK, or
' an empty string otherwise.
Imports DevExpress.XtraEditors
Imports System.Data
Imports Calrador.Common.Functions

Public Class frmWaffenteilebuchuebernahme

    ''' <summary>
    ''' Lookup source for lueBuch. It is replaced on every load so the editor never binds to stale
    ''' rows.
    ''' </summary>
    Private _dtbWaffenteilebuecher As DataTable
    ''' <summary>
    ''' Current book to exclude. It must be set before ShowDialog, because Load reads it.
    ''' </summary>
    Private _sWaffenteilebuch As String

#Region "Form Eventhandler"

    Private Sub frmWaffenteilebuchuebernahme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call GetDataWaffenteilebuecher()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuchabschluss.frmWaffenbuchabschluss_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Daten holen"

    Private Function GetDataWaffenteilebuecher() As Boolean

        Try
            Dim sSQLCmd As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                If _dtbWaffenteilebuecher IsNot Nothing Then
                    _dtbWaffenteilebuecher.Clear()
                    _dtbWaffenteilebuecher = Nothing
                End If

                ' Lists only open Waffenteilebuch rows, newest opened first, leaving out the
                ' current book and 'Eingebaut'. A NULL in Abgeschlossen counts as open. Quotes in
                ' the book name are doubled, so O'Brien is sent as 'O''Brien'.
                sSQLCmd = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen " & _
                            "FROM EVBEVIOWaHaBuecher " & _
                            "WHERE Buchart = 'Waffenteilebuch' " & _
                            "AND Buch <> '" & Replace(_sWaffenteilebuch, "'", "''") & "' " & _
                            "AND Buch <> 'Eingebaut' " & _
                            "AND ISNULL(Abgeschlossen,0) = 0 " & _
                            "ORDER BY Eroeffnungsdatum DESC "

                _dtbWaffenteilebuecher = clsFunctions.SQLData.GetDataTable(sSQLCmd, "EVBEVIOWaHaBuecher")
                If _dtbWaffenteilebuecher IsNot Nothing Then
                    ' The user sees Bezeichnung, while EditValue holds the Buch key.
                    lueBuch.Properties.DataSource = _dtbWaffenteilebuecher
                    lueBuch.Properties.DisplayMember = "Bezeichnung"
                    lueBuch.Properties.ValueMember = "Buch"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbCrLf & vbCrLf & sSQLCmd)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuchabschluss.GetDataWaffenteilebuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every exit path, including after a failed connect.
            Call clsFunctions.bSQLDisconnect()
        End Try

    End Function


#End Region

#Region "Control Events"

    Friend Function Waffenteilebuchuebernahme(psWaffenteilebuch As String) As String

        Try
            ' Clears a result left over from an earlier showing of this same instance.
            MyBase.DialogResult = System.Windows.Forms.DialogResult.None
            _sWaffenteilebuch = psWaffenteilebuch
            ' Load runs inside ShowDialog, so _sWaffenteilebuch is already set when the query
            ' runs. Any result other than OK, such as Abort or closing the window, yields an empty
            ' string.
            If MyBase.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return String.Empty

            Return cBasics.sConvertToString(lueBuch.EditValue)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuchabschluss.Waffenteilebuchabschluss(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return String.Empty

    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' A non-None DialogResult closes the modal form, and ShowDialog returns OK.
            MyBase.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuchabschluss.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Try
            ' Abort closes the dialog, and the caller gets an empty string.
            MyBase.DialogResult = System.Windows.Forms.DialogResult.Abort
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuchabschluss.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
