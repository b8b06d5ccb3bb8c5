''' <summary>
''' Zeigt die verbleibenden Tage der Testversion. Schließt nur dann mit OK, wenn die Lizenz über
''' frmSysLicense freigeschaltet wurde; "Weiter" schließt mit Cancel.
''' </summary>
Friend Class frmSysLicenseDays

    ''' <summary>
    ''' Defaults to 0, so a caller that never sets DaysLeft gets the no-licence message and the
    ''' Schließen caption.
    ''' </summary>
    Private _nDaysLeft As Integer = 0

    Friend Property DaysLeft() As Integer
        Get
            Return _nDaysLeft
        End Get
        Set(ByVal value As Integer)
            _nDaysLeft = value
        End Set
    End Property

    Private Sub frmSysLicenseDays_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Zero and negative counts both take the Else branch; e.g. -3 shows that no valid
            ' licence exists rather than a negative day count.
            If _nDaysLeft > 0 Then
                lblDaysLeft.Text = "Ihre Testversion läuft noch " & _nDaysLeft.ToString & " Tage."
            Else
                lblDaysLeft.Text = "Es ist keine gültige Lizenz vorhanden."
                ' Only the caption changes; clicking the button still closes with Cancel.
                cmdWeiter.Text = "Schließen"
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSysLicenseDays.frmSysLicenseDays_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdLizenz_Click(sender As Object, e As EventArgs) Handles cmdLizenz.Click
        Try
            Dim oLic As New frmSysLicense
            ' If the licence dialog ends with anything but OK, this form stays open, so the user
            ' can try again or continue.
            If oLic.ShowDialog = DialogResult.OK Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSysLicenseDays.cmdLizenz_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdWeiter_Click(sender As Object, e As EventArgs) Handles cmdWeiter.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
