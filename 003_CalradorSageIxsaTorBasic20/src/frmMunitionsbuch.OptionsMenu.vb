' Wires four bar-button clicks on this form to its printing, closing and import routines. Each
' handler makes a single call inside Try/Catch. Any exception thrown by that call is therefore
' caught before it can leave the DevExpress click event. The user then sees a modal error box with
' the handler's name and the exception message.
Imports DevExpress.BonusSkins

Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns

Partial Friend Class frmMunitionsbuch
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BarButtonItemPrintMunitionsbuch_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemPrintMunitionsbuch.ItemClick
        Try
            PrintMunitionsbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.BarButtonItemPrintMunitionsbuch_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarButtonItemPrintEntry_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemPrintEntry.ItemClick
        Try
            ' PrintEntry is reached only through this button; its errors go through the same error
            ' box.
            PrintEntry()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.BarButtonItemPrintEintrag_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarButtonItemMunitionsbuchabschluss_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemMunitionsbuchabschluss.ItemClick
        Try
            Munitionsbuchabschluss()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.BarButtonItemMunitionsbuchabschluss_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarButtonItemExcelImport_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonItemExcelImport.ItemClick
        Try
            ' The Excel import button starts Schnittstellenimport; an exception from it is
            ' reported through the same error box.
            Schnittstellenimport()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.BarButtonItemExcelImport_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
