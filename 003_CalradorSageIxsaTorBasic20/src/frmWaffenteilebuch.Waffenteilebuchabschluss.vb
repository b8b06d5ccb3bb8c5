' Partial frmWaffenteilebuch form code for four jobs: copying the loaded weapon-part entry,
' remembering the last open weapon-parts book, closing a whole book into another one, and moving a
' single part into another book. Closing runs in two steps: Waffenteilebuchabschluss asks for the
' target book, then WTBuchuebernahme copies the rows inside one database transaction. For each
' copied row, SubWaffenteileuebernahme moves the linked part rows to the new book. All SQL goes
' through the shared SQLData.Command object, so every statement clears its parameter list before
' and after it runs. The "Eingebaut" book is blocked from copying and closing.
Imports DevExpress.XtraEditors.Controls
Imports Calrador.Common.Functions.cBasics
Imports DevExpress.XtraReports.UI

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Classlevel - Variablen"

#End Region

#Region "Datensatzkopieren"

    ''' <summary>
    ''' Shows at most one message or dialog and never sets a return value, so callers always get the
    ''' default False. Errors are reported in a message box instead of being thrown.
    ''' </summary>
    Private Function DatensatzKopieren() As Boolean

        Try

            ' The guards run in this order: a new record that is not saved yet, then no record
            ' loaded, then a record in the "Eingebaut" book. The first match shows its warning and
            ' ends the method.
            If _bNew Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor " _
                                & "Sie den Datensatz kopieren können!",
                                "Nicht gespeicherter Datensatz!",
                                MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf _oRow Is Nothing Then
                MessageBox.Show("Sie müssen erst einen Datensatz laden bevor Sie den Waffenteilebucheintrag drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf sConvertToString(lueBuch.EditValue) = "Eingebaut" Then
                MessageBox.Show("Bereits verbaute Waffenteile dürfen nicht kopiert werden!", "Gesperrtes Waffenteilebuch!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim oFormDatensatzKopieren As New frmDatensatzKopieren()
                ' The options dialog runs modally inside DatensatzKopieren(), and its result is
                ' read from the form afterwards.
                Dim oOptionenDatensatzKopieren As clsOptionenDatensatzKopieren = oFormDatensatzKopieren.DatensatzKopieren()
                ' A copy is made only when the dialog was confirmed and at least one copy was
                ' requested. An Anzahl of 0 or less does nothing.
                If oFormDatensatzKopieren.DialogResult = Windows.Forms.DialogResult.OK AndAlso oOptionenDatensatzKopieren.Anzahl > 0 Then
                    CopyEntry(oOptionenDatensatzKopieren)
                End If
            End If

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.DatensatzKopieren(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

#End Region

#Region "Letztes Waffenteilebuch"

    ''' <summary>
    ''' Stores the name of the currently selected book under settings key 54. GetOpenWTBuch reads
    ''' the same key back to restore the selection. Returns False only if storing throws.
    ''' </summary>
    Private Function SaveOpenWTBuch() As Boolean

        Try

            SetGrundlagen(54, sConvertToString(lueBuch.EditValue), "Item Index Letztes Waffenteilebuch", "")
            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetOpenWTBuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Converts the stored book name into a row index in _dtbWaffenteilebuecher. The result 0
    ''' covers three cases: no stored name, no matching row, or an error. These cases cannot be told
    ''' apart from a real match on the first row.
    ''' </summary>
    Private Function GetOpenWTBuch() As Integer

        Try
            Dim sLetztesBuch As String = sConvertToString(GetGrundlagen(54))
            Dim nOpenIndex As Integer = 0

            If sLetztesBuch <> String.Empty Then
                ' Single quotes are doubled for the DataTable filter syntax. For example, a stored
                ' name of O'X gives the filter Buch = 'O''X'.
                Dim drWTBuch As DataRow() = _dtbWaffenteilebuecher.Select("Buch = '" & sLetztesBuch.Replace("'", "''") & "'")
                If drWTBuch.Count > 0 Then
                    ' Only the first match is used if several rows share the same Buch value.
                    nOpenIndex = _dtbWaffenteilebuecher.Rows.IndexOf(drWTBuch(0))
                End If
            End If

            Return nOpenIndex

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetOpenWTBuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        End Try

    End Function

#End Region

#Region "Waffenteilebuchabschluss"

    ''' <summary>
    ''' Returns no value, so the result is always the default False. On a successful transfer it
    ''' closes this form. If the dialog is cancelled, nothing happens.
    ''' </summary>
    Private Function Waffenteilebuchabschluss() As Boolean

        Try
            Dim sAltesBuch As String = sConvertToString(lueBuch.EditValue)
            Dim sNeuesBuch As String = String.Empty
            Dim oFrmWaffenteilebuchabschluss As New frmWaffenteilebuchabschluss()


            ' The book of installed parts is never closed. The check compares against the selected
            ' book name text.
            If sAltesBuch = "Eingebaut" Then
                MessageBox.Show("Das Waffenteilebuch der eingebauten Waffenteile darf nicht abgeschlossen werden!", "Gesperrtes Waffenteilebuch!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' The dialog runs modally and returns the chosen target book name. A cancel is
                ' detected only through DialogResult.
                sNeuesBuch = oFrmWaffenteilebuchabschluss.Waffenteilebuchabschluss(sAltesBuch)
                If (oFrmWaffenteilebuchabschluss.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' An OK with an empty name is treated as an invalid selection, not as a
                    ' cancel.
                    If sNeuesBuch <> String.Empty Then
                        If (WTBuchuebernahme(sAltesBuch, sNeuesBuch)) Then
                            MessageBox.Show("Waffenteilebuch '" & sAltesBuch & "' wurde erfolgreich " _
                                                & "in Waffenbuch '" & sNeuesBuch _
                                                & "' übernommen!", "Übernahme erfolgreich durchgeführt!",
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)

                            ' The form closes only after a committed transfer, because
                            ' WTBuchuebernahme returns True only when its transaction committed.
                            Me.Close()

                        Else
                            MessageBox.Show("Fehler bei der Übernahme des Waffenteilebuchs!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        MessageBox.Show("Kein gültiges Waffenteilebuch zur Übernahme ausgewählt!", "Ungültige Auswahl/Eingabe!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If

                End If
            End If
            oFrmWaffenteilebuchabschluss = Nothing

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.Waffenteilebuchabschluss(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


    ''' <summary>
    ''' Copies every row of the old book that has no Ausgangsdatum into table EVBEVIOWaHaWTBuch
    ''' under the new book name. It renumbers the copied rows, moves their linked parts, and marks
    ''' the old book as closed in EVBEVIOWaHaBuecher. All of this happens in one transaction that
    ''' commits only when the whole run succeeded. Rows come from _atbWTBuch.Table, so the result
    ''' depends on what is currently loaded in that table.
    ''' </summary>
    Private Function WTBuchuebernahme(ByVal psWaffenteilebuchAlt As String, ByVal psWaffenteilebuchNeu As String) As Boolean

        Dim oRow As DataRow
        Dim sSQL As String = String.Empty
        Dim bReturn As Boolean = False
        ' New entry numbers start at 1 and only increase for rows that are actually copied. For
        ' example, old Ids 4, 7 and 9, where 7 already has an Ausgangsdatum, become new Ids 1 and
        ' 2 for old 4 and 9.
        Dim nCounter As Integer = 1
        ' Captured once, so every protocol text written in this run carries the same timestamp.
        Dim dNow As DateTime = DateTime.Now
        Dim sProtokoll As String
        ' Tells the Finally block whether a transaction exists that must be committed or rolled
        ' back. It stays False if connecting failed.
        Dim bTransaktion As Boolean = False

        Try
            If bSQLConnect() Then
                ' The transaction is also attached to the shared command, so the later UPDATE
                ' statements and SubWaffenteileuebernahme run inside it.
                SQLData.Transaction = SQLData.Connection.BeginTransaction()
                bTransaktion = True
                SQLData.Command.Transaction = SQLData.Transaction

                ' The condition 1 = 2 returns no rows. The query only supplies an empty table with
                ' the column schema, which the new rows are added to and then inserted from.
                sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE 1 = 2 "

                Dim atbWaffenteilebuch As tSQLData_AdapterTableBuilder = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")
                If (atbWaffenteilebuch IsNot Nothing) Then

                    ' Iterates the in-memory rows of the currently loaded book, not a fresh
                    ' database read.
                    For Each oRow In _atbWTBuch.Table.Rows
                        'Nur Waffenteile einbuchen, die noch nicht ausgebucht wurden
                        If oRow.Item("Ausgangsdatum") Is DBNull.Value Then
                            Dim oRowWTBuch As DataRow = atbWaffenteilebuch.Table.NewRow()

                            ' The copied entry belongs to the new book but is not attached to any
                            ' weapon book. That is why WaBuch is empty and LfdNr is 0.
                            oRowWTBuch.Item("WTBuch") = psWaffenteilebuchNeu
                            oRowWTBuch.Item("Id") = nCounter
                            oRowWTBuch.Item("WaBuch") = String.Empty
                            oRowWTBuch.Item("LfdNr") = 0
                            oRowWTBuch.Item("Bezeichnung") = oRow.Item("Bezeichnung")
                            oRowWTBuch.Item("Seriennummer") = oRow.Item("Seriennummer")
                            oRowWTBuch.Item("NWRWaffenteilID") = oRow.Item("NWRWaffenteilID")
                            oRowWTBuch.Item("NWRWesentlichesWaffenteilCode") = oRow.Item("NWRWesentlichesWaffenteilCode")
                            oRowWTBuch.Item("NWRWesentlichesWaffenteil") = oRow.Item("NWRWesentlichesWaffenteil")
                            oRowWTBuch.Item("NWRWesentlichesWaffenteilVersion") = oRow.Item("NWRWesentlichesWaffenteilVersion")
                            oRowWTBuch.Item("NWRHerstellerbezeichnungCode") = oRow.Item("NWRHerstellerbezeichnungCode")
                            oRowWTBuch.Item("NWRHerstellerbezeichnung") = oRow.Item("NWRHerstellerbezeichnung")
                            oRowWTBuch.Item("NWRHerstellerbezeichnungVersion") = oRow.Item("NWRHerstellerbezeichnungVersion")
                            oRowWTBuch.Item("NWRHerstellerbezeichnungText") = oRow.Item("NWRHerstellerbezeichnungText")
                            oRowWTBuch.Item("NWRModellbezeichnung") = oRow.Item("NWRModellbezeichnung")
                            oRowWTBuch.Item("NWRKaliber1Code") = oRow.Item("NWRKaliber1Code")
                            oRowWTBuch.Item("NWRKaliber1") = oRow.Item("NWRKaliber1")
                            oRowWTBuch.Item("NWRKaliber1Version") = oRow.Item("NWRKaliber1Version")
                            oRowWTBuch.Item("NWRKaliber2Code") = oRow.Item("NWRKaliber2Code")
                            oRowWTBuch.Item("NWRKaliber2") = oRow.Item("NWRKaliber2")
                            oRowWTBuch.Item("NWRKaliber2Version") = oRow.Item("NWRKaliber2Version")
                            oRowWTBuch.Item("NWRKaliber3Code") = oRow.Item("NWRKaliber3Code")
                            oRowWTBuch.Item("NWRKaliber3") = oRow.Item("NWRKaliber3")
                            oRowWTBuch.Item("NWRKaliber3Version") = oRow.Item("NWRKaliber3Version")
                            oRowWTBuch.Item("NWRKaliber4Code") = oRow.Item("NWRKaliber4Code")
                            oRowWTBuch.Item("NWRKaliber4") = oRow.Item("NWRKaliber4")
                            oRowWTBuch.Item("NWRKaliber4Version") = oRow.Item("NWRKaliber4Version")
                            oRowWTBuch.Item("NWRwaffentechnischeAusfuehrungCode") = oRow.Item("NWRwaffentechnischeAusfuehrungCode")
                            oRowWTBuch.Item("NWRwaffentechnischeAusfuehrung") = oRow.Item("NWRwaffentechnischeAusfuehrung")
                            oRowWTBuch.Item("NWRwaffentechnischeAusfuehrungVersion") = oRow.Item("NWRwaffentechnischeAusfuehrungVersion")
                            oRowWTBuch.Item("NWRwaffentypFeingliederungCode") = oRow.Item("NWRwaffentypFeingliederungCode")
                            oRowWTBuch.Item("NWRwaffentypFeingliederung") = oRow.Item("NWRwaffentypFeingliederung")
                            oRowWTBuch.Item("NWRwaffentypFeingliederungVersion") = oRow.Item("NWRwaffentypFeingliederungVersion")
                            oRowWTBuch.Item("NWRwaffentypAnlage1Code") = oRow.Item("NWRwaffentypAnlage1Code")
                            oRowWTBuch.Item("NWRwaffentypAnlage1") = oRow.Item("NWRwaffentypAnlage1")
                            oRowWTBuch.Item("NWRwaffentypAnlage1Version") = oRow.Item("NWRwaffentypAnlage1Version")
                            oRowWTBuch.Item("NWRwaffentypkategorieCode") = oRow.Item("NWRwaffentypkategorieCode")
                            oRowWTBuch.Item("NWRwaffentypkategorie") = oRow.Item("NWRwaffentypkategorie")
                            oRowWTBuch.Item("NWRwaffentypkategorieVersion") = oRow.Item("NWRwaffentypkategorieVersion")
                            oRowWTBuch.Item("NWRImportJahr") = oRow.Item("NWRImportJahr")
                            oRowWTBuch.Item("NWRHerstellungsJahr") = oRow.Item("NWRHerstellungsJahr")
                            oRowWTBuch.Item("Bemerkung") = oRow.Item("Bemerkung")
                            oRowWTBuch.Item("Meldebehoerde") = oRow.Item("Meldebehoerde")
                            oRowWTBuch.Item("ErstelltAm") = oRow.Item("ErstelltAm")
                            oRowWTBuch.Item("GeaendertAm") = oRow.Item("GeaendertAm")

                            oRowWTBuch.Item("Eingangsdatum") = oRow.Item("Eingangsdatum")
                            oRowWTBuch.Item("Eingangsbemerkung") = oRow.Item("Eingangsbemerkung")
                            oRowWTBuch.Item("Ueberlasser_Anrede") = oRow.Item("Ueberlasser_Anrede")
                            oRowWTBuch.Item("Ueberlasser_Firma") = oRow.Item("Ueberlasser_Firma")
                            oRowWTBuch.Item("Ueberlasser_Vorname") = oRow.Item("Ueberlasser_Vorname")
                            oRowWTBuch.Item("Ueberlasser_Nachname") = oRow.Item("Ueberlasser_Nachname")
                            oRowWTBuch.Item("Ueberlasser_Geburtsort") = oRow.Item("Ueberlasser_Geburtsort")
                            oRowWTBuch.Item("Ueberlasser_Geburtsdatum") = oRow.Item("Ueberlasser_Geburtsdatum")
                            oRowWTBuch.Item("Ueberlasser_Strasse") = oRow.Item("Ueberlasser_Strasse")
                            oRowWTBuch.Item("Ueberlasser_Postfach") = oRow.Item("Ueberlasser_Postfach")
                            oRowWTBuch.Item("Ueberlasser_PLZ") = oRow.Item("Ueberlasser_PLZ")
                            oRowWTBuch.Item("Ueberlasser_Ort") = oRow.Item("Ueberlasser_Ort")
                            oRowWTBuch.Item("Ueberlasser_Land") = oRow.Item("Ueberlasser_Land")
                            oRowWTBuch.Item("Ueberlasser_NWRStaatCode") = oRow.Item("Ueberlasser_NWRStaatCode")
                            oRowWTBuch.Item("Ueberlasser_NWRStaat") = oRow.Item("Ueberlasser_NWRStaat")
                            oRowWTBuch.Item("Ueberlasser_NWRStaatCodeVersion") = oRow.Item("Ueberlasser_NWRStaatCodeVersion")
                            oRowWTBuch.Item("Ueberlasser_NWRPersonID") = oRow.Item("Ueberlasser_NWRPersonID")
                            oRowWTBuch.Item("Ueberlasser_NWRErlaubnisID") = oRow.Item("Ueberlasser_NWRErlaubnisID")

                            oRowWTBuch.Item("Ueberlasser_NWRInBesitz") = oRow.Item("Ueberlasser_NWRInBesitz")

                            ' Always DBNull here, because only rows without an Ausgangsdatum reach
                            ' this point.
                            oRowWTBuch.Item("Ausgangsdatum") = oRow.Item("Ausgangsdatum")
                            oRowWTBuch.Item("Ausgangsbemerkung") = oRow.Item("Ausgangsbemerkung")
                            oRowWTBuch.Item("Erwerber_Anrede") = oRow.Item("Erwerber_Anrede")
                            oRowWTBuch.Item("Erwerber_Firma") = oRow.Item("Erwerber_Firma")
                            oRowWTBuch.Item("Erwerber_Vorname") = oRow.Item("Erwerber_Vorname")
                            oRowWTBuch.Item("Erwerber_Nachname") = oRow.Item("Erwerber_Nachname")
                            oRowWTBuch.Item("Erwerber_Geburtsort") = oRow.Item("Erwerber_Geburtsort")
                            oRowWTBuch.Item("Erwerber_Geburtsdatum") = oRow.Item("Erwerber_Geburtsdatum")
                            oRowWTBuch.Item("Erwerber_Strasse") = oRow.Item("Erwerber_Strasse")
                            oRowWTBuch.Item("Erwerber_Postfach") = oRow.Item("Erwerber_Postfach")
                            oRowWTBuch.Item("Erwerber_PLZ") = oRow.Item("Erwerber_PLZ")
                            oRowWTBuch.Item("Erwerber_Ort") = oRow.Item("Erwerber_Ort")
                            oRowWTBuch.Item("Erwerber_Land") = oRow.Item("Erwerber_Land")
                            oRowWTBuch.Item("Erwerber_NWRStaatCode") = oRow.Item("Erwerber_NWRStaatCode")
                            oRowWTBuch.Item("Erwerber_NWRStaat") = oRow.Item("Erwerber_NWRStaat")
                            oRowWTBuch.Item("Erwerber_NWRStaatCodeVersion") = oRow.Item("Erwerber_NWRStaatCodeVersion")

                            oRowWTBuch.Item("Erwerber_EWB") = oRow.Item("Erwerber_EWB")
                            oRowWTBuch.Item("Erwerber_EWB_Nummer") = oRow.Item("Erwerber_EWB_Nummer")
                            oRowWTBuch.Item("Erwerber_EWB_LfdNr") = oRow.Item("Erwerber_EWB_LfdNr")
                            oRowWTBuch.Item("Erwerber_EWB_GueltigVon") = oRow.Item("Erwerber_EWB_GueltigVon")
                            oRowWTBuch.Item("Erwerber_EWB_GueltigBis") = oRow.Item("Erwerber_EWB_GueltigBis")
                            oRowWTBuch.Item("Erwerber_EWB_Ausstellungsbehoerde") = oRow.Item("Erwerber_EWB_Ausstellungsbehoerde")
                            oRowWTBuch.Item("Erwerber_EWB_Ausstellungsdatum") = oRow.Item("Erwerber_EWB_Ausstellungsdatum")

                            oRowWTBuch.Item("Erwerber_NWRPersonID") = oRow.Item("Erwerber_NWRPersonID")
                            oRowWTBuch.Item("Erwerber_NWRErlaubnisID") = oRow.Item("Erwerber_NWRErlaubnisID")

                            ' Appends to the existing protocol text a block with the run timestamp
                            ' (format dd.MM.yyyy HH:mm:ss), the old book name and the old entry
                            ' Id. The block ends with _sProtokollSeparator. A DBNull protocol
                            ' becomes an empty string first.
                            sProtokoll = sConvertToString(oRow.Item("Protokoll")) & "Protokoll vom: " & dNow.ToString("dd.MM.yyyy HH:mm:ss") _
                                            & vbCrLf & "Waffenteilebucheintrag aus Buch '" & psWaffenteilebuchAlt & "' übernommen! Eintrag: " _
                                            & sConvertToString(oRow.Item("Id")) & vbCrLf _
                                            & _sProtokollSeparator & vbCrLf
                            oRowWTBuch.Item("Protokoll") = sProtokoll

                            oRowWTBuch.Item("NWRLetzteMeldungID") = oRow.Item("NWRLetzteMeldungID")

                            'Umbuchung in EVBEVIOWaHaWTBuch
                            If Not SubWaffenteileuebernahme(psWaffenteilebuchAlt, nConvertToInteger(oRow.Item("Id")), psWaffenteilebuchNeu, nCounter) Then
                                ' The linked parts are moved before the row is added. The
                                ' exception then jumps to the Catch block, and the Finally block
                                ' rolls back everything done so far.
                                Throw New Exception("Fehler bei der Umbuchung der verknüpften Waffenteile!")
                            End If

                            ' nCounter advances only after a successful copy, so the new Ids stay
                            ' gapless in copy order.
                            atbWaffenteilebuch.Table.Rows.Add(oRowWTBuch)
                            nCounter += 1
                        End If
                    Next

                    ' Inserts all collected rows in one call, inside the open transaction.
                    SQLData.UpdateAdapterTableBuilderInTransaction(atbWaffenteilebuch)


                    ' Sätze in dem Buch auf abgeschlossen = 1 setzen
                    sSQL = "UPDATE EVBEVIOWaHaBuecher SET Abgeschlossen = 1 " _
                            & "WHERE Buchart = 'Waffenteilebuch' " _
                            & "AND Buch = @Buch"
                    ' Runs after the insert on the same command and transaction, so the book is
                    ' only marked closed together with a complete copy.
                    SQLData.Command.CommandText = sSQL
                    SQLData.Command.Parameters.Clear()
                    AddSQLParameter("@Buch", psWaffenteilebuchAlt)
                    SQLData.Command.ExecuteNonQuery()
                    SQLData.Command.Parameters.Clear()

                    ' This is the only place bReturn becomes True. The Finally block uses it to
                    ' decide between commit and rollback.
                    bReturn = True
                Else
                    ' The SQL text of the failed query is added to the message for diagnosis.
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWTBuch'!" & vbCrLf _
                                        & vbCrLf & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch OEx As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.WTBuchuebernahme(): " & OEx.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The user has already seen the error here. The caller then shows its own general
            ' failure message.
            bReturn = False
        Finally
            ' Commit happens only when every step got as far as bReturn = True. Any exception
            ' after the transaction started leads to a rollback. The connection is closed in both cases.
            If bTransaktion Then
                If bReturn Then
                    SQLData.Transaction.Commit()
                Else
                    SQLData.Transaction.Rollback()
                End If
            End If
            bSQLDisconnect()
        End Try

        ' Returned only after the Finally block has committed or rolled back and disconnected.
        Return bReturn

    End Function

    ''' <summary>
    ''' Moves part rows from the old book and entry number to the new book and entry number. Rows
    ''' are matched on WaBuch and LfdNr. It opens a connection only if none is open and closes only
    ''' a connection it opened itself. When called from WTBuchuebernahme, it therefore reuses the
    ''' open connection and the command that carries the transaction.
    ''' </summary>
    Private Function SubWaffenteileuebernahme(ByVal sBuchAlt As String, ByVal nLfdNrAlt As Integer, _
                                         ByVal sBuchNeu As String, ByVal nLfdNrNeu As Integer) As Boolean

        Dim bDisconnect As Boolean = False
        Dim sSQL As String

        Try

            ' This check leaves the caller's connection and transaction untouched.
            If Not SQLData.IsConnected Then
                bDisconnect = True
                bSQLConnect()
            End If


            ' Zero matching rows is not an error. The statement simply affects nothing and the
            ' method still returns True.
            sSQL = "Update EVBEVIOWaHaWTBuch Set WaBuch = @BuchNeu, LfdNr = @LfdNrNeu" _
                   & " WHERE WaBuch = @BuchAlt AND LfdNr = @LfdNrAlt"
            SQLData.Command.CommandText = sSQL
            SQLData.Command.Parameters.Clear()
            AddSQLParameter("@BuchNeu", sBuchNeu)
            AddSQLParameter("@LfdNrNeu", nLfdNrNeu)
            AddSQLParameter("@BuchAlt", sBuchAlt)
            AddSQLParameter("@LfdNrAlt", nLfdNrAlt)
            SQLData.Command.ExecuteNonQuery()
            ' Clearing here stops these four parameters from leaking into the next statement on
            ' the shared command.
            SQLData.Command.Parameters.Clear()

            Return True

        Catch oEx As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.SubWaffenteileuebernahme(): " & oEx.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            If bDisconnect Then
                bSQLDisconnect()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Builds the parameter through the command's own factory, so it matches whatever provider
    ''' SQLData uses. The name must match a placeholder in the current CommandText. Callers clear
    ''' the parameter list themselves.
    ''' </summary>
    Private Sub AddSQLParameter(ByVal sName As String, ByVal oValue As Object)

        Dim oParameter As IDbDataParameter = SQLData.Command.CreateParameter()
        oParameter.ParameterName = sName
        oParameter.Value = oValue
        SQLData.Command.Parameters.Add(oParameter)

    End Sub



    ''' <summary>
    ''' Same flow as Waffenteilebuchabschluss, but for a single part. The target is chosen in
    ''' frmWaffenteilebuchuebernahme and the move is done by EinzelWaffenteilebuchuebernahme. Unlike
    ''' the close, it does not reject the "Eingebaut" book and does not close this form.
    ''' </summary>
    Private Function WTBuchuebernahmeEinzeln() As Boolean

        Try

            Dim sAltesBuch As String = sConvertToString(lueBuch.EditValue)
            Dim sNeuesBuch As String = String.Empty
            Dim oFrmWaffenteilebuchuebernahme As New frmWaffenteilebuchuebernahme()

            ' A cancelled dialog falls through with no message.
            sNeuesBuch = oFrmWaffenteilebuchuebernahme.Waffenteilebuchuebernahme(sAltesBuch)
            If (oFrmWaffenteilebuchuebernahme.DialogResult = Windows.Forms.DialogResult.OK) Then
                If sNeuesBuch <> String.Empty Then
                    If EinzelWaffenteilebuchuebernahme(sAltesBuch, sNeuesBuch) Then
                        MessageBox.Show("Das Waffenteil wurde erfolgreich " _
                                            & "in Waffenteilebuch '" & sNeuesBuch _
                                            & "' übernommen!", "Übernahme erfolgreich durchgeführt!",
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Else
                        MessageBox.Show("Fehler bei der Übernahme des Waffenteils!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("Kein gültiges Waffenteilebuch zur Übernahme ausgewählt!", "Ungültige Auswahl/Eingabe!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.WTBuchuebernahmeEinzeln(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' False is returned explicitly only on an exception. The normal path ends with the
            ' default False.
            Return False
        End Try
    End Function

#End Region

End Class
