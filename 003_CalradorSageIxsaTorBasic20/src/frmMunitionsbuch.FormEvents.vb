' Wires the form's lifecycle and control events to helper routines that fetch, show and save the
' data of the book chosen in lueBuch. On load it fetches the book list, restores the grid layout
' and preselects a book. Changing that selection reads the Abgeschlossen flag from
' _dtbMunitionsbuecher, loads the book and switches the GUI to open or closed mode. Focusing a
' data row in the grid fills the entry fields, and closing the form saves the layout and the open
' book. Every handler catches its own exceptions and reports them in a message box instead of
' letting them propagate.
Partial Friend Class frmMunitionsbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region " "

#End Region

#Region " Form Events "
    Private Sub frmMunitionsbuch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Cursor.Current = Cursors.WaitCursor

            'Get data
            Dim bBuecher As Boolean = GetDataMunitionsbuecher()

            'Load grid layout
            LoadGridLayout()

            ' Setting ItemIndex changes the lookup's value, which raises lueBuch_EditValueChanged
            ' and loads that book. This is skipped when GetDataMunitionsbuecher returns False.
            If bBuecher Then lueBuch.ItemIndex = GetOpenMuBu()

        Catch exc As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.frmMunitionsbuch_Load(): " & exc.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even when loading throws, so the wait cursor is never left showing.
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub frmMunitionsbuch_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Both saves share one Try, so an exception in SaveGridLayout also skips SaveOpenMuBu.
        Try
            'Save grid layout
            SaveGridLayout()

            SaveOpenMuBu()
        Catch exc As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.frmMunitionsbuch_FormClosed(): " & exc.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub lueBuch_EditValueChanged(sender As Object, e As EventArgs) Handles lueBuch.EditValueChanged

        Try
            ' ItemIndex is used directly as a row index into _dtbMunitionsbuecher, so the lookup's
            ' item order must match that table's row order. An index of -1 throws and ends in the
            ' message box.
            _bAbgeschlossen = _dtbMunitionsbuecher.Rows(lueBuch.ItemIndex).Item("Abgeschlossen")
            ' On a failed load the tab group, options and GUI mode keep their previous state.
            If Not LoadMunitionsbuch() Then Exit Sub
            TabbedGroupMunitionsbuch.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ddbOptions.Enabled = True
            If _bAbgeschlossen = False Then
                SetGUIOpen()
            Else
                SetGUIClosed()
            End If
            ' Focusing the new-item row and then calling InitForm leaves an empty editor for a new
            ' entry. cmdNew_Click repeats this pair.
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
            InitForm()
        Catch exc As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.lueBuch_EditValueChanged(): " & exc.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click

        Try
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
            InitForm()
        Catch exc As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.cmdNew_Click(): " & exc.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        Try
            SaveEntry()
        Catch exc As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.cmdSave_Click(): " & exc.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdAdresse_Click(sender As Object, e As EventArgs) Handles cmdAdresse.Click

        Try

            Adresse()
        Catch exc As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.cmdAdresse_Click(): " & exc.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdAdresseSpeichern_Click(sender As Object, e As EventArgs) Handles cmdAdresseSpeichern.Click
        Try

            AdresseSpeichern()
        Catch exc As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.cmdAdresseSpeichern_Click(): " & exc.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged

        Try
            ' The new-item row and group rows are not data rows, so they load nothing. InitForm
            ' clears the fields before LoadEntry fills them from the focused row.
            If GridView.IsDataRow(e.FocusedRowHandle) Then
                InitForm()
                LoadEntry()
            End If
        Catch exc As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.GridView_FocusedRowChanged(): " & exc.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

End Class
