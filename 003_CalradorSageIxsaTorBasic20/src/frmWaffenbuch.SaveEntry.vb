' Saves the weapon-book entry shown in the input form into the in-memory table _atbWaffenbuch,
' then hands that table to clsFunctions.SQLData for the database update. The single method either
' builds a new DataRow numbered with the next running number of its book, or overwrites the loaded
' _oRow after taking a snapshot of its old values for the change log. Both paths copy every form
' control into its column and resolve catalog codes to their version. They also share one
' timestamp, the log text and the final update call. The _bNew flag selects the path and is
' cleared after a successful save, so the next call edits the row just created.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    ' --------------------------------------------------------------------------------------------------------------
    ' FUNCTION      : SaveEntry
    ' PARAMETER(S)  : -
    ' DESCRIPTION   : Datensatz aus Eingabemaske speichern. 
    ' RETURNVALUE   : Boolean
    ' --------------------------------------------------------------------------------------------------------------
    Private Function SaveEntry() As Boolean
        ' Every failure inside the block ends in the Catch below, shown as a message box, and the
        ' function returns False. This covers a refused connection, a missing running number and a
        ' failing update alike.
        Try
            ' When validation fails, nothing is written and the function returns the Boolean
            ' default False; this method itself shows no message in that case.
            If ValidateEntry() = True Then
                ' One timestamp is taken for the whole save. ErstelltAm, GeaendertAm, the log
                ' header and the date texts shown on the form therefore carry exactly the same
                ' value, down to the second of the dd.MM.yyyy HH:mm:ss format.
                Dim dtmNow As DateTime = DateTime.Now
                ' Stays 0 on the edit path. Only the new-entry path fills it, and only then is it
                ' copied into the form after the update.
                Dim nLfdNr As Integer = 0
                ' Holds the log text that ends up in both the Protokoll column and txtProtokoll. A
                ' new entry gets a fresh header here; an edit gets whatever CreateProtokoll
                ' returns.
                Dim sProtokollString As String = String.Empty

                ' Connecting is part of every save. A False result skips all row work and goes
                ' straight to the exception in the Else branch, so the table is never changed
                ' without a connection.
                If clsFunctions.bSQLConnect Then
                    ' Inserts a new row or updates _oRow in place. Both branches fill the same
                    ' form columns, but only this branch sets Buch, LfdNr and ErstelltAm, so the
                    ' book, number and creation time of an existing entry never change here.
                    If _bNew Then
                        ' NewRow creates a detached row with the table's schema. It joins the
                        ' table only at the Rows.Add call after all columns are filled, which the
                        ' rollback in the Catch block depends on.
                        _oRow = _atbWaffenbuch.Table.NewRow()

                        ' The book comes from the lookup's EditValue (its key), not its display
                        ' text. The same value is the filter of the running-number query below, so
                        ' row and query always agree on the book.
                        _oRow("Buch") = Calrador.Common.Functions.cBasics.sConvertToString(lueBuch.EditValue)

                        'try to get the next "Laufende Nummer" for current book ...
                        Dim sSQLCmd As String = String.Empty
                        ' Declared here so the reader is only created on the new-entry path; the
                        ' edit path needs no database read for numbering.
                        Dim SQLReader As SqlClient.SqlDataReader = Nothing

                        ' Asks for the highest LfdNr of this book plus one. ISNULL turns the NULL
                        ' of a book without entries into 0, so the first entry gets 1, and a book
                        ' whose highest number is 41 yields 42. Single quotes in the book value
                        ' are doubled to keep the SQL string literal intact, so a book named A'B
                        ' is sent as 'A''B'.
                        sSQLCmd = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueBuch.EditValue), "'", "''") & "' "
                        ' The check right below covers both a reader returned as Nothing and one
                        ' without rows.
                        SQLReader = clsFunctions.SQLData.GetDataReader(sSQLCmd)

                        ' Only a reader with a row yields a number. Otherwise the save is aborted
                        ' by the exception, so a new entry is never stored with LfdNr 0.
                        If SQLReader IsNot Nothing AndAlso SQLReader.HasRows Then
                            SQLReader.Read()
                            ' The value is passed through nConvertToInteger before use; only the
                            ' first row of the result is read.
                            nLfdNr = Calrador.Common.Functions.cBasics.nConvertToInteger(SQLReader("LfdNr"))
                            ' The reader is closed as soon as its value is taken, before the many
                            ' catalog lookups further down.
                            SQLReader.Close()
                            SQLReader = Nothing
                        Else
                            ' The message names the book, so the user can see which book's
                            ' numbering failed. The Catch block shows it with the method name
                            ' prefixed.
                            Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & Calrador.Common.Functions.cBasics.sConvertToString(lueBuch.EditValue) & "' konnte nicht ermittelt werden!")
                        End If

                        ' A new entry's log starts with the save time, a line saying the entry was
                        ' created and the separator from _sProtokollSeparator. Each part is
                        ' followed by vbNewLine.
                        sProtokollString = "Protokoll vom: " & dtmNow.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine &
                               "Waffenbucheintrag wurde angelegt! " & vbNewLine &
                               _sProtokollSeparator & vbNewLine

                        ' The number read above is written into the row here, but it appears on
                        ' the form only after the update has returned.
                        _oRow("LfdNr") = nLfdNr
                        ' Plain text boxes are copied as entered, so an empty box stores an empty
                        ' string rather than DBNull.
                        _oRow("Waffenbezeichnung") = txtWaffenbezeichnung.Text
                        _oRow("Waffennummer") = txtWaffennummer.Text
                        ' Combo boxes store their visible Text, passed through sConvertToString,
                        ' not a key value.
                        _oRow("Waffenart") = Calrador.Common.Functions.cBasics.sConvertToString(cboWaffenart.Text)
                        _oRow("Waffenhersteller") = Calrador.Common.Functions.cBasics.sConvertToString(cboWaffenhersteller.Text)
                        _oRow("Waffenfabrikat") = Calrador.Common.Functions.cBasics.sConvertToString(cboWaffenfabrikat.Text)
                        _oRow("Waffenkaliber") = Calrador.Common.Functions.cBasics.sConvertToString(cboWaffenkaliber.Text)
                        _oRow("Zustand") = Calrador.Common.Functions.cBasics.sConvertToString(cboZustand.Text)
                        _oRow("Kategorie") = Calrador.Common.Functions.cBasics.sConvertToString(cboKategorie.Text)
                        ' Check boxes store their EditValue unchanged, so the editor's value goes
                        ' straight into the column.
                        _oRow("DifferenzbestKz") = chkDifferenzbestKz.EditValue
                        _oRow("Waffenzusaetze") = txtWaffenzusaetze.Text
                        _oRow("Waffenbemerkung") = txtWaffenbemerkung.Text
                        ' Memo, remark and additions are free text and are saved as they stand,
                        ' empty or not.
                        _oRow("Memo") = txtMemo.Text
                        _oRow("Beschossen") = chkBeschossen.EditValue
                        _oRow("Beschussamt") = txtBeschussamt.Text
                        ' An empty date editor yields Nothing, which is stored as DBNull, so the
                        ' column stays NULL instead of getting a default date. The same pattern
                        ' repeats for every date field in this branch.
                        If dteBeschussdatum.EditValue IsNot Nothing Then
                            _oRow("Beschussdatum") = dteBeschussdatum.EditValue
                        Else
                            _oRow("Beschussdatum") = DBNull.Value
                        End If
                        If dteEingangsdatum.EditValue IsNot Nothing Then
                            _oRow("Eingangsdatum") = dteEingangsdatum.EditValue
                        Else
                            _oRow("Eingangsdatum") = DBNull.Value
                        End If
                        _oRow("Eingangsbemerkung") = txtEingangsbemerkung.Text
                        ' The salutation is stored as the combo's visible text, like the other
                        ' combo fields.
                        _oRow("Ueberlasser_Anrede") = cboUeberlasser_Anrede.Text
                        _oRow("Ueberlasser_Firma") = txtUeberlasser_Firma.Text
                        _oRow("Ueberlasser_Vorname") = txtUeberlasser_Vorname.Text
                        _oRow("Ueberlasser_Nachname") = txtUeberlasser_Nachname.Text
                        _oRow("Ueberlasser_Geburtsort") = txtUeberlasser_Geburtsort.Text
                        ' The transferor's birth date follows the same Nothing-to-DBNull rule as
                        ' the other dates.
                        If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing Then
                            _oRow("Ueberlasser_Geburtsdatum") = dteUeberlasser_Geburtsdatum.EditValue
                        Else
                            _oRow("Ueberlasser_Geburtsdatum") = DBNull.Value
                        End If
                        _oRow("Ueberlasser_Postfach") = txtUeberlasser_Postfach.Text
                        _oRow("Ueberlasser_Strasse") = txtUeberlasser_Strasse.Text
                        _oRow("Ueberlasser_PLZ") = txtUeberlasser_PLZ.Text
                        _oRow("Ueberlasser_Ort") = txtUeberlasser_Ort.Text
                        _oRow("Ueberlasser_Land") = txtUeberlasser_Land.Text
                        ' Each catalog lookup fills three columns together: the code from
                        ' EditValue, the display text from Text, and the version read from the
                        ' database. With no selection all three become DBNull, so code, text and
                        ' version never disagree.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.EditValue) <> String.Empty Then
                            _oRow("Ueberlasser_NWRStaatCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.EditValue)
                            _oRow("Ueberlasser_NWRStaat") = Calrador.Common.Functions.cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.Text)
                            ' The version is read from XWaffeStaatCode for the chosen StaatCode,
                            ' with the same quote doubling as the numbering query. Each filled
                            ' lookup costs one extra database call during the save.
                            _oRow("Ueberlasser_NWRStaatCodeVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeStaatCode", "Version", "StaatCode = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.EditValue), "'", "''") & "'")
                        Else
                            _oRow("Ueberlasser_NWRStaatCode") = DBNull.Value
                            _oRow("Ueberlasser_NWRStaat") = DBNull.Value
                            _oRow("Ueberlasser_NWRStaatCodeVersion") = DBNull.Value
                        End If
                        ' The registry IDs are saved as plain text from their boxes, with no
                        ' format check here.
                        _oRow("Ueberlasser_NWRPersonID") = txtUeberlasser_NWRPersonID.Text
                        _oRow("Ueberlasser_NWRErlaubnisID") = txtUeberlasser_NWRErlaubnisID.Text
                        _oRow("Ueberlasser_NWRInBesitz") = chkUeberlasser_NWRInBesitz.EditValue
                        ' The outgoing date is optional like the incoming date; an empty editor
                        ' leaves the column NULL.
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
                        _oRow("Erwerber_Postfach") = txtErwerber_Postfach.Text
                        _oRow("Erwerber_Strasse") = txtErwerber_Strasse.Text
                        _oRow("Erwerber_PLZ") = txtErwerber_PLZ.Text
                        _oRow("Erwerber_Ort") = txtErwerber_Ort.Text
                        _oRow("Erwerber_Land") = txtErwerber_Land.Text
                        ' The acquirer's state code follows the same three-column rule and the
                        ' same version source as the transferor's.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueErwerber_NWRStaatCode.EditValue) <> String.Empty Then
                            _oRow("Erwerber_NWRStaatCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueErwerber_NWRStaatCode.EditValue)
                            _oRow("Erwerber_NWRStaat") = Calrador.Common.Functions.cBasics.sConvertToString(lueErwerber_NWRStaatCode.Text)
                            _oRow("Erwerber_NWRStaatCodeVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeStaatCode", "Version", "StaatCode = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueErwerber_NWRStaatCode.EditValue), "'", "''") & "'")
                        Else
                            _oRow("Erwerber_NWRStaatCode") = DBNull.Value
                            _oRow("Erwerber_NWRStaat") = DBNull.Value
                            _oRow("Erwerber_NWRStaatCodeVersion") = DBNull.Value
                        End If
                        ' The EWB fields, including its number and running number, are kept as
                        ' text, so no numeric conversion happens for them.
                        _oRow("Erwerber_EWB") = txtErwerber_EWB.Text
                        _oRow("Erwerber_EWB_Nummer") = txtErwerber_EWB_Nummer.Text
                        _oRow("Erwerber_EWB_LfdNr") = txtErwerber_EWB_LfdNr.Text
                        ' Start and end of validity are handled independently, so either may be
                        ' stored while the other stays NULL.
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
                        ' On creation both timestamps get the same value; later edits change only
                        ' GeaendertAm.
                        _oRow("ErstelltAm") = dtmNow
                        _oRow("GeaendertAm") = dtmNow
                        _oRow("Meldebehoerde") = txtMeldebehoerde.Text
                        ' The new row's log is just the header built above.
                        _oRow("Protokoll") = sProtokollString
                        _oRow("NWRWaffeID") = txtNWRWaffeId.Text
                        ' The XWaffeKatalog lookups filter on xw_ShortName as well as xw_Code, so
                        ' the same code from another catalog is not picked up. Here the filter is
                        ' 'herstellerbezeichnung'.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRHerstellerBezeichnung.EditValue) <> String.Empty Then
                            _oRow("NWRHerstellerbezeichnungCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRHerstellerBezeichnung.EditValue)
                            _oRow("NWRHerstellerbezeichnung") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRHerstellerBezeichnung.Text)
                            _oRow("NWRHerstellerbezeichnungVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRHerstellerBezeichnung.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRHerstellerbezeichnungCode") = DBNull.Value
                            _oRow("NWRHerstellerbezeichnung") = DBNull.Value
                            _oRow("NWRHerstellerbezeichnungVersion") = DBNull.Value
                        End If
                        ' The free manufacturer text is stored whether or not a catalog entry was
                        ' chosen.
                        _oRow("NWRHerstellerbezeichnungText") = txtNWRHerstellerbezeichnungText.Text
                        ' The four calibre lookups all use the 'munitionsbezeichnungkaliber'
                        ' catalog and are handled independently. Any subset may be filled, and an
                        ' empty lookup clears only its own three columns.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber1.EditValue) <> String.Empty Then
                            _oRow("NWRKaliber1Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber1.EditValue)
                            _oRow("NWRKaliber1") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber1.Text)
                            _oRow("NWRKaliber1Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber1.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRKaliber1Code") = DBNull.Value
                            _oRow("NWRKaliber1") = DBNull.Value
                            _oRow("NWRKaliber1Version") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber2.EditValue) <> String.Empty Then
                            _oRow("NWRKaliber2Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber2.EditValue)
                            _oRow("NWRKaliber2") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber2.Text)
                            _oRow("NWRKaliber2Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber2.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRKaliber2Code") = DBNull.Value
                            _oRow("NWRKaliber2") = DBNull.Value
                            _oRow("NWRKaliber2Version") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber3.EditValue) <> String.Empty Then
                            _oRow("NWRKaliber3Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber3.EditValue)
                            _oRow("NWRKaliber3") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber3.Text)
                            _oRow("NWRKaliber3Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber3.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRKaliber3Code") = DBNull.Value
                            _oRow("NWRKaliber3") = DBNull.Value
                            _oRow("NWRKaliber3Version") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber4.EditValue) <> String.Empty Then
                            _oRow("NWRKaliber4Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber4.EditValue)
                            _oRow("NWRKaliber4") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber4.Text)
                            _oRow("NWRKaliber4Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber4.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRKaliber4Code") = DBNull.Value
                            _oRow("NWRKaliber4") = DBNull.Value
                            _oRow("NWRKaliber4Version") = DBNull.Value
                        End If
                        ' The model name is free text and is stored next to the catalog codes, not
                        ' resolved against a catalog.
                        _oRow("NWRModellbezeichnung") = txtNwrModellbezeichnung.Text
                        ' The technical-design lookup reads its version from the
                        ' 'waffentechnischeausfuehrung' catalog.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentechnischeAusfuehrung.EditValue) <> String.Empty Then
                            _oRow("NWRwaffentechnischeAusfuehrungCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentechnischeAusfuehrung.EditValue)
                            _oRow("NWRwaffentechnischeAusfuehrung") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentechnischeAusfuehrung.Text)
                            _oRow("NWRwaffentechnischeAusfuehrungVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentechnischeAusfuehrung.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRwaffentechnischeAusfuehrungCode") = DBNull.Value
                            _oRow("NWRwaffentechnischeAusfuehrung") = DBNull.Value
                            _oRow("NWRwaffentechnischeAusfuehrungVersion") = DBNull.Value
                        End If
                        ' The weapon category lookup reads its version from the 'waffenkategorie'
                        ' catalog.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffenkategorie.EditValue) <> String.Empty Then
                            _oRow("NWRwaffenkategorieCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffenkategorie.EditValue)
                            _oRow("NWRwaffenkategorie") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffenkategorie.Text)
                            _oRow("NWRwaffenkategorieVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffenkategorie.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRwaffenkategorieCode") = DBNull.Value
                            _oRow("NWRwaffenkategorie") = DBNull.Value
                            _oRow("NWRwaffenkategorieVersion") = DBNull.Value
                        End If
                        ' The weapon-type lookups use the catalogs 'waffentypanlage1' and, below,
                        ' 'waffentypfeingliederung', each with its own three columns.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypAnlage1.EditValue) <> String.Empty Then
                            _oRow("NWRwaffentypAnlage1Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypAnlage1.EditValue)
                            _oRow("NWRwaffentypAnlage1") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypAnlage1.Text)
                            _oRow("NWRwaffentypAnlage1Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypAnlage1.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRwaffentypAnlage1Code") = DBNull.Value
                            _oRow("NWRwaffentypAnlage1") = DBNull.Value
                            _oRow("NWRwaffentypAnlage1Version") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypFeingliederung.EditValue) <> String.Empty Then
                            _oRow("NWRwaffentypFeingliederungCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypFeingliederung.EditValue)
                            _oRow("NWRwaffentypFeingliederung") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypFeingliederung.Text)
                            _oRow("NWRwaffentypFeingliederungVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypFeingliederung.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRwaffentypFeingliederungCode") = DBNull.Value
                            _oRow("NWRwaffentypFeingliederung") = DBNull.Value
                            _oRow("NWRwaffentypFeingliederungVersion") = DBNull.Value
                        End If
                        ' The import year is written as an integer whenever the box has any text.
                        ' With an empty box the column is set to DBNull only if it currently holds
                        ' something; otherwise it is left untouched.
                        If Calrador.Common.Functions.cBasics.sConvertToString(txtNWRImportJahr.Text) <> String.Empty Then
                            _oRow("NWRImportJahr") = Calrador.Common.Functions.cBasics.nConvertToInteger(txtNWRImportJahr.Text)
                        ElseIf Calrador.Common.Functions.cBasics.sConvertToString(_oRow("NWRImportJahr")) <> String.Empty Then
                            _oRow("NWRImportJahr") = DBNull.Value
                        End If
                        ' Unlike the import year, the manufacture year is written only when it
                        ' converts to an integer above 0. For example, "1998" is stored as 1998,
                        ' while an empty box or "0" clears a stored year and leaves an empty
                        ' column untouched.
                        If Calrador.Common.Functions.cBasics.nConvertToInteger(txtNWRHstJahr.Text) > 0 Then
                            _oRow("NWRHerstellungsJahr") = Calrador.Common.Functions.cBasics.nConvertToInteger(txtNWRHstJahr.Text)
                        ElseIf Calrador.Common.Functions.cBasics.sConvertToString(_oRow("NWRHerstellungsJahr")) <> String.Empty Then
                            _oRow("NWRHerstellungsJahr") = DBNull.Value
                        End If
                        ' Adding the row gives it RowState Added as part of the table that the
                        ' update call below receives. The Catch block looks for that state when it
                        ' has to take the insert back.
                        _atbWaffenbuch.Table.Rows.Add(_oRow)
                    Else
                        ' Before any field is overwritten, the current values are copied into a
                        ' detached row. ItemArray hands over the values, not the row, so oCopyRow
                        ' keeps the state before the edit while _oRow changes. The copy is never
                        ' added to the table.
                        Dim oCopyRow As DataRow = _atbWaffenbuch.Table.NewRow()
                        oCopyRow.ItemArray = _oRow.ItemArray

                        ' The edit path writes the same form columns as the new path, except Buch,
                        ' LfdNr and ErstelltAm. Protokoll is set only at the end, from the change
                        ' log.
                        _oRow("Waffenbezeichnung") = txtWaffenbezeichnung.Text
                        _oRow("Waffennummer") = txtWaffennummer.Text
                        _oRow("Waffenart") = Calrador.Common.Functions.cBasics.sConvertToString(cboWaffenart.Text)
                        _oRow("Waffenhersteller") = Calrador.Common.Functions.cBasics.sConvertToString(cboWaffenhersteller.Text)
                        _oRow("Waffenfabrikat") = Calrador.Common.Functions.cBasics.sConvertToString(cboWaffenfabrikat.Text)
                        _oRow("Waffenkaliber") = Calrador.Common.Functions.cBasics.sConvertToString(cboWaffenkaliber.Text)
                        _oRow("Zustand") = Calrador.Common.Functions.cBasics.sConvertToString(cboZustand.Text)
                        _oRow("Kategorie") = Calrador.Common.Functions.cBasics.sConvertToString(cboKategorie.Text)
                        ' Check box values are overwritten unconditionally, so the saved state
                        ' always matches the form.
                        _oRow("DifferenzbestKz") = chkDifferenzbestKz.EditValue
                        _oRow("Waffenzusaetze") = txtWaffenzusaetze.Text
                        _oRow("Waffenbemerkung") = txtWaffenbemerkung.Text
                        _oRow("Memo") = txtMemo.Text
                        _oRow("Beschossen") = chkBeschossen.EditValue
                        _oRow("Beschussamt") = txtBeschussamt.Text
                        ' A date is taken only if EditValue is not Nothing and IsDate accepts it;
                        ' anything else clears the column to DBNull. The new-entry branch checks
                        ' only for Nothing.
                        If dteBeschussdatum.EditValue IsNot Nothing AndAlso IsDate(dteBeschussdatum.EditValue) Then
                            _oRow("Beschussdatum") = dteBeschussdatum.EditValue
                        Else
                            _oRow("Beschussdatum") = DBNull.Value
                        End If
                        If dteEingangsdatum.EditValue IsNot Nothing AndAlso IsDate(dteEingangsdatum.EditValue) Then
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
                        ' The birth date uses the same two-part check as the other dates on this
                        ' path.
                        If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing AndAlso IsDate(dteUeberlasser_Geburtsdatum.EditValue) Then
                            _oRow("Ueberlasser_Geburtsdatum") = dteUeberlasser_Geburtsdatum.EditValue
                        Else
                            _oRow("Ueberlasser_Geburtsdatum") = DBNull.Value
                        End If
                        _oRow("Ueberlasser_Postfach") = txtUeberlasser_Postfach.Text
                        _oRow("Ueberlasser_Strasse") = txtUeberlasser_Strasse.Text
                        _oRow("Ueberlasser_PLZ") = txtUeberlasser_PLZ.Text
                        _oRow("Ueberlasser_Ort") = txtUeberlasser_Ort.Text
                        _oRow("Ueberlasser_Land") = txtUeberlasser_Land.Text
                        ' An existing entry whose state code was removed in the form loses code,
                        ' text and version together.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.EditValue) <> String.Empty Then
                            _oRow("Ueberlasser_NWRStaatCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.EditValue)
                            _oRow("Ueberlasser_NWRStaat") = Calrador.Common.Functions.cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.Text)
                            _oRow("Ueberlasser_NWRStaatCodeVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeStaatCode", "Version", "StaatCode = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.EditValue), "'", "''") & "'")
                        Else
                            _oRow("Ueberlasser_NWRStaatCode") = DBNull.Value
                            _oRow("Ueberlasser_NWRStaat") = DBNull.Value
                            _oRow("Ueberlasser_NWRStaatCodeVersion") = DBNull.Value
                        End If
                        ' The transferor's IDs and possession flag are rewritten from the form on
                        ' each save.
                        _oRow("Ueberlasser_NWRPersonID") = txtUeberlasser_NWRPersonID.Text
                        _oRow("Ueberlasser_NWRErlaubnisID") = txtUeberlasser_NWRErlaubnisID.Text
                        _oRow("Ueberlasser_NWRInBesitz") = chkUeberlasser_NWRInBesitz.EditValue
                        If dteAusgangsdatum.EditValue IsNot Nothing AndAlso IsDate(dteAusgangsdatum.EditValue) Then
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
                        ' The acquirer's birth date is validated with IsDate like every date on
                        ' this path.
                        If dteErwerber_Geburtsdatum.EditValue IsNot Nothing AndAlso IsDate(dteErwerber_Geburtsdatum.EditValue) Then
                            _oRow("Erwerber_Geburtsdatum") = dteErwerber_Geburtsdatum.EditValue
                        Else
                            _oRow("Erwerber_Geburtsdatum") = DBNull.Value
                        End If
                        _oRow("Erwerber_Postfach") = txtErwerber_Postfach.Text
                        _oRow("Erwerber_Strasse") = txtErwerber_Strasse.Text
                        _oRow("Erwerber_PLZ") = txtErwerber_PLZ.Text
                        _oRow("Erwerber_Ort") = txtErwerber_Ort.Text
                        _oRow("Erwerber_Land") = txtErwerber_Land.Text
                        ' The version is looked up again on every save, so it reflects the catalog
                        ' at the time of the latest edit.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueErwerber_NWRStaatCode.EditValue) <> String.Empty Then
                            _oRow("Erwerber_NWRStaatCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueErwerber_NWRStaatCode.EditValue)
                            _oRow("Erwerber_NWRStaat") = Calrador.Common.Functions.cBasics.sConvertToString(lueErwerber_NWRStaatCode.Text)
                            _oRow("Erwerber_NWRStaatCodeVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeStaatCode", "Version", "StaatCode = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueErwerber_NWRStaatCode.EditValue), "'", "''") & "'")
                        Else
                            _oRow("Erwerber_NWRStaatCode") = DBNull.Value
                            _oRow("Erwerber_NWRStaat") = DBNull.Value
                            _oRow("Erwerber_NWRStaatCodeVersion") = DBNull.Value
                        End If
                        ' The EWB details are rewritten from their boxes; as on the new path, they
                        ' stay text.
                        _oRow("Erwerber_EWB") = txtErwerber_EWB.Text
                        _oRow("Erwerber_EWB_Nummer") = txtErwerber_EWB_Nummer.Text
                        _oRow("Erwerber_EWB_LfdNr") = txtErwerber_EWB_LfdNr.Text
                        ' Either validity date can be cleared on its own, because each has its own
                        ' IsDate check.
                        If dteErwerber_EWB_GueltigVon.EditValue IsNot Nothing AndAlso IsDate(dteErwerber_EWB_GueltigVon.EditValue) Then
                            _oRow("Erwerber_EWB_GueltigVon") = dteErwerber_EWB_GueltigVon.EditValue
                        Else
                            _oRow("Erwerber_EWB_GueltigVon") = DBNull.Value
                        End If
                        If dteErwerber_EWB_GueltigBis.EditValue IsNot Nothing AndAlso IsDate(dteErwerber_EWB_GueltigBis.EditValue) Then
                            _oRow("Erwerber_EWB_GueltigBis") = dteErwerber_EWB_GueltigBis.EditValue
                        Else
                            _oRow("Erwerber_EWB_GueltigBis") = DBNull.Value
                        End If
                        _oRow("Erwerber_EWB_Ausstellungsbehoerde") = txtErwerber_EWB_Ausstellungsbehoerde.Text
                        If dteErwerber_EWB_Ausstellungsdatum.EditValue IsNot Nothing AndAlso IsDate(dteErwerber_EWB_Ausstellungsdatum.EditValue) Then
                            _oRow("Erwerber_EWB_Ausstellungsdatum") = dteErwerber_EWB_Ausstellungsdatum.EditValue
                        Else
                            _oRow("Erwerber_EWB_Ausstellungsdatum") = DBNull.Value
                        End If
                        _oRow("Erwerber_NWRPersonID") = txtErwerber_NWRPersonID.Text
                        _oRow("Erwerber_NWRErlaubnisID") = txtErwerber_NWRErlaubnisID.Text
                        ' Only the change timestamp moves on an edit; ErstelltAm keeps its
                        ' original value.
                        _oRow("GeaendertAm") = dtmNow
                        ' The reporting authority and the weapon ID are rewritten as plain text.
                        _oRow("Meldebehoerde") = txtMeldebehoerde.Text
                        _oRow("NWRWaffeID") = txtNWRWaffeId.Text
                        ' The manufacturer lookup is re-resolved on each edit with the same
                        ' catalog filter as for a new entry.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRHerstellerBezeichnung.EditValue) <> String.Empty Then
                            _oRow("NWRHerstellerbezeichnungCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRHerstellerBezeichnung.EditValue)
                            _oRow("NWRHerstellerbezeichnung") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRHerstellerBezeichnung.Text)
                            _oRow("NWRHerstellerbezeichnungVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRHerstellerBezeichnung.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRHerstellerbezeichnungCode") = DBNull.Value
                            _oRow("NWRHerstellerbezeichnung") = DBNull.Value
                            _oRow("NWRHerstellerbezeichnungVersion") = DBNull.Value
                        End If
                        ' The free manufacturer text is updated independently of the catalog
                        ' selection above it.
                        _oRow("NWRHerstellerbezeichnungText") = txtNWRHerstellerbezeichnungText.Text
                        ' Each calibre slot is re-evaluated, so clearing one slot in the form
                        ' clears only that slot's three columns in the row.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber1.EditValue) <> String.Empty Then
                            _oRow("NWRKaliber1Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber1.EditValue)
                            _oRow("NWRKaliber1") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber1.Text)
                            _oRow("NWRKaliber1Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber1.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRKaliber1Code") = DBNull.Value
                            _oRow("NWRKaliber1") = DBNull.Value
                            _oRow("NWRKaliber1Version") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber2.EditValue) <> String.Empty Then
                            _oRow("NWRKaliber2Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber2.EditValue)
                            _oRow("NWRKaliber2") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber2.Text)
                            _oRow("NWRKaliber2Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber2.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRKaliber2Code") = DBNull.Value
                            _oRow("NWRKaliber2") = DBNull.Value
                            _oRow("NWRKaliber2Version") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber3.EditValue) <> String.Empty Then
                            _oRow("NWRKaliber3Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber3.EditValue)
                            _oRow("NWRKaliber3") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber3.Text)
                            _oRow("NWRKaliber3Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber3.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRKaliber3Code") = DBNull.Value
                            _oRow("NWRKaliber3") = DBNull.Value
                            _oRow("NWRKaliber3Version") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber4.EditValue) <> String.Empty Then
                            _oRow("NWRKaliber4Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber4.EditValue)
                            _oRow("NWRKaliber4") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber4.Text)
                            _oRow("NWRKaliber4Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRKaliber4.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRKaliber4Code") = DBNull.Value
                            _oRow("NWRKaliber4") = DBNull.Value
                            _oRow("NWRKaliber4Version") = DBNull.Value
                        End If
                        ' The model name is overwritten with the box text, empty or not.
                        _oRow("NWRModellbezeichnung") = txtNwrModellbezeichnung.Text
                        ' The remaining catalog lookups repeat the new-entry logic, each with its
                        ' own xw_ShortName filter.
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentechnischeAusfuehrung.EditValue) <> String.Empty Then
                            _oRow("NWRwaffentechnischeAusfuehrungCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentechnischeAusfuehrung.EditValue)
                            _oRow("NWRwaffentechnischeAusfuehrung") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentechnischeAusfuehrung.Text)
                            _oRow("NWRwaffentechnischeAusfuehrungVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentechnischeAusfuehrung.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRwaffentechnischeAusfuehrungCode") = DBNull.Value
                            _oRow("NWRwaffentechnischeAusfuehrung") = DBNull.Value
                            _oRow("NWRwaffentechnischeAusfuehrungVersion") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffenkategorie.EditValue) <> String.Empty Then
                            _oRow("NWRwaffenkategorieCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffenkategorie.EditValue)
                            _oRow("NWRwaffenkategorie") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffenkategorie.Text)
                            _oRow("NWRwaffenkategorieVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffenkategorie.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRwaffenkategorieCode") = DBNull.Value
                            _oRow("NWRwaffenkategorie") = DBNull.Value
                            _oRow("NWRwaffenkategorieVersion") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypAnlage1.EditValue) <> String.Empty Then
                            _oRow("NWRwaffentypAnlage1Code") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypAnlage1.EditValue)
                            _oRow("NWRwaffentypAnlage1") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypAnlage1.Text)
                            _oRow("NWRwaffentypAnlage1Version") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypAnlage1.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRwaffentypAnlage1Code") = DBNull.Value
                            _oRow("NWRwaffentypAnlage1") = DBNull.Value
                            _oRow("NWRwaffentypAnlage1Version") = DBNull.Value
                        End If
                        If Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypFeingliederung.EditValue) <> String.Empty Then
                            _oRow("NWRwaffentypFeingliederungCode") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypFeingliederung.EditValue)
                            _oRow("NWRwaffentypFeingliederung") = Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypFeingliederung.Text)
                            _oRow("NWRwaffentypFeingliederungVersion") = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueNWRWaffentypFeingliederung.EditValue), "'", "''") & "'")
                        Else
                            _oRow("NWRwaffentypFeingliederungCode") = DBNull.Value
                            _oRow("NWRwaffentypFeingliederung") = DBNull.Value
                            _oRow("NWRwaffentypFeingliederungVersion") = DBNull.Value
                        End If
                        ' Same rule as for a new entry. Here the "only if it holds something"
                        ' check sees the previously saved year, so emptying the box removes it.
                        If Calrador.Common.Functions.cBasics.sConvertToString(txtNWRImportJahr.Text) <> String.Empty Then
                            _oRow("NWRImportJahr") = Calrador.Common.Functions.cBasics.nConvertToInteger(txtNWRImportJahr.Text)
                        ElseIf Calrador.Common.Functions.cBasics.sConvertToString(_oRow("NWRImportJahr")) <> String.Empty Then
                            _oRow("NWRImportJahr") = DBNull.Value
                        End If
                        ' For example, a stored 1998 with the box emptied is cleared, while "2001"
                        ' replaces it with 2001.
                        If Calrador.Common.Functions.cBasics.nConvertToInteger(txtNWRHstJahr.Text) > 0 Then
                            _oRow("NWRHerstellungsJahr") = Calrador.Common.Functions.cBasics.nConvertToInteger(txtNWRHstJahr.Text)
                        ElseIf Calrador.Common.Functions.cBasics.sConvertToString(_oRow("NWRHerstellungsJahr")) <> String.Empty Then
                            _oRow("NWRHerstellungsJahr") = DBNull.Value
                        End If

                        ' The log is built only after all columns are updated. It receives the log
                        ' text currently on the form, the snapshot taken before the edits, the
                        ' edited row and the shared timestamp, and its result replaces the
                        ' Protokoll column.
                        sProtokollString = CreateProtokoll(txtProtokoll.Text, oCopyRow, _oRow, dtmNow)
                        _oRow("Protokoll") = sProtokollString
                    End If

                    ' Called once for both paths after the row is complete. If it throws, the
                    ' Catch block removes a newly added row from the table, while an edited row
                    ' keeps its changed values in memory.
                    clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWaffenbuch)

                    ' The running number and creation time are shown only for a new entry, and
                    ' only after the update call has returned.
                    If _bNew Then
                        txtLfdNr.EditValue = nLfdNr
                        txtErstelltAm.EditValue = dtmNow.ToString("dd.MM.yyyy HH:mm:ss")
                    End If
                    ' Clearing the flag makes the next save take the edit path on the same _oRow,
                    ' which now refers to the stored entry.
                    _bNew = False

                    ' The form shows the log just written, so a following edit passes the current
                    ' log text to CreateProtokoll.
                    txtProtokoll.Text = sProtokollString
                    txtGeaendertAm.EditValue = dtmNow.ToString("dd.MM.yyyy HH:mm:ss")
                    ' True is assigned only here, after the update has returned. Every other exit
                    ' leaves the default False.
                    SaveEntry = True

                Else
                    ' Reached when bSQLConnect returned False. The Catch block turns the exception
                    ' into the error message box.
                    Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                End If
            End If
        Catch ex As Exception
            ' Only a new row that reached the table (RowState Added) is removed. A row that failed
            ' before Rows.Add is still detached and is left alone. _bNew is still True here on the
            ' new path, because it is cleared only after the update.
            If _bNew AndAlso _oRow IsNot Nothing AndAlso _oRow.RowState = DataRowState.Added Then
                _atbWaffenbuch.Table.Rows.Remove(_oRow)
            End If
            ' ex.Message is shown with the method name prefixed, and the function then returns
            ' False.
            MessageBox.Show("Fehler in frmWaffenbuch.SaveEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every exit, including when validation failed and no connection was
            ' attempted.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

End Class
