''' <summary>
''' Bestätigung des Abschlusses eines Pulverbuchs. Schließt mit OK nur über "Abschließen";
''' der Abschluss selbst wird vom Aufrufer durchgeführt.
''' </summary>
Friend Class frmPulverbuchabschluss

    Private _sPulverbuch As String

    Private Sub frmPulverbuchabschluss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblHinweis.Text = "Soll das Pulverbuch '" & _sPulverbuch & "' abgeschlossen werden?" & vbNewLine & "Danach sind keine weiteren Einträge möglich."
    End Sub

    ''' <summary>
    ''' Zeigt den Dialog für das Buch psPulverbuch.
    ''' </summary>
    Friend Sub Pulverbuchabschluss(psPulverbuch As String)
        Try
            Me.DialogResult = DialogResult.None
            _sPulverbuch = psPulverbuch
            Me.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuchabschluss.Pulverbuchabschluss(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Me.DialogResult = DialogResult.Abort
    End Sub

End Class
