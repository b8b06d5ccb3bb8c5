' Manages entries of one powder book, as the table name and captions show: rows of
' EVBEVIOWaHaPulverbuch are loaded for the book picked in lueBuch, shown in the grid, and moved
' between a grid row and the editors of the entry form. LoadPulverbuch fills the shared adapter
' table `_atbPulverbuch`, which the grid shows. LoadEntry then points `_oRow` at the focused row
' and clears `_bNew`. SaveEntry validates the editors, then either appends a new row with the next
' LfdNr or overwrites `_oRow`, and writes the table back to the database. For an edit,
' CreateProtokoll compares a pre-edit copy of the row with the edited row and appends a change
' log, so LoadPulverbuch must run before any save.
Option Explicit On
Option Strict On

Imports System.Data.SQLClient
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Calrador.Common.Functions
Imports Calrador.Common.Functions.cBasics

Partial Friend Class frmPulverbuch
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the table was read and bound; every failure path shows a message box
    ''' and falls out with the default False. The Finally block disconnects whether or not the
    ''' connect succeeded.
    ''' </summary>
    Private Function LoadPulverbuch() As Boolean
        Try
            Dim strSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                'Zugriff auf die Datenbanktabelle 'EVBEVIOWaHaPulverbuch' bei filtern nach "Buch'
                If _atbPulverbuch IsNot Nothing Then
                    ' The old table's rows are cleared before its reference is dropped, so the
                    ' grid bound to it shows nothing stale if the new read fails.
                    _atbPulverbuch.Table.Clear()
                    _atbPulverbuch = Nothing
                End If
                ' Single quotes in the book key are doubled to keep the SQL literal closed, e.g.
                ' O'Brien becomes O''Brien; ordering by LfdNr keeps the grid in posting order.
                strSQL = "SELECT * FROM EVBEVIOWaHaPulverbuch WHERE Buch = '" & Replace(sConvertToString(lueBuch.EditValue), "'", "''") & "' ORDER BY LfdNr"
                _atbPulverbuch = clsFunctions.SQLData.GetAdapterTableBuilder(strSQL, "EVBEVIOWaHaPulverbuch")
                If _atbPulverbuch IsNot Nothing Then
                    ' Binding the adapter's table lets later Rows.Add and field writes in
                    ' SaveEntry show up in the grid right away.
                    GridControl.DataSource = _atbPulverbuch.Table
                    Return True
                Else
                    ' Both throws are caught just below, so the caller sees only the message box
                    ' and a False result.
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaPulverbuch'!" & vbCrLf & vbCrLf & strSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.LoadPulverbuch()" & ": " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Copies the focused grid row into the editors and marks the form as editing an existing row,
    ''' so the next SaveEntry updates `_oRow` instead of inserting.
    ''' </summary>
    Private Function LoadEntry() As Boolean
        Try
            ' Nothing is loaded when no real data row is focused, for example on a group row or an
            ' invalid handle; `_bNew` and `_oRow` then keep their previous values.
            If GridView.IsDataRow(GridView.FocusedRowHandle) Then
                _bNew = False
                _oRow = GridView.GetDataRow(GridView.FocusedRowHandle)

                'Register: Pulverdaten
                txtLfdNr.EditValue = nConvertToInteger(_oRow("LfdNr"))
                cboBuchungsart.EditValue = sConvertToString(_oRow("Buchungsart"))
                txtPulverbezeichnung.EditValue = sConvertToString(_oRow("Pulverbezeichnung"))
                ceBuchungsmenge.EditValue = dcConvertToDecimal(_oRow("Buchungsmenge"))
                ' Date columns may hold DBNull; the IsDate check turns that into an empty date
                ' editor rather than a conversion error.
                If IsDate(_oRow("Buchungsdatum")) Then
                    dteBuchungsdatum.EditValue = _oRow("Buchungsdatum")
                Else
                    dteBuchungsdatum.EditValue = Nothing
                End If

                txtBuchungsbemerkung.EditValue = sConvertToString(_oRow("Buchungsbemerkung"))

                cboAnrede.EditValue = sConvertToString(_oRow("Anrede"))
                txtVorname.EditValue = sConvertToString(_oRow("Vorname"))
                txtNachname.EditValue = sConvertToString(_oRow("Nachname"))
                txtGeburtsort.EditValue = sConvertToString(_oRow("Geburtsort"))
                If IsDate(_oRow("Geburtsdatum")) Then
                    dteGeburtsdatum.EditValue = _oRow("Geburtsdatum")
                Else
                    dteGeburtsdatum.EditValue = Nothing
                End If

                txtStrasse.EditValue = sConvertToString(_oRow("Strasse"))
                txtPLZ.EditValue = sConvertToString(_oRow("PLZ"))
                txtOrt.EditValue = sConvertToString(_oRow("Ort"))
                txtLand.EditValue = sConvertToString(_oRow("Land"))

                txtEWB.EditValue = sConvertToString(_oRow("EWB"))
                txtEWB_Nummer.EditValue = sConvertToString(_oRow("EWB_Nummer"))

                txtEWB_LfdNr.EditValue = sConvertToString(_oRow("EWB_LfdNr"))
                If IsDate(_oRow("EWB_GueltigVon")) Then
                    dteEWB_GueltigVon.EditValue = _oRow("EWB_GueltigVon")
                Else
                    dteEWB_GueltigVon.EditValue = Nothing
                End If
                If IsDate(_oRow("EWB_GueltigBis")) Then
                    dteEWB_GueltigBis.EditValue = _oRow("EWB_GueltigBis")
                Else
                    dteEWB_GueltigBis.EditValue = Nothing
                End If
                txtEWB_Ausstellungsbehoerde.EditValue = sConvertToString(_oRow("EWB_Ausstellungsbehoerde"))
                If IsDate(_oRow("EWB_Ausstellungsdatum")) Then
                    dteEWB_Ausstellungsdatum.EditValue = _oRow("EWB_Ausstellungsdatum")
                Else
                    dteEWB_Ausstellungsdatum.EditValue = Nothing
                End If
                ' These columns are read without a DBNull check; SaveEntry writes both timestamps
                ' on every insert, and a null value here would throw into the Catch below.
                txtErstelltAm.EditValue = CDate(_oRow("ErstelltAm")).ToString("dd.MM.yyyy HH:mm:ss")
                txtGeaendertAm.EditValue = CDate(_oRow("GeaendertAm")).ToString("dd.MM.yyyy HH:mm:ss")
                txtProtokoll.EditValue = sConvertToString(_oRow("Protokoll"))
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.LoadEntry()" & ": " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Validation runs first, then a single connection covers the LfdNr lookup and the table
    ''' update. New rows get a number, the first log entry and both timestamps. Edited rows keep
    ''' LfdNr and ErstelltAm, get a new GeaendertAm, and get an appended change log. On success the
    ''' form fields are refreshed and `_bNew` is cleared.
    ''' </summary>
    Private Function SaveEntry() As Boolean
        Try
            'Eingabeprüfung
            If Not ValidateEntry() Then
                ' Leaving here returns the default False; the Finally block below still calls
                ' bSQLDisconnect even though no connect was made.
                Exit Function
            End If

            'Zugriff auf die Datenbanktabelle 'EVBEVIOWaHaPulverbuch'
            Dim dtmTimestamp As DateTime = Date.Now
            Dim nLfdNr As Integer = 0
            Dim sProtokoll As String = String.Empty
            If clsFunctions.bSQLConnect() Then
                ' `_bNew` decides between insert and update; it must be set by the caller before a
                ' new entry is saved.
                If _bNew Then
                    ' NewRow takes the table's schema but is not part of the table until Rows.Add
                    ' further down.
                    _oRow = _atbPulverbuch.Table.NewRow

                    ' The book key is set only for new rows; an edited row keeps the book it was
                    ' loaded with.
                    _oRow("Buch") = sConvertToString(lueBuch.EditValue)

                    'LfdNr ermitteln
                    Dim strSQL As String = String.Empty
                    Dim sdtrSQLReader As SqlDataReader = Nothing
                    ' The next number is counted per book: a book whose highest LfdNr is 7 yields
                    ' 8, and an empty book yields ISNULL(NULL,0)+1 = 1.
                    strSQL = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaPulverbuch WHERE Buch = '" & Replace(sConvertToString(lueBuch.EditValue), "'", "''") & "' "
                    sdtrSQLReader = clsFunctions.SQLData.GetDataReader(strSQL)
                    ' A missing reader or empty result aborts the insert before any row is added.
                    If sdtrSQLReader IsNot Nothing AndAlso sdtrSQLReader.HasRows Then
                        sdtrSQLReader.Read()
                        nLfdNr = nConvertToInteger(sdtrSQLReader("LfdNr"))
                        sdtrSQLReader.Close()
                        sdtrSQLReader = Nothing
                    Else
                        Throw New Exception("LfdNr für Buch '" & sConvertToString(lueBuch.EditValue) & "' konnte nicht ermittelt werden!")
                    End If

                    'Protokoll erstellen
                    sProtokoll = "Protokoll vom: " & dtmTimestamp.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf & "Pulverbucheintrag wurde angelegt! " & vbCrLf & _sProtokollSeparator & vbCrLf

                    'Button: Neu
                    _oRow("LfdNr") = nLfdNr
                    ' Text is stored rather than EditValue, so whatever the combo box displays
                    ' becomes the saved Buchungsart or Anrede.
                    _oRow("Buchungsart") = cboBuchungsart.Text
                    _oRow("Pulverbezeichnung") = txtPulverbezeichnung.Text
                    _oRow("Buchungsmenge") = dcConvertToDecimal(ceBuchungsmenge.EditValue)
                    If dteBuchungsdatum.EditValue IsNot Nothing Then
                        _oRow("Buchungsdatum") = dteBuchungsdatum.EditValue
                    Else
                        _oRow("Buchungsdatum") = DBNull.Value
                    End If

                    _oRow("Buchungsbemerkung") = txtBuchungsbemerkung.Text

                    _oRow("Anrede") = cboAnrede.Text
                    _oRow("Vorname") = txtVorname.Text
                    _oRow("Nachname") = txtNachname.Text
                    _oRow("Geburtsort") = txtGeburtsort.Text
                    ' Only the birth date also checks IsDate; the other date editors are written
                    ' whenever their value is not Nothing.
                    If dteGeburtsdatum.EditValue IsNot Nothing AndAlso IsDate(dteGeburtsdatum.EditValue) Then
                        _oRow("Geburtsdatum") = dteGeburtsdatum.EditValue
                    Else
                        _oRow("Geburtsdatum") = DBNull.Value
                    End If
                    _oRow("Strasse") = txtStrasse.Text
                    _oRow("PLZ") = txtPLZ.Text
                    _oRow("Ort") = txtOrt.Text
                    _oRow("Land") = txtLand.Text
                    _oRow("EWB") = txtEWB.Text
                    _oRow("EWB_Nummer") = txtEWB_Nummer.Text

                    _oRow("EWB_LfdNr") = txtEWB_LfdNr.Text
                    If dteEWB_GueltigVon.EditValue IsNot Nothing Then
                        _oRow("EWB_GueltigVon") = dteEWB_GueltigVon.EditValue
                    Else
                        _oRow("EWB_GueltigVon") = DBNull.Value
                    End If
                    If dteEWB_GueltigBis.EditValue IsNot Nothing Then
                        _oRow("EWB_GueltigBis") = dteEWB_GueltigBis.EditValue
                    Else
                        _oRow("EWB_GueltigBis") = DBNull.Value
                    End If
                    _oRow("EWB_Ausstellungsbehoerde") = txtEWB_Ausstellungsbehoerde.Text
                    If dteEWB_Ausstellungsdatum.EditValue IsNot Nothing Then
                        _oRow("EWB_Ausstellungsdatum") = dteEWB_Ausstellungsdatum.EditValue
                    Else
                        _oRow("EWB_Ausstellungsdatum") = DBNull.Value
                    End If
                    ' Both timestamps share one Date.Now value, so a new entry shows equal
                    ' creation and change times.
                    _oRow("ErstelltAm") = dtmTimestamp
                    _oRow("GeaendertAm") = dtmTimestamp
                    _oRow("Protokoll") = sProtokoll
                    ' Adding the row makes it visible in the bound grid before the database write;
                    ' the Catch around the update removes it again on failure.
                    _atbPulverbuch.Table.Rows.Add(_oRow)
                Else
                    'DataRow für Protokoll duplizieren
                    Dim oRowClone As DataRow = _atbPulverbuch.Table.NewRow
                    ' The ItemArray copy keeps the pre-edit values, because the writes below
                    ' overwrite `_oRow` in place; CreateProtokoll needs both versions to find
                    ' changed fields.
                    oRowClone.ItemArray = _oRow.ItemArray

                    _oRow("Buchungsart") = cboBuchungsart.Text
                    _oRow("Pulverbezeichnung") = txtPulverbezeichnung.Text
                    _oRow("Buchungsmenge") = dcConvertToDecimal(ceBuchungsmenge.EditValue)
                    If dteBuchungsdatum.EditValue IsNot Nothing Then
                        _oRow("Buchungsdatum") = dteBuchungsdatum.EditValue
                    Else
                        _oRow("Buchungsdatum") = DBNull.Value
                    End If

                    _oRow("Buchungsbemerkung") = txtBuchungsbemerkung.Text

                    _oRow("Anrede") = cboAnrede.Text
                    _oRow("Vorname") = txtVorname.Text
                    _oRow("Nachname") = txtNachname.Text
                    _oRow("Geburtsort") = txtGeburtsort.Text
                    If dteGeburtsdatum.EditValue IsNot Nothing AndAlso IsDate(dteGeburtsdatum.EditValue) Then
                        _oRow("Geburtsdatum") = dteGeburtsdatum.EditValue
                    Else
                        _oRow("Geburtsdatum") = DBNull.Value
                    End If
                    _oRow("Strasse") = txtStrasse.Text
                    _oRow("PLZ") = txtPLZ.Text
                    _oRow("Ort") = txtOrt.Text
                    _oRow("Land") = txtLand.Text
                    _oRow("EWB") = txtEWB.Text
                    _oRow("EWB_Nummer") = txtEWB_Nummer.Text

                    _oRow("EWB_LfdNr") = txtEWB_LfdNr.Text
                    If dteEWB_GueltigVon.EditValue IsNot Nothing Then
                        _oRow("EWB_GueltigVon") = dteEWB_GueltigVon.EditValue
                    Else
                        _oRow("EWB_GueltigVon") = DBNull.Value
                    End If
                    If dteEWB_GueltigBis.EditValue IsNot Nothing Then
                        _oRow("EWB_GueltigBis") = dteEWB_GueltigBis.EditValue
                    Else
                        _oRow("EWB_GueltigBis") = DBNull.Value
                    End If
                    _oRow("EWB_Ausstellungsbehoerde") = txtEWB_Ausstellungsbehoerde.Text
                    If dteEWB_Ausstellungsdatum.EditValue IsNot Nothing Then
                        _oRow("EWB_Ausstellungsdatum") = dteEWB_Ausstellungsdatum.EditValue
                    Else
                        _oRow("EWB_Ausstellungsdatum") = DBNull.Value
                    End If

                    ' ErstelltAm is not touched on edits, so only the change time moves.
                    _oRow("GeaendertAm") = dtmTimestamp

                    'Protokoll erstellen
                    sProtokoll = CreateProtokoll(txtProtokoll.Text, oRowClone, _oRow, dtmTimestamp)
                    ' The new log is the old text from txtProtokoll plus any new lines, so earlier
                    ' entries are kept.
                    _oRow("Protokoll") = sProtokoll
                End If

                'Datenbanktabelle 'EVBEVIOWaHaPulverbuch' updaten
                Try
                    ' The adapter writes all pending changes in `_atbPulverbuch.Table`: an added
                    ' row becomes an insert and an edited row an update.
                    clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbPulverbuch)
                Catch
                    ' Only a new row is taken back out of the table. The rethrow passes the error
                    ' to the outer Catch for the message box.
                    If _bNew Then _atbPulverbuch.Table.Rows.Remove(_oRow)
                    Throw
                End Try

                'Formularfelder aktualisieren
                If _bNew Then
                    ' LfdNr and creation time are shown only after a successful insert, since
                    ' before that the form had no values for them.
                    txtLfdNr.EditValue = nLfdNr
                    txtErstelltAm.EditValue = dtmTimestamp.ToString("dd.MM.yyyy HH:mm:ss")
                End If
                ' Clearing `_bNew` makes a second save of the same entry an update of `_oRow`
                ' rather than a second insert.
                _bNew = False
                txtProtokoll.Text = sProtokoll
                txtGeaendertAm.EditValue = dtmTimestamp.ToString("dd.MM.yyyy HH:mm:ss")
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.SaveEntry()" & ": " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Checks run in order and stop at the first failure, which switches to the Pulverdaten tab and
    ''' focuses the offending editor. The function returns True only when all three pass.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try
            'Register: Pulverdaten
            If txtPulverbezeichnung.Text = String.Empty Then
                MessageBox.Show("Register: 'Pulverdaten' - Bitte geben Sie eine Pulverbezeichnung ein!", _
                    "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TabbedGroupPulverbuch.SelectedTabPage = tabPulverdaten
                txtPulverbezeichnung.Focus()
                Return False
            End If
            ' The amount must be strictly positive: 0 or -2 is rejected, while 0.5 passes.
            If dcConvertToDecimal(ceBuchungsmenge.EditValue) <= 0D Then
                MessageBox.Show("Register: 'Pulverdaten' - Bitte geben Sie eine gültige Buchungsmenge ein!", _
                    "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TabbedGroupPulverbuch.SelectedTabPage = tabPulverdaten
                ceBuchungsmenge.Focus()
                Return False
            End If

            ' The date is tested through the editor's Text, so an empty editor fails regardless of
            ' its EditValue.
            If dteBuchungsdatum.Text = String.Empty Then
                MessageBox.Show("Register: 'Pulverdaten' - Bitte geben Sie ein Buchungsdatum ein!", _
                    "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TabbedGroupPulverbuch.SelectedTabPage = tabPulverdaten
                dteBuchungsdatum.Focus()
                Return False
            End If

            'Eingabeprüfung: o.k.
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.ValidateEntry()" & ": " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Walks the table's columns by index and logs only those listed in the Select Case, so changes
    ''' to names, address or LfdNr never appear. This works because `poRowOld` and `poRowNew` come
    ''' from the same table and share column positions. The result is `psProtokoll` with any new
    ''' lines appended; when nothing changed, it is returned unchanged.
    ''' </summary>
    Private Function CreateProtokoll(ByVal psProtokoll As String, ByVal poRowOld As DataRow, ByVal poRowNew As DataRow, ByVal pdtTimestamp As DateTime) As String
        Dim sbProtokoll As New Text.StringBuilder
        Dim bProtokollErsterEintrag As Boolean = True

        Try
            For nCol As Integer = 0 To _atbPulverbuch.Table.Columns.Count - 1
                Dim sColName As String = _atbPulverbuch.Table.Columns(nCol).ColumnName
                Dim sCaption As String = String.Empty

                ' Each listed column maps to the caption written into the log; EWB columns get a
                ' longer caption, and every other column is skipped.
                Select Case sColName
                    Case "Pulverbezeichnung" : sCaption = "Pulverbezeichnung"
                    Case "Buchungsart" : sCaption = "Buchungsart"
                    Case "Buchungsmenge" : sCaption = "Buchungsmenge"
                    Case "Buchungsdatum" : sCaption = "Buchungsdatum"
                    Case "EWB" : sCaption = "Erwerbsberechtigung"
                    Case "EWB_GueltigVon" : sCaption = "Erwerbsberechtigung - gültig von"
                    Case "EWB_GueltigBis" : sCaption = "Erwerbsberechtigung - gültig bis"
                    Case "EWB_Ausstellungsbehoerde" : sCaption = "Erwerbsberechtigung - Ausstellungsbehörde"
                    Case "EWB_Ausstellungsdatum" : sCaption = "Erwerbsberechtigung - Ausstellungsdatum"
                    Case "EWB_LfdNr" : sCaption = "Erwerbsberechtigung - Laufende Nr."
                    Case Else : Continue For
                End Select

                ' Values are compared as strings, and a field whose old value was empty is not
                ' logged. Filling a blank field adds nothing, while changing Buchungsmenge from 5
                ' to 7 adds the line "Änderung an: 'Buchungsmenge' - Vorheriger Wert: 5".
                If sConvertToString(poRowNew(nCol)) <> sConvertToString(poRowOld(nCol)) AndAlso sConvertToString(poRowOld(nCol)) <> String.Empty Then
                    ' The header line with the timestamp is written once, before the first logged
                    ' change.
                    If bProtokollErsterEintrag Then
                        bProtokollErsterEintrag = False
                        sbProtokoll.AppendLine("Protokoll vom: " & pdtTimestamp.ToString("dd.MM.yyyy HH:mm:ss"))
                    End If
                    sbProtokoll.AppendLine("Änderung an: '" & sCaption & "'" & " - Vorheriger Wert: " & sConvertToString(poRowOld(nCol)))
                End If
            Next

            ' The separator closes a block only when a header was written, matching the format of
            ' the first log entry made on insert.
            If Not bProtokollErsterEintrag Then
                'Protokolleinträge werden nur bei wirklichen Änderungen hinzugefügt
                sbProtokoll.AppendLine(_sProtokollSeparator)
            End If
        Catch ex As Exception
            ' An error is shown but not rethrown, so whatever lines were built before it are still
            ' appended below.
            MessageBox.Show("Fehler in frmPulverbuch.CreateProtokoll()" & ": " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return psProtokoll & sbProtokoll.ToString
    End Function

End Class
