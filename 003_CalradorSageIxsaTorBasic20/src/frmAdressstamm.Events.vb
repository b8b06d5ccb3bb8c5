' Handles the events of the address master form and stores the permission records that belong to
' each address. The main grid (GridView) drives the address fields through InitForm and LoadEntry.
' The sub grid (GridViewWBK) drives the permission fields through InitBerechtigungen and
' LoadEntryBerechtigungen. Saving a permission copies the edit controls into the shared row
' _oRowBer and pushes _atbBerechtigungen to the database, and the _bBerNew flag decides whether a
' new row is built or the loaded one is edited. Permission save and delete open a connection with
' bSQLConnect and close it in a Finally block, and both grid layouts are kept as XML files in the
' application folder.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports System.IO
Partial Friend Class frmAdressstamm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True on success, or False after showing an error. A focused address data row is
    ''' required, because a new permission is linked to the Id of the address held in _oRow.
    ''' </summary>
    Private Function SaveEntryBerechtigungen() As Boolean

        Try
            ' Without a real address row, for example when focus sits on the auto-filter row after
            ' cmdNeu, there is no address Id to link the permission to.
            If Not (GridView.IsDataRow(GridView.FocusedRowHandle)) Then

                MessageBox.Show("Für eine neue oder aktualisierte Berechtigung muss eine Adresse vorhanden sein!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

                Return False
            End If

            Dim nAdressId As Integer = nConvertToInteger(_oRow("Id"))
            Dim nLfdNr = 0
            ' The connection must be open for both the LfdNr query and the adapter update; if it
            ' cannot be opened, the exception goes to the Catch below.
            If bSQLConnect() = True Then

                ' For a new permission, a fresh row is created, bound to the address and given the
                ' next running number before the fields are copied; otherwise the existing
                ' _oRowBer is edited in place.
                If _bBerNew = True Then
                    _oRowBer = _atbBerechtigungen.Table.NewRow
                    _oRowBer("AdressId") = nAdressId
                    '### LfdNr holen
                    Dim sqlCommand = String.Empty
                    Dim sqlReader As SqlClient.SqlDataReader = Nothing
                    ' The next running number is the highest LfdNr of this address plus one, and
                    ' ISNULL makes the first permission 1. For example, existing numbers 1 and 3
                    ' give 4, so gaps are not refilled.
                    sqlCommand = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaBerechtigungen WHERE AdressId = '" & sConvertToString(nAdressId) & "' "

                    sqlReader = SQLData.GetDataReader(sqlCommand)

                    ' MAX without GROUP BY yields one row whenever the query succeeds, so a
                    ' missing or empty reader means the query failed, and the save is aborted.
                    If Not sqlReader Is Nothing AndAlso sqlReader.HasRows Then
                        sqlReader.Read()

                        nLfdNr = nConvertToInteger(sqlReader.Item("LfdNr"))
                        sqlReader.Close()
                        sqlReader = Nothing
                    Else
                        Throw New SQLGetAdapterTableBuilderException("LfdNr für diese Adresse konnte nicht ermittelt werden!")
                    End If
                    ' LfdNr is set before Rows.Add so the row enters the table complete.
                    _oRowBer("LfdNr") = nLfdNr

                    _oRowBer("NWRErlaubnisId") = sConvertToString(txtBerNWRErlaubnisID.Text)
                    _oRowBer("EWB") = sConvertToString(txtBerBerechtigung.Text)
                    _oRowBer("EWBNummer") = sConvertToString(txtBerNummer.Text)
                    _oRowBer("Ausstellungsbehoerde") = sConvertToString(txtBerAusstellungsbehoerde.Text)

                    ' An editor with no value (EditValue Nothing) writes DBNull, so the date
                    ' column stays empty in the database.
                    If Not (dteBerAusstellungsdatum.EditValue Is Nothing) Then
                        _oRowBer("Ausstellungsdatum") = dteBerAusstellungsdatum.EditValue
                    Else
                        _oRowBer("Ausstellungsdatum") = DBNull.Value
                    End If
                    If Not (dteBerGueltigVon.EditValue Is Nothing) Then
                        _oRowBer("GueltigVon") = dteBerGueltigVon.EditValue
                    Else
                        _oRowBer("GueltigVon") = DBNull.Value
                    End If
                    If Not (dteBerGueltigBis.EditValue Is Nothing) Then
                        _oRowBer("GueltigBis") = dteBerGueltigBis.EditValue
                    Else
                        _oRowBer("GueltigBis") = DBNull.Value
                    End If

                    ' The row is added only after all fields are set; from here its RowState is
                    ' Added, which the Catch block uses to undo the insertion.
                    _atbBerechtigungen.Table.Rows.Add(_oRowBer)
                Else
                    ' The edit branch uses the same field mapping as the new branch, except for
                    ' AdressId and LfdNr, which keep their stored values.
                    _oRowBer("NWRErlaubnisId") = sConvertToString(txtBerNWRErlaubnisID.Text)
                    _oRowBer("EWB") = sConvertToString(txtBerBerechtigung.Text)
                    _oRowBer("EWBNummer") = sConvertToString(txtBerNummer.Text)
                    _oRowBer("Ausstellungsbehoerde") = sConvertToString(txtBerAusstellungsbehoerde.Text)

                    If Not (dteBerAusstellungsdatum.EditValue Is Nothing) Then
                        _oRowBer("Ausstellungsdatum") = dteBerAusstellungsdatum.EditValue
                    Else
                        _oRowBer("Ausstellungsdatum") = DBNull.Value
                    End If
                    If Not (dteBerGueltigVon.EditValue Is Nothing) Then
                        _oRowBer("GueltigVon") = dteBerGueltigVon.EditValue
                    Else
                        _oRowBer("GueltigVon") = DBNull.Value
                    End If
                    If Not (dteBerGueltigBis.EditValue Is Nothing) Then
                        _oRowBer("GueltigBis") = dteBerGueltigBis.EditValue
                    Else
                        _oRowBer("GueltigBis") = DBNull.Value
                    End If
                End If

                ' Sends all pending changes of the adapter table, inserts and edits alike, to the
                ' database in one call.
                SQLData.UpdateAdapterTableBuilder(_atbBerechtigungen)

                ' Reset so that a following save edits the row just added instead of creating
                ' another one.
                _bBerNew = False

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.SaveEntryBerechtigungen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A row added during this call is removed again on failure, so a retry does not leave
            ' a second pending row in the table. A row that failed before Rows.Add is Detached and
            ' is left alone.
            If _bBerNew AndAlso _oRowBer IsNot Nothing AndAlso _oRowBer.RowState = System.Data.DataRowState.Added Then
                _atbBerechtigungen.Table.Rows.Remove(_oRowBer)
            End If
            Return False
        Finally
            ' Runs on every path, including the early Return False, so the connection is always
            ' closed.
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Deletes the loaded permission by its Id through SQLData.Command, then reloads the list with
    ''' GetBerechtigungen so the sub grid matches the database.
    ''' </summary>
    Private Function DeleteEntryBerechtigungen() As Boolean
        Dim sqlCommand = String.Empty
        Try
            If Not (GridView.IsDataRow(GridView.FocusedRowHandle)) Then
                ' Exit Try skips the deletion and the reload, but the Finally block still calls
                ' bSQLDisconnect.
                Exit Try
            End If

            ' The Id is taken from the loaded permission row _oRowBer, not from the focused row of
            ' GridViewWBK.
            Dim nId = nConvertToInteger(_oRowBer("Id"))

            If bSQLConnect() = True Then
                sqlCommand = "DELETE FROM EVBEVIOWaHaBerechtigungen WHERE Id = " & nId
                SQLData.Command.CommandText = sqlCommand
                SQLData.Command.ExecuteNonQuery()
            End If

            ' This reload also runs when the connection could not be opened.
            GetBerechtigungen()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.DeleteEntryBerechtigungen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Restores both grid layouts from XML files next to the executable. A missing file leaves that
    ''' grid in its designer layout, so the first start works without any files.
    ''' </summary>
    Private Function LoadGridLayout() As Boolean
        Try
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE) Then
                GridView.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            End If
            If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB) Then
                GridViewWBK.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB)
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.LoadGridLayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Overwrites both layout files, using the same file names that LoadGridLayout reads.
    ''' </summary>
    Private Function SaveGridLayout() As Boolean
        Try
            GridView.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            GridViewWBK.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB)

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SaveGridLayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' The Delete key removes the focused address row from the grid's data source, and
    ''' UpdateAdressstamm then stores the change. Group and filter rows are ignored.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Delete
                    If GridView.IsDataRow(GridView.FocusedRowHandle) Then
                        GridView.DeleteRow(GridView.FocusedRowHandle)
                        UpdateAdressstamm()

                    End If

            End Select

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.GridControl_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
    End Sub

    ''' <summary>
    ''' Each committed row edit in the address grid is stored at once through UpdateAdressstamm.
    ''' </summary>
    Private Sub GridView_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GridView.RowUpdated
        Try

            UpdateAdressstamm()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.GridView_RowUpdated(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only data rows load an entry. InitForm runs first so the fields are cleared before LoadEntry
    ''' fills them.
    ''' </summary>
    Private Sub GridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        Try
            If GridView.IsDataRow(e.FocusedRowHandle) Then
                InitForm()
                LoadEntry()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.GridView_FocusedRowChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the permission sub grid: the fields are cleared, then the focused
    ''' permission is loaded.
    ''' </summary>
    Private Sub GridViewWBK_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridViewWBK.FocusedRowChanged
        Try
            If GridViewWBK.IsDataRow(e.FocusedRowHandle) Then
                InitBerechtigungen()
                LoadEntryBerechtigungen()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.GridViewWBK_FocusedRowChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdNeu_Click(sender As System.Object, e As System.EventArgs) Handles cmdNeu.Click

        Try
            ' Moving focus to the auto-filter row leaves no data row focused, so FocusedRowChanged
            ' loads nothing and the cleared form stands for a new address.
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            InitForm()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.cmdNeu_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdSpeichern_Click(sender As System.Object, e As System.EventArgs) Handles cmdSpeichern.Click

        Try
            SaveEntry()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.cmdSpeichern_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtNWRPersonID_Leave(sender As Object, e As System.EventArgs) Handles txtNWRPersonID.Leave

        Try
            ' If StartIdPruefung rejects the text, focus returns to the field, so the user stays
            ' there until the check passes.
            If Not (StartIdPruefung(txtNWRPersonID.Text)) Then
                txtNWRPersonID.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.txtNWRPersonID_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtNWRErlaubnisId_Leave(sender As System.Object, e As System.EventArgs) Handles txtNWRErlaubnisId.Leave

        Try
            ' Same ID check as for the person ID, applied to the permission ID field of the
            ' address.
            If Not (StartIdPruefung(txtNWRErlaubnisId.Text)) Then
                txtNWRErlaubnisId.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.txtNWRErlaubnisId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdBerNeu_Click(sender As System.Object, e As System.EventArgs) Handles cmdBerNeu.Click

        Try
            ' Same as cmdNeu, but for the permission sub grid: no permission row stays focused and
            ' the permission fields are cleared.
            GridViewWBK.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            InitBerechtigungen()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.cmdBerNeu_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdBerSpeichern_Click(sender As System.Object, e As System.EventArgs) Handles cmdBerSpeichern.Click

        Try
            ' The Boolean result is not used; SaveEntryBerechtigungen already shows its own error
            ' messages.
            SaveEntryBerechtigungen()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.cmdBerSpeichern_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtBerNWRErlaubnisID_Leave(sender As System.Object, e As System.EventArgs) Handles txtBerNWRErlaubnisID.Leave

        Try
            ' Same ID check for the permission ID in the permission section; a rejected value
            ' keeps focus in the field.
            If Not (StartIdPruefung(txtBerNWRErlaubnisID.Text)) Then
                txtBerNWRErlaubnisID.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.cmdBerSpeichern_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdBerLoeschen_Click(sender As System.Object, e As System.EventArgs) Handles cmdBerLoeschen.Click

        Try
            ' DeleteEntryBerechtigungen shows its own errors, so this Catch only covers what is
            ' thrown outside its Try.
            DeleteEntryBerechtigungen()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.cmdBerLoeschen_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


End Class
