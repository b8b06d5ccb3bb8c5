''' <summary>
''' Bestätigung des Abschlusses eines Munitionsbuchs. Schließt mit OK nur über "Abschließen";
''' der Abschluss selbst wird vom Aufrufer durchgeführt.
''' </summary>
Friend Class frmMunitionsbuchabschluss

    Private _sMunitionsbuch As String

    Private Sub frmMunitionsbuchabschluss_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblHinweis.Text = "Soll das Munitionsbuch '" & _sMunitionsbuch & "' abgeschlossen werden?" & vbNewLine & "Danach sind keine weiteren Einträge möglich."
    End Sub

    ''' <summary>
    ''' Zeigt den Dialog für das Buch psMunitionsbuch.
    ''' </summary>
    Friend Sub Munitionsbuchabschluss(psMunitionsbuch As String)
        Try
            Me.DialogResult = DialogResult.None
            _sMunitionsbuch = psMunitionsbuch
            Me.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMunitionsbuchabschluss.Munitionsbuchabschluss(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Me.DialogResult = DialogResult.Abort
    End Sub

End Class
