' Turns rows of an imported table into new rows for a weapons book and an ammunition book, and
' passes the people named in them on to address records. StartUpdateMunitionsbuch opens the SQL
' connection and builds an empty adapter table for EVBEVIOWaHaMunitionsbuch. It then finds the
' next LfdNr for the current Buch, calls AddToMunitionsbuch for every row of _oImportTable, and
' writes all added rows back in one UpdateAdapterTableBuilder call. AddToWaffenbuch does the same
' per-row mapping into _atbWaffenBuchAdd, looking up catalogue codes through GetNWRFelder, and
' then hands deliverer and buyer addresses to UpdateAdressen via UpdateAdressenFromWaffenbuch.
' Both Add methods need their table builder to exist already and take the running LfdNr from the
' caller; errors are shown in message boxes and reported as False instead of being thrown.
Imports DevExpress.XtraEditors
Imports Calrador.Common.Functions
Imports System.Data.SqlClient


Partial Friend Class frmSchnittstellenimport
  Inherits XtraForm

#Region " Variables "

#End Region

#Region " Methods "


#Region " Update |Add "

#Region " Waffenbuch "

  ''' <summary>
  ''' Maps one import row onto a new weapons-book row with the given running number and appends it
  ''' to _atbWaffenBuchAdd.Table; nothing is written to the database here. Returns False only if the
  ''' mapping throws, in which case the row is not added.
  ''' </summary>
  Private Function AddToWaffenbuch(ByVal poRow As DataRow, ByVal pnLfdNr As Integer) As Boolean
    Dim oRow As DataRow
    Dim sNWRVersion As String = String.Empty
    Dim sNWRVersionCode As String = String.Empty
    Dim sDate As String

    Try
      ' _atbWaffenBuchAdd must already be built by the caller; if it is Nothing this line throws
      ' and the method returns False.
      oRow = _atbWaffenBuchAdd.Table.NewRow
      oRow.Item("Buch") = _oArgumente.Buch
      oRow.Item("LfdNr") = pnLfdNr
      oRow.Item("Waffennummer") = sConvertToString(poRow.Item("Waffennummer"))
      oRow.Item("Waffenbezeichnung") = sConvertToString(poRow.Item("Waffenbezeichnung"))
      oRow.Item("Waffenart") = sConvertToString(poRow.Item("Waffenart"))
      oRow.Item("Waffenkaliber") = sConvertToString(poRow.Item("Waffenkaliber1"))
      oRow.Item("Waffenhersteller") = sConvertToString(poRow.Item("Waffenhersteller"))
      oRow.Item("Waffenfabrikat") = sConvertToString(poRow.Item("Waffenfabrikat"))
      ' The model designation is filled from the same Waffenfabrikat column as Waffenfabrikat
      ' itself.
      oRow.Item("NWRModellbezeichnung") = sConvertToString(poRow.Item("Waffenfabrikat"))


      ' Each GetNWRFelder call fills sNWRVersionCode and sNWRVersion for a text in the named
      ' catalogue; the three NWR columns (text, code, version) are set only when it returns True,
      ' otherwise they keep the new row's defaults.
      If GetNWRFelder(sConvertToString(poRow.Item("Waffenhersteller")), "herstellerbezeichnung", sNWRVersionCode, sNWRVersion) Then
        oRow.Item("NWRHerstellerbezeichnung") = sConvertToString(poRow.Item("Waffenhersteller"))
        oRow.Item("NWRHerstellerbezeichnungCode") = sNWRVersionCode
        oRow.Item("NWRHerstellerbezeichnungVersion") = sNWRVersion
        ' Clearing both outputs after each hit means a later lookup never starts with the code and
        ' version of an earlier successful one.
        sNWRVersion = String.Empty
        sNWRVersionCode = String.Empty
      End If

      If GetNWRFelder(sConvertToString(poRow.Item("Waffenart")), "waffentypfeingliederung", sNWRVersionCode, sNWRVersion) Then
        oRow.Item("NWRwaffentypFeingliederung") = sConvertToString(poRow.Item("Waffenart"))
        oRow.Item("NWRwaffentypFeingliederungCode") = sNWRVersionCode
        oRow.Item("NWRwaffentypFeingliederungVersion") = sNWRVersion
        sNWRVersion = String.Empty
        sNWRVersionCode = String.Empty
      End If

      If GetNWRFelder(sConvertToString(poRow.Item("WaffentypAnlage1")), "waffentypanlage1", sNWRVersionCode, sNWRVersion) Then
        oRow.Item("NWRwaffentypAnlage1") = sConvertToString(poRow.Item("WaffentypAnlage1"))
        oRow.Item("NWRwaffentypAnlage1Code") = sNWRVersionCode
        oRow.Item("NWRwaffentypAnlage1Version") = sNWRVersion
        sNWRVersion = String.Empty
        sNWRVersionCode = String.Empty
      End If

      If GetNWRFelder(sConvertToString(poRow.Item("Waffenkategorie")), "waffenkategorie", sNWRVersionCode, sNWRVersion) Then
        oRow.Item("NWRwaffenkategorie") = sConvertToString(poRow.Item("Waffenkategorie"))
        oRow.Item("NWRwaffenkategorieCode") = sNWRVersionCode
        oRow.Item("NWRwaffenkategorieVersion") = sNWRVersion
        sNWRVersion = String.Empty
        sNWRVersionCode = String.Empty
      End If

      If GetNWRFelder(sConvertToString(poRow.Item("WaffentechnischeAusfuehrung")), "waffentechnischeausfuehrung", sNWRVersionCode, sNWRVersion) Then
        oRow.Item("NWRwaffentechnischeAusfuehrung") = sConvertToString(poRow.Item("WaffentechnischeAusfuehrung"))
        oRow.Item("NWRwaffentechnischeAusfuehrungCode") = sNWRVersionCode
        oRow.Item("NWRwaffentechnischeAusfuehrungVersion") = sNWRVersion
        sNWRVersion = String.Empty
        sNWRVersionCode = String.Empty
      End If

      ' All four calibre columns are checked against the same catalogue,
      ' "munitionsbezeichnungkaliber"; an empty calibre such as Waffenkaliber3 simply produces no
      ' NWRKaliber3 values if the lookup fails.
      If GetNWRFelder(sConvertToString(poRow.Item("Waffenkaliber1")), "munitionsbezeichnungkaliber", sNWRVersionCode, sNWRVersion) Then
        oRow.Item("NWRKaliber1") = sConvertToString(poRow.Item("Waffenkaliber1"))
        oRow.Item("NWRKaliber1Code") = sNWRVersionCode
        oRow.Item("NWRKaliber1Version") = sNWRVersion
        sNWRVersion = String.Empty
        sNWRVersionCode = String.Empty
      End If

      If GetNWRFelder(sConvertToString(poRow.Item("Waffenkaliber2")), "munitionsbezeichnungkaliber", sNWRVersionCode, sNWRVersion) Then
        oRow.Item("NWRKaliber2") = sConvertToString(poRow.Item("Waffenkaliber2"))
        oRow.Item("NWRKaliber2Code") = sNWRVersionCode
        oRow.Item("NWRKaliber2Version") = sNWRVersion
        sNWRVersion = String.Empty
        sNWRVersionCode = String.Empty
      End If

      If GetNWRFelder(sConvertToString(poRow.Item("Waffenkaliber3")), "munitionsbezeichnungkaliber", sNWRVersionCode, sNWRVersion) Then
        oRow.Item("NWRKaliber3") = sConvertToString(poRow.Item("Waffenkaliber3"))
        oRow.Item("NWRKaliber3Code") = sNWRVersionCode
        oRow.Item("NWRKaliber3Version") = sNWRVersion
        sNWRVersion = String.Empty
        sNWRVersionCode = String.Empty
      End If

      If GetNWRFelder(sConvertToString(poRow.Item("Waffenkaliber4")), "munitionsbezeichnungkaliber", sNWRVersionCode, sNWRVersion) Then
        oRow.Item("NWRKaliber4") = sConvertToString(poRow.Item("Waffenkaliber4"))
        oRow.Item("NWRKaliber4Code") = sNWRVersionCode
        oRow.Item("NWRKaliber4Version") = sNWRVersion
        sNWRVersion = String.Empty
        sNWRVersionCode = String.Empty
      End If

      ' A non-empty year text is converted with nConvertToInteger, so "1998" becomes 1998; an
      ' empty one leaves the column NULL.
      If sConvertToString(poRow.Item("Herstellungsjahr")) <> String.Empty Then
        oRow.Item("NWRHerstellungsJahr") = nConvertToInteger(poRow.Item("Herstellungsjahr"))
      Else
        ' On a freshly created row the column normally holds its default, so this branch only
        ' changes anything if the table supplies a non-null default.
        If sConvertToString(oRow.Item("NWRHerstellungsJahr")) <> String.Empty Then
          oRow.Item("NWRHerstellungsJahr") = DBNull.Value
        End If
      End If

      If sConvertToString(poRow.Item("Importjahr")) <> String.Empty Then
        oRow.Item("NWRImportJahr") = nConvertToInteger(poRow.Item("Importjahr"))
      Else
        If sConvertToString(oRow.Item("NWRImportJahr")) <> String.Empty Then
          oRow.Item("ImportJahr") = DBNull.Value
        End If
      End If

      oRow.Item("Waffenbemerkung") = sConvertToString(poRow.Item("Waffenbemerkung"))

      ' Dates are taken only if IsDate accepts the text; otherwise Eingangsdatum stays at its
      ' default and the row is still added.
      sDate = sConvertToString(poRow.Item("Eingangsdatum"))
      If IsDate(sDate) Then oRow.Item("Eingangsdatum") = sDate

      ' Any value other than "ja", including an empty cell, is stored as False.
      If sConvertToString(poRow.Item("Beschuss")) = "ja" Then oRow.Item("Beschossen") = True Else oRow.Item("Beschossen") = False

      ' The deliverer (Einlieferer) columns of the import become the Ueberlasser columns of the
      ' book; UpdateAdressenFromWaffenbuch reads the same source columns again.
      oRow.Item("Ueberlasser_Anrede") = sConvertToString(poRow.Item("Einlieferer_Anrede"))
      oRow.Item("Ueberlasser_Firma") = sConvertToString(poRow.Item("Einlieferer_Firma"))
      oRow.Item("Ueberlasser_Vorname") = sConvertToString(poRow.Item("Einlieferer_Vorname"))
      oRow.Item("Ueberlasser_Nachname") = sConvertToString(poRow.Item("Einlieferer_Nachname"))
      oRow.Item("Ueberlasser_Strasse") = sConvertToString(poRow.Item("Einlieferer_Strasse"))
      oRow.Item("Ueberlasser_PLZ") = sConvertToString(poRow.Item("Einlieferer_PLZ"))
      oRow.Item("Ueberlasser_Ort") = sConvertToString(poRow.Item("Einlieferer_Ort"))
      oRow.Item("Ueberlasser_Land") = sConvertToString(poRow.Item("Einlieferer_Land"))
      oRow.Item("Ueberlasser_NWRPersonID") = sConvertToString(poRow.Item("Einlieferer_NWR_PersonenID"))
      oRow.Item("Ueberlasser_NWRErlaubnisID") = sConvertToString(poRow.Item("Einlieferer_NWR_ErlaubnisID"))

      ' Same rule as for Eingangsdatum: an unparseable Ausgangsdatum is skipped silently.
      sDate = sConvertToString(poRow.Item("Ausgangsdatum"))
      If IsDate(sDate) Then oRow.Item("Ausgangsdatum") = sDate

      oRow.Item("Erwerber_Anrede") = sConvertToString(poRow.Item("Kaeufer_Anrede"))
      oRow.Item("Erwerber_Firma") = sConvertToString(poRow.Item("Kaeufer_Firma"))
      oRow.Item("Erwerber_Vorname") = sConvertToString(poRow.Item("Kaeufer_Vorname"))
      oRow.Item("Erwerber_Nachname") = sConvertToString(poRow.Item("Kaeufer_Nachname"))
      oRow.Item("Erwerber_Strasse") = sConvertToString(poRow.Item("Kaeufer_Strasse"))
      oRow.Item("Erwerber_PLZ") = sConvertToString(poRow.Item("Kaeufer_PLZ"))
      oRow.Item("Erwerber_Ort") = sConvertToString(poRow.Item("Kaeufer_Ort"))
      oRow.Item("Erwerber_Land") = sConvertToString(poRow.Item("Kaeufer_Land"))
      oRow.Item("Erwerber_NWRPersonID") = sConvertToString(poRow.Item("Kaeufer_NWR_PersonenID"))
      oRow.Item("Erwerber_NWRErlaubnisID") = sConvertToString(poRow.Item("Kaeufer_NWR_ErlaubnisID"))

      oRow.Item("Erwerber_EWB") = sConvertToString(poRow.Item("Kaeufer_Waffenberechtigung"))
      oRow.Item("Erwerber_EWB_Nummer") = sConvertToString(poRow.Item("Kaeufer_Berechtigungsnummer"))
      oRow.Item("Erwerber_EWB_Ausstellungsbehoerde") = sConvertToString(poRow.Item("Kaeufer_Ausstellungsbehoerde"))

      ' Unlike the other two dates, this one is converted to DateTime before being stored.
      sDate = sConvertToString(poRow.Item("Kaeufer_Ausstellungsdatum"))
      If IsDate(sDate) Then oRow.Item("Erwerber_EWB_Ausstellungsdatum") = Convert.ToDateTime(sDate)

      ' Both timestamps use the date only, without a time of day.
      oRow.Item("ErstelltAm") = DateTime.Today
      oRow.Item("GeaendertAm") = DateTime.Today
      ' _sBemerkung is form state filled elsewhere; it is consumed here and cleared so it is
      ' attached to exactly one weapons-book row.
      oRow.Item("Waffenzusaetze") = _sBemerkung

      _sBemerkung = String.Empty

      ' The row is added before the address update, and UpdateAdressenFromWaffenbuch catches its
      ' own errors, so an address failure still leaves the row in the table and this method
      ' returns True.
      _atbWaffenBuchAdd.Table.Rows.Add(oRow)
      UpdateAdressenFromWaffenbuch(poRow)
      Return True
    Catch ex As Exception
      ' The error is reported to the user here; the caller only sees False.
      MessageBox.Show("Fehler in frmSchnittstellenimport.AddToWaffenbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' Builds one clsAdresse for the deliverer and one for the buyer from the import row and hands
  ''' each to UpdateAdressen. The Boolean result is ignored by AddToWaffenbuch.
  ''' </summary>
  Private Function UpdateAdressenFromWaffenbuch(ByVal poRow As DataRow) As Boolean
    Dim oAdresse_Ueberlasser As clsAdresse
    Dim oAdresse_Erwerber As clsAdresse

    Try
      oAdresse_Ueberlasser = New clsAdresse
      oAdresse_Erwerber = New clsAdresse

      ' The field mapping matches the Ueberlasser_ columns set in AddToWaffenbuch, so the book row
      ' and the address data stay consistent.
      With oAdresse_Ueberlasser
        .Anrede = sConvertToString(poRow.Item("Einlieferer_Anrede"))
        .Firmenname = sConvertToString(poRow.Item("Einlieferer_Firma"))
        .Vorname = sConvertToString(poRow.Item("Einlieferer_Vorname"))
        .Nachname = sConvertToString(poRow.Item("Einlieferer_Nachname"))
        .Strasse = sConvertToString(poRow.Item("Einlieferer_Strasse"))
        .PLZ = sConvertToString(poRow.Item("Einlieferer_PLZ"))
        .Ort = sConvertToString(poRow.Item("Einlieferer_Ort"))
        .Land = sConvertToString(poRow.Item("Einlieferer_Land"))
        .NWRPersonID = sConvertToString(poRow.Item("Einlieferer_NWR_PersonenID"))
        .NWRErlaubnisID = sConvertToString(poRow.Item("Einlieferer_NWR_ErlaubnisID"))
      End With

      ' If this call throws, the buyer address below is never processed and the method returns
      ' False.
      UpdateAdressen(oAdresse_Ueberlasser)

      With oAdresse_Erwerber
        .Anrede = sConvertToString(poRow.Item("Kaeufer_Anrede"))
        .Firmenname = sConvertToString(poRow.Item("Kaeufer_Firma"))
        .Vorname = sConvertToString(poRow.Item("Kaeufer_Vorname"))
        .Nachname = sConvertToString(poRow.Item("Kaeufer_Nachname"))
        .Strasse = sConvertToString(poRow.Item("Kaeufer_Strasse"))
        .PLZ = sConvertToString(poRow.Item("Kaeufer_PLZ"))
        .Ort = sConvertToString(poRow.Item("Kaeufer_Ort"))
        .Land = sConvertToString(poRow.Item("Kaeufer_Land"))
        .NWRPersonID = sConvertToString(poRow.Item("Kaeufer_NWR_PersonenID"))
        .NWRErlaubnisID = sConvertToString(poRow.Item("Kaeufer_NWR_ErlaubnisID"))
      End With

      ' The buyer is passed even when all Kaeufer columns are empty, for example for a row without
      ' an exit yet.
      UpdateAdressen(oAdresse_Erwerber)

      Return True
    Catch ex As Exception
      MessageBox.Show("Fehler in frmSchnittstellenimport.UpdateAdressenFromWaffenbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Return False
    End Try
  End Function

#End Region

#Region " Munitionsbuch "

  ''' <summary>
  ''' Imports every row of _oImportTable into the ammunition book for _oArgumente.Buch and saves
  ''' them in one batch. No return type is declared, so the True or False it returns is typed
  ''' Object.
  ''' </summary>
  Private Function StartUpdateMunitionsbuch()
    Dim sSQL As String
    Dim nAddCount As Integer = 0
    Dim oReader As SqlDataReader
    Dim nLfdNr As Integer = 0

    Try
      ' If the connection cannot be opened nothing is imported, but the method still returns True.
      If bSQLConnect() Then

        ' Discards any table builder left over from an earlier run so rows are never saved twice.
        If _atbMunitionsBuch IsNot Nothing Then
          _atbMunitionsBuch.Table.Clear()
          _atbMunitionsBuch = Nothing
        End If

        ' The condition 1 = 2 returns no rows, which gives an empty table with the right schema;
        ' every row added afterwards is a new row and is inserted by the later update.
        sSQL = "SELECT * FROM EVBEVIOWaHaMunitionsbuch WHERE 1 = 2"
        _atbMunitionsBuch = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaMunitionsbuch")
        If _atbMunitionsBuch IsNot Nothing Then

          ' Next free running number for this book: with existing numbers up to 41 the query
          ' returns 42, with no rows it returns 0 + 1 = 1. Single quotes in Buch are doubled so
          ' the text stays one SQL literal.
          sSQL = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaMunitionsbuch WHERE Buch = '" & Replace(_oArgumente.Buch, "'", "''") & "' "
          oReader = SQLData.GetDataReader(sSQL)
          ' The aggregate always yields one row when the query succeeds, so the else branch is
          ' reached only if GetDataReader returns Nothing.
          If (oReader IsNot Nothing) AndAlso (oReader.HasRows) Then
            oReader.Read()
            nLfdNr = nConvertToInteger(oReader("LfdNr"))
            oReader.Close()
            oReader = Nothing
          Else
            ' Thrown to leave the import early; it is caught below, shown to the user, and the
            ' method returns False.
            Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & _oArgumente.Buch & "' konnte nicht ermittelt werden!")
          End If

          ' The number advances only on success, so a failing row does not leave a gap: if the row
          ' meant for 43 fails, the next successful row gets 43.
          For Each oRow As DataRow In _oImportTable.Rows
            If AddToMunitionsbuch(oRow, nLfdNr) = True Then
              nAddCount = nAddCount + 1
              nLfdNr = nLfdNr + 1
            End If
          Next

          ' All rows are sent to the database in this single call; rows that failed in
          ' AddToMunitionsbuch were never added and are not written.
          SQLData.UpdateAdapterTableBuilder(_atbMunitionsBuch)
          ' _nCountAll is form state set elsewhere; the message compares it with the number of
          ' rows actually added, e.g. "8 von 10".
          MessageBox.Show("Es wurden " & nAddCount & " von " & _nCountAll & " Datensätzen importiert", "Meldung", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

      End If

      Return True
    Catch ex As Exception
      MessageBox.Show("Fehler in frmSchnittstellenimport.UpdateMunitionsbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Return False
    Finally
      ' Runs on every path, including the early return when bSQLConnect fails and the thrown LfdNr
      ' error.
      bSQLDisconnect()
    End Try

  End Function

  ''' <summary>
  ''' Maps one import row onto a new ammunition-book row with the given running number and appends
  ''' it to _atbMunitionsBuch.Table. Relies on StartUpdateMunitionsbuch having built that table
  ''' first.
  ''' </summary>
  Private Function AddToMunitionsbuch(ByVal poRow As DataRow, ByVal pnLfdNr As Integer) As Boolean
    Dim oRow As DataRow
    Dim sDate As String = String.Empty

    Try
      oRow = _atbMunitionsBuch.Table.NewRow
      oRow.Item("Buch") = _oArgumente.Buch
      oRow.Item("LfdNr") = pnLfdNr
      oRow.Item("Munitionsbezeichnung") = sConvertToString(poRow.Item("Bezeichnung"))
      oRow.Item("Buchungsart") = sConvertToString(poRow.Item("Art"))
      ' Menge is stored as a decimal through dcConvertToDecimal.
      oRow.Item("Buchungsmenge") = dcConvertToDecimal(poRow.Item("Menge"))

      sDate = sConvertToString(poRow.Item("Datum"))
      ' A Datum that IsDate rejects leaves Buchungsdatum at its default; the booking is still
      ' added.
      If IsDate(sDate) Then oRow.Item("Buchungsdatum") = sDate

      oRow.Item("Anrede") = sConvertToString(poRow.Item("Anrede"))
      oRow.Item("Firmenname") = sConvertToString(poRow.Item("Firmenname"))
      oRow.Item("Vorname") = sConvertToString(poRow.Item("Vorname"))
      oRow.Item("Nachname") = sConvertToString(poRow.Item("Nachname"))
      oRow.Item("Strasse") = sConvertToString(poRow.Item("Strasse"))
      oRow.Item("PLZ") = sConvertToString(poRow.Item("PLZ"))
      oRow.Item("Ort") = sConvertToString(poRow.Item("Ort"))
      oRow.Item("Land") = sConvertToString(poRow.Item("Land"))

      oRow.Item("EWB") = sConvertToString(poRow.Item("Waffenberechtigung"))
      oRow.Item("EWB_Nummer") = sConvertToString(poRow.Item("Berechtigungsnummer"))
      oRow.Item("EWB_Ausstellungsbehoerde") = sConvertToString(poRow.Item("Ausstellungsbehoerde"))

      sDate = sConvertToString(poRow.Item("Ausstellungsdatum"))
      ' The permit issue date is converted to DateTime; other dates in this method are stored as
      ' the checked text.
      If IsDate(sDate) Then oRow.Item("EWB_Ausstellungsdatum") = Convert.ToDateTime(sDate)

      oRow.Item("ErstelltAm") = DateTime.Today
      oRow.Item("GeaendertAm") = DateTime.Today

      ' Unlike the weapons book, the address update here receives the new target row, so it works
      ' with the target column names such as Firmenname rather than the import names.
      _atbMunitionsBuch.Table.Rows.Add(oRow)
      UpdateAdressenFromMunitionsbuch(oRow)
      Return True
    Catch ex As Exception
      ' Any exception in the mapping ends up here, the row is not counted, and
      ' StartUpdateMunitionsbuch keeps the same running number for the next row.
      MessageBox.Show("Fehler in frmSchnittstellenimport.UpdateMunitionsbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Return False
    End Try

  End Function


#End Region

#End Region

#End Region


End Class
