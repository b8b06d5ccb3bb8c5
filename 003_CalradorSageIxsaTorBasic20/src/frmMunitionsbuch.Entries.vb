' Drives the entry form of an ammunition book. It loads the books whose Buchart is 'Munitionsbuch'
' into a lookup and loads the chosen book's entries into a grid. It copies the focused grid row
' into the editors, validates the input and writes it back. The working order is
' GetDataMunitionsbuecher, then LoadMunitionsbuch for the value in lueBuch, then InitForm or
' LoadEntry, then SaveEntry. The fields _bNew and _oRow carry the mode between these steps:
' InitForm sets new mode with no row, LoadEntry points _oRow at a grid row, and SaveEntry either
' builds a new row or edits that one in the DataTable the grid is bound to. Each method that
' touches the database opens with bSQLConnect and closes in its Finally block, and every method
' shows failures in a message box instead of throwing.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.Basic20.clsFunctions

Partial Friend Class frmMunitionsbuch
  Inherits XtraForm

#Region "Methods"

  ''' <summary>
  ''' Initialisiert die Formularfelder
  ''' </summary>
  ''' <returns>Boolean</returns>
  Private Function InitForm() As Boolean

    ' Puts the form into new-entry mode: _bNew True and _oRow Nothing make SaveEntry build a fresh
    ' row instead of editing a grid row. No database access happens here.
    Try

      '---------------------------------------------------------------------------------------------------
      ' Neuanlage (Default-Einstellungen)
      '---------------------------------------------------------------------------------------------------
      _bNew = True
      _oRow = Nothing

      ' The "(neu)" placeholders in LfdNr and the timestamp fields stay until SaveEntry writes the
      ' assigned number and time after a successful insert.
      txtLfdNr.EditValue = "(neu)"
      ' SelectedIndex 1 preselects the second booking type in the list.
      cboBuchungsart.SelectedIndex = 1
      txtMunitionsbezeichnung.EditValue = String.Empty
      ceBuchungsmenge.EditValue = String.Empty
      ' Date editors are cleared with Nothing, which SaveEntry later turns into DBNull for the
      ' column.
      dteBuchungsdatum.EditValue = Nothing
      txtBuchungsbemerkung.EditValue = String.Empty
      cboAnrede.EditValue = String.Empty
      txtFirmenname.EditValue = String.Empty
      txtVorname.EditValue = String.Empty
      txtNachname.EditValue = String.Empty
      txtGeburtsort.EditValue = String.Empty
      dteGeburtsdatum.EditValue = Nothing
      txtStrasse.EditValue = String.Empty
      txtPLZ.EditValue = String.Empty
      txtOrt.EditValue = String.Empty
      txtLand.EditValue = String.Empty
      txtEWB.EditValue = String.Empty
      txtEWB_Nummer.EditValue = String.Empty
      dteEWB_GueltigVon.EditValue = Nothing
      dteEWB_GueltigBis.EditValue = Nothing
      txtEWB_Ausstellungsbehoerde.EditValue = String.Empty
      dteEWB_Ausstellungsdatum.EditValue = Nothing
      txtEWB_LfdNr.EditValue = String.Empty

      txtErstelltAm.EditValue = "(neu)"
      txtGeaendertAm.EditValue = "(neu)"
      ' For a new entry SaveEntry writes its own opening log and ignores this box, while an edit
      ' passes its text to CreateProtokoll.
      txtProtokoll.EditValue = String.Empty

      '---------------------------------------------------------------------------------------------------
      ' Tab-Focus
      '---------------------------------------------------------------------------------------------------
      TabbedGroupMunitionsbuch.SelectedTabPageIndex = 0
      ' Input starts on the first tab with the booking type focused.
      cboBuchungsart.Focus()

    Catch exE As Exception
      ' Errors are only reported, so the form may stay partly reset.
      MessageBox.Show("Fehler in frmMunitionsbuch.InitForm(): " & exE.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Function

  ''' <summary>
  ''' Ermittelt die Datensätze der Tabelle 'EVBEVIOWaHaBuecher' vom Typ 'Munitionsbuch'
  ''' </summary>
  ''' <returns>Boolean</returns>
  Private Function GetDataMunitionsbuecher() As Boolean

    ' Returns True only after the lookup is bound; any exception, including a failed connection,
    ' is shown and the function ends with its default False.
    Try

      Dim sSQLCmd As String = String.Empty

      If bSQLConnect() Then

        '---------------------------------------------------------------------------------------------------
        ' DataTable initialisieren
        '---------------------------------------------------------------------------------------------------
        If _dtbMunitionsbuecher IsNot Nothing Then
          ' The previous table is cleared and released before the reload replaces it.
          _dtbMunitionsbuecher.Clear()
          _dtbMunitionsbuecher = Nothing
        End If

        '---------------------------------------------------------------------------------------------------
        ' Datensätze lesen
        '---------------------------------------------------------------------------------------------------
        sSQLCmd = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen " &
                  "FROM EVBEVIOWaHaBuecher " &
                  "WHERE Buchart = 'Munitionsbuch' " &
                  "ORDER BY Eroeffnungsdatum DESC "
        ' Only rows with Buchart 'Munitionsbuch' are read, newest opening date first.
        _dtbMunitionsbuecher = SQLData.GetDataTable(sSQLCmd, "EVBEVIOWaHaBuecher")

        '---------------------------------------------------------------------------------------------------
        ' Datenbindung
        '---------------------------------------------------------------------------------------------------
        If _dtbMunitionsbuecher IsNot Nothing Then

          ' The lookup shows Bezeichnung, but its EditValue is the Buch key, which
          ' LoadMunitionsbuch and SaveEntry use to select and tag entries.
          lueBuch.Properties.DataSource = _dtbMunitionsbuecher
          lueBuch.Properties.DisplayMember = "Bezeichnung"
          lueBuch.Properties.ValueMember = "Buch"
          Return True

        Else
          ' A Nothing result becomes an exception carrying the SQL text, so the message box shows
          ' the query that failed.
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbCrLf & vbCrLf & sSQLCmd)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch exE As Exception
      MessageBox.Show("Fehler in frmMunitionsbuch.GetDataMunitionsbuecher(): " & exE.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      ' Runs on success and failure alike, so the connection opened by bSQLConnect is closed
      ' before returning.
      bSQLDisconnect()
    End Try

  End Function

  ''' <summary>
  ''' Ermittelt die Datensätze der Tabelle 'EVBEVIOWaHaMunitionsbuch' des ausgewählten Munitionsbuchs
  ''' </summary>
  ''' <returns>Boolean</returns>
  Private Function LoadMunitionsbuch() As Boolean

    ' Loads the entries of the book selected in lueBuch into the grid in LfdNr order; SaveEntry
    ' later adds and changes rows in this same table.
    Try

      Dim sSQLCmd As String = String.Empty

      If bSQLConnect() Then

        '---------------------------------------------------------------------------------------------------
        ' ATB initialisieren
        '---------------------------------------------------------------------------------------------------
        If _atbMunitionsbuch IsNot Nothing Then
          ' The old table is emptied and released so switching books shows only the new book's
          ' entries.
          _atbMunitionsbuch.Table.Clear()
          _atbMunitionsbuch = Nothing
        End If

        '---------------------------------------------------------------------------------------------------
        ' Datensätze lesen
        '---------------------------------------------------------------------------------------------------
        sSQLCmd = "SELECT * " &
                  "FROM EVBEVIOWaHaMunitionsbuch " &
                  "WHERE Buch = '" & Replace(cBasics.sConvertToString(lueBuch.EditValue), "'", "''") & "' " &
                  "ORDER BY LfdNr"
        ' Each single quote in the Buch value is doubled so the value stays inside the SQL
        ' literal, e.g. A'B becomes 'A''B'.
        _atbMunitionsbuch = SQLData.GetAdapterTableBuilder(sSQLCmd, "EVBEVIOWaHaMunitionsbuch")

        '---------------------------------------------------------------------------------------------------
        ' Datenbindung
        '---------------------------------------------------------------------------------------------------
        If _atbMunitionsbuch IsNot Nothing Then

          ' Binding the builder's DataTable lets the grid and SaveEntry work on the same rows.
          GridControl.DataSource = _atbMunitionsbuch.Table
          Return True

        Else
          Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaMunitionsbuch'!" & vbCrLf & vbCrLf & sSQLCmd)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch exE As Exception
      MessageBox.Show("Fehler in frmMunitionsbuch.LoadMunitionsbuch(): " & exE.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      bSQLDisconnect()
    End Try

  End Function

  ''' <summary>
  ''' Lädt den ausgewählten Datensatz aus dem Grid
  ''' </summary>
  ''' <returns>Boolean</returns>
  Private Function LoadEntry() As Boolean

    ' Copies the focused grid row into the editors and switches to edit mode by pointing _oRow at
    ' that row, so SaveEntry changes it in place.
    Try

      ' Group rows or a missing focus fail this test; then the form keeps what it showed before
      ' and _bNew is unchanged.
      If GridView.IsDataRow(GridView.FocusedRowHandle) Then

        '---------------------------------------------------------------------------------------------------
        ' Datensatz laden
        '---------------------------------------------------------------------------------------------------
        _bNew = False
        _oRow = GridView.GetDataRow(GridView.FocusedRowHandle)

        ' SaveEntry never copies txtLfdNr back to the row, so the number shown here cannot be
        ' changed through the form.
        txtLfdNr.EditValue = cBasics.nConvertToInteger(_oRow("LfdNr"))
        cboBuchungsart.EditValue = cBasics.sConvertToString(_oRow("Buchungsart"))
        txtMunitionsbezeichnung.EditValue = cBasics.sConvertToString(_oRow("Munitionsbezeichnung"))
        ceBuchungsmenge.EditValue = cBasics.dcConvertToDecimal(_oRow("Buchungsmenge"))
        ' IsDate is False for DBNull, so an empty date column leaves the date editor empty; the
        ' same pattern follows for each date column.
        If IsDate(_oRow("Buchungsdatum")) Then
          dteBuchungsdatum.EditValue = _oRow("Buchungsdatum")
        Else
          dteBuchungsdatum.EditValue = Nothing
        End If
        txtBuchungsbemerkung.EditValue = cBasics.sConvertToString(_oRow("Buchungsbemerkung"))
        cboAnrede.EditValue = cBasics.sConvertToString(_oRow("Anrede"))
        txtFirmenname.EditValue = cBasics.sConvertToString(_oRow("Firmenname"))
        txtVorname.EditValue = cBasics.sConvertToString(_oRow("Vorname"))
        txtNachname.EditValue = cBasics.sConvertToString(_oRow("Nachname"))
        txtGeburtsort.EditValue = cBasics.sConvertToString(_oRow("Geburtsort"))
        If IsDate(_oRow("Geburtsdatum")) Then
          dteGeburtsdatum.EditValue = _oRow("Geburtsdatum")
        Else
          dteGeburtsdatum.EditValue = Nothing
        End If
        txtStrasse.EditValue = cBasics.sConvertToString(_oRow("Strasse"))
        txtPLZ.EditValue = cBasics.sConvertToString(_oRow("PLZ"))
        txtOrt.EditValue = cBasics.sConvertToString(_oRow("Ort"))
        txtLand.EditValue = cBasics.sConvertToString(_oRow("Land"))
        txtEWB.EditValue = cBasics.sConvertToString(_oRow("EWB"))
        txtEWB_Nummer.EditValue = cBasics.sConvertToString(_oRow("EWB_Nummer"))
        txtEWB_LfdNr.EditValue = cBasics.sConvertToString(_oRow("EWB_LfdNr"))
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
        txtEWB_Ausstellungsbehoerde.EditValue = cBasics.sConvertToString(_oRow("EWB_Ausstellungsbehoerde"))
        If IsDate(_oRow("EWB_Ausstellungsdatum")) Then
          dteEWB_Ausstellungsdatum.EditValue = _oRow("EWB_Ausstellungsdatum")
        Else
          dteEWB_Ausstellungsdatum.EditValue = Nothing
        End If
        ' The timestamps are formatted as day.month.year with 24-hour time and use CDate without
        ' an IsDate check, so a null there throws, ends in the Catch below and leaves the log
        ' field unfilled.
        txtErstelltAm.EditValue = CDate(_oRow("ErstelltAm")).ToString("dd.MM.yyyy HH:mm:ss")
        txtGeaendertAm.EditValue = CDate(_oRow("GeaendertAm")).ToString("dd.MM.yyyy HH:mm:ss")
        ' The stored log is shown so that an edit can extend it through CreateProtokoll.
        txtProtokoll.EditValue = cBasics.sConvertToString(_oRow("Protokoll"))

      End If

    Catch exE As Exception
      MessageBox.Show("Fehler in frmMunitionsbuch.LoadEntry(): " & exE.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Function

  ''' <summary>
  ''' Speichert die Eingabe
  ''' </summary>
  ''' <returns>Boolean</returns>
  Private Function SaveEntry() As Boolean

    ' Validation runs first, and Exit Function leaves before any database work when it fails.
    Try

      If Not ValidateEntry() Then
        Exit Function   ' Fehler in der Validierung
      End If

      ' One timestamp serves ErstelltAm, GeaendertAm and the log header, so all three match
      ' exactly for a new entry.
      Dim dtNow As Date = Date.Now
      Dim nLfdNr As Integer = 0
      Dim sProtokoll As String = String.Empty

      If bSQLConnect() Then

        ' _bNew picks the branch: a new row gets a fresh LfdNr and creation fields, while an edit
        ' overwrites _oRow and builds a change log from the values before and after.
        If _bNew Then

          '{-----------------------------------------------------------------------------------------
          ' Neuanlage
          '-----------------------------------------------------------------------------------------}
          _oRow = _atbMunitionsbuch.Table.NewRow

          ' NewRow gives a detached row with the table's columns; it joins the table only at
          ' Rows.Add below, and _atbMunitionsbuch must already be loaded by LoadMunitionsbuch.
          _oRow("Buch") = cBasics.sConvertToString(lueBuch.EditValue)

          Dim sSQLCmd As String = String.Empty
          Dim oReader As SqlDataReader = Nothing

          ' The next number is one past the highest LfdNr of this book: a book with no entries
          ' gives ISNULL(NULL,0)+1 = 1, and one whose highest number is 7 gives 8. Numbers count
          ' per book, not across the whole table.
          sSQLCmd = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' " &
                    "FROM EVBEVIOWaHaMunitionsbuch " &
                    "WHERE Buch = '" & Replace(cBasics.sConvertToString(lueBuch.EditValue), "'", "''") & "' "

          oReader = SQLData.GetDataReader(sSQLCmd)

          ' The aggregate yields a row even for an empty book, so the error branch is for a
          ' missing or empty reader.
          If oReader IsNot Nothing AndAlso oReader.HasRows Then

            oReader.Read()
            nLfdNr = cBasics.nConvertToInteger(oReader("LfdNr"))

            oReader.Close()
            oReader = Nothing

          Else
            Throw New Exception("LfdNr für Buch '" & cBasics.sConvertToString(lueBuch.EditValue) & "' konnte nicht ermittelt werden!")
          End If

          ' A new entry's log starts with a header line holding the save time, a creation note and
          ' the separator from _sProtokollSeparator.
          sProtokoll = "Protokoll vom: " & dtNow.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf &
                       "Munitionsbucheintrag wurde angelegt! " & vbCrLf &
                       _sProtokollSeparator & vbCrLf

          _oRow("LfdNr") = nLfdNr
          _oRow("Buchungsart") = cboBuchungsart.Text
          _oRow("Munitionsbezeichnung") = txtMunitionsbezeichnung.Text
          _oRow("Buchungsmenge") = cBasics.dcConvertToDecimal(ceBuchungsmenge.EditValue)
          ' An empty date editor stores DBNull so the column stays null instead of receiving
          ' Nothing.
          If dteBuchungsdatum.EditValue IsNot Nothing Then
            _oRow("Buchungsdatum") = dteBuchungsdatum.EditValue
          Else
            _oRow("Buchungsdatum") = DBNull.Value
          End If
          _oRow("Buchungsbemerkung") = txtBuchungsbemerkung.Text
          _oRow("Anrede") = cboAnrede.Text
          _oRow("Firmenname") = txtFirmenname.Text
          _oRow("Vorname") = txtVorname.Text
          _oRow("Nachname") = txtNachname.Text
          _oRow("Geburtsort") = txtGeburtsort.Text
          ' Only the birth date is also checked with IsDate, so a value that isn't a date stores
          ' DBNull.
          If dteGeburtsdatum.EditValue IsNot Nothing Then
            If IsDate(dteGeburtsdatum.EditValue) Then
              _oRow("Geburtsdatum") = dteGeburtsdatum.EditValue
            Else
              _oRow("Geburtsdatum") = DBNull.Value
            End If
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
          ' Creation and change time are the same moment for a new row.
          _oRow("ErstelltAm") = dtNow
          _oRow("GeaendertAm") = dtNow
          _oRow("Protokoll") = sProtokoll

          '-----------------------------------------------------------------------------------------
          ' Datensatz anfügen
          '-----------------------------------------------------------------------------------------
          _atbMunitionsbuch.Table.Rows.Add(_oRow)

        Else

          '{-----------------------------------------------------------------------------------------
          ' Bearbeitung
          '-----------------------------------------------------------------------------------------}
          ' Kopie der Zeile für Prüfung einer Datenänderung
          Dim oOldRow As DataRow = _atbMunitionsbuch.Table.NewRow
          ' ItemArray copies every column value into a detached row, keeping the state from before
          ' the form values overwrite _oRow.
          oOldRow.ItemArray = _oRow.ItemArray

          _oRow("Buchungsart") = cboBuchungsart.Text
          _oRow("Munitionsbezeichnung") = txtMunitionsbezeichnung.Text
          _oRow("Buchungsmenge") = cBasics.dcConvertToDecimal(ceBuchungsmenge.EditValue)
          If dteBuchungsdatum.EditValue IsNot Nothing Then
            _oRow("Buchungsdatum") = dteBuchungsdatum.EditValue
          Else
            _oRow("Buchungsdatum") = DBNull.Value
          End If
          _oRow("Buchungsbemerkung") = txtBuchungsbemerkung.Text
          _oRow("Anrede") = cboAnrede.Text
          _oRow("Firmenname") = txtFirmenname.Text
          _oRow("Vorname") = txtVorname.Text
          _oRow("Nachname") = txtNachname.Text
          _oRow("Geburtsort") = txtGeburtsort.Text
          If dteGeburtsdatum.EditValue IsNot Nothing Then
            If IsDate(dteGeburtsdatum.EditValue) Then
              _oRow("Geburtsdatum") = dteGeburtsdatum.EditValue
            Else
              _oRow("Geburtsdatum") = DBNull.Value
            End If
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
          ' LfdNr, Buch and ErstelltAm are left as they were when editing; only the change time
          ' moves.
          _oRow("GeaendertAm") = dtNow

          ' CreateProtokoll gets the shown log, the old copy, the changed row and the time, and
          ' its result replaces the Protokoll column.
          sProtokoll = CreateProtokoll(txtProtokoll.Text, oOldRow, _oRow, dtNow)
          _oRow("Protokoll") = sProtokoll

        End If

        Try
          ' Writes the table's pending changes through SQLData.
          SQLData.UpdateAdapterTableBuilder(_atbMunitionsbuch)
        Catch
          ' On failure a newly added row is taken out of the table again so the grid doesn't keep
          ' an unsaved entry; _bNew is still True here, so the next save goes through the
          ' new-entry branch again. The rethrow lands in the outer Catch.
          If _bNew Then _atbMunitionsbuch.Table.Rows.Remove(_oRow)
          Throw
        End Try

        ' After a successful insert the form shows the assigned number and the creation time in
        ' place of "(neu)".
        If _bNew Then
          txtLfdNr.EditValue = nLfdNr
          txtErstelltAm.EditValue = dtNow.ToString("dd.MM.yyyy HH:mm:ss")
        End If
        ' Clearing _bNew makes a second save edit the row just inserted instead of inserting
        ' another.
        _bNew = False

        ' Showing the updated log keeps txtProtokoll current, because the next edit passes it to
        ' CreateProtokoll.
        txtProtokoll.Text = sProtokoll
        txtGeaendertAm.EditValue = dtNow.ToString("dd.MM.yyyy HH:mm:ss")

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch exE As Exception
      MessageBox.Show("Fehler in frmMunitionsbuch.SaveEntry(): " & exE.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      ' Closes the connection whether the save worked, failed or ended early.
      bSQLDisconnect()
    End Try

  End Function

  ''' <summary>
  ''' Validiert einen Munitionsbucheintrag
  ''' </summary>
  ''' <returns>Boolean</returns>
  Private Function ValidateEntry() As Boolean

    ' Checks the required fields on the Munitionsdaten tab in order and stops at the first
    ' failure: it shows one message, switches to that tab, focuses the field and returns False.
    ' Person and EWB fields are not checked.
    Try

      '---------------------------------------------------------------------------------------------------
      ' Registerkarte: Munitionsdaten
      '---------------------------------------------------------------------------------------------------
      If txtMunitionsbezeichnung.Text = String.Empty Then
        MessageBox.Show("Register: 'Munitionsdaten' - Bitte geben Sie eine Munitionsbezeichnung ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
        TabbedGroupMunitionsbuch.SelectedTabPage = tabMunitionsdaten
        txtMunitionsbezeichnung.Focus()
        Return False
      End If

      ' Zero and negative quantities are rejected, e.g. 0 or -5, while a fraction such as 0.5
      ' passes because the value is compared as Decimal.
      If cBasics.dcConvertToDecimal(ceBuchungsmenge.EditValue) <= 0 Then
        MessageBox.Show("Register: 'Munitionsdaten' - Bitte geben Sie eine gültige Buchungsmenge ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
        TabbedGroupMunitionsbuch.SelectedTabPage = tabMunitionsdaten
        ceBuchungsmenge.Focus()
        Return False
      End If

      ' The editor's displayed text is tested, so any text present in the date editor passes this
      ' check.
      If dteBuchungsdatum.Text = String.Empty Then
        MessageBox.Show("Register: 'Munitionsdaten' - Bitte geben Sie ein Buchungsdatum ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
        TabbedGroupMunitionsbuch.SelectedTabPage = tabMunitionsdaten
        dteBuchungsdatum.Focus()
        Return False
      End If

      Return True

    Catch exE As Exception
      ' After an exception the function ends without a Return, giving False, so SaveEntry does not
      ' save.
      MessageBox.Show("Fehler in frmMunitionsbuch.ValidateEntry(): " & exE.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Function

#End Region

End Class
