' Event handlers and loaders for frmPulverbuch20. On load, the Pulverbuch books are read into
' _dtbPulverbuecher and bound to the lookup lueBuch, the grid layout is restored, and the stored
' book index is selected. Choosing a book reads its own flags from the matching row of
' _dtbPulverbuecher, loads its entries into the grid through _atbPulverbuch, and switches the GUI
' to open or closed mode. Focusing a data row blanks the edit fields with InitForm and then fills
' them with LoadEntry. Every handler catches its own exceptions and reports them in a German
' message box.
Imports Calrador.Common.Functions

Partial Class frmPulverbuch20
    Inherits DevExpress.XtraEditors.XtraForm

    'Tabelle "EVBEVIOWaHaPulverbuch20"
    'Tabelle "EVBEVIOWaHaBuecher"

    Private Sub frmPulverbuch20_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The wait cursor shows while both database reads run, and the Finally block puts it
            ' back even if a step throws.
            Cursor.Current = Cursors.WaitCursor
            'Controls initialisieren
            Dim bBuecher As Boolean = GetDataPulverbuecher()    'ACHTUNG: Vor LoadGridLayout() hier einbinden!
            'Controls initialisieren
            LoadGridLayout()
            ' The book is preselected only when the list loaded; GetDataPulverbuecher returns
            ' False after reporting any error, so an empty lookup is never indexed. A changed
            ' value fires lueBuch_EditValueChanged, which loads that book.
            If bBuecher Then lueBuch.ItemIndex = GetOpenPuBu()
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.frmPulverbuch20_Load(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub frmPulverbuch20_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Both saves share one Try, so if SaveGridLayout throws, SaveOpenPuBu is skipped for this
        ' close.
        Try
            'Layoutänderungen abspeichern
            SaveGridLayout()
            'aktiviertes Buch abspeichern
            SaveOpenPuBu()
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.frmPulverbuch20_FormClosed(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lueBuch_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lueBuch.EditValueChanged
        ' ItemIndex is used directly as a row number in _dtbPulverbuecher. This works because that
        ' table is itself the lookup's DataSource, so row order matches item order. An index of -1
        ' throws here and ends in the message box.
        Try
            'Abgeschlossen-Flag aus EVBEVIOWaHaBuecher abrufen
            _bAbgeschlossen = CBool(_dtbPulverbuecher.Rows(lueBuch.ItemIndex)("Abgeschlossen"))
            'Eroeffnungsdatum wird benötigt für die Zugangsbuchung
            _dtEroeffnungsdatum = CDate(_dtbPulverbuecher.Rows(lueBuch.ItemIndex)("Eroeffnungsdatum"))
            ' LoadPulverbuch reports its own error and returns False, so the handler stops before
            ' the tab group and options are shown for a book that has no loaded data.
            If Not LoadPulverbuch() Then Exit Sub
            TabbedGroupPulverbuch20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ddbOptions.Enabled = True
            ' The Abgeschlossen flag read above decides which GUI mode the form uses for this
            ' book.
            If Not _bAbgeschlossen Then
                SetGUIOpen()
            Else
                SetGUIClosed()
            End If
            'FocusedRowChanged reagiert nicht, obwohl Anzahl Zeilen in GridView unterschiedlich:
            'Daher FocusedRowHandle auf -2147483646 stellen
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            'Entry initialisieren:
            InitForm()
        Catch ex As Exception
            ' Errors from a missing or DBNull column value land here as well, because CBool and
            ' CDate throw on DBNull.
            MessageBox.Show(("Fehler in frmPulverbuch20.lueBuch_EditValueChanged(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' A new entry starts with focus on the auto-filter row. That row is not a data row, so the
    ''' next click on any real row counts as a focus change and loads that entry.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Try
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            InitForm()
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.cmdNew_Click(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saving, like the address actions below, is delegated unchanged; the handler only adds the
    ''' common error box.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            SaveEntry()
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.cmdSave_Click(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdEingangsadresse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEingangsadresse.Click
        Try
            Eingangsadresse()
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.cmdEingangsadresse_Click(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAusgangsadresse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAusgangsadresse.Click
        Try
            Ausgangsadresse()
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.cmdAusgangsadresse_Click(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdEingangsadresseSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEingangsadresseSpeichern.Click
        Try
            EingangsadresseSpeichern()
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.cmdEingangsadresseSpeichern_Click(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAusgangsadresseSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAusgangsadresseSpeichern.Click
        Try
            AusgangsadresseSpeichern()
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.cmdAusgangsadresseSpeichern_Click(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only data rows load an entry, so group rows and the auto-filter row set by cmdNew and the
    ''' book switch do not load one.
    ''' </summary>
    Private Sub GridView_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        Try
            If GridView.IsDataRow(e.FocusedRowHandle) Then
                'Entry initialisieren:
                InitForm()
                'Entry laden:
                LoadEntry()
            End If
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.GridView_FocusedRowChanged(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to an unsaved new entry. _bNew = True and _oRow = Nothing mark that no grid
    ''' row is being edited. Nothing is assigned to the function result, so callers get the Boolean
    ''' default False.
    ''' </summary>
    Private Function InitForm() As Boolean
        Try
            _bNew = True
            _oRow = Nothing
            txtLfdNr.EditValue = "(neu)"
            txtPulverbezeichnung.EditValue = String.Empty
            txtPulvertyp.EditValue = String.Empty
            txtPulverform.EditValue = String.Empty
            txtPulvercode.EditValue = String.Empty
            txtHerstellungsjahr.EditValue = String.Empty
            ' Weight restarts at the number 0 rather than an empty string, unlike the text fields.
            txtGewicht.EditValue = 0
            dteEingangsdatum.EditValue = Nothing
            txtEingangsbemerkung.EditValue = String.Empty
            cboUeberlasser_Anrede.EditValue = String.Empty
            txtUeberlasser_Firma.EditValue = String.Empty
            txtUeberlasser_Vorname.EditValue = String.Empty
            txtUeberlasser_Nachname.EditValue = String.Empty
            txtUeberlasser_Geburtsort.EditValue = String.Empty
            dteUeberlasser_Geburtsdatum.EditValue = Nothing
            txtUeberlasser_Strasse.EditValue = String.Empty
            txtUeberlasser_PLZ.EditValue = String.Empty
            txtUeberlasser_Ort.EditValue = String.Empty
            txtUeberlasser_Land.EditValue = String.Empty
            dteAusgangsdatum.EditValue = Nothing
            txtAusgangsbemerkung.EditValue = String.Empty
            cboErwerber_Anrede.EditValue = String.Empty
            txtErwerber_Firma.EditValue = String.Empty
            txtErwerber_Vorname.EditValue = String.Empty
            txtErwerber_Nachname.EditValue = String.Empty
            txtErwerber_Geburtsort.EditValue = String.Empty
            dteErwerber_Geburtsdatum.EditValue = Nothing
            txtErwerber_Strasse.EditValue = String.Empty
            txtErwerber_PLZ.EditValue = String.Empty
            txtErwerber_Ort.EditValue = String.Empty
            txtErwerber_Land.EditValue = String.Empty
            txtErwerber_EWB.EditValue = String.Empty
            txtErwerber_EWB_Nummer.EditValue = String.Empty
            dteErwerber_EWB_GueltigVon.EditValue = Nothing
            dteErwerber_EWB_GueltigBis.EditValue = Nothing
            txtErwerber_EWB_Ausstellungsbehoerde.EditValue = String.Empty
            dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
            txtErwerber_EWB_LfdNr.EditValue = String.Empty
            ' The "(neu)" placeholders in LfdNr and the timestamp fields show that the record has
            ' not been stored yet.
            txtErstelltAm.EditValue = "(neu)"
            txtGeaendertAm.EditValue = "(neu)"
            txtProtokoll.EditValue = String.Empty
            ' Each reset returns to the first tab page, where the description field below receives
            ' focus.
            TabbedGroupPulverbuch20.SelectedTabPageIndex = 0
            'Focus auf erstes Feld setzen
            txtPulverbezeichnung.Focus()
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.InitForm(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only after the table is read and bound. A failed connect or read is thrown
    ''' inside the Try so it reaches the shared message box, and the function then returns False.
    ''' </summary>
    Private Function GetDataPulverbuecher() As Boolean
        Dim sSQL As String
        Try
            sSQL = String.Empty
            If bSQLConnect() Then
                ' The previous book list is cleared and released before the new query, so a reload
                ' never mixes old and new rows.
                If _dtbPulverbuecher IsNot Nothing Then
                    _dtbPulverbuecher.Clear()
                    _dtbPulverbuecher = Nothing
                End If
                ' Sorting by Eroeffnungsdatum descending puts the newest book at index 0 of both
                ' the table and the lookup.
                sSQL = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen " & _
                        "FROM EVBEVIOWaHaBuecher WHERE Buchart = 'Pulverbuch' " & _
                        "ORDER BY Eroeffnungsdatum DESC "
                _dtbPulverbuecher = SQLData.GetDataTable(sSQL, "EVBEVIOWaHaBuecher")
                If _dtbPulverbuecher IsNot Nothing Then
                    lueBuch.Properties.DataSource = _dtbPulverbuecher
                    ' The lookup displays Bezeichnung, and the key column Buch becomes
                    ' lueBuch.EditValue, which LoadPulverbuch uses as its filter.
                    lueBuch.Properties.DisplayMember = "Bezeichnung"
                    lueBuch.Properties.ValueMember = "Buch"
                    Return True
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbNewLine & vbNewLine & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.GetDataPulverbuecher(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally block disconnects on every path, including when bSQLConnect itself
            ' failed.
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the entries of the selected book are bound to the grid, with the same
    ''' throw-and-report pattern as GetDataPulverbuecher.
    ''' </summary>
    Private Function LoadPulverbuch() As Boolean
        Dim sSQL As String
        Try
            sSQL = String.Empty
            If bSQLConnect() Then
                ' The old adapter table's rows are cleared before it is replaced, so the grid
                ' never keeps entries from the previous book.
                If _atbPulverbuch IsNot Nothing Then
                    _atbPulverbuch.Table.Clear()
                    _atbPulverbuch = Nothing
                End If
                ' Single quotes in the book key are doubled to keep it one SQL literal; for
                ' example, A'B becomes 'A''B'. Rows come back ordered by LfdNr.
                sSQL = "SELECT * FROM EVBEVIOWaHaPulverbuch20 " &
                       "WHERE Buch = '" & cBasics.sConvertToString(lueBuch.EditValue).Replace("'", "''") & "' " &
                       "ORDER BY LfdNr"
                _atbPulverbuch = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaPulverbuch20")
                If _atbPulverbuch IsNot Nothing Then
                    'GridControl mit Daten füllen
                    GridControl.DataSource = _atbPulverbuch.Table
                    Return True
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaPulverbuch20'!" & vbNewLine & vbNewLine & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show(("Fehler in frmPulverbuch20.LoadPulverbuch(): " & ex.Message), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

End Class
