''' <summary>
''' On load, the window sets its title bar to the product name and version text.
''' </summary>
Friend Class frmInfo

    Private Sub frmInfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            With Me
                .Text = "Info - " & "CALRADOR IxsaTor Basic" & " - Version " & "3.13.2"
            End With
        Catch ex As Exception
            ' The error is shown in a message box and not rethrown, so the form still opens.
            MessageBox.Show("Fehler in frmInfo.frmInfo_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
