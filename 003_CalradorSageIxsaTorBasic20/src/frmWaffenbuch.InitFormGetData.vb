' Prepares the weapon-book entry form: one routine blanks every input for a new entry, and the
' others load choice lists from the database into the form's combo boxes and lookup editors. Each
' loader opens a connection, releases its previously cached DataTable, runs one fixed SELECT and
' either binds the result or appends it row by row. A loader whose read returns no table, or whose
' connection fails, throws a typed exception into its own Catch, which shows the method name and
' message in a dialog. Every loader closes the connection in Finally. The cached tables are form
' fields shared with other parts of the class.
Imports DevExpress.XtraPrinting
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.ConnectorNWR

Partial Friend Class frmWaffenbuch
  Inherits DevExpress.XtraEditors.XtraForm

  ''' <summary>
  ''' Puts the form into the state for entering a new weapon: every text, date, combo and lookup
  ''' editor is blanked, and the NWR category and type caches are dropped. Errors are caught and
  ''' shown as a dialog rather than passed to the caller.
  ''' </summary>
  Private Function InitForm() As Boolean
    Try

      ' Both new-record flags are raised and the current row reference is released, so later code
      ' sees no loaded entry.
      _bNew = True
      _bNWRNeu = True
      _oRow = Nothing

      ' The read-only number and the created/changed stamps show the placeholder "(neu)" instead
      ' of a value until the entry exists.
      txtLfdNr.EditValue = "(neu)"
      txtWaffenbezeichnung.EditValue = String.Empty
      txtWaffennummer.EditValue = String.Empty
      cboWaffenart.EditValue = String.Empty
      cboWaffenhersteller.EditValue = String.Empty
      cboWaffenfabrikat.EditValue = String.Empty
      cboWaffenkaliber.EditValue = String.Empty
      cboZustand.EditValue = String.Empty
      cboKategorie.EditValue = String.Empty
      chkDifferenzbestKz.Checked = False
      txtWaffenzusaetze.EditValue = String.Empty
      txtWaffenbemerkung.EditValue = String.Empty
      txtMemo.EditValue = String.Empty
      chkBeschossen.Checked = False
      txtBeschussamt.EditValue = String.Empty
      dteBeschussdatum.EditValue = Nothing
      dteEingangsdatum.EditValue = Nothing
      txtEingangsbemerkung.EditValue = String.Empty
      cboUeberlasser_Anrede.EditValue = String.Empty
      txtUeberlasser_Firma.EditValue = String.Empty
      txtUeberlasser_Vorname.EditValue = String.Empty
      txtUeberlasser_Nachname.EditValue = String.Empty
      txtUeberlasser_Geburtsort.EditValue = String.Empty
      dteUeberlasser_Geburtsdatum.EditValue = Nothing
      txtUeberlasser_Postfach.EditValue = String.Empty
      txtUeberlasser_Strasse.EditValue = String.Empty
      txtUeberlasser_PLZ.EditValue = String.Empty
      txtUeberlasser_Ort.EditValue = String.Empty
      txtUeberlasser_Land.EditValue = String.Empty
      ' The NWR lookups are bound to catalog codes through their ValueMember, so an empty
      ' EditValue matches no code and the lookup shows nothing selected.
      lueUeberlasser_NWRStaatCode.EditValue = String.Empty
      txtUeberlasser_NWRPersonID.Text = String.Empty
      txtUeberlasser_NWRErlaubnisID.Text = String.Empty
      chkUeberlasser_NWRInBesitz.Checked = False
      dteAusgangsdatum.EditValue = Nothing
      txtAusgangsbemerkung.EditValue = String.Empty
      cboErwerber_Anrede.EditValue = String.Empty
      txtErwerber_Firma.EditValue = String.Empty
      txtErwerber_Vorname.EditValue = String.Empty
      txtErwerber_Nachname.EditValue = String.Empty
      txtErwerber_Geburtsort.EditValue = String.Empty
      dteErwerber_Geburtsdatum.EditValue = Nothing
      txtErwerber_Postfach.EditValue = String.Empty
      txtErwerber_Strasse.EditValue = String.Empty
      txtErwerber_PLZ.EditValue = String.Empty
      txtErwerber_Ort.EditValue = String.Empty
      txtErwerber_Land.EditValue = String.Empty
      lueErwerber_NWRStaatCode.EditValue = String.Empty
      txtErwerber_EWB.EditValue = String.Empty
      txtErwerber_EWB_Nummer.EditValue = String.Empty
      dteErwerber_EWB_GueltigVon.EditValue = Nothing
      dteErwerber_EWB_GueltigBis.EditValue = Nothing
      txtErwerber_EWB_Ausstellungsbehoerde.EditValue = String.Empty
      dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
      txtErwerber_EWB_LfdNr.EditValue = String.Empty
      txtErwerber_NWRPersonID.Text = String.Empty
      txtErwerber_NWRErlaubnisID.Text = String.Empty
      txtErstelltAm.EditValue = "(neu)"
      txtGeaendertAm.EditValue = "(neu)"
      txtMeldebehoerde.Text = String.Empty
      txtProtokoll.EditValue = String.Empty
      txtNWRWaffeId.Text = String.Empty
      lueNWRHerstellerBezeichnung.EditValue = String.Empty
      txtNWRHerstellerbezeichnungText.Text = String.Empty
      lueNWRKaliber1.EditValue = String.Empty
      lueNWRKaliber2.EditValue = String.Empty
      lueNWRKaliber3.EditValue = String.Empty
      lueNWRKaliber4.EditValue = String.Empty
      txtNwrModellbezeichnung.Text = String.Empty
      lueNWRWaffentechnischeAusfuehrung.EditValue = String.Empty
      lueNWRWaffenkategorie.EditValue = String.Empty
      lueNWRWaffentypAnlage1.EditValue = String.Empty
      lueNWRWaffentypFeingliederung.EditValue = String.Empty
      txtNWRHstJahr.Text = String.Empty
      txtNWRImportJahr.Text = String.Empty
      ' The first tab is selected before the description field gets focus, so the cursor lands on
      ' a visible control.
      TabbedGroupWaffenbuch.SelectedTabPageIndex = 0
      txtWaffenbezeichnung.Focus()
      ' The parts grid is filtered to rows whose LfdNr is empty; a new entry has no number yet, so
      ' parts of a previously shown entry are hidden.
      GridViewWaffenteile.ActiveFilterString = "LfdNr = ''"

      ' GetDataNWRWaffenkategorie runs with an empty argument first; whatever it leaves in
      ' _dtbNWRWaffenkategorie is then emptied and released, as is _dtbNWRWaffentyp, so these two
      ' caches start out absent for the new entry.
      GetDataNWRWaffenkategorie("")
      If _dtbNWRWaffenkategorie IsNot Nothing Then
        _dtbNWRWaffenkategorie.Clear()
        _dtbNWRWaffenkategorie = Nothing
      End If
      If _dtbNWRWaffentyp IsNot Nothing Then
        _dtbNWRWaffentyp.Clear()
        _dtbNWRWaffentyp = Nothing
      End If

    Catch ex As Exception
      ' The message names the method so the dialog shows where the failure happened; execution
      ' then leaves the function without rethrowing.
      MessageBox.Show("Fehler in frmWaffenbuch.InitForm(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Function

  ''' <summary>
  ''' Loads all books of kind 'Waffenbuch' into the lueBuch lookup, newest opening date first; for
  ''' example, a book opened later appears above one opened earlier.
  ''' </summary>
  Private Function GetDataWaffenbuecher() As Boolean
    Try

      Dim strSQL As String = String.Empty

      ' The connection is opened only for this read; when it fails, the Else branch throws and
      ' Finally still calls the disconnect.
      If clsFunctions.bSQLConnect() Then

        ' The old table is emptied before the new read. lueBuch still points at it until the new
        ' DataSource is set, so if the read then fails, the lookup keeps an emptied table.
        If _dtbWaffenbuecher IsNot Nothing Then
          _dtbWaffenbuecher.Clear()
          _dtbWaffenbuecher = Nothing
        End If
        '*** Rohdaten aus der Datenbank lesen ***

        strSQL = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buchart = 'Waffenbuch' " +
                 "ORDER BY Eroeffnungsdatum DESC "

        ' The second argument is the name given to the returned DataTable.
        _dtbWaffenbuecher = clsFunctions.SQLData.GetDataTable(strSQL, "EVBEVIOWaHaBuecher")

        If _dtbWaffenbuecher IsNot Nothing Then

          '*** Lookup mit Werten füllen ***
          lueBuch.Properties.DataSource = _dtbWaffenbuecher
          ' The lookup displays the book name but stores the Buch column as its EditValue, so code
          ' reading lueBuch gets the book key, not the label.
          lueBuch.Properties.DisplayMember = "Bezeichnung"
          lueBuch.Properties.ValueMember = "Buch"

          ' With zero books the info layout item is hidden. This line only ever hides it; a later
          ' call that finds books does not show it again.
          If _dtbWaffenbuecher.Rows.Count = 0 Then lciInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        Else
          ' The SQL text is appended to the message so the failing statement appears in the error
          ' dialog.
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbNewLine & vbNewLine & strSQL)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenbuch.GetDataWaffenbuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      ' Runs on success, on a thrown exception and after a failed connect, so every path ends with
      ' a disconnect call.
      clsFunctions.bSQLDisconnect()
    End Try
  End Function

  ''' <summary>
  ''' Fills cboWaffenart from the rows of EVBEVIOWaHaWaffendetails in group 'Art', sorted by name.
  ''' </summary>
  Private Function GetDataWaffenarten() As Boolean
    Try

      Dim strSQL As String = String.Empty
      If clsFunctions.bSQLConnect() Then

        If _dtbWaffenarten IsNot Nothing Then
          _dtbWaffenarten.Clear()
          _dtbWaffenarten = Nothing
        End If
        '*** Rohdaten aus der Datenbank lesen ***
        strSQL = "SELECT Bezeichnung FROM EVBEVIOWaHaWaffendetails WHERE Gruppe = 'Art' " +
                 "ORDER BY Bezeichnung "
        ' Entries are appended to cboWaffenart's item list, which is not cleared here, so each
        ' further call adds the full set again; the cached table is reset but the combo is not.
        _dtbWaffenarten = clsFunctions.SQLData.GetDataTable(strSQL, "Waffenarten")

        If _dtbWaffenarten IsNot Nothing Then

          '*** Daten in das Feld einfügen ***
          For Each oRow As DataRow In _dtbWaffenarten.Rows
            cboWaffenart.Properties.Items.Add(cBasics.sConvertToString(oRow("Bezeichnung")))
          Next

        Else
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffendetails'!" & vbNewLine & vbNewLine & strSQL)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenbuch.GetDataWaffenarten(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      clsFunctions.bSQLDisconnect()
    End Try
  End Function

  ''' <summary>
  ''' Same pattern as the other detail loaders, reading group 'Hersteller' into cboWaffenhersteller
  ''' as plain strings; the combo keeps text only, with no key column behind it.
  ''' </summary>
  Private Function GetDataWaffenhersteller() As Boolean
    Try

      Dim strSQL As String = String.Empty
      If clsFunctions.bSQLConnect() Then

        If _dtbWaffenhersteller IsNot Nothing Then
          _dtbWaffenhersteller.Clear()
          _dtbWaffenhersteller = Nothing
        End If
        '*** Rohdaten aus der Datenbank lesen ***
        strSQL = "SELECT Bezeichnung FROM EVBEVIOWaHaWaffendetails WHERE Gruppe = 'Hersteller' " +
                 "ORDER BY Bezeichnung "
        _dtbWaffenhersteller = clsFunctions.SQLData.GetDataTable(strSQL, "Waffenhersteller")

        If _dtbWaffenhersteller IsNot Nothing Then

          '*** Daten in das Feld einfügen ***
          For Each oRow As DataRow In _dtbWaffenhersteller.Rows
            ' Appended without clearing existing items, so this loader expects a single call per
            ' form instance.
            cboWaffenhersteller.Properties.Items.Add(cBasics.sConvertToString(oRow("Bezeichnung")))
          Next

        Else
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffendetails'!" & vbNewLine & vbNewLine & strSQL)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenbuch.GetDataWaffenhersteller(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      clsFunctions.bSQLDisconnect()
    End Try
  End Function

  ''' <summary>
  ''' Reads group 'Fabrikat' from the same details table; each Bezeichnung becomes one combo item,
  ''' in alphabetical order.
  ''' </summary>
  Private Function GetDataWaffenfabrikate() As Boolean
    Try

      Dim strSQL As String = String.Empty
      If clsFunctions.bSQLConnect() Then

        If _dtbWaffenfabrikate IsNot Nothing Then
          _dtbWaffenfabrikate.Clear()
          _dtbWaffenfabrikate = Nothing
        End If
        '*** Rohdaten aus der Datenbank lesen ***
        strSQL = "SELECT Bezeichnung FROM EVBEVIOWaHaWaffendetails WHERE Gruppe = 'Fabrikat' " +
                 "ORDER BY Bezeichnung "
        _dtbWaffenfabrikate = clsFunctions.SQLData.GetDataTable(strSQL, "Waffenfabrikate")

        If _dtbWaffenfabrikate IsNot Nothing Then

          '*** Daten in das Feld einfügen ***
          For Each oRow As DataRow In _dtbWaffenfabrikate.Rows
            cboWaffenfabrikat.Properties.Items.Add(cBasics.sConvertToString(oRow("Bezeichnung")))
          Next

        Else
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffendetails'!" & vbNewLine & vbNewLine & strSQL)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenbuch.GetDataWaffenfabrikate(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      clsFunctions.bSQLDisconnect()
    End Try
  End Function

  ''' <summary>
  ''' Reads group 'Kaliber' into cboWaffenkaliber. This free-text list is separate from the NWR
  ''' calibre lookups, which are bound to catalog codes.
  ''' </summary>
  Private Function GetDataWaffenkaliber() As Boolean
    Try

      Dim strSQL As String = String.Empty
      If clsFunctions.bSQLConnect() Then

        If _dtbWaffenkaliber IsNot Nothing Then
          _dtbWaffenkaliber.Clear()
          _dtbWaffenkaliber = Nothing
        End If
        '*** Rohdaten aus der Datenbank lesen ***
        strSQL = "SELECT Bezeichnung FROM EVBEVIOWaHaWaffendetails WHERE Gruppe = 'Kaliber' " +
                 "ORDER BY Bezeichnung "
        _dtbWaffenkaliber = clsFunctions.SQLData.GetDataTable(strSQL, "Waffenkaliber")

        If _dtbWaffenkaliber IsNot Nothing Then

          '*** Daten in das Feld einfügen ***
          For Each oRow As DataRow In _dtbWaffenkaliber.Rows
            cboWaffenkaliber.Properties.Items.Add(cBasics.sConvertToString(oRow("Bezeichnung")))
          Next

        Else
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffendetails'!" & vbNewLine & vbNewLine & strSQL)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenbuch.GetDataWaffenkaliber(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      clsFunctions.bSQLDisconnect()
    End Try
  End Function

  ''' <summary>
  ''' Reads group 'Zustand' into cboZustand; an empty result adds no items and raises no error,
  ''' because only a missing table throws.
  ''' </summary>
  Private Function GetDataZustand() As Boolean
    Try

      Dim strSQL As String = String.Empty
      If clsFunctions.bSQLConnect() Then

        If _dtbZustand IsNot Nothing Then
          _dtbZustand.Clear()
          _dtbZustand = Nothing
        End If
        '*** Rohdaten aus der Datenbank lesen ***
        strSQL = "SELECT Bezeichnung FROM EVBEVIOWaHaWaffendetails WHERE Gruppe = 'Zustand' " +
                 "ORDER BY Bezeichnung "
        _dtbZustand = clsFunctions.SQLData.GetDataTable(strSQL, "Zustand")

        If _dtbZustand IsNot Nothing Then

          '*** Daten in das Feld einfügen ***
          For Each oRow As DataRow In _dtbZustand.Rows
            cboZustand.Properties.Items.Add(cBasics.sConvertToString(oRow("Bezeichnung")))
          Next

        Else
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffendetails'!" & vbNewLine & vbNewLine & strSQL)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenbuch.GetDataZustand(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      clsFunctions.bSQLDisconnect()
    End Try
  End Function


  ''' <summary>
  ''' Binds the NWR manufacturer catalog to a lookup editor that stores the catalog code and shows
  ''' its name.
  ''' </summary>
  Private Function GetDataNWRHerstellerBezeichnung() As Boolean
    Try

      Dim strSQL As String = String.Empty

      If clsFunctions.bSQLConnect() Then

        If _dtbNWRHerstellerbezeichnung IsNot Nothing Then
          _dtbNWRHerstellerbezeichnung.Clear()
          _dtbNWRHerstellerbezeichnung = Nothing
        End If
        '*** Rohdaten aus der Datenbank lesen ***

        strSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('herstellerbezeichnung', 'HerstellerbezeichnungCode') AND xw_ErsatzCode IS NULL " +
                 "ORDER BY xw_Code "

        ' The query accepts both spellings of the short name and only rows without a replacement
        ' code, ordered by code. xw_Version is selected but not bound to the lookup.
        _dtbNWRHerstellerbezeichnung = Calrador.Sage.IxsaTor.Basic20.clsFunctions.SQLData.GetDataTable(strSQL, "NWRHerstellerBezeichnung")

        If _dtbNWRHerstellerbezeichnung IsNot Nothing Then

          '*** Lookup mit Werten füllen ***
          lueNWRHerstellerBezeichnung.Properties.DataSource = _dtbNWRHerstellerbezeichnung
          ' After binding, the EditValue is an xw_Code, so setting it to a code selects the row
          ' whose xw_CodeName is shown.
          lueNWRHerstellerBezeichnung.Properties.DisplayMember = "xw_CodeName"
          lueNWRHerstellerBezeichnung.Properties.ValueMember = "xw_Code"

        Else
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & strSQL)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenbuch.GetDataNWRHerstellerBezeichnung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      clsFunctions.bSQLDisconnect()
    End Try

  End Function

  ''' <summary>
  ''' Loads the NWR calibre catalog once and binds that single table to all four calibre lookups.
  ''' </summary>
  Private Function GetDataNWRKaliber() As Boolean
    Try

      Dim strSQL As String = String.Empty

      If clsFunctions.bSQLConnect() Then

        If _dtbNWRKaliber IsNot Nothing Then
          _dtbNWRKaliber.Clear()
          _dtbNWRKaliber = Nothing
        End If
        '*** Rohdaten aus der Datenbank lesen ***

        strSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('munitionsbezeichnungkaliber', 'MunitionsbezeichnungKaliberCode') AND xw_ErsatzCode IS NULL " +
                 "ORDER BY xw_Code "

        ' Uses the same filter as the manufacturer query, keyed on the calibre short names, so
        ' replaced codes never appear in any of the four lists.
        _dtbNWRKaliber = Calrador.Sage.IxsaTor.Basic20.clsFunctions.SQLData.GetDataTable(strSQL, "NWRKaliber")

        If _dtbNWRKaliber IsNot Nothing Then

          '*** Lookup mit Werten füllen ***
          lueNWRKaliber1.Properties.DataSource = _dtbNWRKaliber
          ' All four lookups share one DataTable instance, so emptying _dtbNWRKaliber on the next
          ' call empties all four lists at once until the new table is assigned.
          lueNWRKaliber1.Properties.DisplayMember = "xw_CodeName"
          lueNWRKaliber1.Properties.ValueMember = "xw_Code"

          lueNWRKaliber2.Properties.DataSource = _dtbNWRKaliber
          lueNWRKaliber2.Properties.DisplayMember = "xw_CodeName"
          lueNWRKaliber2.Properties.ValueMember = "xw_Code"

          lueNWRKaliber3.Properties.DataSource = _dtbNWRKaliber
          lueNWRKaliber3.Properties.DisplayMember = "xw_CodeName"
          lueNWRKaliber3.Properties.ValueMember = "xw_Code"

          lueNWRKaliber4.Properties.DataSource = _dtbNWRKaliber
          lueNWRKaliber4.Properties.DisplayMember = "xw_CodeName"
          lueNWRKaliber4.Properties.ValueMember = "xw_Code"

        Else
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & strSQL)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenbuch.GetDataNWRKaliber(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      clsFunctions.bSQLDisconnect()

    End Try

  End Function

  ''' <summary>
  ''' Fills the technical-design lookup from the catalog, following the same connect, reset, read,
  ''' bind and disconnect sequence.
  ''' </summary>
  Private Function GetDataNWRWaffentechnischeAusfuehrung() As Boolean
    Try

      Dim strSQL As String = String.Empty

      If clsFunctions.bSQLConnect() Then

        If _dtbNWRWaffentechnischeAusfuehrung IsNot Nothing Then
          _dtbNWRWaffentechnischeAusfuehrung.Clear()
          _dtbNWRWaffentechnischeAusfuehrung = Nothing
        End If
        '*** Rohdaten aus der Datenbank lesen ***

        strSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('waffentechnischeausfuehrung', 'WaffentechnischeAusfuehrungCode') AND xw_ErsatzCode IS NULL " +
                 "ORDER BY xw_Code "

        ' On a failed read the lookup keeps its previous DataSource, which the reset above has
        ' already emptied, so the list appears blank rather than stale.
        _dtbNWRWaffentechnischeAusfuehrung = Calrador.Sage.IxsaTor.Basic20.clsFunctions.SQLData.GetDataTable(strSQL, "NWRWaffentechnischeAusfuehrung")

        If _dtbNWRWaffentechnischeAusfuehrung IsNot Nothing Then

          '*** Lookup mit Werten füllen ***
          lueNWRWaffentechnischeAusfuehrung.Properties.DataSource = _dtbNWRWaffentechnischeAusfuehrung
          lueNWRWaffentechnischeAusfuehrung.Properties.DisplayMember = "xw_CodeName"
          lueNWRWaffentechnischeAusfuehrung.Properties.ValueMember = "xw_Code"

        Else
          Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & strSQL)
        End If

      Else
        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
      End If

    Catch ex As Exception
      MessageBox.Show("Fehler in frmWaffenbuch.GetDataNWRWaffentechnischeAusfuehrung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      ' The disconnect runs here whether the bind succeeded or an exception was shown.
      clsFunctions.bSQLDisconnect()
    End Try

  End Function


End Class
