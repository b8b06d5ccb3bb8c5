' Loads the address master form by fetching address data, NWR state codes and permissions,
' restoring the grid layout and finally calling InitForm, with any failure shown in an error box.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Class frmAdressstamm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmAdressstamm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Daten laden
            Call GetDataAdressstamm()
            GetDataNWRStaatCodes()
            GetBerechtigungen()

            Call LoadGridLayout()

            ' Immer zuletzt aufrufen!
            Call InitForm()

        Catch ex As Exception

            ' An exception from any step skips every later step, InitForm included.
            MessageBox.Show("Fehler in frmAdressstamm.frmAdressstamm_Load(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

End Class
