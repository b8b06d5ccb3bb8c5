''' <summary>
''' Dialog zum Abschluss eines Pulverbuchs: bietet die offenen, noch leeren Pulverbücher (Buchart 'Pulverbuch')
''' als Ziel der Übernahme an und gibt den Schlüssel (Buch) des gewählten zurück.
''' </summary>
Friend Class frmPulverbuchabschluss20

    Private _dtbPulverbuecher As DataTable
    Private _sPulverbuch As String

    Private Sub frmPulverbuchabschluss20_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblHinweis.Text = "Pulverbuch '" & _sPulverbuch & "' abschließen." & vbNewLine & "Die offenen Einträge werden in das gewählte Pulverbuch übernommen:"
            GetDataPulverbuecher()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuchabschluss20.frmPulverbuchabschluss20_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Lädt die offenen Pulverbücher ohne Einträge, außer dem abzuschließenden, neueste zuerst.
    ''' </summary>
    Private Function GetDataPulverbuecher() As Boolean
        Try
            If clsFunctions.bSQLConnect Then
                Using oCmd As New SqlClient.SqlCommand("SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen FROM EVBEVIOWaHaBuecher" &
                                                       " WHERE Buchart = 'Pulverbuch' AND Buch <> @Buch AND ISNULL(Abgeschlossen,0) = 0" &
                                                       " AND (SELECT COUNT(LfdNr) FROM EVBEVIOWaHaPulverbuch20 AS Tabelle WHERE Tabelle.Buch = EVBEVIOWaHaBuecher.Buch) = 0" &
                                                       " ORDER BY Eroeffnungsdatum DESC", clsFunctions.SQLData.Connection)
                    oCmd.Parameters.AddWithValue("@Buch", If(_sPulverbuch, String.Empty))
                    _dtbPulverbuecher = New DataTable("EVBEVIOWaHaBuecher")
                    Using oAdapter As New SqlClient.SqlDataAdapter(oCmd)
                        oAdapter.Fill(_dtbPulverbuecher)
                    End Using
                End Using

                lueBuch.Properties.DataSource = _dtbPulverbuecher
                lueBuch.Properties.DisplayMember = "Bezeichnung"
                lueBuch.Properties.ValueMember = "Buch"
                Return True
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuchabschluss20.GetDataPulverbuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Zeigt den Dialog für das Buch psPulverbuch und gibt das gewählte Zielbuch zurück (leer bei Fehler).
    ''' </summary>
    Friend Function Pulverbuchabschluss(psPulverbuch As String) As String
        Try
            Me.DialogResult = DialogResult.None
            ' Muss vor ShowDialog gesetzt sein, da Load das Buch aus der Liste ausschließt
            _sPulverbuch = psPulverbuch
            Me.ShowDialog()

            Return sConvertToString(lueBuch.EditValue)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuchabschluss20.Pulverbuchabschluss(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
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
