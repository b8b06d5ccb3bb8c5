' Saves the current form contents of one weapon-part book entry into the in-memory table held by
' _atbWTBuch, then writes that table to the database. SaveEntry validates the input and opens a
' connection. It then either builds a new DataRow with a freshly computed per-book Id, or updates
' the existing _oRow after taking a snapshot of its old values for the change log. Catalog
' selections are stored as code, display text and a version looked up in the catalog tables. On
' success _bNew becomes False and the Id, timestamp and log controls are refreshed; any exception
' removes an added row, shows a message and leaves the result False.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport
Imports System.Resources

Partial Public Class frmWaffenteilebuch
    Inherits XtraForm

    ''' <summary>
    ''' Makes a value usable inside a single-quoted SQL literal by doubling every apostrophe, so
    ''' d'Arc becomes d''Arc and the quote cannot end the literal early. Nothing yields an empty
    ''' string, so callers can concatenate the result without a null check. Every filter string
    ''' built in SaveEntry passes its value through here before it is spliced between quotes.
    ''' </summary>
    Private Shared Function sEscapeSql(ByVal sValue As String) As String
        If sValue Is Nothing Then Return String.Empty
        Return sValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True only when the table update succeeded and the form was refreshed; validation
    ''' failure, a failed connection and any exception all end with the Boolean default False. _bNew
    ''' selects between inserting a new row and editing _oRow, which must already reference a row of
    ''' _atbWTBuch.Table in the edit case. Both branches map the same controls to the same columns,
    ''' so a new column has to be added in both places to be saved the same way.
    ''' </summary>
    Private Function SaveEntry() As Boolean

        Try

            ' Leaving here still passes through the Finally block, so bSQLDisconnect is called
            ' even though bSQLConnect was never reached.
            If ValidateEntry() = False Then
                Exit Function
            End If

            ' One timestamp is captured and reused for ErstelltAm, GeaendertAm, the log header and
            ' the displayed dates, so all of them match exactly for a single save.
            Dim dDateTime As DateTime = DateTime.Now
            ' nId stays 0 in the edit branch; it is only written to txtId when a new row was
            ' created.
            Dim nId As Integer = 0
            Dim sProtokoll As String = String.Empty

            ' The Id query, the catalog and state-code version lookups and the final update all
            ' run after this connection succeeds, so no row is created or changed before it.
            If bSQLConnect() = True Then

                If _bNew = True Then

                    ' NewRow gives a detached row with the table's schema; it becomes part of the
                    ' table only at Rows.Add further down, after every column has been filled.
                    _oRow = _atbWTBuch.Table.NewRow

                    ' The book key is set only when the row is created; the edit branch never
                    ' rewrites WTBuch, WaBuch, LfdNr, Id or ErstelltAm.
                    _oRow("WTBuch") = sConvertToString(lueBuch.EditValue)
                    ' WaBuch and LfdNr start as an empty string and 0 and are not assigned
                    ' anywhere else in this method.
                    _oRow("WaBuch") = String.Empty
                    _oRow("LfdNr") = 0

                    'Hole UNIQUE Id 
                    Dim sSql As String = String.Empty
                    Dim oSqlReader As SqlDataReader = Nothing

                    ' Ids are numbered per book: with existing Ids 1, 2 and 5 in the selected book
                    ' the query returns 6, and for a book without rows ISNULL turns the NULL
                    ' maximum into 0, giving 1. The book value is escaped because it sits inside a
                    ' quoted literal.
                    sSql = "SELECT ISNULL(MAX(Id),0) + 1 AS 'Id' FROM EVBEVIOWaHaWTBuch WHERE WTBuch = '" & sEscapeSql(sConvertToString(lueBuch.EditValue)) & "' "

                    oSqlReader = SQLData.GetDataReader(sSql)
                    ' An aggregate query without GROUP BY returns exactly one row even when
                    ' nothing matches, so the exception branch is in practice reached when the
                    ' reader itself is Nothing.
                    If oSqlReader IsNot Nothing AndAlso oSqlReader.HasRows = True Then

                        oSqlReader.Read()

                        ' The single result column is aliased as Id in the query, which is why it
                        ' is read by that name.
                        nId = nConvertToInteger(oSqlReader.Item("Id"))

                        ' The reader is closed right after the one value is read, so it is not
                        ' left open during the rest of the save.
                        oSqlReader.Close()
                        oSqlReader = Nothing

                    Else

                        ' Throwing here jumps to the Catch block; _oRow has not been added yet, so
                        ' its RowState is Detached and the Catch block removes nothing.
                        Throw New SQLGetAdapterTableBuilderException("Id für Waffenteil konnte nicht ermittelt werden!")

                    End If

                    ' A new entry's log starts with a fixed header: the creation time formatted as
                    ' day.month.year with 24-hour time, a creation line, the shared separator text
                    ' and a trailing line break. After the save this text is shown in
                    ' txtProtokoll, which the edit branch later hands to CreateProtokoll.
                    sProtokoll = "Protokoll vom: " & dDateTime.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine &
                                 "Waffenbucheintrag wurde angelegt! " & vbNewLine &
                                 _sProtokollSeparator &
                                 vbNewLine

                    ' The Id computed above is written only here, and shown in txtId once the
                    ' update has succeeded.
                    _oRow("Id") = nId
                    _oRow("Bezeichnung") = sConvertToString(txtBezeichnung.Text)
                    _oRow("Seriennummer") = sConvertToString(txtSeriennummer.Text)
                    _oRow("NWRWaffenteilID") = sConvertToString(txtNWRWaffenteilID.Text)

                    ' Each catalog lookup is stored as three columns: EditValue as the code, the
                    ' control's displayed Text as the label, and the matching xw_Version from
                    ' XWaffeKatalog filtered by the catalog's short name and that code. An empty
                    ' selection sets all three to DBNull, so no code is kept with a stale label or
                    ' version. The blocks below repeat this pattern with other short names and
                    ' columns.
                    If sConvertToString(lueNWRWesentlichesWaffenteil.EditValue) <> String.Empty Then
                        _oRow("NWRWesentlichesWaffenteilCode") = sConvertToString(lueNWRWesentlichesWaffenteil.EditValue)
                        _oRow("NWRWesentlichesWaffenteil") = sConvertToString(lueNWRWesentlichesWaffenteil.Text)
                        ' GetStringFromDB is given table, column and filter; the code is escaped
                        ' because it is placed inside the quoted filter.
                        _oRow("NWRWesentlichesWaffenteilVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRWesentlichesWaffenteil.EditValue)) & "'")
                    Else
                        _oRow("NWRWesentlichesWaffenteilCode") = DBNull.Value
                        _oRow("NWRWesentlichesWaffenteil") = DBNull.Value
                        _oRow("NWRWesentlichesWaffenteilVersion") = DBNull.Value
                    End If

                    ' The manufacturer catalog gets code, label and version, while the free-text
                    ' manufacturer name from txtNWRHerstellerbezeichnungText goes into its own
                    ' column whether or not a catalog entry is selected.
                    If sConvertToString(lueNWRHerstellerbezeichnung.EditValue) <> String.Empty Then
                        _oRow("NWRHerstellerbezeichnungCode") = sConvertToString(lueNWRHerstellerbezeichnung.EditValue)
                        _oRow("NWRHerstellerbezeichnung") = sConvertToString(lueNWRHerstellerbezeichnung.Text)
                        _oRow("NWRHerstellerbezeichnungVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRHerstellerbezeichnung.EditValue)) & "'")
                    Else
                        _oRow("NWRHerstellerbezeichnungCode") = DBNull.Value
                        _oRow("NWRHerstellerbezeichnung") = DBNull.Value
                        _oRow("NWRHerstellerbezeichnungVersion") = DBNull.Value
                    End If
                    _oRow("NWRHerstellerbezeichnungText") = sConvertToString(txtNWRHerstellerbezeichnungText.Text)

                    _oRow("NWRModellbezeichnung") = sConvertToString(txtNWRModellbezeichnung.Text)

                    ' All four caliber fields use the short name munitionsbezeichnungkaliber, so
                    ' they share one catalog list and differ only in their target columns.
                    If sConvertToString(lueNWRKaliber1.EditValue) <> String.Empty Then
                        _oRow("NWRKaliber1Code") = sConvertToString(lueNWRKaliber1.EditValue)
                        _oRow("NWRKaliber1") = sConvertToString(lueNWRKaliber1.Text)
                        _oRow("NWRKaliber1Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRKaliber1.EditValue)) & "'")
                    Else
                        _oRow("NWRKaliber1Code") = DBNull.Value
                        _oRow("NWRKaliber1") = DBNull.Value
                        _oRow("NWRKaliber1Version") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRKaliber2.EditValue) <> String.Empty Then
                        _oRow("NWRKaliber2Code") = sConvertToString(lueNWRKaliber2.EditValue)
                        _oRow("NWRKaliber2") = sConvertToString(lueNWRKaliber2.Text)
                        _oRow("NWRKaliber2Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRKaliber2.EditValue)) & "'")
                    Else
                        _oRow("NWRKaliber2Code") = DBNull.Value
                        _oRow("NWRKaliber2") = DBNull.Value
                        _oRow("NWRKaliber2Version") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRKaliber3.EditValue) <> String.Empty Then
                        _oRow("NWRKaliber3Code") = sConvertToString(lueNWRKaliber3.EditValue)
                        _oRow("NWRKaliber3") = sConvertToString(lueNWRKaliber3.Text)
                        _oRow("NWRKaliber3Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRKaliber3.EditValue)) & "'")
                    Else
                        _oRow("NWRKaliber3Code") = DBNull.Value
                        _oRow("NWRKaliber3") = DBNull.Value
                        _oRow("NWRKaliber3Version") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRKaliber4.EditValue) <> String.Empty Then
                        _oRow("NWRKaliber4Code") = sConvertToString(lueNWRKaliber4.EditValue)
                        _oRow("NWRKaliber4") = sConvertToString(lueNWRKaliber4.Text)
                        _oRow("NWRKaliber4Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRKaliber4.EditValue)) & "'")
                    Else
                        _oRow("NWRKaliber4Code") = DBNull.Value
                        _oRow("NWRKaliber4") = DBNull.Value
                        _oRow("NWRKaliber4Version") = DBNull.Value
                    End If

                    ' The technical-design, fine-type, annex-type and category blocks filter by
                    ' the short names waffentechnischeausfuehrung, waffentypfeingliederung,
                    ' waffentypanlage1 and waffenkategorie.
                    If sConvertToString(lueNWRwaffentechnischeAusfuehrung.EditValue) <> String.Empty Then
                        _oRow("NWRwaffentechnischeAusfuehrungCode") = sConvertToString(lueNWRwaffentechnischeAusfuehrung.EditValue)
                        _oRow("NWRwaffentechnischeAusfuehrung") = sConvertToString(lueNWRwaffentechnischeAusfuehrung.Text)
                        _oRow("NWRwaffentechnischeAusfuehrungVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRwaffentechnischeAusfuehrung.EditValue)) & "'")
                    Else
                        _oRow("NWRwaffentechnischeAusfuehrungCode") = DBNull.Value
                        _oRow("NWRwaffentechnischeAusfuehrung") = DBNull.Value
                        _oRow("NWRwaffentechnischeAusfuehrungVersion") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRwaffentypFeingliederung.EditValue) <> String.Empty Then
                        _oRow("NWRwaffentypFeingliederungCode") = sConvertToString(lueNWRwaffentypFeingliederung.EditValue)
                        _oRow("NWRwaffentypFeingliederung") = sConvertToString(lueNWRwaffentypFeingliederung.Text)
                        _oRow("NWRwaffentypFeingliederungVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRwaffentypFeingliederung.EditValue)) & "'")
                    Else
                        _oRow("NWRwaffentypFeingliederungCode") = DBNull.Value
                        _oRow("NWRwaffentypFeingliederung") = DBNull.Value
                        _oRow("NWRwaffentypFeingliederungVersion") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRwaffentypAnlage1.EditValue) <> String.Empty Then
                        _oRow("NWRwaffentypAnlage1Code") = sConvertToString(lueNWRwaffentypAnlage1.EditValue)
                        _oRow("NWRwaffentypAnlage1") = sConvertToString(lueNWRwaffentypAnlage1.Text)
                        _oRow("NWRwaffentypAnlage1Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRwaffentypAnlage1.EditValue)) & "'")
                    Else
                        _oRow("NWRwaffentypAnlage1Code") = DBNull.Value
                        _oRow("NWRwaffentypAnlage1") = DBNull.Value
                        _oRow("NWRwaffentypAnlage1Version") = DBNull.Value
                    End If

                    ' The category control is matched against the short name waffenkategorie,
                    ' which differs from its column prefix, so renaming either side has to keep
                    ' this pairing.
                    If sConvertToString(lueNWRwaffentypkategorie.EditValue) <> String.Empty Then
                        _oRow("NWRwaffentypkategorieCode") = sConvertToString(lueNWRwaffentypkategorie.EditValue)
                        _oRow("NWRwaffentypkategorie") = sConvertToString(lueNWRwaffentypkategorie.Text)
                        _oRow("NWRwaffentypkategorieVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRwaffentypkategorie.EditValue)) & "'")
                    Else
                        _oRow("NWRwaffentypkategorieCode") = DBNull.Value
                        _oRow("NWRwaffentypkategorie") = DBNull.Value
                        _oRow("NWRwaffentypkategorieVersion") = DBNull.Value
                    End If

                    ' A year is stored only when the text converts to a positive integer; empty
                    ' text, 0 or anything nConvertToInteger turns into 0 goes to the else branch.
                    ' There the column is set to DBNull only if its current value converts to a
                    ' non-empty string, otherwise it is left as it is.
                    If nConvertToInteger(txtNWRImportJahr.Text) > 0 Then
                        _oRow("NWRImportJahr") = nConvertToInteger(txtNWRImportJahr.Text)
                    Else
                        If sConvertToString(_oRow("NWRImportJahr")) <> String.Empty Then
                            _oRow("NWRImportJahr") = DBNull.Value
                        End If
                    End If
                    ' The same rule as for the import year, applied to the production year from
                    ' txtNWRHstJahr.
                    If nConvertToInteger(txtNWRHstJahr.Text) > 0 Then
                        _oRow("NWRHerstellungsJahr") = nConvertToInteger(txtNWRHstJahr.Text)
                    Else
                        If sConvertToString(_oRow("NWRHerstellungsJahr")) <> String.Empty Then
                            _oRow("NWRHerstellungsJahr") = DBNull.Value
                        End If
                    End If

                    _oRow("Bemerkung") = sConvertToString(txtBemerkung.Text)

                    _oRow("Meldebehoerde") = sConvertToString(txtMeldebehoerde.Text)

                    ' On a new row the created and changed timestamps start equal; later saves
                    ' update only GeaendertAm.
                    _oRow("ErstelltAm") = dDateTime
                    _oRow("GeaendertAm") = dDateTime

                    ' A date editor without a value yields Nothing and is stored as DBNull;
                    ' otherwise its EditValue object is stored directly in the date column.
                    If dteEingangsdatum.EditValue IsNot Nothing Then
                        _oRow("Eingangsdatum") = dteEingangsdatum.EditValue
                    Else
                        _oRow("Eingangsdatum") = DBNull.Value
                    End If

                    ' The plain text fields from here on are written from Text directly, without
                    ' sConvertToString, unlike the book and description fields above.
                    _oRow("Eingangsbemerkung") = txtEingangsbemerkung.Text

                    _oRow("Ueberlasser_Anrede") = cboUeberlasser_Anrede.Text
                    _oRow("Ueberlasser_Firma") = txtUeberlasser_Firma.Text
                    _oRow("Ueberlasser_Vorname") = txtUeberlasser_Vorname.Text
                    _oRow("Ueberlasser_Nachname") = txtUeberlasser_Nachname.Text
                    _oRow("Ueberlasser_Geburtsort") = txtUeberlasser_Geburtsort.Text
                    ' The birth date follows the same Nothing-to-DBNull rule as the other date
                    ' editors.
                    If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing Then
                        _oRow("Ueberlasser_Geburtsdatum") = dteUeberlasser_Geburtsdatum.EditValue
                    Else
                        _oRow("Ueberlasser_Geburtsdatum") = DBNull.Value
                    End If
                    _oRow("Ueberlasser_Strasse") = txtUeberlasser_Strasse.Text
                    _oRow("Ueberlasser_Postfach") = txtUeberlasser_Postfach.Text
                    _oRow("Ueberlasser_PLZ") = txtUeberlasser_PLZ.Text
                    _oRow("Ueberlasser_Ort") = txtUeberlasser_Ort.Text
                    _oRow("Ueberlasser_Land") = txtUeberlasser_Land.Text

                    ' State codes follow the catalog pattern but read Version from XWaffeStaatCode
                    ' filtered by StaatCode alone, with no short-name filter.
                    If sConvertToString(lueUeberlasser_NWRStaatCode.EditValue) <> String.Empty Then
                        _oRow("Ueberlasser_NWRStaatCode") = sConvertToString(lueUeberlasser_NWRStaatCode.EditValue)
                        _oRow("Ueberlasser_NWRStaat") = sConvertToString(lueUeberlasser_NWRStaatCode.Text)
                        _oRow("Ueberlasser_NWRStaatCodeVersion") = SQLData.GetStringFromDB("XWaffeStaatCode", "Version", "StaatCode = '" & sEscapeSql(sConvertToString(lueUeberlasser_NWRStaatCode.EditValue)) & "'")
                    Else
                        _oRow("Ueberlasser_NWRStaatCode") = DBNull.Value
                        _oRow("Ueberlasser_NWRStaat") = DBNull.Value
                        _oRow("Ueberlasser_NWRStaatCodeVersion") = DBNull.Value
                    End If

                    ' The person and permit identifiers are free text and are stored even when
                    ' empty.
                    _oRow("Ueberlasser_NWRPersonID") = txtUeberlasser_NWRPersonID.Text
                    _oRow("Ueberlasser_NWRErlaubnisID") = txtUeberlasser_NWRErlaubnisID.Text

                    ' The check editor's EditValue is stored as it is, so the column receives
                    ' whatever value the editor holds.
                    _oRow("Ueberlasser_NWRInBesitz") = chkUeberlasser_NWRInBesitz.EditValue

                    ' The leaving date is optional; an empty editor stores DBNull.
                    If dteAusgangsdatum.EditValue IsNot Nothing Then
                        _oRow("Ausgangsdatum") = dteAusgangsdatum.EditValue
                    Else
                        _oRow("Ausgangsdatum") = DBNull.Value
                    End If

                    _oRow("Ausgangsbemerkung") = txtAusgangsbemerkung.Text

                    ' The acquirer fields mirror the transferor fields, including the state-code
                    ' lookup, and are followed by the acquisition permit fields.
                    _oRow("Erwerber_Anrede") = cboErwerber_Anrede.Text
                    _oRow("Erwerber_Firma") = txtErwerber_Firma.Text
                    _oRow("Erwerber_Vorname") = txtErwerber_Vorname.Text
                    _oRow("Erwerber_Nachname") = txtErwerber_Nachname.Text
                    _oRow("Erwerber_Geburtsort") = txtErwerber_Geburtsort.Text
                    If dteErwerber_Geburtsdatum.EditValue IsNot Nothing Then
                        _oRow("Erwerber_Geburtsdatum") = dteErwerber_Geburtsdatum.EditValue
                    Else
                        _oRow("Erwerber_Geburtsdatum") = DBNull.Value
                    End If
                    _oRow("Erwerber_Strasse") = txtErwerber_Strasse.Text
                    _oRow("Erwerber_Postfach") = txtErwerber_Postfach.Text
                    _oRow("Erwerber_PLZ") = txtErwerber_PLZ.Text
                    _oRow("Erwerber_Ort") = txtErwerber_Ort.Text
                    _oRow("Erwerber_Land") = txtErwerber_Land.Text

                    If sConvertToString(lueErwerber_NWRStaatCode.EditValue) <> String.Empty Then
                        _oRow("Erwerber_NWRStaatCode") = sConvertToString(lueErwerber_NWRStaatCode.EditValue)
                        _oRow("Erwerber_NWRStaat") = sConvertToString(lueErwerber_NWRStaatCode.Text)
                        ' The escaped code is the only filter, so the version comes from the
                        ' XWaffeStaatCode row that matches that StaatCode.
                        _oRow("Erwerber_NWRStaatCodeVersion") = SQLData.GetStringFromDB("XWaffeStaatCode", "Version", "StaatCode = '" & sEscapeSql(sConvertToString(lueErwerber_NWRStaatCode.EditValue)) & "'")
                    Else
                        _oRow("Erwerber_NWRStaatCode") = DBNull.Value
                        _oRow("Erwerber_NWRStaat") = DBNull.Value
                        _oRow("Erwerber_NWRStaatCodeVersion") = DBNull.Value
                    End If

                    ' The permit data is three text columns plus three optional dates, each date
                    ' stored as DBNull when its editor is empty.
                    _oRow("Erwerber_EWB") = txtErwerber_EWB.Text
                    _oRow("Erwerber_EWB_Nummer") = txtErwerber_EWB_Nummer.Text
                    _oRow("Erwerber_EWB_LfdNr") = txtErwerber_EWB_LfdNr.Text
                    If dteErwerber_EWB_GueltigVon.EditValue IsNot Nothing Then
                        _oRow("Erwerber_EWB_GueltigVon") = dteErwerber_EWB_GueltigVon.EditValue
                    Else
                        _oRow("Erwerber_EWB_GueltigVon") = DBNull.Value
                    End If
                    If dteErwerber_EWB_GueltigBis.EditValue IsNot Nothing Then
                        _oRow("Erwerber_EWB_GueltigBis") = dteErwerber_EWB_GueltigBis.EditValue
                    Else
                        _oRow("Erwerber_EWB_GueltigBis") = DBNull.Value
                    End If
                    _oRow("Erwerber_EWB_Ausstellungsbehoerde") = txtErwerber_EWB_Ausstellungsbehoerde.Text
                    If dteErwerber_EWB_Ausstellungsdatum.EditValue IsNot Nothing Then
                        _oRow("Erwerber_EWB_Ausstellungsdatum") = dteErwerber_EWB_Ausstellungsdatum.EditValue
                    Else
                        _oRow("Erwerber_EWB_Ausstellungsdatum") = DBNull.Value
                    End If

                    _oRow("Erwerber_NWRPersonID") = txtErwerber_NWRPersonID.Text
                    _oRow("Erwerber_NWRErlaubnisID") = txtErwerber_NWRErlaubnisID.Text

                    ' The header built above becomes the row's whole log, because a new row has no
                    ' earlier text to merge with.
                    _oRow("Protokoll") = sProtokoll

                    ' Adding the row gives it RowState Added, the state the Catch block checks in
                    ' order to take it out again if a later step fails.
                    _atbWTBuch.Table.Rows.Add(_oRow)

                Else

                    ' A detached copy of the current values is taken before any column changes,
                    ' because CreateProtokoll compares it with the edited row. If this copy were
                    ' taken after the assignments, both rows passed in would be identical. The
                    ' copy is never added to the table.
                    Dim oOldRow As DataRow = _atbWTBuch.Table.NewRow
                    oOldRow.ItemArray = _oRow.ItemArray

                    ' The edit branch repeats the new-row mapping for every editable column but
                    ' leaves the key columns and ErstelltAm untouched.
                    _oRow("Bezeichnung") = sConvertToString(txtBezeichnung.Text)
                    _oRow("Seriennummer") = sConvertToString(txtSeriennummer.Text)
                    _oRow("NWRWaffenteilID") = sConvertToString(txtNWRWaffenteilID.Text)

                    ' The catalog blocks behave as in the new-row branch; here a cleared lookup
                    ' also removes a previously stored code, label and version.
                    If sConvertToString(lueNWRWesentlichesWaffenteil.EditValue) <> String.Empty Then
                        _oRow("NWRWesentlichesWaffenteilCode") = sConvertToString(lueNWRWesentlichesWaffenteil.EditValue)
                        _oRow("NWRWesentlichesWaffenteil") = sConvertToString(lueNWRWesentlichesWaffenteil.Text)
                        _oRow("NWRWesentlichesWaffenteilVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRWesentlichesWaffenteil.EditValue)) & "'")
                    Else
                        _oRow("NWRWesentlichesWaffenteilCode") = DBNull.Value
                        _oRow("NWRWesentlichesWaffenteil") = DBNull.Value
                        _oRow("NWRWesentlichesWaffenteilVersion") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRHerstellerbezeichnung.EditValue) <> String.Empty Then
                        _oRow("NWRHerstellerbezeichnungCode") = sConvertToString(lueNWRHerstellerbezeichnung.EditValue)
                        _oRow("NWRHerstellerbezeichnung") = sConvertToString(lueNWRHerstellerbezeichnung.Text)
                        _oRow("NWRHerstellerbezeichnungVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRHerstellerbezeichnung.EditValue)) & "'")
                    Else
                        _oRow("NWRHerstellerbezeichnungCode") = DBNull.Value
                        _oRow("NWRHerstellerbezeichnung") = DBNull.Value
                        _oRow("NWRHerstellerbezeichnungVersion") = DBNull.Value
                    End If
                    _oRow("NWRHerstellerbezeichnungText") = sConvertToString(txtNWRHerstellerbezeichnungText.Text)

                    _oRow("NWRModellbezeichnung") = sConvertToString(txtNWRModellbezeichnung.Text)

                    If sConvertToString(lueNWRKaliber1.EditValue) <> String.Empty Then
                        _oRow("NWRKaliber1Code") = sConvertToString(lueNWRKaliber1.EditValue)
                        _oRow("NWRKaliber1") = sConvertToString(lueNWRKaliber1.Text)
                        _oRow("NWRKaliber1Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRKaliber1.EditValue)) & "'")
                    Else
                        _oRow("NWRKaliber1Code") = DBNull.Value
                        _oRow("NWRKaliber1") = DBNull.Value
                        _oRow("NWRKaliber1Version") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRKaliber2.EditValue) <> String.Empty Then
                        _oRow("NWRKaliber2Code") = sConvertToString(lueNWRKaliber2.EditValue)
                        _oRow("NWRKaliber2") = sConvertToString(lueNWRKaliber2.Text)
                        _oRow("NWRKaliber2Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRKaliber2.EditValue)) & "'")
                    Else
                        _oRow("NWRKaliber2Code") = DBNull.Value
                        _oRow("NWRKaliber2") = DBNull.Value
                        _oRow("NWRKaliber2Version") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRKaliber3.EditValue) <> String.Empty Then
                        _oRow("NWRKaliber3Code") = sConvertToString(lueNWRKaliber3.EditValue)
                        _oRow("NWRKaliber3") = sConvertToString(lueNWRKaliber3.Text)
                        _oRow("NWRKaliber3Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRKaliber3.EditValue)) & "'")
                    Else
                        _oRow("NWRKaliber3Code") = DBNull.Value
                        _oRow("NWRKaliber3") = DBNull.Value
                        _oRow("NWRKaliber3Version") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRKaliber4.EditValue) <> String.Empty Then
                        _oRow("NWRKaliber4Code") = sConvertToString(lueNWRKaliber4.EditValue)
                        _oRow("NWRKaliber4") = sConvertToString(lueNWRKaliber4.Text)
                        _oRow("NWRKaliber4Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRKaliber4.EditValue)) & "'")
                    Else
                        _oRow("NWRKaliber4Code") = DBNull.Value
                        _oRow("NWRKaliber4") = DBNull.Value
                        _oRow("NWRKaliber4Version") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRwaffentechnischeAusfuehrung.EditValue) <> String.Empty Then
                        _oRow("NWRwaffentechnischeAusfuehrungCode") = sConvertToString(lueNWRwaffentechnischeAusfuehrung.EditValue)
                        _oRow("NWRwaffentechnischeAusfuehrung") = sConvertToString(lueNWRwaffentechnischeAusfuehrung.Text)
                        _oRow("NWRwaffentechnischeAusfuehrungVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRwaffentechnischeAusfuehrung.EditValue)) & "'")
                    Else
                        _oRow("NWRwaffentechnischeAusfuehrungCode") = DBNull.Value
                        _oRow("NWRwaffentechnischeAusfuehrung") = DBNull.Value
                        _oRow("NWRwaffentechnischeAusfuehrungVersion") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRwaffentypFeingliederung.EditValue) <> String.Empty Then
                        _oRow("NWRwaffentypFeingliederungCode") = sConvertToString(lueNWRwaffentypFeingliederung.EditValue)
                        _oRow("NWRwaffentypFeingliederung") = sConvertToString(lueNWRwaffentypFeingliederung.Text)
                        _oRow("NWRwaffentypFeingliederungVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRwaffentypFeingliederung.EditValue)) & "'")
                    Else
                        _oRow("NWRwaffentypFeingliederungCode") = DBNull.Value
                        _oRow("NWRwaffentypFeingliederung") = DBNull.Value
                        _oRow("NWRwaffentypFeingliederungVersion") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRwaffentypAnlage1.EditValue) <> String.Empty Then
                        _oRow("NWRwaffentypAnlage1Code") = sConvertToString(lueNWRwaffentypAnlage1.EditValue)
                        _oRow("NWRwaffentypAnlage1") = sConvertToString(lueNWRwaffentypAnlage1.Text)
                        _oRow("NWRwaffentypAnlage1Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRwaffentypAnlage1.EditValue)) & "'")
                    Else
                        _oRow("NWRwaffentypAnlage1Code") = DBNull.Value
                        _oRow("NWRwaffentypAnlage1") = DBNull.Value
                        _oRow("NWRwaffentypAnlage1Version") = DBNull.Value
                    End If

                    If sConvertToString(lueNWRwaffentypkategorie.EditValue) <> String.Empty Then
                        _oRow("NWRwaffentypkategorieCode") = sConvertToString(lueNWRwaffentypkategorie.EditValue)
                        _oRow("NWRwaffentypkategorie") = sConvertToString(lueNWRwaffentypkategorie.Text)
                        _oRow("NWRwaffentypkategorieVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & sEscapeSql(sConvertToString(lueNWRwaffentypkategorie.EditValue)) & "'")
                    Else
                        _oRow("NWRwaffentypkategorieCode") = DBNull.Value
                        _oRow("NWRwaffentypkategorie") = DBNull.Value
                        _oRow("NWRwaffentypkategorieVersion") = DBNull.Value
                    End If

                    ' As in the new-row branch, a cleared year field resets the column only when
                    ' its current value converts to a non-empty string, so an existing DBNull
                    ' stays unchanged.
                    If nConvertToInteger(txtNWRImportJahr.Text) > 0 Then
                        _oRow("NWRImportJahr") = nConvertToInteger(txtNWRImportJahr.Text)
                    Else
                        If sConvertToString(_oRow("NWRImportJahr")) <> String.Empty Then
                            _oRow("NWRImportJahr") = DBNull.Value
                        End If
                    End If
                    If nConvertToInteger(txtNWRHstJahr.Text) > 0 Then
                        _oRow("NWRHerstellungsJahr") = nConvertToInteger(txtNWRHstJahr.Text)
                    Else
                        If sConvertToString(_oRow("NWRHerstellungsJahr")) <> String.Empty Then
                            _oRow("NWRHerstellungsJahr") = DBNull.Value
                        End If
                    End If

                    _oRow("Bemerkung") = sConvertToString(txtBemerkung.Text)

                    _oRow("Meldebehoerde") = sConvertToString(txtMeldebehoerde.Text)

                    ' Only the change timestamp is refreshed; ErstelltAm keeps its original value.
                    _oRow("GeaendertAm") = dDateTime

                    If dteEingangsdatum.EditValue IsNot Nothing Then
                        _oRow("Eingangsdatum") = dteEingangsdatum.EditValue
                    Else
                        _oRow("Eingangsdatum") = DBNull.Value
                    End If

                    _oRow("Eingangsbemerkung") = txtEingangsbemerkung.Text

                    _oRow("Ueberlasser_Anrede") = cboUeberlasser_Anrede.Text
                    _oRow("Ueberlasser_Firma") = txtUeberlasser_Firma.Text
                    _oRow("Ueberlasser_Vorname") = txtUeberlasser_Vorname.Text
                    _oRow("Ueberlasser_Nachname") = txtUeberlasser_Nachname.Text
                    _oRow("Ueberlasser_Geburtsort") = txtUeberlasser_Geburtsort.Text
                    If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing Then
                        _oRow("Ueberlasser_Geburtsdatum") = dteUeberlasser_Geburtsdatum.EditValue
                    Else
                        _oRow("Ueberlasser_Geburtsdatum") = DBNull.Value
                    End If
                    _oRow("Ueberlasser_Strasse") = txtUeberlasser_Strasse.Text
                    _oRow("Ueberlasser_Postfach") = txtUeberlasser_Postfach.Text
                    _oRow("Ueberlasser_PLZ") = txtUeberlasser_PLZ.Text
                    _oRow("Ueberlasser_Ort") = txtUeberlasser_Ort.Text
                    _oRow("Ueberlasser_Land") = txtUeberlasser_Land.Text

                    If sConvertToString(lueUeberlasser_NWRStaatCode.EditValue) <> String.Empty Then
                        _oRow("Ueberlasser_NWRStaatCode") = sConvertToString(lueUeberlasser_NWRStaatCode.EditValue)
                        _oRow("Ueberlasser_NWRStaat") = sConvertToString(lueUeberlasser_NWRStaatCode.Text)
                        _oRow("Ueberlasser_NWRStaatCodeVersion") = SQLData.GetStringFromDB("XWaffeStaatCode", "Version", "StaatCode = '" & sEscapeSql(sConvertToString(lueUeberlasser_NWRStaatCode.EditValue)) & "'")
                    Else
                        _oRow("Ueberlasser_NWRStaatCode") = DBNull.Value
                        _oRow("Ueberlasser_NWRStaat") = DBNull.Value
                        _oRow("Ueberlasser_NWRStaatCodeVersion") = DBNull.Value
                    End If

                    _oRow("Ueberlasser_NWRPersonID") = txtUeberlasser_NWRPersonID.Text
                    _oRow("Ueberlasser_NWRErlaubnisID") = txtUeberlasser_NWRErlaubnisID.Text

                    ' As in the new-row branch, the check editor value is copied as it is.
                    _oRow("Ueberlasser_NWRInBesitz") = chkUeberlasser_NWRInBesitz.EditValue

                    If dteAusgangsdatum.EditValue IsNot Nothing Then
                        _oRow("Ausgangsdatum") = dteAusgangsdatum.EditValue
                    Else
                        _oRow("Ausgangsdatum") = DBNull.Value
                    End If

                    _oRow("Ausgangsbemerkung") = txtAusgangsbemerkung.Text

                    _oRow("Erwerber_Anrede") = cboErwerber_Anrede.Text
                    _oRow("Erwerber_Firma") = txtErwerber_Firma.Text
                    _oRow("Erwerber_Vorname") = txtErwerber_Vorname.Text
                    _oRow("Erwerber_Nachname") = txtErwerber_Nachname.Text
                    _oRow("Erwerber_Geburtsort") = txtErwerber_Geburtsort.Text
                    If dteErwerber_Geburtsdatum.EditValue IsNot Nothing Then
                        _oRow("Erwerber_Geburtsdatum") = dteErwerber_Geburtsdatum.EditValue
                    Else
                        _oRow("Erwerber_Geburtsdatum") = DBNull.Value
                    End If
                    _oRow("Erwerber_Strasse") = txtErwerber_Strasse.Text
                    _oRow("Erwerber_Postfach") = txtErwerber_Postfach.Text
                    _oRow("Erwerber_PLZ") = txtErwerber_PLZ.Text
                    _oRow("Erwerber_Ort") = txtErwerber_Ort.Text
                    _oRow("Erwerber_Land") = txtErwerber_Land.Text

                    If sConvertToString(lueErwerber_NWRStaatCode.EditValue) <> String.Empty Then
                        _oRow("Erwerber_NWRStaatCode") = sConvertToString(lueErwerber_NWRStaatCode.EditValue)
                        _oRow("Erwerber_NWRStaat") = sConvertToString(lueErwerber_NWRStaatCode.Text)
                        _oRow("Erwerber_NWRStaatCodeVersion") = SQLData.GetStringFromDB("XWaffeStaatCode", "Version", "StaatCode = '" & sEscapeSql(sConvertToString(lueErwerber_NWRStaatCode.EditValue)) & "'")
                    Else
                        _oRow("Erwerber_NWRStaatCode") = DBNull.Value
                        _oRow("Erwerber_NWRStaat") = DBNull.Value
                        _oRow("Erwerber_NWRStaatCodeVersion") = DBNull.Value
                    End If

                    _oRow("Erwerber_EWB") = txtErwerber_EWB.Text
                    _oRow("Erwerber_EWB_Nummer") = txtErwerber_EWB_Nummer.Text
                    _oRow("Erwerber_EWB_LfdNr") = txtErwerber_EWB_LfdNr.Text
                    If dteErwerber_EWB_GueltigVon.EditValue IsNot Nothing Then
                        _oRow("Erwerber_EWB_GueltigVon") = dteErwerber_EWB_GueltigVon.EditValue
                    Else
                        _oRow("Erwerber_EWB_GueltigVon") = DBNull.Value
                    End If
                    If dteErwerber_EWB_GueltigBis.EditValue IsNot Nothing Then
                        _oRow("Erwerber_EWB_GueltigBis") = dteErwerber_EWB_GueltigBis.EditValue
                    Else
                        _oRow("Erwerber_EWB_GueltigBis") = DBNull.Value
                    End If
                    _oRow("Erwerber_EWB_Ausstellungsbehoerde") = txtErwerber_EWB_Ausstellungsbehoerde.Text
                    If dteErwerber_EWB_Ausstellungsdatum.EditValue IsNot Nothing Then
                        _oRow("Erwerber_EWB_Ausstellungsdatum") = dteErwerber_EWB_Ausstellungsdatum.EditValue
                    Else
                        _oRow("Erwerber_EWB_Ausstellungsdatum") = DBNull.Value
                    End If

                    _oRow("Erwerber_NWRPersonID") = txtErwerber_NWRPersonID.Text
                    _oRow("Erwerber_NWRErlaubnisID") = txtErwerber_NWRErlaubnisID.Text

                    ' CreateProtokoll receives the log currently shown, the snapshot, the edited
                    ' row and the shared timestamp.
                    sProtokoll = CreateProtokoll(txtProtokoll.Text, oOldRow, _oRow, dDateTime)
                    ' The returned text replaces the whole content of the Protokoll column, and is
                    ' later shown in the text box.
                    _oRow("Protokoll") = sProtokoll

                End If

                ' One update call writes the table for both branches. If it throws, control
                ' reaches the Catch block before any form control changes, so _bNew and the
                ' displayed Id, dates and log all stay as before the save.
                SQLData.UpdateAdapterTableBuilder(_atbWTBuch)

                ' The Id and creation time are shown only for a new row, because only then were
                ' they just assigned.
                If _bNew = True Then
                    txtId.EditValue = nId
                    dteErstelltAm.EditValue = dDateTime.ToString("dd.MM.yyyy HH:mm:ss")
                End If
                ' Clearing _bNew makes the next save on this form take the edit branch against the
                ' same _oRow instead of inserting it again.
                _bNew = False
                ' The text box now holds the saved log, which the next edit passes back into
                ' CreateProtokoll as its starting text.
                txtProtokoll.Text = sProtokoll
                ' The displayed dates are set as strings in the same pattern as the log header.
                dteGeaendertAm.EditValue = dDateTime.ToString("dd.MM.yyyy HH:mm:ss")
                Return True

            Else

                ' A failed connection is turned into an exception so it takes the same message and
                ' cleanup path as other errors.
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")

            End If

        Catch ex As Exception

            ' For a new entry whose row was already added, the row is removed again, so a retry
            ' after the problem is resolved does not leave a second Added row in the table. In the
            ' edit branch _oRow stays in the table and keeps the values assigned before the
            ' failure.
            If _bNew AndAlso _oRow IsNot Nothing AndAlso _oRow.RowState = DataRowState.Added Then
                _atbWTBuch.Table.Rows.Remove(_oRow)
            End If
            ' The error is reported to the user here and not rethrown, so callers see only the
            ' False result.
            MessageBox.Show("Fehler in frmWaffenteilebuch.SaveEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            ' Runs on every exit path, including validation failure and exceptions, so the
            ' connection is released whatever the outcome.
            bSQLDisconnect()

        End Try

    End Function

End Class
