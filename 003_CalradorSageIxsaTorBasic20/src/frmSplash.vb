' On load, stores today's date as the license date setting if none is stored yet, then saves
' settings, showing any failure in a message box.
Partial Friend Class frmSplash

    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try


            ' Only an empty value is replaced, so the first stored date stays fixed on later
            ' starts; it uses the form day.month.four-digit year.
            If My.Settings.LICENSE_Datestring = String.Empty Then
                My.Settings.LICENSE_Datestring = DateTime.Now.ToString("dd.MM.yyyy")
            End If
            My.Settings.Save()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmSplash.frmSplash_Load(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
