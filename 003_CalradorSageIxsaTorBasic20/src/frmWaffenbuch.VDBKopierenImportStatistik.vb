' Adds four record-level actions to the weapons-book form: opening the VDB interface dialog,
' duplicating the loaded entry a chosen number of times, running the interface import, and showing
' entry and exit counts for the selected book. Each action catches its own exceptions and reports
' them in an error message box, so callers never see an exception. Copying and statistics open the
' database with bSQLConnect and release it in a Finally block with bSQLDisconnect. Copying reads
' the next running number for the book, fills a new row from the controls' current values and
' saves each row at once through the shared adapter _atbWaffenbuch. The VDB and copy actions
' refuse to run while _bNew is set, so a new record has to be saved first.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports Calrador.Common.Functions
Imports DevExpress.XtraEditors.Controls
Imports Calrador.Sage.IxsaTor.ConnectorNWR

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "general sub and functions"

    ''' <summary>
    ''' Bootet eine neue Instanz des VDB-Schnittstellen-Formulars und übergibt bestimmten Werte an das Formular.
    ''' </summary>
    ''' <returns></returns>
    Private Function VDBSchnittstelle() As Boolean
        Try
            ' The dialog is built from _oRow, so a new record that has not been saved yet is
            ' rejected before anything else is checked.
            If _bNew Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie die VDB-Schnittstelle verwenden können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If

            ' Both settings are checked before the dialog opens. Setting 21 must convert to an
            ' integer above zero and setting 22 must not be empty; the warning texts name them as
            ' the VDB member number and API key. The first failing check shows its warning and
            ' ends the function.
            If nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(21)) <= 0 Then
                MessageBox.Show("Bitte hinterlegen Sie zuerst ihre VDB-Mitgliedsnummer in den Grundlagen!", "Mitgliedsnummer fehlt!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            ElseIf sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(22)) = String.Empty Then
                MessageBox.Show("Bitte hinterlegen Sie zuerst ihren VDB-API Key in den Grundlagen! Falls ihnen noch kein API-Key bekannt ist, wenden sie sich bitte an den VDB!", "API-Key fehlt!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If

            ' The dialog gets the current row and runs modally. It is disposed as soon as it
            ' closes, and nothing is read back from it here.
            Dim frm As New frmVDBSchnittstelle(_oRow)
            Call frm.ShowDialog()
            Call frm.Dispose()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.VDBSchnittstelle(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Copy the current entry
    ''' </summary>
    ''' <returns></returns>
    Private Function DatensatzKopieren() As Boolean

        Try
            ' Same guard as the VDB dialog: an unsaved new record cannot be copied.
            If _bNew Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie den Datensatz kopieren können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If
            ' A loaded row is also required, even though CopyEntry takes every copied value from
            ' the form's controls, not from _oRow.
            If _oRow Is Nothing Then
                MessageBox.Show("Sie müssen erst einen Datensatz laden bevor Sie den Waffenbucheintrag drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Function
            End If

            Dim frm As New frmDatensatzKopieren
            ' The options object comes from the form's DatensatzKopieren call, and the form's
            ' DialogResult is checked only after that call returns.
            Dim oClsOptions As clsOptionenDatensatzKopieren = frm.DatensatzKopieren

            ' Copies are made only when the user confirmed with OK and asked for at least one
            ' copy. Cancel or a count of zero just disposes the form.
            If frm.DialogResult = DialogResult.OK AndAlso oClsOptions.Anzahl > 0 Then
                Call CopyEntry(oClsOptions)
            End If
            Call frm.Dispose()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.DatensatzKopieren(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Creates poOptionen.Anzahl new rows from the values currently shown in the form and saves
    ''' each one before building the next. It reports the number of saved copies at the end. If any
    ''' step throws, the rows saved before the failure stay in the database, and only the error
    ''' message is shown.
    ''' </summary>
    Private Function CopyEntry(ByVal poOptionen As clsOptionenDatensatzKopieren) As Boolean
        Try
            ' One timestamp is taken for the whole batch. It goes into every copy's protocol text
            ' and into both ErstelltAm and GeaendertAm, so all copies of one run share the same
            ' creation and change time.
            Dim dtSaveTime As DateTime = DateTime.Now
            Dim nLFDNr As Integer = 0
            Dim sProtokoll As String = String.Empty

            Dim nCount As Integer
            Dim nSuccessfulCopies As Integer = 0

            ' Without a connection nothing is copied; the exception raised at the Else branch goes
            ' to the Catch below, and Finally still calls bSQLDisconnect.
            If bSQLConnect() Then
                For nCount = 1 To poOptionen.Anzahl
                    ' NewRow takes its columns from the adapter's table schema. Columns this loop
                    ' leaves unassigned keep that table's defaults.
                    Dim newRow As DataRow = _atbWaffenbuch.Table.NewRow

                    ' The book comes from the book selector, not from the loaded row, so copies
                    ' land in whichever book is selected at this moment.
                    newRow("Buch") = sConvertToString(lueBuch.EditValue)

                    Dim sql As String = String.Empty
                    Dim oDR As SqlClient.SqlDataReader = Nothing
                    'Feldwert Laufende Nr
                    sql = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & sConvertToString(lueBuch.EditValue).Replace("'", "''") & "'"

                    ' The connection is checked again on every pass, and bSQLConnect is called
                    ' again if it is no longer connected.
                    If Not SQLData.IsConnected Then bSQLConnect()
                    oDR = SQLData.GetDataReader(sql)
                    ' If no row comes back, the exception ends the loop. Copies saved on earlier
                    ' passes are kept, and the success message is skipped.
                    If oDR IsNot Nothing AndAlso oDR.HasRows Then
                        Call oDR.Read()
                        nLFDNr = nConvertToInteger(oDR("LfdNr"))
                        oDR.Close()
                        oDR = Nothing
                    Else
                        Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & sConvertToString(lueBuch.EditValue) & "' konnte nicht ermittelt werden!")
                    End If

                    'Protokollinhalt
                    sProtokoll = "Protokoll vom: " & dtSaveTime.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf &
                            "Waffenbucheintrag wurde durch Kopiefunktion angelegt! " & vbCrLf &
                            _sProtokollSeparator & vbCrLf

                    newRow("LfdNr") = nLFDNr
                    newRow("Waffenbezeichnung") = txtWaffenbezeichnung.Text

                    ' With automatic numbering, each copy gets the series prefix plus a
                    ' zero-padded number. The padding width is the digit count of Anzahl, and the
                    ' number is the start number plus the copies saved so far. Example: prefix
                    ' "AB", start 7, Anzahl 12 gives width 2 and the numbers AB07, AB08 up to
                    ' AB18. Format pads but never cuts, so a start of 95 with Anzahl 10 ends at
                    ' AB104.
                    If poOptionen.AutoNummernvergabe Then
                        Dim sNumberToWrite As String = String.Empty

                        sNumberToWrite = poOptionen.Seriennummer & Format(nConvertToInteger(poOptionen.Startnummer + nSuccessfulCopies), New String("0"c, Len(poOptionen.Anzahl.ToString)))
                        newRow("Waffennummer") = sNumberToWrite
                    Else
                        ' Without automatic numbering, the weapon number is left as an empty
                        ' string, not DBNull.
                        newRow("Waffennummer") = String.Empty
                    End If

                    ' The combo boxes are copied by their Text, so free text typed into them is
                    ' copied as well as list entries.
                    newRow("Waffenart") = sConvertToString(cboWaffenart.Text)
                    newRow("Waffenhersteller") = sConvertToString(cboWaffenhersteller.Text)
                    newRow("Waffenfabrikat") = sConvertToString(cboWaffenfabrikat.Text)
                    newRow("Waffenkaliber") = sConvertToString(cboWaffenkaliber.Text)
                    newRow("Zustand") = sConvertToString(cboZustand.Text)
                    newRow("Kategorie") = sConvertToString(cboKategorie.Text)
                    ' Check box EditValues are copied unchanged into the row.
                    newRow("DifferenzbestKz") = chkDifferenzbestKz.EditValue
                    newRow("Waffenzusaetze") = txtWaffenzusaetze.Text
                    newRow("Waffenbemerkung") = txtWaffenbemerkung.Text
                    newRow("Memo") = txtMemo.Text
                    newRow("Beschossen") = chkBeschossen.EditValue
                    newRow("Beschussamt") = txtBeschussamt.Text

                    ' An empty date editor yields Nothing, which is stored as DBNull so the column
                    ' stays NULL.
                    If dteBeschussdatum.EditValue IsNot Nothing Then
                        newRow("Beschussdatum") = dteBeschussdatum.EditValue
                    Else
                        newRow("Beschussdatum") = DBNull.Value
                    End If
                    If dteEingangsdatum.EditValue IsNot Nothing Then
                        newRow("Eingangsdatum") = dteEingangsdatum.EditValue
                    Else
                        newRow("Eingangsdatum") = DBNull.Value
                    End If

                    newRow("Eingangsbemerkung") = txtEingangsbemerkung.Text
                    newRow("Ueberlasser_Anrede") = cboUeberlasser_Anrede.Text
                    newRow("Ueberlasser_Firma") = txtUeberlasser_Firma.Text
                    newRow("Ueberlasser_Vorname") = txtUeberlasser_Vorname.Text
                    newRow("Ueberlasser_Nachname") = txtUeberlasser_Nachname.Text
                    newRow("Ueberlasser_Geburtsort") = txtUeberlasser_Geburtsort.Text
                    If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing Then
                        newRow("Ueberlasser_Geburtsdatum") = dteUeberlasser_Geburtsdatum.EditValue
                    Else
                        newRow("Ueberlasser_Geburtsdatum") = DBNull.Value
                    End If
                    newRow("Ueberlasser_Postfach") = txtUeberlasser_Postfach.Text
                    newRow("Ueberlasser_Strasse") = txtUeberlasser_Strasse.Text
                    newRow("Ueberlasser_PLZ") = txtUeberlasser_PLZ.Text
                    newRow("Ueberlasser_Ort") = txtUeberlasser_Ort.Text
                    newRow("Ueberlasser_Land") = txtUeberlasser_Land.Text
                    ' Lookups for the registry codes follow one pattern: only when a code is
                    ' selected are the code, its display text and its catalog version written.
                    ' With no selection, all three columns keep the row's defaults.
                    If lueUeberlasser_NWRStaatCode.EditValue <> String.Empty Then
                        newRow("Ueberlasser_NWRStaatCode") = sConvertToString(lueUeberlasser_NWRStaatCode.EditValue)
                        newRow("Ueberlasser_NWRStaat") = sConvertToString(lueUeberlasser_NWRStaatCode.Text)
                        ' The version is read from the state-code table by the selected code. The
                        ' code is escaped the same way as the book name.
                        newRow("Ueberlasser_NWRStaatCodeVersion") = SQLData.GetStringFromDB("XWaffeStaatCode", "Version", "StaatCode = '" & sConvertToString(lueUeberlasser_NWRStaatCode.EditValue).Replace("'", "''") & "'")
                    End If
                    newRow("Ueberlasser_NWRPersonID") = txtUeberlasser_NWRPersonID.Text
                    newRow("Ueberlasser_NWRErlaubnisID") = txtUeberlasser_NWRErlaubnisID.Text
                    newRow("Ueberlasser_NWRInBesitz") = chkUeberlasser_NWRInBesitz.EditValue
                    newRow("ErstelltAm") = dtSaveTime
                    newRow("GeaendertAm") = dtSaveTime
                    newRow("Protokoll") = sProtokoll
                    If lueNWRHerstellerBezeichnung.EditValue <> String.Empty Then
                        newRow("NWRHerstellerbezeichnungCode") = sConvertToString(lueNWRHerstellerBezeichnung.EditValue)
                        newRow("NWRHerstellerbezeichnung") = sConvertToString(lueNWRHerstellerBezeichnung.Text)
                        ' Catalog versions come from XWaffeKatalog. xw_ShortName selects the
                        ' catalog section and xw_Code selects the entry within it.
                        newRow("NWRHerstellerbezeichnungVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & sConvertToString(lueNWRHerstellerBezeichnung.EditValue).Replace("'", "''") & "'")
                    End If
                    newRow("NWRHerstellerbezeichnungText") = txtNWRHerstellerbezeichnungText.Text
                    ' The four calibre lookups all resolve their version in the same
                    ' munitionsbezeichnungkaliber section. Each writes only its own numbered
                    ' columns.
                    If lueNWRKaliber1.EditValue <> String.Empty Then
                        newRow("NWRKaliber1Code") = sConvertToString(lueNWRKaliber1.EditValue)
                        newRow("NWRKaliber1") = sConvertToString(lueNWRKaliber1.Text)
                        newRow("NWRKaliber1Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sConvertToString(lueNWRKaliber1.EditValue).Replace("'", "''") & "'")
                    End If
                    If lueNWRKaliber2.EditValue <> String.Empty Then
                        newRow("NWRKaliber2Code") = sConvertToString(lueNWRKaliber2.EditValue)
                        newRow("NWRKaliber2") = sConvertToString(lueNWRKaliber2.Text)
                        newRow("NWRKaliber2Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sConvertToString(lueNWRKaliber2.EditValue).Replace("'", "''") & "'")
                    End If
                    If lueNWRKaliber3.EditValue <> String.Empty Then
                        newRow("NWRKaliber3Code") = sConvertToString(lueNWRKaliber3.EditValue)
                        newRow("NWRKaliber3") = sConvertToString(lueNWRKaliber3.Text)
                        newRow("NWRKaliber3Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sConvertToString(lueNWRKaliber3.EditValue).Replace("'", "''") & "'")
                    End If
                    If lueNWRKaliber4.EditValue <> String.Empty Then
                        newRow("NWRKaliber4Code") = sConvertToString(lueNWRKaliber4.EditValue)
                        newRow("NWRKaliber4") = sConvertToString(lueNWRKaliber4.Text)
                        newRow("NWRKaliber4Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sConvertToString(lueNWRKaliber4.EditValue).Replace("'", "''") & "'")
                    End If
                    newRow("NWRModellbezeichnung") = txtNwrModellbezeichnung.Text
                    If lueNWRWaffentechnischeAusfuehrung.EditValue <> String.Empty Then
                        newRow("NWRwaffentechnischeAusfuehrungCode") = sConvertToString(lueNWRWaffentechnischeAusfuehrung.EditValue)
                        newRow("NWRwaffentechnischeAusfuehrung") = sConvertToString(lueNWRWaffentechnischeAusfuehrung.Text)
                        newRow("NWRwaffentechnischeAusfuehrungVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & sConvertToString(lueNWRWaffentechnischeAusfuehrung.EditValue).Replace("'", "''") & "'")
                    End If
                    If lueNWRWaffenkategorie.EditValue <> String.Empty Then
                        newRow("NWRwaffenkategorieCode") = sConvertToString(lueNWRWaffenkategorie.EditValue)
                        newRow("NWRwaffenkategorie") = sConvertToString(lueNWRWaffenkategorie.Text)
                        newRow("NWRwaffenkategorieVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & sConvertToString(lueNWRWaffenkategorie.EditValue).Replace("'", "''") & "'")
                    End If
                    If lueNWRWaffentypAnlage1.EditValue <> String.Empty Then
                        newRow("NWRwaffentypAnlage1Code") = sConvertToString(lueNWRWaffentypAnlage1.EditValue)
                        newRow("NWRwaffentypAnlage1") = sConvertToString(lueNWRWaffentypAnlage1.Text)
                        newRow("NWRwaffentypAnlage1Version") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & sConvertToString(lueNWRWaffentypAnlage1.EditValue).Replace("'", "''") & "'")
                    End If
                    If lueNWRWaffentypFeingliederung.EditValue <> String.Empty Then
                        newRow("NWRwaffentypFeingliederungCode") = sConvertToString(lueNWRWaffentypFeingliederung.EditValue)
                        newRow("NWRwaffentypFeingliederung") = sConvertToString(lueNWRWaffentypFeingliederung.Text)
                        newRow("NWRwaffentypFeingliederungVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & sConvertToString(lueNWRWaffentypFeingliederung.EditValue).Replace("'", "''") & "'")
                    End If
                    ' Import and manufacturing years are written only when the text converts to a
                    ' number above zero. Anything else leaves the column at its default.
                    If nConvertToInteger(txtNWRImportJahr.Text) > 0 Then
                        newRow("NWRImportJahr") = nConvertToInteger(txtNWRImportJahr.Text)
                    End If

                    If nConvertToInteger(txtNWRHstJahr.Text) > 0 Then
                        newRow("NWRHerstellungsJahr") = nConvertToInteger(txtNWRHstJahr.Text)
                    End If

                    ' The row is added to the shared table and saved on every pass. Because the
                    ' LfdNr query reads the database, this save has to happen before the next pass
                    ' so that the next MAX+1 sees this copy.
                    _atbWaffenbuch.Table.Rows.Add(newRow)

                    Call SQLData.UpdateAdapterTableBuilder(_atbWaffenbuch)
                    ' The counter goes up only after a successful save. It drives both the
                    ' serial-number offset and the final message.
                    nSuccessfulCopies += 1
                Next
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            ' This message is reached only when every requested copy was saved without an
            ' exception.
            MessageBox.Show("Es wurden " & nSuccessfulCopies.ToString & " Duplikate des Datensatzes angelegt!", "Vorgang erfolgreich!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.CopyEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on success and on failure, so the connection opened for the copy run is always
            ' released.
            Call bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Importiert Downloads aus der INOIxsaTor Software
    ''' </summary>
    ''' <returns></returns>
    Private Function Schnittstellenimport() As Boolean
        Try
            ' The import form gets the selected book and the fixed book type "Waffenbuch" through
            ' the argument object.
            Dim oOptions As New clsSchnittstellenargumente

            oOptions.Buch = sConvertToString(lueBuch.EditValue)
            oOptions.Buchart = "Waffenbuch"

            Dim frm As New frmSchnittstellenimport(oOptions)
            Call frm.ShowDialog()
            Call frm.Dispose()

            ' The list is reloaded after the import dialog closes, whatever the user did in it, so
            ' imported rows show up at once.
            LoadWaffenbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Schnittstellenimport(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Displays the statistics information about the current book
    ''' </summary>
    ''' <returns></returns>
    Private Function StatistikAnzeigen() As Boolean
        Try
            Dim sSql As String = String.Empty
            ' The book name is escaped once by doubling its quotes and then reused in all five
            ' count queries.
            Dim sBuch As String = sConvertToString(lueBuch.EditValue).Replace("'", "''")
            Dim oDR As SqlClient.SqlDataReader = Nothing

            ' Today's date is sent as yyyyMMdd in the invariant culture. SQL Server reads that
            ' form the same way under any language setting, so Month() and Year() on it pick the
            ' current month.
            Dim dtToday As Date = Date.Today

            Dim nTotalIn As Integer = 0
            Dim nTotalOut As Integer = 0
            Dim nMonthIn As Integer = 0
            Dim nMonthOut As Integer = 0
            Dim nInBuch As Integer = 0
            Dim sAlert As String = String.Empty

            If bSQLConnect() Then
                'Gesamteingänge im Buch
                sSql = "SELECT COUNT (*) As CountIn FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & sBuch & "' AND Eingangsdatum IS NOT NULL"
                ' Total entries are rows in this book with any entry date set.
                oDR = SQLData.GetDataReader(sSql)
                ' COUNT(*) always returns exactly one row, so the guard always passes. The
                ' counters start at 0 either way.
                If oDR.HasRows Then
                    Call oDR.Read()
                    nTotalIn = nConvertToInteger(oDR("CountIn"))
                End If
                oDR.Close()

                'gesamtausgänge in Buch
                sSql = "SELECT COUNT (*) As CountOut FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & sBuch & "' AND Ausgangsdatum IS NOT NULL"
                ' Total exits are rows in this book with any exit date set.
                oDR = SQLData.GetDataReader(sSql)
                If oDR.HasRows Then
                    Call oDR.Read()
                    nTotalOut = nConvertToInteger(oDR("CountOut"))
                End If
                oDR.Close()

                'Monatseingänge im Buch
                sSql = "SELECT COUNT (*) As CountIn FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & sBuch & "' AND Month(Eingangsdatum) = Month('" & dtToday.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "') AND Year(Eingangsdatum) = Year('" & dtToday.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "')"
                ' Entries this month match both the month and the year of today. Rows with a NULL
                ' entry date drop out because Month(NULL) is NULL.
                oDR = SQLData.GetDataReader(sSql)
                If oDR.HasRows Then
                    Call oDR.Read()
                    nMonthIn = nConvertToInteger(oDR("CountIn"))
                End If
                oDR.Close()

                'monatsausgänge in Buch
                sSql = "SELECT COUNT (*) As CountOut FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & sBuch & "' AND Month(Ausgangsdatum) = Month('" & dtToday.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "') AND Year(Ausgangsdatum) = Year('" & dtToday.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & "')"
                ' Exits this month use the same month and year test on the exit date.
                oDR = SQLData.GetDataReader(sSql)
                If oDR.HasRows Then
                    Call oDR.Read()
                    nMonthOut = nConvertToInteger(oDR("CountOut"))
                End If
                oDR.Close()

                'anzahl im Buch
                sSql = "SELECT COUNT (*) As CountAkt FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & sBuch & "' AND Eingangsdatum IS NOT NULL AND Ausgangsdatum IS NULL"
                ' Weapons still in the book are those with an entry date and no exit date.
                ' Example: 50 entries of which 12 have left gives 38.
                oDR = SQLData.GetDataReader(sSql)
                If oDR.HasRows Then
                    Call oDR.Read()
                    nInBuch = nConvertToInteger(oDR("CountAkt"))
                End If
                oDR.Close()

                ' All five counts are shown together in one information box, grouped into totals,
                ' this month and current stock.
                MessageBox.Show("Gesamteingänge in diesem Buch: " & nTotalIn & vbCrLf &
                                "Gesamtausgänge in diesem Buch: " & nTotalOut & vbCrLf & vbCrLf &
                                "Gesamteingänge in diesem Monat: " & nMonthIn & vbCrLf &
                                "Gesamtausgänge in diesem Monat: " & nMonthOut & vbCrLf & vbCrLf &
                                "Waffen insgesamt im Buch: " & nInBuch,
                                "Statistik", MessageBoxButtons.OK, MessageBoxIcon.Information)

                oDR.Close()
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            ' True is returned only after the counts were shown. Any exception returns False after
            ' the error message, and Finally releases the connection in both cases.
            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemStatistik_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return False
        Finally
            Call bSQLDisconnect()
        End Try
    End Function

#End Region
End Class
