' Moves powder-book entries between books, duplicates the displayed entry, counts a book's entries
' and saves the transferor's address from the form. Pulverbuchuebernahme copies every still-open
' entry of the loaded book into a new book and closes the old book, all in one transaction.
' DatensatzKopieren checks the form state, asks for copy options and passes them to CopyEntry,
' which inserts the copies one at a time. Every database method opens the connection with
' bSQLConnect, always calls bSQLDisconnect in Finally, and works on the shared SQLData object and
' the form's loaded table _atbPulverbuch. Errors are shown in message boxes and are not passed on
' to the caller.
Imports DevExpress.XtraEditors
Imports Calrador.Common
Imports Calrador.Common.Functions

Partial Friend Class frmPulverbuch20
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes every entry of the loaded table _atbPulverbuch that has no Ausgangsdatum into book
    ''' psPulverbuchNeu and sets Abgeschlossen on book psPulverbuchAlt, in one transaction. Returns
    ''' True only if both the inserts and the update succeed; otherwise the Finally block rolls both
    ''' back.
    ''' </summary>
    Private Function Pulverbuchuebernahme(psPulverbuchAlt As String, psPulverbuchNeu As String) As Boolean
        Dim sSQL As String = String.Empty
        Dim atbPulverbuch As tSQLData_AdapterTableBuilder
        Dim oRowNew As DataRow
        Dim bSuccess As Boolean
        Dim nLfdNr As Integer
        ' One timestamp for the whole batch, so GeaendertAm and the log line match on every
        ' carried-over row.
        Dim dtAenderung As Date = Date.Now
        ' Set only after BeginTransaction succeeds, so Finally never commits or rolls back a
        ' transaction that was not opened.
        Dim bTransaction As Boolean = False

        bSuccess = False

        Try
            If bSQLConnect() Then
                SQLData.Transaction = SQLData.Connection.BeginTransaction
                bTransaction = True
                ' The command also gets the transaction, so the later UPDATE runs in the same unit
                ' of work as the inserted rows.
                SQLData.Command.Transaction = SQLData.Transaction

                ' The always-false condition returns no rows but the full column schema, so the
                ' table starts empty and only the rows added below are inserted.
                sSQL = "SELECT * FROM EVBEVIOWaHaPulverbuch20 WHERE 1 = 2 "
                atbPulverbuch = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaPulverbuch20")
                If Not atbPulverbuch Is Nothing Then
                    ' Numbering in the new book restarts at 1 and counts only carried-over rows;
                    ' e.g. old entries 3, 5 and 9, where 5 has an Ausgangsdatum, become new
                    ' entries 1 and 2.
                    nLfdNr = 1
                    ' Reads from the form's loaded table, not from the empty one just built, so
                    ' the result depends on which book's rows are loaded at the time of the call.
                    For Each objRow As DataRow In _atbPulverbuch.Table.Rows
                        ' Only entries still in stock, with no outgoing date, move on; entries
                        ' that have been issued stay only in the old book.
                        If objRow.Item("Ausgangsdatum") Is DBNull.Value Then
                            oRowNew = atbPulverbuch.Table.NewRow
                            oRowNew.Item("Buch") = psPulverbuchNeu
                            oRowNew.Item("LfdNr") = nLfdNr
                            oRowNew.Item("Pulverbezeichnung") = objRow.Item("Pulverbezeichnung")
                            oRowNew.Item("Pulvertyp") = objRow.Item("Pulvertyp")
                            oRowNew.Item("Pulverform") = objRow.Item("Pulverform")
                            oRowNew.Item("Pulvercode") = objRow.Item("Pulvercode")
                            oRowNew.Item("Herstellungsjahr") = objRow.Item("Herstellungsjahr")
                            oRowNew.Item("Gewicht") = objRow.Item("Gewicht")

                            oRowNew.Item("Eingangsdatum") = objRow.Item("Eingangsdatum")
                            oRowNew.Item("Eingangsbemerkung") = objRow.Item("Eingangsbemerkung")
                            ' Always DBNull here because of the filter above.
                            oRowNew.Item("Ausgangsdatum") = objRow.Item("Ausgangsdatum")
                            oRowNew.Item("Ausgangsbemerkung") = objRow.Item("Ausgangsbemerkung")

                            oRowNew.Item("Ueberlasser_Anrede") = objRow.Item("Ueberlasser_Anrede")
                            oRowNew.Item("Ueberlasser_Firma") = objRow.Item("Ueberlasser_Firma")
                            oRowNew.Item("Ueberlasser_Nachname") = objRow.Item("Ueberlasser_Nachname")
                            oRowNew.Item("Ueberlasser_Vorname") = objRow.Item("Ueberlasser_Vorname")
                            oRowNew.Item("Ueberlasser_Geburtsort") = objRow.Item("Ueberlasser_Geburtsort")
                            oRowNew.Item("Ueberlasser_Geburtsdatum") = objRow.Item("Ueberlasser_Geburtsdatum")
                            oRowNew.Item("Ueberlasser_Strasse") = objRow.Item("Ueberlasser_Strasse")
                            oRowNew.Item("Ueberlasser_PLZ") = objRow.Item("Ueberlasser_PLZ")
                            oRowNew.Item("Ueberlasser_Ort") = objRow.Item("Ueberlasser_Ort")
                            oRowNew.Item("Ueberlasser_Land") = objRow.Item("Ueberlasser_Land")
                            oRowNew.Item("Ueberlasser_EWB") = objRow.Item("Ueberlasser_EWB")
                            oRowNew.Item("Ueberlasser_EWB_Nummer") = objRow.Item("Ueberlasser_EWB_Nummer")
                            oRowNew.Item("Ueberlasser_EWB_GueltigVon") = objRow.Item("Ueberlasser_EWB_GueltigVon")
                            oRowNew.Item("Ueberlasser_EWB_GueltigBis") = objRow.Item("Ueberlasser_EWB_GueltigBis")
                            oRowNew.Item("Ueberlasser_EWB_Ausstellungsbehoerde") = objRow.Item("Ueberlasser_EWB_Ausstellungsbehoerde")
                            oRowNew.Item("Ueberlasser_EWB_Ausstellungsdatum") = objRow.Item("Ueberlasser_EWB_Ausstellungsdatum")
                            oRowNew.Item("Ueberlasser_EWB_LfdNr") = objRow.Item("Ueberlasser_EWB_LfdNr")

                            oRowNew.Item("Erwerber_Anrede") = objRow.Item("Erwerber_Anrede")
                            oRowNew.Item("Erwerber_Firma") = objRow.Item("Erwerber_Firma")
                            oRowNew.Item("Erwerber_Nachname") = objRow.Item("Erwerber_Nachname")
                            oRowNew.Item("Erwerber_Vorname") = objRow.Item("Erwerber_Vorname")
                            oRowNew.Item("Erwerber_Geburtsort") = objRow.Item("Erwerber_Geburtsort")
                            oRowNew.Item("Erwerber_Geburtsdatum") = objRow.Item("Erwerber_Geburtsdatum")
                            oRowNew.Item("Erwerber_Strasse") = objRow.Item("Erwerber_Strasse")
                            oRowNew.Item("Erwerber_PLZ") = objRow.Item("Erwerber_PLZ")
                            oRowNew.Item("Erwerber_Ort") = objRow.Item("Erwerber_Ort")
                            oRowNew.Item("Erwerber_Land") = objRow.Item("Erwerber_Land")
                            oRowNew.Item("Erwerber_EWB") = objRow.Item("Erwerber_EWB")
                            oRowNew.Item("Erwerber_EWB_Nummer") = objRow.Item("Erwerber_EWB_Nummer")
                            oRowNew.Item("Erwerber_EWB_GueltigVon") = objRow.Item("Erwerber_EWB_GueltigVon")
                            oRowNew.Item("Erwerber_EWB_GueltigBis") = objRow.Item("Erwerber_EWB_GueltigBis")
                            oRowNew.Item("Erwerber_EWB_Ausstellungsbehoerde") = objRow.Item("Erwerber_EWB_Ausstellungsbehoerde")
                            oRowNew.Item("Erwerber_EWB_Ausstellungsdatum") = objRow.Item("Erwerber_EWB_Ausstellungsdatum")
                            oRowNew.Item("Erwerber_EWB_LfdNr") = objRow.Item("Erwerber_EWB_LfdNr")

                            ' ErstelltAm keeps the original creation time, while GeaendertAm
                            ' records the transfer time.
                            oRowNew.Item("ErstelltAm") = objRow.Item("ErstelltAm")
                            oRowNew.Item("GeaendertAm") = dtAenderung
                            ' Appends to the existing log instead of replacing it, and records the
                            ' old book name and the old LfdNr so the new entry can be traced back.
                            ' Ends with the separator line.
                            oRowNew.Item("Protokoll") = cBasics.sConvertToString(objRow.Item("Protokoll")) & "Protokoll vom: " & _
                                                        dtAenderung.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine & _
                                                        "Pulverbucheintrag aus Buch '" & _
                                                        psPulverbuchAlt & "' übernommen! Eintrag: " & cBasics.sConvertToString(objRow.Item("LfdNr")) & _
                                                        vbNewLine & _sProtokollSeparator & vbNewLine

                            atbPulverbuch.Table.Rows.Add(oRowNew)
                            nLfdNr += 1
                        End If
                    Next
                    ' Writes all new rows inside the open transaction before the old book is
                    ' marked closed.
                    SQLData.UpdateAdapterTableBuilderInTransaction(atbPulverbuch)

                    ' Single quotes in the book name are doubled so the value stays one valid SQL
                    ' string literal.
                    sSQL = "UPDATE EVBEVIOWaHaBuecher SET Abgeschlossen = 1 WHERE Buchart = 'Pulverbuch' AND Buch = '" & Replace(psPulverbuchAlt, "'", "''") & "'"
                    SQLData.Command.CommandText = sSQL
                    SQLData.Command.ExecuteNonQuery()

                    ' Reached only after both writes succeed; Finally reads this flag to choose
                    ' between commit and rollback.
                    bSuccess = True
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaPulverbuch20'!" & vbNewLine & vbNewLine & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.Pulverbuchuebernahme(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any error, including a failed connect or a failed insert, takes the rollback path in
            ' Finally.
            bSuccess = False
        Finally
            If bTransaction Then
                If bSuccess Then
                    SQLData.Transaction.Commit()
                Else
                    SQLData.Transaction.Rollback()
                End If
            End If
            ' Runs after the commit or rollback, so the transaction is finished before the
            ' connection is released.
            bSQLDisconnect()
        End Try
        Return bSuccess
    End Function

    ''' <summary>
    ''' Starts a duplication of the displayed entry. It refuses while the record is new and unsaved,
    ''' or when no row is loaded, and otherwise gets the copy options from frmDatensatzKopieren.
    ''' </summary>
    Private Function DatensatzKopieren() As Boolean
        Try
            If _bNew Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie den Datensatz kopieren können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                If _oRow Is Nothing Then
                    MessageBox.Show("Sie müssen erst einen Datensatz laden bevor Sie den Pulverbucheintrag drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    Dim frmDatensatzKopieren As New frmDatensatzKopieren
                    Dim oOptionen As clsOptionenDatensatzKopieren

                    ' The dialog call shows the dialog and returns the options; the form's
                    ' DialogResult is checked afterwards to tell confirm from cancel.
                    oOptionen = frmDatensatzKopieren.DatensatzKopieren()

                    If frmDatensatzKopieren.DialogResult = DialogResult.OK Then
                        ' A count of zero or less means no copies, so CopyEntry is not called.
                        If oOptionen.Anzahl > 0 Then
                            CopyEntry(oOptionen)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.DatensatzKopieren(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Creates poOptionen.Anzahl entries in the book selected in lueBuch. The values come from the
    ''' form's current controls, not from the stored row, so any unsaved edits in the controls are
    ''' copied. Each copy is saved on its own without a transaction, so a failure partway through
    ''' leaves the earlier copies in the database.
    ''' </summary>
    Private Function CopyEntry(poOptionen As clsOptionenDatensatzKopieren) As Boolean
        Dim dtAenderung As Date = Date.Now
        Dim nLfdNr As Integer = 0
        Dim sProtokoll As String = String.Empty
        Dim i As Integer
        ' Zero-based index of the current copy; it offsets the start number for codes and counts
        ' successful saves for the final message.
        Dim nCount As Integer = 0

        Try

            If bSQLConnect() Then
                For i = 1 To poOptionen.Anzahl
                    Dim oRowNew As DataRow

                    oRowNew = _atbPulverbuch.Table.NewRow

                    oRowNew.Item("Buch") = cBasics.sConvertToString(lueBuch.EditValue)
                    Dim sSQL As String = String.Empty
                    Dim drfx As SqlClient.SqlDataReader = Nothing

                    ' The next LfdNr is the highest number in the book plus one; ISNULL gives 1
                    ' for an empty book. The number only advances because each copy is saved below
                    ' before the next loop pass runs this query.
                    sSQL = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaPulverbuch20 WHERE Buch = '" & Replace(cBasics.sConvertToString(lueBuch.EditValue), "'", "''") & "' "
                    drfx = SQLData.GetDataReader(sSQL)
                    ' If the reader is missing or has no row, the whole loop stops through the
                    ' outer Catch.
                    If Not drfx Is Nothing AndAlso drfx.HasRows = True Then
                        drfx.Read()
                        nLfdNr = cBasics.nConvertToInteger(drfx.Item("LfdNr"))
                        drfx.Close()
                        drfx = Nothing
                    Else
                        Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & cBasics.sConvertToString(lueBuch.EditValue) & "' konnte nicht ermittelt werden!")
                    End If
                    sProtokoll = "Protokoll vom: " & _
                                  dtAenderung.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine & _
                                  "Pulverbucheintrag wurde durch Kopiefunktion angelegt! " & vbNewLine & _
                                   _sProtokollSeparator & vbNewLine

                    oRowNew.Item("LfdNr") = nLfdNr

                    oRowNew.Item("Pulverbezeichnung") = txtPulverbezeichnung.Text

                    If poOptionen.AutoNummernvergabe Then
                        Dim sPulvercode As String = String.Empty
                        ' The code is Seriennummer followed by the sum of Startnummer and nCount,
                        ' padded with zeros to as many digits as Anzahl has. E.g. Seriennummer
                        ' "P-", Startnummer 7 and Anzahl 12 give the format "00" and codes P-07
                        ' through P-18.
                        sPulvercode = poOptionen.Seriennummer & Format(cBasics.nConvertToInteger(poOptionen.Startnummer + nCount), New String("0"c, Len(poOptionen.Anzahl.ToString)))
                        oRowNew.Item("Pulvercode") = sPulvercode
                    Else
                        ' Without automatic numbering, every copy gets an empty code.
                        oRowNew.Item("Pulvercode") = String.Empty
                    End If

                    oRowNew.Item("Pulverbezeichnung") = txtPulverbezeichnung.Text
                    oRowNew.Item("Pulvertyp") = txtPulvertyp.Text
                    oRowNew.Item("Pulverform") = txtPulverform.Text

                    ' An empty date editor is stored as DBNull, the database null value.
                    If Not dteEingangsdatum.EditValue Is Nothing Then
                        oRowNew.Item("Eingangsdatum") = dteEingangsdatum.EditValue
                    Else
                        oRowNew.Item("Eingangsdatum") = System.DBNull.Value
                    End If
                    oRowNew.Item("Eingangsbemerkung") = txtEingangsbemerkung.Text

                    oRowNew.Item("Ueberlasser_Anrede") = cboUeberlasser_Anrede.Text
                    oRowNew.Item("Ueberlasser_Firma") = txtUeberlasser_Firma.Text
                    oRowNew.Item("Ueberlasser_Vorname") = txtUeberlasser_Vorname.Text
                    oRowNew.Item("Ueberlasser_Nachname") = txtUeberlasser_Nachname.Text
                    oRowNew.Item("Ueberlasser_Geburtsort") = txtUeberlasser_Geburtsort.Text
                    If Not dteUeberlasser_Geburtsdatum.EditValue Is Nothing Then
                        oRowNew.Item("Ueberlasser_Geburtsdatum") = dteUeberlasser_Geburtsdatum.EditValue
                    Else
                        oRowNew.Item("Ueberlasser_Geburtsdatum") = System.DBNull.Value
                    End If
                    oRowNew.Item("Ueberlasser_Strasse") = txtUeberlasser_Strasse.Text
                    oRowNew.Item("Ueberlasser_PLZ") = txtUeberlasser_PLZ.Text
                    oRowNew.Item("Ueberlasser_Ort") = txtUeberlasser_Ort.Text
                    oRowNew.Item("Ueberlasser_Land") = txtUeberlasser_Land.Text

                    If Not dteAusgangsdatum.EditValue Is Nothing Then
                        oRowNew.Item("Ausgangsdatum") = dteAusgangsdatum.EditValue
                    Else
                        oRowNew.Item("Ausgangsdatum") = System.DBNull.Value
                    End If
                    oRowNew.Item("Ausgangsbemerkung") = txtAusgangsbemerkung.Text

                    oRowNew.Item("Erwerber_Anrede") = cboErwerber_Anrede.Text
                    oRowNew.Item("Erwerber_Firma") = txtErwerber_Firma.Text
                    oRowNew.Item("Erwerber_Vorname") = txtErwerber_Vorname.Text
                    oRowNew.Item("Erwerber_Nachname") = txtErwerber_Nachname.Text
                    oRowNew.Item("Erwerber_Geburtsort") = txtErwerber_Geburtsort.Text
                    If Not dteErwerber_Geburtsdatum.EditValue Is Nothing Then
                        oRowNew.Item("Erwerber_Geburtsdatum") = dteErwerber_Geburtsdatum.EditValue
                    Else
                        oRowNew.Item("Erwerber_Geburtsdatum") = System.DBNull.Value
                    End If
                    oRowNew.Item("Erwerber_Strasse") = txtErwerber_Strasse.Text
                    oRowNew.Item("Erwerber_PLZ") = txtErwerber_PLZ.Text
                    oRowNew.Item("Erwerber_Ort") = txtErwerber_Ort.Text
                    oRowNew.Item("Erwerber_Land") = txtErwerber_Land.Text
                    ' Only the Erwerber side takes its EWB fields from the form; the Ueberlasser
                    ' EWB columns are not set here.
                    oRowNew.Item("Erwerber_EWB") = txtErwerber_EWB.Text
                    oRowNew.Item("Erwerber_EWB_Nummer") = txtErwerber_EWB_Nummer.Text
                    oRowNew.Item("Erwerber_EWB_LfdNr") = txtErwerber_EWB_LfdNr.Text
                    If Not dteErwerber_EWB_GueltigVon.EditValue Is Nothing Then
                        oRowNew.Item("Erwerber_EWB_GueltigVon") = dteErwerber_EWB_GueltigVon.EditValue
                    Else
                        oRowNew.Item("Erwerber_EWB_GueltigVon") = System.DBNull.Value
                    End If
                    If Not dteErwerber_EWB_GueltigBis.EditValue Is Nothing Then
                        oRowNew.Item("Erwerber_EWB_GueltigBis") = dteErwerber_EWB_GueltigBis.EditValue
                    Else
                        oRowNew.Item("Erwerber_EWB_GueltigBis") = System.DBNull.Value
                    End If
                    oRowNew.Item("Erwerber_EWB_Ausstellungsbehoerde") = txtErwerber_EWB_Ausstellungsbehoerde.Text
                    If Not dteErwerber_EWB_Ausstellungsdatum.EditValue Is Nothing Then
                        oRowNew.Item("Erwerber_EWB_Ausstellungsdatum") = dteErwerber_EWB_Ausstellungsdatum.EditValue
                    Else
                        oRowNew.Item("Erwerber_EWB_Ausstellungsdatum") = System.DBNull.Value
                    End If
                    ' A copy counts as a new entry, so its creation time and change time are both
                    ' the moment of copying.
                    oRowNew.Item("ErstelltAm") = dtAenderung
                    oRowNew.Item("GeaendertAm") = dtAenderung
                    oRowNew.Item("Protokoll") = sProtokoll

                    ' The row goes into the form's own table and is saved at once, so the form's
                    ' table also holds the new copy.
                    _atbPulverbuch.Table.Rows.Add(oRowNew)
                    Try
                        SQLData.UpdateAdapterTableBuilder(_atbPulverbuch)
                    Catch
                        ' Removes the unsaved row from the form's table before rethrowing, so the
                        ' table keeps no row the database never received.
                        _atbPulverbuch.Table.Rows.Remove(oRowNew)
                        Throw
                    End Try

                    ' Increased only after a successful save.
                    nCount += 1
                Next
                ' Here nCount equals Anzahl, because any failure leaves the loop through the
                ' Catch.
                MessageBox.Show("Es wurden " & nCount.ToString & " Duplikate des Datensatzes angelegt!", "Vorgang erfolgreich!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.CopyEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Shows five counts for the book selected in lueBuch, each from its own COUNT query. Returns
    ''' False and shows the error if the connection or any query fails.
    ''' </summary>
    Private Function StatistikAnzeigen() As Boolean
        Try
            Dim sSQL As String = String.Empty
            ' Quotes are doubled once here and the result is reused in all five queries.
            Dim sBuch As String = Replace(cBasics.sConvertToString(lueBuch.EditValue), "'", "''")
            Dim drfx As SqlClient.SqlDataReader = Nothing
            Dim dtHeute As Date = Date.Today
            Dim nCountIn As Integer = 0
            Dim nCountOut As Integer = 0
            Dim nCountInThisMonth As Integer = 0
            Dim nCountOutThisMonth As Integer = 0
            Dim nCountTotalInStorage As Integer = 0
            Dim sMessage As String = String.Empty

            If bSQLConnect() Then
                'Gesamteingänge des Buchs
                sSQL = "SELECT COUNT (*) As CountIn FROM EVBEVIOWaHaPulverbuch20 " & _
                       "WHERE Buch = '" & sBuch & "' AND Eingangsdatum IS NOT NULL"
                ' COUNT always returns one row, so the HasRows guard only keeps the default of 0
                ' if no row comes back. Each reader is closed before the next query is opened.
                drfx = SQLData.GetDataReader(sSQL)
                If drfx.HasRows Then
                    drfx.Read()
                    nCountIn = cBasics.nConvertToInteger(drfx.Item("CountIn"))
                End If
                drfx.Close()

                'Gesamtausgänge des Buchs
                sSQL = "SELECT COUNT (*) As CountOut FROM EVBEVIOWaHaPulverbuch20 " & _
                       "WHERE Buch = '" & sBuch & "' AND Ausgangsdatum IS NOT NULL"
                drfx = SQLData.GetDataReader(sSQL)
                If drfx.HasRows Then
                    drfx.Read()
                    nCountOut = cBasics.nConvertToInteger(drfx.Item("CountOut"))
                End If
                drfx.Close()

                'Eingänge aktueller Monat
                sSQL = "SELECT COUNT (*) As CountIn FROM EVBEVIOWaHaPulverbuch20 " & _
                       "WHERE Buch = '" & sBuch & "' AND Month(Eingangsdatum) = Month('" & dtHeute.ToString("yyyyMMdd") & "') " & _
                       "AND Year(Eingangsdatum) = Year('" & dtHeute.ToString("yyyyMMdd") & "')"
                ' Today's date goes into the SQL as a yyyyMMdd literal, a format SQL Server reads
                ' the same under any language setting. Its month and year are compared with those
                ' of the column, so entries with a NULL date are never counted.
                drfx = SQLData.GetDataReader(sSQL)
                If drfx.HasRows Then
                    drfx.Read()
                    nCountInThisMonth = cBasics.nConvertToInteger(drfx.Item("CountIn"))
                End If
                drfx.Close()

                'Ausgänge aktueller Monat
                sSQL = "SELECT COUNT (*) As CountOut FROM EVBEVIOWaHaPulverbuch20 " & _
                       "WHERE Buch = '" & sBuch & "' AND Month(Ausgangsdatum) = Month('" & dtHeute.ToString("yyyyMMdd") & "') " & _
                       "AND Year(Ausgangsdatum) = Year('" & dtHeute.ToString("yyyyMMdd") & "')"
                drfx = SQLData.GetDataReader(sSQL)
                If drfx.HasRows Then
                    drfx.Read()
                    nCountOutThisMonth = cBasics.nConvertToInteger(drfx.Item("CountOut"))
                End If
                drfx.Close()

                'Gesamtbestand
                sSQL = "SELECT COUNT (*) As CountAkt FROM EVBEVIOWaHaPulverbuch20 " & _
                       "WHERE Buch = '" & sBuch & "' AND Eingangsdatum IS NOT NULL AND Ausgangsdatum IS NULL"
                ' Current stock counts entries that were received and not yet issued. The
                ' carry-over in Pulverbuchuebernahme tests only for a missing Ausgangsdatum.
                drfx = SQLData.GetDataReader(sSQL)
                If drfx.HasRows Then
                    drfx.Read()
                    nCountTotalInStorage = cBasics.nConvertToInteger(drfx.Item("CountAkt"))
                End If
                drfx.Close()

                'Statistik anzeigen
                MessageBox.Show("Gesamteingänge in diesem Buch: " & CStr(nCountIn) & vbNewLine & _
                                "Gesamtausgänge in diesem Buch: " & CStr(nCountOut) & vbNewLine & vbNewLine & _
                                "Gesamteingänge in diesem Monat: " & CStr(nCountInThisMonth) & vbNewLine & _
                                "Gesamtausgänge in diesem Monat: " & CStr(nCountOutThisMonth) & vbNewLine & vbNewLine & _
                                "Pulvereinheiten insgesamt im Buch: " & CStr(nCountTotalInStorage), _
                                "Statistik", MessageBoxButtons.OK, MessageBoxIcon.Information)
                drfx.Close()
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.BarButtonItemStatistik_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' The connection is released whether the counting succeeded or not.
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Saves the Ueberlasser address shown on the form to the address store. Returns True even when
    ''' nothing is saved, and False only when an exception occurs.
    ''' </summary>
    Private Function EingangsadresseSpeichern() As Boolean
        Try
            Dim oAdresse As New clsAdresse
            Dim bSave As Boolean = False
            Dim nReturnValue As Integer = 0

            oAdresse.Anrede = cboUeberlasser_Anrede.Text
            oAdresse.Firmenname = txtUeberlasser_Firma.Text
            oAdresse.Vorname = txtUeberlasser_Vorname.Text
            oAdresse.Nachname = txtUeberlasser_Nachname.Text
            oAdresse.Geburtsort = txtUeberlasser_Geburtsort.Text
            ' An empty date editor leaves Geburtsdatum at whatever value clsAdresse holds by
            ' default.
            If Not dteUeberlasser_Geburtsdatum.EditValue Is Nothing Then
                oAdresse.Geburtsdatum = CDate(dteUeberlasser_Geburtsdatum.EditValue)
            End If
            oAdresse.Strasse = txtUeberlasser_Strasse.Text
            oAdresse.PLZ = txtUeberlasser_PLZ.Text
            oAdresse.Ort = txtUeberlasser_Ort.Text
            oAdresse.Land = txtUeberlasser_Land.Text

            ' The lookup uses only company, first name and last name. A negative result skips
            ' saving, 0 turns on the flag passed to SaveAdresse, and any other value becomes the
            ' address Id.
            nReturnValue = clsAdresspeicherung.GetAdressId(oAdresse.Firmenname, oAdresse.Vorname, oAdresse.Nachname)
            If nReturnValue > -1 Then
                If nReturnValue = 0 Then
                    bSave = True
                End If
                oAdresse.Id = nReturnValue
                If clsAdresspeicherung.SaveAdresse(oAdresse, bSave) = True Then
                    ' The confirmation appears only when SaveAdresse returns True; a False result
                    ' is not reported to the user.
                    MessageBox.Show("Die Adresse wurde gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.EingangsadresseSpeichern(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

End Class
