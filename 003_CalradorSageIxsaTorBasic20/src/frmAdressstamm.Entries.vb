' Loads address records and their permission records from SQL tables into DevExpress grids, copies
' the focused grid row into the edit controls, and writes control values back through the adapter
' table builder so changes reach the database. The GetData functions and GetBerechtigungen fill
' the grid and lookup data sources; LoadEntry and LoadEntryBerechtigungen copy a focused row into
' the controls; SaveEntry and UpdateAdressstamm push edits back and reload. Shared state ties
' these together: _bNew and _oRow decide whether SaveEntry inserts or edits, and _bBerNew and
' _oRowBer do the same for the permission editor. The state-code table must be loaded before
' LoadEntry or SaveEntry run, because both look up positions in it.
Imports Calrador.Common.Functions.cBasics

Partial Friend Class frmAdressstamm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Moves grid focus from any data row to the auto-filter row before the layout is saved; an
    ''' exception only shows a message box, and closing still goes ahead because e.Cancel is never
    ''' set.
    ''' </summary>
    Private Sub frmAdressstamm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            SaveGridLayout()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.frmAdressstamm_FormClosing(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Function GetDataAdressstamm() As Boolean

        Dim soSql As String = String.Empty

        Try

            ' The Finally block disconnects whether or not the connection succeeded, so every exit
            ' path releases the connection.
            If bSQLConnect() Then

                'Datagrid-Inhalt löschen
                If _atbAdressen IsNot Nothing Then
                    _atbAdressen.Table.Clear()
                    _atbAdressen = Nothing
                End If

                soSql = "SELECT * FROM EVBEVIOWaHaAdressstamm ORDER BY ID "

                ' The adapter table builder is kept in _atbAdressen because
                ' UpdateAdapterTableBuilder later takes this same object to write grid and
                ' SaveEntry changes back to the table.
                _atbAdressen = SQLData.GetAdapterTableBuilder(soSql, "EVBEVIOWaHaAdressstamm")

                If _atbAdressen IsNot Nothing Then

                    GridControl.DataSource = _atbAdressen.Table
                    ' After a reload no data row is focused, so LoadEntry's IsDataRow check finds
                    ' nothing to load until the user picks a row.
                    GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                Else
                    ' A missing result is turned into an exception so it ends in the same message
                    ' box as a connection failure.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaAdressstamm'!" & vbNewLine & vbNewLine & soSql)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.GetDataAdressstamm(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try

    End Function

    Private Function GetDataNWRStaatCodes() As Boolean

        Dim soSql As String = String.Empty

        Try

            If bSQLConnect() Then

                'Datatable-Inhalt löschen
                If _dtbNWRStaatCodes IsNot Nothing Then
                    _dtbNWRStaatCodes.Clear()
                    _dtbNWRStaatCodes = Nothing
                End If

                soSql = "SELECT StaatCode, Staatsname, Version FROM XWaffeStaatCode ORDER BY StaatCode "

                ' The lookup's rows stay in StaatCode order, and SaveEntry reads this table by the
                ' lookup's ItemIndex, so the lookup's DataSource must remain this exact table.
                _dtbNWRStaatCodes = SQLData.GetDataTable(soSql, "NWRStaatCodes")

                If _dtbNWRStaatCodes IsNot Nothing Then
                    ' The lookup shows the state name but holds StaatCode as its edit value.
                    With lueNWRStaatCode.Properties
                        .DataSource = _dtbNWRStaatCodes
                        .DisplayMember = "Staatsname"
                        .ValueMember = "StaatCode"
                    End With
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeStaatCode'!" & vbNewLine & vbNewLine & soSql)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetDataNWRStaatCodes(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Writes all pending row changes of _atbAdressen in one call; if that call throws, the reload
    ''' below is skipped and the message box appears instead.
    ''' </summary>
    Private Function UpdateAdressstamm() As Boolean

        Try

            If bSQLConnect() Then

                SQLData.UpdateAdapterTableBuilder(_atbAdressen)

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            'frisch einlesen...
            GetDataAdressstamm()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.UpdateAdressstamm(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Puts the form into new-entry mode: with _bNew True and _oRow Nothing, the next SaveEntry
    ''' builds a fresh row instead of editing one.
    ''' </summary>
    Private Function InitForm() As Boolean

        Try

            _bNew = True
            _oRow = Nothing

            cboAnrede.EditValue = Nothing
            txtFirmenname.Text = String.Empty
            txtNachname.Text = String.Empty
            txtVorname.Text = String.Empty
            txtStrasse.Text = String.Empty
            txtPostfach.Text = String.Empty
            txtPLZ.Text = String.Empty
            txtOrt.Text = String.Empty
            txtLand.Text = String.Empty
            ' An empty string rather than Nothing, so SaveEntry's sConvertToString check sees an
            ' empty value and stores DBNull for the three state columns.
            lueNWRStaatCode.EditValue = String.Empty
            txtTelefon.Text = String.Empty
            txtTelefax.Text = String.Empty
            txtMobilfunk.Text = String.Empty
            txtEmail.Text = String.Empty
            dteGeburtsdatum.EditValue = Nothing
            txtGeburtsort.Text = String.Empty
            txtNWRPersonID.Text = String.Empty
            txtNWRErlaubnisId.Text = String.Empty
            txtSiteCode.Text = String.Empty

            TabbedControlGroup1.SelectedTabPageIndex = 0
            cboAnrede.Focus()

            ' A filter that matches only permission rows with an empty AdressId, so the permission
            ' grid stops showing the rows of the previously loaded address.
            GridViewWBK.ActiveFilterString = "AdressId = ''"

            ' Clears the permission editor as well, so a half-entered permission is not carried
            ' over to the new address.
            InitBerechtigungen()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.InitForm(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private Function LoadEntry() As Boolean

        Try

            ' Group, filter or invalid row handles load nothing and leave the controls and _bNew
            ' unchanged.
            If GridView.IsDataRow(GridView.FocusedRowHandle) Then

                _bNew = False
                ' _oRow is the DataRow inside _atbAdressen.Table, so SaveEntry writes edits
                ' straight into the grid's table.
                _oRow = GridView.GetDataRow(GridView.FocusedRowHandle)

                cboAnrede.Text = sConvertToString(_oRow("Anrede"))
                txtFirmenname.Text = sConvertToString(_oRow("Firmenname"))
                txtNachname.Text = sConvertToString(_oRow("Nachname"))
                txtVorname.Text = sConvertToString(_oRow("Vorname"))
                txtStrasse.Text = sConvertToString(_oRow("Strasse"))
                txtPostfach.Text = sConvertToString(_oRow("Postfach"))
                txtPLZ.Text = sConvertToString(_oRow("PLZ"))
                txtOrt.Text = sConvertToString(_oRow("Ort"))
                txtLand.Text = sConvertToString(_oRow("Land"))

                ' Converts the stored code into the position of that code in the lookup's data
                ' source; for example, code rows A, B, C with a stored code of B gives ItemIndex
                ' 1.
                If sConvertToString(_oRow("NWRStaatCode")) <> String.Empty Then
                    lueNWRStaatCode.ItemIndex = lueNWRStaatCode.Properties.GetDataSourceRowIndex("StaatCode", sConvertToString(_oRow("NWRStaatCode")))
                Else
                    lueNWRStaatCode.EditValue = String.Empty
                End If

                txtTelefon.Text = sConvertToString(_oRow("Telefon"))
                txtTelefax.Text = sConvertToString(_oRow("Telefax"))
                txtMobilfunk.Text = sConvertToString(_oRow("Mobilfunk"))
                txtEmail.Text = sConvertToString(_oRow("Email"))

                ' IsDate is False for DBNull, so an empty date column clears the date editor.
                If IsDate(_oRow("Geburtsdatum")) Then
                    dteGeburtsdatum.EditValue = _oRow("Geburtsdatum")
                Else
                    dteGeburtsdatum.EditValue = Nothing
                End If

                txtGeburtsort.Text = sConvertToString(_oRow("Geburtsort"))
                txtNWRPersonID.Text = sConvertToString(_oRow("NWRPersonID"))
                txtNWRErlaubnisId.Text = sConvertToString(_oRow("NWRErlaubnisID"))
                txtSiteCode.Text = sConvertToString(_oRow("SiteCode"))

                ' Restricts the permission grid to the loaded address, e.g. Id 42 gives the filter
                ' "AdressId = '42'".
                GridViewWBK.ActiveFilterString = "AdressId = '" & sConvertToString(_oRow("Id")) & "'"
                GridViewWBK.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle

                'neu initialisieren...
                InitBerechtigungen()

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.LoadEntry(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function


    Private Function SaveEntry() As Boolean

        Try

            If bSQLConnect() Then

                If _bNew Then

                    ' NewRow only creates a detached row with the table's columns; it joins the
                    ' table when Rows.Add runs after every column is filled.
                    _oRow = _atbAdressen.Table.NewRow()
                    _oRow("Anrede") = cboAnrede.Text
                    _oRow("Firmenname") = txtFirmenname.Text
                    _oRow("Nachname") = txtNachname.Text
                    _oRow("Vorname") = txtVorname.Text
                    _oRow("Strasse") = txtStrasse.Text
                    _oRow("Postfach") = txtPostfach.Text
                    _oRow("PLZ") = txtPLZ.Text
                    _oRow("Ort") = txtOrt.Text
                    _oRow("Land") = txtLand.Text

                    ' Code, name and version are copied from the state-code row at the lookup's
                    ' ItemIndex, so the address row keeps its own copy of all three values.
                    If sConvertToString(lueNWRStaatCode.EditValue) <> String.Empty Then
                        _oRow("NWRStaatCode") = sConvertToString(_dtbNWRStaatCodes.Rows(lueNWRStaatCode.ItemIndex)("StaatCode"))
                        _oRow("NWRStaat") = sConvertToString(_dtbNWRStaatCodes.Rows(lueNWRStaatCode.ItemIndex)("Staatsname"))
                        _oRow("NWRStaatCodeVersion") = sConvertToString(_dtbNWRStaatCodes.Rows(lueNWRStaatCode.ItemIndex)("Version"))
                    Else
                        _oRow("NWRStaatCode") = DBNull.Value
                        _oRow("NWRStaat") = DBNull.Value
                        _oRow("NWRStaatCodeVersion") = DBNull.Value
                    End If

                    _oRow("Telefon") = txtTelefon.Text
                    _oRow("Telefax") = txtTelefax.Text
                    _oRow("Mobilfunk") = txtMobilfunk.Text
                    _oRow("Email") = txtEmail.Text

                    ' A cleared date editor holds Nothing, which is stored as DBNull.
                    If dteGeburtsdatum.EditValue IsNot Nothing Then
                        _oRow("Geburtsdatum") = dteGeburtsdatum.EditValue
                    Else
                        _oRow("Geburtsdatum") = DBNull.Value
                    End If

                    _oRow("Geburtsort") = txtGeburtsort.Text
                    _oRow("NWRPersonID") = txtNWRPersonID.Text
                    _oRow("NWRErlaubnisID") = txtNWRErlaubnisId.Text
                    _oRow("SiteCode") = txtSiteCode.Text

                    'neuen Datensatz anhängen
                    _atbAdressen.Table.Rows.Add(_oRow)

                Else

                    _oRow("Anrede") = cboAnrede.Text
                    _oRow("Firmenname") = txtFirmenname.Text
                    _oRow("Nachname") = txtNachname.Text
                    _oRow("Vorname") = txtVorname.Text
                    _oRow("Strasse") = txtStrasse.Text
                    _oRow("Postfach") = txtPostfach.Text
                    _oRow("PLZ") = txtPLZ.Text
                    _oRow("Ort") = txtOrt.Text
                    _oRow("Land") = txtLand.Text

                    ' Same mapping as for a new row: an empty lookup writes DBNull to all three
                    ' state columns, otherwise the values come from the state-code row at
                    ' ItemIndex.
                    If sConvertToString(lueNWRStaatCode.EditValue) <> String.Empty Then
                        _oRow("NWRStaatCode") = sConvertToString(_dtbNWRStaatCodes.Rows(lueNWRStaatCode.ItemIndex)("StaatCode"))
                        _oRow("NWRStaat") = sConvertToString(_dtbNWRStaatCodes.Rows(lueNWRStaatCode.ItemIndex)("Staatsname"))
                        _oRow("NWRStaatCodeVersion") = sConvertToString(_dtbNWRStaatCodes.Rows(lueNWRStaatCode.ItemIndex)("Version"))
                    Else
                        _oRow("NWRStaatCode") = DBNull.Value
                        _oRow("NWRStaat") = DBNull.Value
                        _oRow("NWRStaatCodeVersion") = DBNull.Value
                    End If

                    _oRow("Telefon") = txtTelefon.Text
                    _oRow("Telefax") = txtTelefax.Text
                    _oRow("Mobilfunk") = txtMobilfunk.Text
                    _oRow("Email") = txtEmail.Text

                    If dteGeburtsdatum.EditValue IsNot Nothing Then
                        _oRow("Geburtsdatum") = dteGeburtsdatum.EditValue
                    Else
                        _oRow("Geburtsdatum") = DBNull.Value
                    End If

                    _oRow("Geburtsort") = txtGeburtsort.Text
                    _oRow("NWRPersonID") = txtNWRPersonID.Text
                    _oRow("NWRErlaubnisID") = txtNWRErlaubnisId.Text
                    _oRow("SiteCode") = txtSiteCode.Text

                End If

                ' If writing fails, a new row is taken out of the table again so a later save does
                ' not resend it; changes to an existing row stay in the table and are tried again
                ' on the next save.
                Try
                    SQLData.UpdateAdapterTableBuilder(_atbAdressen)
                Catch
                    If _bNew Then _atbAdressen.Table.Rows.Remove(_oRow)
                    ' Rethrows to the outer handler, which shows the error and returns False.
                    Throw
                End Try

                If _bNew Then
                    ' The new row gets the highest ID found in the table after the insert, read
                    ' with the condition 1 = 1 so no rows are excluded.
                    _oRow("ID") = SQLData.GetIntFromDB("EVBEVIOWaHaAdressstamm", "Max(ID)", "1 = 1")

                    ' Reloading replaces _atbAdressen, so the row just added is dropped from
                    ' memory, and InitForm then prepares the form for another new entry; an edited
                    ' existing entry stays on screen.
                    GetDataAdressstamm()

                    'Masken und Steuerelemente auf 'neu' stellen 
                    InitForm()
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            ' Only reached when the connection and the write both succeeded, making True the only
            ' success signal.
            SaveEntry = True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.SaveEntry(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    Private Function StartIdPruefung(ByVal psId As String) As Boolean

        Try

            ' An empty id shows no message and leaves the function without an explicit Return, so
            ' it yields the Boolean default False.
            If psId <> String.Empty Then

                ' Validation itself is done by CheckNWRId; this method only turns its result into
                ' a message and a Boolean.
                If CheckNWRId(psId) = False Then
                    MessageBox.Show("Die eingetragene Id ist nicht korrekt!", _
                                    "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    Return True
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.StartIdPruefung(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    Private Function GetBerechtigungen() As Boolean

        Dim soSql As String = String.Empty

        Try

            If bSQLConnect() Then

                'Datagrid-Inhalt löschen
                If _atbBerechtigungen IsNot Nothing Then
                    _atbBerechtigungen.Table.Clear()
                    _atbBerechtigungen = Nothing
                End If

                ' Sorting by AdressId ascending and LfdNr descending lists the highest LfdNr of
                ' each address first.
                soSql = "SELECT * FROM EVBEVIOWaHaBerechtigungen ORDER BY AdressId Asc, LfdNr Desc"

                _atbBerechtigungen = SQLData.GetAdapterTableBuilder(soSql, "EVBEVIOWaHaBerechtigungen")

                If _atbBerechtigungen IsNot Nothing Then

                    ' The permission grid gets the whole table; which rows show is decided later
                    ' by the ActiveFilterString set in InitForm and LoadEntry.
                    GridControlWBK.DataSource = _atbBerechtigungen.Table

                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBerechtigungen'!" & vbNewLine & vbNewLine & soSql)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            ' Returns True on success and False after any error, so callers can check whether the
            ' permission grid was loaded.
            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.cmdNeu_Click(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            bSQLDisconnect()
        End Try

    End Function


    ''' <summary>
    ''' Puts the permission editor into new mode: _bBerNew True and _oRowBer Nothing, with "(neu)"
    ''' shown as the running number.
    ''' </summary>
    Private Function InitBerechtigungen() As Boolean

        Try

            _bBerNew = True
            _oRowBer = Nothing

            txtBerLfdNr.Text = "(neu)"
            txtBerNWRErlaubnisID.Text = String.Empty
            txtBerBerechtigung.Text = String.Empty
            txtBerNummer.Text = String.Empty
            txtBerAusstellungsbehoerde.Text = String.Empty
            dteBerAusstellungsdatum.EditValue = Nothing
            dteBerGueltigVon.EditValue = Nothing
            dteBerGueltigBis.EditValue = Nothing

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.InitBerechtigungen(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function


    Private Function LoadEntryBerechtigungen() As Boolean

        Try

            ' Only a real data row in the permission grid is loaded; filter and group rows leave
            ' the editor as it is.
            If GridViewWBK.IsDataRow(GridViewWBK.FocusedRowHandle) Then

                _bBerNew = False
                ' _oRowBer is the DataRow from _atbBerechtigungen.Table, so edits to it change the
                ' grid's table directly.
                _oRowBer = GridViewWBK.GetDataRow(GridViewWBK.FocusedRowHandle)

                txtBerNWRErlaubnisID.Text = sConvertToString(_oRowBer("NWRErlaubnisId"))
                txtBerBerechtigung.Text = sConvertToString(_oRowBer("EWB"))
                txtBerNummer.Text = sConvertToString(_oRowBer("EWBNummer"))
                txtBerLfdNr.Text = sConvertToString(_oRowBer("LfdNr"))
                txtBerAusstellungsbehoerde.Text = sConvertToString(_oRowBer("Ausstellungsbehoerde"))

                ' Each date column is checked with IsDate so DBNull or non-date values clear the
                ' matching editor instead of raising an error.
                If IsDate(_oRowBer("Ausstellungsdatum")) Then
                    dteBerAusstellungsdatum.EditValue = _oRowBer("Ausstellungsdatum")
                Else
                    dteBerAusstellungsdatum.EditValue = Nothing
                End If


                If IsDate(_oRowBer("GueltigVon")) Then
                    dteBerGueltigVon.EditValue = _oRowBer("GueltigVon")
                Else
                    dteBerGueltigVon.EditValue = Nothing
                End If

                If IsDate(_oRowBer("GueltigBis")) Then
                    dteBerGueltigBis.EditValue = _oRowBer("GueltigBis")
                Else
                    dteBerGueltigBis.EditValue = Nothing
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmAdressstamm.GridControl_KeyDown(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

End Class
