' Maintains the book records in EVBEVIOWaHaBuecher: a DevExpress grid lists them, and fields
' beside it edit one record at a time. On load the form may hide the Sage 50 tab, fills the grid
' through an adapter table builder, and then prepares a blank new row. Focusing a grid row copies
' that record into the fields. Saving writes the fields back into the shared _oRow, as an insert
' or an update, and passes the table back through the builder. Which of the two happens depends on
' the pair _bNew and _oRow, so every path that sets one also sets the other. Each database step
' connects first and disconnects in its Finally block.
Imports Calrador.Common.Functions.cBasics

Friend Class frmBuchverwaltung

    ''' <summary>
    ''' Holds the table the grid is bound to. GetDataBuecher replaces it on every reload.
    ''' </summary>
    Private _atbBuecher As tSQLData_AdapterTableBuilder
    ''' <summary>
    ''' True while _oRow is the detached row from InitForm, and false while _oRow is the grid row
    ''' that LoadEntry copied into the fields. SaveEntry and ValidateEntry branch on it.
    ''' </summary>
    Private _bNew As Boolean = True
    ''' <summary>
    ''' The row SaveEntry writes into. It is either a not-yet-added new row or a row that already
    ''' sits in _atbBuecher.Table.
    ''' </summary>
    Private _oRow As DataRow = Nothing

    Private Sub frmBuchverwaltung_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Cursor.Current = Cursors.WaitCursor

            SetSage50Invisible()

            ' The order matters because InitForm calls _atbBuecher.Table.NewRow. If loading
            ' failed, _atbBuecher is Nothing, and InitForm's own handler reports the resulting
            ' error.
            GetDataBuecher()
            InitForm()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.frmBuchverwaltung_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Discards any unsaved input. The detached row it replaces was never added, so nothing is left
    ''' behind in the table.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click

        Try
            Call InitForm()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.cmdNew_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        Try
            Call SaveEntry()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.cmdSave_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click

        Try
            ' DeleteBook also returns True when nothing is focused or the user answers No, so the
            ' grid reloads anyway. The reload is needed because the delete bypasses the bound
            ' table.
            If DeleteBook() Then
                Call GetDataBuecher()
                Call InitForm()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.cmdDelete_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        Try
            ' Group rows and the auto-filter row are skipped. The filter row is where SaveEntry
            ' parks the focus, so parking it loads nothing.
            If GridView.IsDataRow(e.FocusedRowHandle) Then
                LoadEntry()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.GridView_FocusedRowChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Function InitForm() As Boolean

        Try

            _oRow = Nothing
            ' The new row has the table's columns but stays detached until SaveEntry adds it.
            _oRow = _atbBuecher.Table.NewRow

            With Me
                .txtBuch.Text = String.Empty
                ' Unlocks the key fields that LoadEntry makes read-only for existing books.
                .txtBuch.Properties.ReadOnly = False
                .txtBezeichnung.Text = String.Empty
                .cboBuchart.SelectedIndex = 0
                .cboBuchart.Properties.ReadOnly = False
                ' A new book opens on the first of January of the current year.
                .dteEroeffnungsdatum.DateTime = New Date(Now.Year, 1, 1)
                .txtMemo.Text = String.Empty
                .txtS50Where.Text = String.Empty
            End With

            Me.txtBuch.Focus()

            _bNew = True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.InitForm(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    Private Function GetDataBuecher() As Boolean

        Try

            Dim sStmt As String = String.Empty

            If clsFunctions.bSQLConnect Then

                ' Empties the old table and drops its builder before querying again.
                If _atbBuecher IsNot Nothing Then
                    _atbBuecher.Table.Clear()
                    _atbBuecher = Nothing
                End If

                ' Sorts by Buchart descending, then by newest opening date within each kind.
                sStmt = "SELECT * FROM EVBEVIOWaHaBuecher ORDER BY Buchart DESC, Eroeffnungsdatum DESC "

                _atbBuecher = clsFunctions.SQLData.GetAdapterTableBuilder(sStmt, "EVBEVIOWaHaBuecher")

                If _atbBuecher IsNot Nothing Then
                    Me.GridControl.DataSource = _atbBuecher.Table
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbNewLine & vbNewLine & sStmt)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.GetDataBuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    Private Function LoadEntry() As Boolean

        Try

            ' _oRow now refers to the grid's bound row itself, so an update in SaveEntry changes
            ' that row in place.
            _oRow = GridView.GetDataRow(GridView.FocusedRowHandle)

            With Me

                ' An existing book's name and kind stay fixed. DeleteBook uses them to pick the
                ' entry table and match its entries, and the update branch does not rewrite Buch.
                .txtBuch.Properties.ReadOnly = True
                .cboBuchart.Properties.ReadOnly = True

                .txtBuch.Text = sConvertToString(_oRow("Buch"))
                .txtBezeichnung.Text = sConvertToString(_oRow("Bezeichnung"))
                .cboBuchart.EditValue = sConvertToString(_oRow("Buchart"))
                ' The value is assigned as it is, so a DBNull date reaches the editor without
                ' conversion.
                .dteEroeffnungsdatum.EditValue = _oRow("Eroeffnungsdatum")
                .txtMemo.Text = sConvertToString(_oRow("Memo"))
                .txtS50Where.Text = sConvertToString(_oRow("S50Where"))

            End With

            _bNew = False

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.LoadEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    Private Function SaveEntry() As Boolean

        Try

            ' Exit Try skips straight to Finally, which disconnects even though no connection was
            ' opened.
            If Not ValidateEntry() Then Exit Try

            If clsFunctions.bSQLConnect Then

                With Me

                    If _bNew Then
                        _oRow("Buch") = .txtBuch.Text
                        _oRow("Bezeichnung") = .txtBezeichnung.Text
                        _oRow("Buchart") = sConvertToString(.cboBuchart.EditValue)
                        _oRow("Eroeffnungsdatum") = .dteEroeffnungsdatum.EditValue
                        _oRow("Memo") = .txtMemo.Text
                        _oRow("Abgeschlossen") = False
                        _oRow("S50Where") = .txtS50Where.Text

                        ' Adding sets the row state to Added, which the Catch block below checks
                        ' to undo a failed insert.
                        _atbBuecher.Table.Rows.Add(_oRow)

                    Else
                        _oRow("Bezeichnung") = .txtBezeichnung.Text
                        _oRow("Buchart") = sConvertToString(.cboBuchart.EditValue)
                        _oRow("Eroeffnungsdatum") = .dteEroeffnungsdatum.EditValue
                        _oRow("Memo") = .txtMemo.Text
                        _oRow("S50Where") = .txtS50Where.Text
                    End If

                End With

                ' Hands the table, with its added or modified row, to the builder to write back.
                clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbBuecher)

                ' Moves focus off every data row so that selecting the same book again raises
                ' FocusedRowChanged and reloads it.
                Me.GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle

                ' Starts a fresh blank row and sets _bNew to True, ready for the next entry.
                InitForm()

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.SaveEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Removes a failed insert so it neither lingers in the grid nor counts in the
            ' duplicate check. A failed update is not undone, and the edited values stay in the
            ' row.
            If _bNew AndAlso _oRow IsNot Nothing AndAlso _oRow.RowState = DataRowState.Added Then
                _atbBuecher.Table.Rows.Remove(_oRow)
            End If
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Checks run in a fixed order. The first one that fails shows a message, switches to the data
    ''' tab, focuses the field and returns False.
    ''' </summary>
    Private Function ValidateEntry() As Boolean

        Try

            If txtBuch.Text = String.Empty Then
                MessageBox.Show("Bitte geben Sie einen Buchnamen ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.TabbedGroupBuch.SelectedTabPage = Me.tabBuchdaten
                Me.txtBuch.Focus()
                Return False
            End If

            If txtBezeichnung.Text = String.Empty Then
                MessageBox.Show("Bitte geben Sie eine Buchbezeichnung ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.TabbedGroupBuch.SelectedTabPage = Me.tabBuchdaten
                Me.txtBezeichnung.Focus()
                Return False
            End If

            If cboBuchart.Text = String.Empty Then
                MessageBox.Show("Bitte wählen Sie eine Buchart aus!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.TabbedGroupBuch.SelectedTabPage = Me.tabBuchdaten
                Me.cboBuchart.Focus()
                Return False
            End If

            ' IsDate on EditValue also rejects an editor left empty.
            If Not IsDate(dteEroeffnungsdatum.EditValue) Then
                MessageBox.Show("Bitte geben Sie das Eröffnungdatum des Buchs an, üblicherweise der erste Tag des Jahres oder Monats!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.TabbedGroupBuch.SelectedTabPage = Me.tabBuchdaten
                Me.dteEroeffnungsdatum.Focus()
                Return False
            End If

            ' Only new books are checked for a duplicate name, and only against the rows loaded
            ' into the table. For example, if "B1" is already listed, a second new "B1" is
            ' refused.
            If _bNew Then
                For Each oRowAlle As DataRow In _atbBuecher.Table.Rows
                    If sConvertToString(oRowAlle("Buch")) = sConvertToString(txtBuch.Text) Then
                        MessageBox.Show("Dieser Buchname ist bereits in Verwendung! Bitte geben Sie einen anderen Buchnamen ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.TabbedGroupBuch.SelectedTabPage = Me.tabBuchdaten
                        Me.txtBuch.Focus()
                        Return False
                    End If
                Next
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.ValidateEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private Function SetSage50Invisible() As Boolean

        Try

            ' Reads the S50IsLifeVersion setting. A Nothing or empty value hides the Sage 50 tab,
            ' along with its S50Where field.
            Dim sS50Version As String = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.tEVBEVIOGrundlagen.S50IsLifeVersion))

            If sS50Version Is Nothing OrElse sS50Version = String.Empty Then
                Me.tabSage50.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.SetSage50Invisible(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private Function DeleteBook() As Boolean

        Try

            ' With no data row focused nothing is deleted, yet the function still returns True.
            If Me.GridView.IsDataRow(Me.GridView.FocusedRowHandle) Then
                _oRow = Me.GridView.GetDataRow(Me.GridView.FocusedRowHandle)

                If clsFunctions.bSQLConnect Then

                    Dim sBuch As String = sConvertToString(_oRow("Buch"))
                    Dim sBuchart As String = sConvertToString(_oRow("Buchart"))
                    Dim sTableName As String = String.Empty
                    ' Doubles each quote so the name stays inside the SQL literal. For example,
                    ' A'B becomes A''B.
                    Dim sBuchSql As String = Replace(sBuch, "'", "''")

                    ' Chooses the entry table from Buchart. Any other value, including
                    ' Waffenteilebuch, counts in EVBEVIOWaHaWaffenbuch.
                    Select Case sBuchart
                        Case "Waffenbuch"
                            sTableName = "EVBEVIOWaHaWaffenbuch"
                        Case "Pulverbuch"
                            sTableName = "EVBEVIOWaHaPulverbuch"
                        Case "Munitionsbuch"
                            sTableName = "EVBEVIOWaHaMunitionsbuch"
                        Case Else
                            sTableName = "EVBEVIOWaHaWaffenbuch"
                    End Select

                    ' Counts this book's entries in the chosen table. The count decides whether
                    ' the user is asked before deleting.
                    Dim iEintraege As Integer = clsFunctions.SQLData.GetIntFromDB(sTableName, "Count(*)", "Buch = '" & sBuchSql & "'")
                    Dim sSql As String = "DELETE FROM EVBEVIOWaHaBuecher WHERE Buch = '" & sBuchSql & "'"

                    ' When entries exist, only a Yes answer deletes the book. With no entries, the
                    ' book is deleted without a prompt.
                    If iEintraege > 0 Then

                        If MessageBox.Show("Im ausgewählten " & sBuchart & " wurden " & iEintraege & " Einträge gefunden." & vbNewLine &
                           "Sind Sie sicher, dass Sie dieses " & sBuchart & " löschen möchten?" & vbNewLine & vbNewLine &
                           "ACHTUNG! SIE KÖNNEN AUF DIE EINTRÄGE IN DIESEM BUCH DANACH NICHT MEHR ZUGREIFEN!", "Buch löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                            ' This deletes only the book row in EVBEVIOWaHaBuecher, straight through
                            ' the shared command and not through _atbBuecher. Its entries stay in
                            ' their own table, and the grid's table is stale until it is reloaded.
                            clsFunctions.SQLData.Command.CommandText = sSql
                            clsFunctions.SQLData.Command.ExecuteNonQuery()

                        End If

                    Else
                        clsFunctions.SQLData.Command.CommandText = sSql
                        clsFunctions.SQLData.Command.ExecuteNonQuery()
                    End If

                End If

            End If

            ' True covers both the cancel case and the delete case, so cmdDelete_Click reloads the
            ' grid either way.
            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.DeleteBook(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

End Class
