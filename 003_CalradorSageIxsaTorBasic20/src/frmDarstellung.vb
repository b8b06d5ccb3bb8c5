Imports DevExpress.LookAndFeel
Imports DevExpress.Skins

''' <summary>
''' Auswahl der Oberfläche (Skin). Die Auswahl wird sofort angewendet und in
''' My.Settings.DevExpress_Style gespeichert, das frmMain beim Start wieder lädt.
''' </summary>
Friend Class frmDarstellung

    ''' <summary>
    ''' Lists every skin name the skin manager knows and preselects the skin now in use, so pressing
    ''' OK without a change keeps the current skin.
    ''' </summary>
    Private Sub frmDarstellung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            For Each oSkin As SkinContainer In SkinManager.Default.Skins
                lstSkins.Items.Add(oSkin.SkinName)
            Next
            lstSkins.SelectedItem = UserLookAndFeel.Default.SkinName
        Catch ex As Exception
            MessageBox.Show("Fehler in frmDarstellung.frmDarstellung_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' With nothing selected, OK still closes with DialogResult.OK, but the skin and the
            ' stored setting stay unchanged.
            If lstSkins.SelectedItem IsNot Nothing Then
                UserLookAndFeel.Default.SetSkinStyle(lstSkins.SelectedItem.ToString)
                My.Settings.DevExpress_Style = lstSkins.SelectedItem.ToString
                ' Without Save, the new value lives only in memory and is lost when the
                ' application ends.
                My.Settings.Save()
            End If
            ' If applying or saving throws, these steps are skipped and the dialog stays open
            ' after the error message.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmDarstellung.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbbrechen_Click(sender As Object, e As EventArgs) Handles cmdAbbrechen.Click
        ' Cancel changes neither the active skin nor the setting.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
