' Shows a password prompt. The OK button compares the typed text with a stored value that is
' decrypted at click time, then closes the form with DialogResult set to OK or Cancel. The code
' that opened the form can read that result. Cancel closes the form with a Cancel result.
Imports System.Windows.Forms
Imports Calrador.Shared.Cryptv6
Imports Calrador.Common.Functions.cBasics
Public Class frmPasswortEingabe


    Private Sub frmPasswortEingabe_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        Dim objCrypt As New Crypt

        ' The stored setting is converted to a string and decrypted with a fixed key on every
        ' click, not once at load.
        If txtPassword.Text = objCrypt.Decryp(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.tGrundlagen.IXSATORPASS)), "IxsatorBasic") Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("Falsches Passwort!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A wrong password also closes the dialog, with Cancel, so each opening allows only
            ' one attempt.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If

        objCrypt = Nothing
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
