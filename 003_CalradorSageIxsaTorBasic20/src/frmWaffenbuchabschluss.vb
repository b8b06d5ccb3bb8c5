''' <summary>
''' Dialog zum Abschluss eines Waffenbuchs: bietet die offenen, noch leeren Waffenbücher (Buchart 'Waffenbuch')
''' als Ziel der Übernahme an und gibt den Schlüssel (Buch) des gewählten zurück.
''' </summary>
Friend Class frmWaffenbuchabschluss

    Private _dtbWaffenbuecher As DataTable
    Private _sWaffenbuch As String

    Private Sub frmWaffenbuchabschluss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblHinweis.Text = "Waffenbuch '" & _sWaffenbuch & "' abschließen." & vbNewLine & "Die offenen Einträge werden in das gewählte Waffenbuch übernommen:"
            GetDataWaffenbuecher()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuchabschluss.frmWaffenbuchabschluss_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Lädt die offenen Waffenbücher ohne Einträge, außer dem abzuschließenden, neueste zuerst.
    ''' </summary>
    Private Function GetDataWaffenbuecher() As Boolean
        Try
            If clsFunctions.bSQLConnect Then
                Using oCmd As New SqlClient.SqlCommand("SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen FROM EVBEVIOWaHaBuecher" &
                                                       " WHERE Buchart = 'Waffenbuch' AND Buch <> @Buch AND ISNULL(Abgeschlossen,0) = 0" &
                                                       " AND (SELECT COUNT(LfdNr) FROM EVBEVIOWaHaWaffenbuch AS Tabelle WHERE Tabelle.Buch = EVBEVIOWaHaBuecher.Buch) = 0" &
                                                       " ORDER BY Eroeffnungsdatum DESC", clsFunctions.SQLData.Connection)
                    oCmd.Parameters.AddWithValue("@Buch", If(_sWaffenbuch, String.Empty))
                    _dtbWaffenbuecher = New DataTable("EVBEVIOWaHaBuecher")
                    Using oAdapter As New SqlClient.SqlDataAdapter(oCmd)
                        oAdapter.Fill(_dtbWaffenbuecher)
                    End Using
                End Using

                lueBuch.Properties.DataSource = _dtbWaffenbuecher
                lueBuch.Properties.DisplayMember = "Bezeichnung"
                lueBuch.Properties.ValueMember = "Buch"
                Return True
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuchabschluss.GetDataWaffenbuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Zeigt den Dialog für das Buch psWaffenbuch und gibt das gewählte Zielbuch zurück (leer bei Fehler).
    ''' </summary>
    Friend Function Waffenbuchabschluss(psWaffenbuch As String) As String
        Try
            Me.DialogResult = DialogResult.None
            ' Muss vor ShowDialog gesetzt sein, da Load das Buch aus der Liste ausschließt
            _sWaffenbuch = psWaffenbuch
            Me.ShowDialog()

            Return sConvertToString(lueBuch.EditValue)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuchabschluss.Waffenbuchabschluss(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End Try
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Me.DialogResult = DialogResult.Abort
    End Sub

End Class
