''' <summary>
''' Shows a modal picker of open weapons books and returns the key of the one the user chooses.
''' Waffenbuchuebernahme stores the book to exclude in _sWaffenbuch and then opens the dialog. The
''' Load handler runs during ShowDialog and queries the database, using _sWaffenbuch to leave that
''' book out of the lookup list. The OK and Abort buttons set DialogResult, which closes the dialog.
''' The result is the chosen Buch value after OK, and an empty string otherwise.
''' </summary>
Friend Class frmWaffenbuchuebernahme

    Private _dtbWaffenbuecher As DataTable
    Private _sWaffenbuch As String

    Private Sub frmWaffenbuchabschluss_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            GetDataWaffenbuecher()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuchabschluss.frmWaffenbuchabschluss_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Function GetDataWaffenbuecher() As Boolean

        Try

            Dim strSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then

                ' Any table from an earlier load is cleared so the new query result replaces it
                ' entirely.
                If _dtbWaffenbuecher IsNot Nothing Then
                    _dtbWaffenbuecher.Clear()
                    _dtbWaffenbuecher = Nothing
                End If

                ' Lists other unclosed books of type Waffenbuch, newest opening date first. ISNULL
                ' treats a NULL Abgeschlossen as not closed. Doubled single quotes keep the
                ' excluded name inside its SQL string literal.
                strSQL = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buchart = 'Waffenbuch' AND Buch <> '" & Replace(_sWaffenbuch, "'", "''") & "' AND ISNULL(Abgeschlossen,0) = 0 ORDER BY Eroeffnungsdatum DESC "
                _dtbWaffenbuecher = clsFunctions.SQLData.GetDataTable(strSQL, "EVBEVIOWaHaBuecher")

                If _dtbWaffenbuecher IsNot Nothing Then

                    lueBuch.Properties.DataSource = _dtbWaffenbuecher
                    lueBuch.Properties.DisplayMember = "Bezeichnung"
                    lueBuch.Properties.ValueMember = "Buch"

                Else
                    ' The catch below shows this message together with the failing SQL text.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbCrLf & vbCrLf & strSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuchabschluss.GetDataWaffenbuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including after a failed connect.
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    Friend Function Waffenbuchuebernahme(psWaffenbuch As String) As String

        Dim sWaffenbuch As String = String.Empty

        Try

            Me.DialogResult = DialogResult.None

            ' Must be set before ShowDialog, because the Load handler reads it while the dialog
            ' opens.
            _sWaffenbuch = psWaffenbuch
            If Me.ShowDialog() = DialogResult.OK Then
                sWaffenbuch = Calrador.Common.Functions.cBasics.sConvertToString(lueBuch.EditValue)
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuchabschluss.Waffenbuchabschluss(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            sWaffenbuch = String.Empty
        End Try

        Return sWaffenbuch

    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        Try

            ' Setting DialogResult closes the modal form, so ShowDialog returns OK.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuchabschluss.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click

        Try

            ' Any result other than OK makes Waffenbuchuebernahme return an empty string.
            Me.DialogResult = DialogResult.Abort

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuchabschluss.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
