' Moves weapon-book entries into another book and fills or saves the transferor and acquirer
' address data of the open entry. The bulk transfer copies every open entry of _atbWaffenbuch into
' the target book inside one transaction, then marks the old book as closed; the single transfer
' moves only _oRow to the next free number. Both call Waffenteilebuchuebernahme to move the
' matching parts-book rows. All database work shares clsFunctions.SQLData and its single Command,
' so each step clears that command's parameters and SetSqlParameter adds to them. The address
' methods copy dialog results into the form's controls, and the save methods read those controls
' back into clsAdresse and clsBerechtigung objects.
Imports DevExpress.XtraEditors.Controls
Imports System.Runtime.InteropServices
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports Calrador.Shared.Crypt
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.Basic20.tTastatur

Partial Friend Class frmWaffenbuch
    Inherits XtraForm

#Region "Eigene Subs und Funktionen"

#Region "Waffenbuchübernahme"
    ' Funktionalität zur Übernahme eines Waffenbuches in ein anderes Buch
    ' --------------------------------------------------------------------
    Private Function Waffenbuchuebernahme(psWaffenbuchAlt As String, psWaffenbuchNeu As String) As Boolean
        ' Copies each open entry into psWaffenbuchNeu under new running numbers starting at 1,
        ' moves each entry's parts along, then closes psWaffenbuchAlt. Returns True only when
        ' every step succeeded and the transaction was committed in the Finally block; any error
        ' shows a message and returns False. The rows are taken from _atbWaffenbuch without any
        ' filter on psWaffenbuchAlt, so that table must already hold the old book's entries.
        Dim strSQL As String = String.Empty
        Dim bReturn As Boolean = False
        Dim Waffenbuchentrag As DataRow
        Dim WaffenbuchNeuEintrag As DataRow
        ' Read once, so every copied entry gets the same GeaendertAm value and the same timestamp
        ' in its protocol text.
        Dim dtDate As Date = Date.Now
        ' Set only after BeginTransaction succeeded, so the Finally block commits or rolls back
        ' only a transaction that really exists.
        Dim bTransaktion As Boolean = False

        Try
            If clsFunctions.bSQLConnect Then

                ' The transaction is placed on the shared Command as well. Every statement run
                ' through that command, including the parts update in Waffenteilebuchuebernahme
                ' and the close-book update below, therefore belongs to this one transaction.
                clsFunctions.SQLData.Transaction = clsFunctions.SQLData.Connection.BeginTransaction
                bTransaktion = True
                clsFunctions.SQLData.Command.Transaction = clsFunctions.SQLData.Transaction

                ' The condition is never true, so the builder's table gets the columns of
                ' EVBEVIOWaHaWaffenbuch but no rows. Every row added in the loop is therefore a
                ' new row that the later update inserts.
                strSQL = "SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE 1 = 2 "

                Dim tabWaffenbuchNeu As tSQLData_AdapterTableBuilder = clsFunctions.SQLData.GetAdapterTableBuilder(strSQL, "EVBEVIOWaHaWaffenbuch")

                ' A missing builder is turned into an exception so the Catch reports it and the
                ' Finally rolls back.
                If Not tabWaffenbuchNeu Is Nothing Then

                    ' Numbering in the new book is dense and counts only copied entries. Example:
                    ' old entries 1 (already booked out), 2 and 3 become new entries 1 and 2.
                    Dim LfdNrNeu As Integer = 1

                    ' Closed entries are skipped, so they stay only in the old book, which is then
                    ' closed.
                    For Each Waffenbuchentrag In _atbWaffenbuch.Table.Rows

                        ' Nur Dateneinträge berücksichtigen, wenn noch kein Ausgangsdatum eingetragen ist, Waffe also noch nicht ausgebucht wurde!
                        ' ---------------------------------------------------------------------------------------------------------------------------
                        If Waffenbuchentrag("Ausgangsdatum") Is DBNull.Value Then

                            ' The row is filled here but added to the table only after its parts
                            ' have been moved without error.
                            WaffenbuchNeuEintrag = tabWaffenbuchNeu.Table.NewRow
                            ' Only Buch, LfdNr, GeaendertAm and Protokoll get new values; every
                            ' other column is copied as it stands.
                            WaffenbuchNeuEintrag("Buch") = psWaffenbuchNeu
                            WaffenbuchNeuEintrag("LfdNr") = LfdNrNeu
                            WaffenbuchNeuEintrag("Waffenbezeichnung") = Waffenbuchentrag("Waffenbezeichnung")
                            WaffenbuchNeuEintrag("Waffennummer") = Waffenbuchentrag("Waffennummer")
                            WaffenbuchNeuEintrag("Waffenart") = Waffenbuchentrag("Waffenart")
                            WaffenbuchNeuEintrag("Waffenhersteller") = Waffenbuchentrag("Waffenhersteller")
                            WaffenbuchNeuEintrag("Waffenfabrikat") = Waffenbuchentrag("Waffenfabrikat")
                            WaffenbuchNeuEintrag("Waffenkaliber") = Waffenbuchentrag("Waffenkaliber")
                            WaffenbuchNeuEintrag("Zustand") = Waffenbuchentrag("Zustand")
                            WaffenbuchNeuEintrag("Kategorie") = Waffenbuchentrag("Kategorie")
                            WaffenbuchNeuEintrag("DifferenzbestKz") = Waffenbuchentrag("DifferenzbestKz")
                            WaffenbuchNeuEintrag("Waffenzusaetze") = Waffenbuchentrag("Waffenzusaetze")
                            WaffenbuchNeuEintrag("Waffenbemerkung") = Waffenbuchentrag("Waffenbemerkung")
                            WaffenbuchNeuEintrag("Eingangsdatum") = Waffenbuchentrag("Eingangsdatum")
                            WaffenbuchNeuEintrag("Eingangsbemerkung") = Waffenbuchentrag("Eingangsbemerkung")
                            ' Because of the filter above, this copy always writes DBNull.
                            WaffenbuchNeuEintrag("Ausgangsdatum") = Waffenbuchentrag("Ausgangsdatum")
                            WaffenbuchNeuEintrag("Ausgangsbemerkung") = Waffenbuchentrag("Ausgangsbemerkung")
                            WaffenbuchNeuEintrag("Ueberlasser_Anrede") = Waffenbuchentrag("Ueberlasser_Anrede")
                            WaffenbuchNeuEintrag("Ueberlasser_Firma") = Waffenbuchentrag("Ueberlasser_Firma")
                            WaffenbuchNeuEintrag("Ueberlasser_Nachname") = Waffenbuchentrag("Ueberlasser_Nachname")
                            WaffenbuchNeuEintrag("Ueberlasser_Vorname") = Waffenbuchentrag("Ueberlasser_Vorname")
                            WaffenbuchNeuEintrag("Ueberlasser_Geburtsdatum") = Waffenbuchentrag("Ueberlasser_Geburtsdatum")
                            WaffenbuchNeuEintrag("Ueberlasser_Postfach") = Waffenbuchentrag("Ueberlasser_Postfach")
                            WaffenbuchNeuEintrag("Ueberlasser_Strasse") = Waffenbuchentrag("Ueberlasser_Strasse")
                            WaffenbuchNeuEintrag("Ueberlasser_PLZ") = Waffenbuchentrag("Ueberlasser_PLZ")
                            WaffenbuchNeuEintrag("Ueberlasser_Ort") = Waffenbuchentrag("Ueberlasser_Ort")
                            WaffenbuchNeuEintrag("Ueberlasser_Land") = Waffenbuchentrag("Ueberlasser_Land")
                            WaffenbuchNeuEintrag("Ueberlasser_NWRStaatCode") = Waffenbuchentrag("Ueberlasser_NWRStaatCode")
                            WaffenbuchNeuEintrag("Ueberlasser_NWRStaat") = Waffenbuchentrag("Ueberlasser_NWRStaat")
                            WaffenbuchNeuEintrag("Ueberlasser_NWRStaatCodeVersion") = Waffenbuchentrag("Ueberlasser_NWRStaatCodeVersion")
                            WaffenbuchNeuEintrag("Ueberlasser_EWB") = Waffenbuchentrag("Ueberlasser_EWB")
                            WaffenbuchNeuEintrag("Ueberlasser_EWB_Nummer") = Waffenbuchentrag("Ueberlasser_EWB_Nummer")
                            WaffenbuchNeuEintrag("Ueberlasser_EWB_GueltigVon") = Waffenbuchentrag("Ueberlasser_EWB_GueltigVon")
                            WaffenbuchNeuEintrag("Ueberlasser_EWB_GueltigBis") = Waffenbuchentrag("Ueberlasser_EWB_GueltigBis")
                            WaffenbuchNeuEintrag("Ueberlasser_EWB_Ausstellungsbehoerde") = Waffenbuchentrag("Ueberlasser_EWB_Ausstellungsbehoerde")
                            WaffenbuchNeuEintrag("Ueberlasser_EWB_Ausstellungsdatum") = Waffenbuchentrag("Ueberlasser_EWB_Ausstellungsdatum")
                            WaffenbuchNeuEintrag("Ueberlasser_EWB_LfdNr") = Waffenbuchentrag("Ueberlasser_EWB_LfdNr")
                            WaffenbuchNeuEintrag("Ueberlasser_NWRPersonID") = Waffenbuchentrag("Ueberlasser_NWRPersonID")
                            WaffenbuchNeuEintrag("Ueberlasser_NWRErlaubnisID") = Waffenbuchentrag("Ueberlasser_NWRErlaubnisID")
                            WaffenbuchNeuEintrag("Ueberlasser_NWRInBesitz") = Waffenbuchentrag("Ueberlasser_NWRInBesitz")
                            WaffenbuchNeuEintrag("Erwerber_Anrede") = Waffenbuchentrag("Erwerber_Anrede")
                            WaffenbuchNeuEintrag("Erwerber_Firma") = Waffenbuchentrag("Erwerber_Firma")
                            WaffenbuchNeuEintrag("Erwerber_Nachname") = Waffenbuchentrag("Erwerber_Nachname")
                            WaffenbuchNeuEintrag("Erwerber_Vorname") = Waffenbuchentrag("Erwerber_Vorname")
                            WaffenbuchNeuEintrag("Erwerber_Geburtsdatum") = Waffenbuchentrag("Erwerber_Geburtsdatum")
                            WaffenbuchNeuEintrag("Erwerber_Postfach") = Waffenbuchentrag("Erwerber_Postfach")
                            WaffenbuchNeuEintrag("Erwerber_Strasse") = Waffenbuchentrag("Erwerber_Strasse")
                            WaffenbuchNeuEintrag("Erwerber_PLZ") = Waffenbuchentrag("Erwerber_PLZ")
                            WaffenbuchNeuEintrag("Erwerber_Ort") = Waffenbuchentrag("Erwerber_Ort")
                            WaffenbuchNeuEintrag("Erwerber_Land") = Waffenbuchentrag("Erwerber_Land")
                            WaffenbuchNeuEintrag("Erwerber_NWRStaatCode") = Waffenbuchentrag("Erwerber_NWRStaatCode")
                            WaffenbuchNeuEintrag("Erwerber_NWRStaat") = Waffenbuchentrag("Erwerber_NWRStaat")
                            WaffenbuchNeuEintrag("Erwerber_NWRStaatCodeVersion") = Waffenbuchentrag("Erwerber_NWRStaatCodeVersion")
                            WaffenbuchNeuEintrag("Erwerber_EWB") = Waffenbuchentrag("Erwerber_EWB")
                            WaffenbuchNeuEintrag("Erwerber_EWB_Nummer") = Waffenbuchentrag("Erwerber_EWB_Nummer")
                            WaffenbuchNeuEintrag("Erwerber_EWB_GueltigVon") = Waffenbuchentrag("Erwerber_EWB_GueltigVon")
                            WaffenbuchNeuEintrag("Erwerber_EWB_GueltigBis") = Waffenbuchentrag("Erwerber_EWB_GueltigBis")
                            WaffenbuchNeuEintrag("Erwerber_EWB_Ausstellungsbehoerde") = Waffenbuchentrag("Erwerber_EWB_Ausstellungsbehoerde")
                            WaffenbuchNeuEintrag("Erwerber_EWB_Ausstellungsdatum") = Waffenbuchentrag("Erwerber_EWB_Ausstellungsdatum")
                            WaffenbuchNeuEintrag("Erwerber_EWB_LfdNr") = Waffenbuchentrag("Erwerber_EWB_LfdNr")
                            WaffenbuchNeuEintrag("Erwerber_NWRPersonID") = Waffenbuchentrag("Erwerber_NWRPersonID")
                            WaffenbuchNeuEintrag("Erwerber_NWRErlaubnisID") = Waffenbuchentrag("Erwerber_NWRErlaubnisID")
                            WaffenbuchNeuEintrag("Beschossen") = Waffenbuchentrag("Beschossen")
                            WaffenbuchNeuEintrag("Beschussamt") = Waffenbuchentrag("Beschussamt")
                            WaffenbuchNeuEintrag("Beschussdatum") = Waffenbuchentrag("Beschussdatum")
                            WaffenbuchNeuEintrag("Meldebehoerde") = Waffenbuchentrag("Meldebehoerde")
                            ' ErstelltAm keeps the original creation time, and GeaendertAm records
                            ' the time of the transfer.
                            WaffenbuchNeuEintrag("ErstelltAm") = Waffenbuchentrag("ErstelltAm")
                            WaffenbuchNeuEintrag("GeaendertAm") = dtDate
                            ' Appends a block to the existing protocol. Example: an entry 7 moved
                            ' from book 'A' gains "Protokoll vom: <dd.MM.yyyy HH:mm:ss>", a line
                            ' "Waffenbucheintrag aus Buch 'A' übernommen! Eintrag: 7", and then
                            ' _sProtokollSeparator, each ending with a new line.
                            WaffenbuchNeuEintrag("Protokoll") = cBasics.sConvertToString(Waffenbuchentrag("Protokoll")) &
                                                        "Protokoll vom: " & dtDate.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine &
                                                        "Waffenbucheintrag aus Buch '" & psWaffenbuchAlt & "' übernommen! " &
                                                        "Eintrag: " & cBasics.sConvertToString(Waffenbuchentrag("LfdNr")) & vbNewLine &
                                                        _sProtokollSeparator & vbNewLine
                            ' The NWR identifiers and catalog codes, with their versions, are
                            ' copied unchanged, so the moved entry keeps its register references.
                            WaffenbuchNeuEintrag("NWRWaffeID") = Waffenbuchentrag("NWRWaffeID")
                            WaffenbuchNeuEintrag("NWRHerstellerbezeichnungCode") = Waffenbuchentrag("NWRHerstellerbezeichnungCode")
                            WaffenbuchNeuEintrag("NWRHerstellerbezeichnung") = Waffenbuchentrag("NWRHerstellerbezeichnung")
                            WaffenbuchNeuEintrag("NWRHerstellerbezeichnungVersion") = Waffenbuchentrag("NWRHerstellerbezeichnungVersion")
                            WaffenbuchNeuEintrag("NWRHerstellerbezeichnungText") = Waffenbuchentrag("NWRHerstellerbezeichnungText")
                            WaffenbuchNeuEintrag("NWRKaliber1Code") = Waffenbuchentrag("NWRKaliber1Code")
                            WaffenbuchNeuEintrag("NWRKaliber1") = Waffenbuchentrag("NWRKaliber1")
                            WaffenbuchNeuEintrag("NWRKaliber1Version") = Waffenbuchentrag("NWRKaliber1Version")
                            WaffenbuchNeuEintrag("NWRKaliber2Code") = Waffenbuchentrag("NWRKaliber2Code")
                            WaffenbuchNeuEintrag("NWRKaliber2") = Waffenbuchentrag("NWRKaliber2")
                            WaffenbuchNeuEintrag("NWRKaliber2Version") = Waffenbuchentrag("NWRKaliber2Version")
                            WaffenbuchNeuEintrag("NWRKaliber3Code") = Waffenbuchentrag("NWRKaliber3Code")
                            WaffenbuchNeuEintrag("NWRKaliber3") = Waffenbuchentrag("NWRKaliber3")
                            WaffenbuchNeuEintrag("NWRKaliber3Version") = Waffenbuchentrag("NWRKaliber3Version")
                            WaffenbuchNeuEintrag("NWRKaliber4Code") = Waffenbuchentrag("NWRKaliber4Code")
                            WaffenbuchNeuEintrag("NWRKaliber4") = Waffenbuchentrag("NWRKaliber4")
                            WaffenbuchNeuEintrag("NWRKaliber4Version") = Waffenbuchentrag("NWRKaliber4Version")
                            WaffenbuchNeuEintrag("NWRModellbezeichnung") = Waffenbuchentrag("NWRModellbezeichnung")
                            WaffenbuchNeuEintrag("NWRwaffentechnischeAusfuehrungCode") = Waffenbuchentrag("NWRwaffentechnischeAusfuehrungCode")
                            WaffenbuchNeuEintrag("NWRwaffentechnischeAusfuehrung") = Waffenbuchentrag("NWRwaffentechnischeAusfuehrung")
                            WaffenbuchNeuEintrag("NWRwaffentechnischeAusfuehrungVersion") = Waffenbuchentrag("NWRwaffentechnischeAusfuehrungVersion")
                            WaffenbuchNeuEintrag("NWRwaffenkategorieCode") = Waffenbuchentrag("NWRwaffenkategorieCode")
                            WaffenbuchNeuEintrag("NWRwaffenkategorie") = Waffenbuchentrag("NWRwaffenkategorie")
                            WaffenbuchNeuEintrag("NWRwaffenkategorieVersion") = Waffenbuchentrag("NWRwaffenkategorieVersion")
                            WaffenbuchNeuEintrag("NWRwaffentypAnlage1Code") = Waffenbuchentrag("NWRwaffentypAnlage1Code")
                            WaffenbuchNeuEintrag("NWRwaffentypAnlage1") = Waffenbuchentrag("NWRwaffentypAnlage1")
                            WaffenbuchNeuEintrag("NWRwaffentypAnlage1Version") = Waffenbuchentrag("NWRwaffentypAnlage1Version")
                            WaffenbuchNeuEintrag("NWRwaffentypFeingliederungCode") = Waffenbuchentrag("NWRwaffentypFeingliederungCode")
                            WaffenbuchNeuEintrag("NWRwaffentypFeingliederung") = Waffenbuchentrag("NWRwaffentypFeingliederung")
                            WaffenbuchNeuEintrag("NWRwaffentypFeingliederungVersion") = Waffenbuchentrag("NWRwaffentypFeingliederungVersion")
                            WaffenbuchNeuEintrag("NWRImportJahr") = Waffenbuchentrag("NWRImportJahr")
                            WaffenbuchNeuEintrag("NWRHerstellungsJahr") = Waffenbuchentrag("NWRHerstellungsJahr")
                            WaffenbuchNeuEintrag("NWRLetzteMeldungID") = Waffenbuchentrag("NWRLetzteMeldungID")

                            ' Waffenteile ins neue Buch übernehmen
                            ' ------------------------------------
                            If Not Waffenteilebuchuebernahme(psWaffenbuchAlt, cBasics.nConvertToInteger(Waffenbuchentrag("LfdNr")), psWaffenbuchNeu, LfdNrNeu) Then
                                ' Waffenteilebuchuebernahme has already shown its own message. The
                                ' exception stops the loop, adds a second message in the Catch,
                                ' and causes the rollback in the Finally.
                                Throw New Exception("Fehler bei der Umbuchung der Waffenteile!")
                            End If

                            ' The parts update runs at once on the command, but this row reaches
                            ' the database only in the batch update after the loop.
                            tabWaffenbuchNeu.Table.Rows.Add(WaffenbuchNeuEintrag)

                            ' Raised only after a copied entry, which keeps the new numbers
                            ' gap-free.
                            LfdNrNeu += 1

                        End If ' Ende "Nur Dateneinträge berücksichtigen, wenn noch kein Ausgangsdatum eingetragen ist, Waffe also noch nicht ausgebucht wurde!"

                    Next

                    ' Writes all collected rows in one call within the open transaction. An empty
                    ' table, when no entry is open, still lets the old book be closed.
                    clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(tabWaffenbuchNeu)

                    ' altes Waffenbuch als abgeschlossen kennzeichnen
                    ' ------------------------------------------------
                    strSQL = "UPDATE EVBEVIOWaHaBuecher SET Abgeschlossen = 1 WHERE Buchart = 'Waffenbuch' AND Buch = @BuchAlt"
                    ' The old entries stay in EVBEVIOWaHaWaffenbuch. Only the book's row in
                    ' EVBEVIOWaHaBuecher, and only for Buchart 'Waffenbuch', is flagged as closed.
                    clsFunctions.SQLData.Command.CommandText = strSQL
                    ' Clearing before and after the statement keeps parameters of earlier or later
                    ' uses of the shared command from mixing with @BuchAlt.
                    clsFunctions.SQLData.Command.Parameters.Clear()
                    SetSqlParameter("@BuchAlt", psWaffenbuchAlt)
                    clsFunctions.SQLData.Command.ExecuteNonQuery()
                    clsFunctions.SQLData.Command.Parameters.Clear()

                    ' Reached only when every statement ran without exception; this flag decides
                    ' between commit and rollback.
                    bReturn = True
                Else
                    ' Thrown so that a missing table goes through the same message and rollback
                    ' path as other errors; strSQL still holds the SELECT at this point.
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffenbuch'!" & vbNewLine & vbNewLine &
                                                                 strSQL)
                End If
            Else
                ' No transaction was started on this path, so the Finally only disconnects.
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            ' After the message the Finally block rolls back, because bReturn is False.
            MessageBox.Show("Fehler in frmWaffenbuch.Waffenbuchuebernahme(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bReturn = False
        Finally
            ' Commits only when every step set bReturn. Any exception, including the one for a failed
            ' parts update, ends in a rollback once the transaction was started, so the old
            ' book stays open and no new entries exist.
            If bTransaktion Then
                If bReturn Then
                    clsFunctions.SQLData.Transaction.Commit()
                Else
                    clsFunctions.SQLData.Transaction.Rollback()
                End If
            End If
            ' Runs after the commit or rollback, so the transaction is finished before the
            ' connection closes.
            clsFunctions.bSQLDisconnect()
        End Try

        Return bReturn
    End Function

    Private Function Waffenteilebuchuebernahme(sBuchAlt As String, nLfdNrAlt As Integer,
                                               sBuchNeu As String, nLfdNrNeu As Integer) As Boolean
        ' bSQLCon records whether this method opened the connection itself, so it closes only a
        ' connection it opened.
        Dim bReturn = False
        Dim bSQLCon = False
        Try
            ' When called from the transfer methods the connection is already open, so the update
            ' runs on the caller's connection and command; in the bulk transfer that includes the
            ' caller's transaction.
            If Not clsFunctions.SQLData.IsConnected Then
                bSQLCon = True
                clsFunctions.bSQLConnect()
            End If

            ' The book names are passed as parameters, while the two running numbers are written
            ' into the text as integers. Example: moving parts of entry 7 to new entry 2 gives
            ' "... LfdNr = 2 WHERE WaBuch = @BuchAlt AND LfdNr = 7". Zero matching rows still
            ' counts as success.
            Dim sSQL = "UPDATE EVBEVIOWaHaWTBuch SET WaBuch = @BuchNeu, LfdNr = " & nLfdNrNeu &
                        " WHERE WaBuch = @BuchAlt AND LfdNr = " & nLfdNrAlt
            clsFunctions.SQLData.Command.CommandText = sSQL
            clsFunctions.SQLData.Command.Parameters.Clear()
            SetSqlParameter("@BuchNeu", sBuchNeu)
            SetSqlParameter("@BuchAlt", sBuchAlt)
            clsFunctions.SQLData.Command.ExecuteNonQuery()
            ' Leaves the shared command without parameters for the caller's next statement.
            clsFunctions.SQLData.Command.Parameters.Clear()

            bReturn = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Waffenteilebuchuebernahme(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The error is reported here, and the caller receives only False.
            bReturn = False
        Finally
            ' A connection that belongs to the caller is left open.
            If bSQLCon Then
                clsFunctions.bSQLDisconnect()
            End If
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Übernimmt den aktuellen Eintrag in das im Dialog gewählte Waffenbuch. Ein leeres Zielbuch
    ''' wird abgewiesen.
    ''' </summary>
    Private Function WaffenbuchuebernahmeEinzeln() As Boolean
        Try
            ' The source book is the one currently selected in lueBuch.
            Dim sVonWaffenbuch As String = sConvertToString(lueBuch.EditValue)
            Dim sZuWaffenbuch As String = String.Empty

            ' Ohne aktuellen Eintrag gibt es nichts zu übernehmen
            If _oRow Is Nothing Then Return False

            ' The dialog is given the source book and returns the name of the chosen target book.
            Dim oFrmUebernahme As New frmWaffenbuchuebernahme()
            sZuWaffenbuch = oFrmUebernahme.Waffenbuchuebernahme(sVonWaffenbuch)

            ' Any result other than OK returns False without a message.
            If oFrmUebernahme.DialogResult = DialogResult.OK Then
                ' An OK with an empty name is rejected with a warning instead of moving the entry.
                If sZuWaffenbuch <> String.Empty Then
                    If EinzelWaffenbuchuebernahme(sVonWaffenbuch, sZuWaffenbuch) Then
                        MessageBox.Show("Die Waffe wurde erfolgreich in Waffenbuch '" & sZuWaffenbuch & "' übernommen!", "Übernahme erfolgreich durchgeführt!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return True
                    Else
                        MessageBox.Show("Fehler bei der Übernahme der Waffe!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("Kein gültiges Waffenbuch zur Übernahme ausgewählt!", "Ungültige Auswahl/Eingabe!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If

            Return False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.WaffenbuchuebernahmeEinzeln(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Verschiebt den aktuellen Eintrag unter der nächsten freien LfdNr in das Buch psWaffenbuchNeu,
    ''' ergänzt das Protokoll und nimmt seine Waffenteile mit.
    ''' </summary>
    Private Function EinzelWaffenbuchuebernahme(ByVal psWaffenbuchAlt As String, ByVal psWaffenbuchNeu As String) As Boolean
        ' Moves only _oRow by changing its book and number in place, rather than copying it. No
        ' transaction is opened, so the entry update and the parts update are separate statements.
        ' Callers must make sure _oRow is set, because it is read before the Try;
        ' WaffenbuchuebernahmeEinzeln checks this first.
        Dim bReturn As Boolean = False
        Dim dtDate As Date = Date.Now
        ' Read before _oRow is changed, so the protocol text and the parts update still refer to
        ' the old number.
        Dim nLfdNrAlt As Integer = cBasics.nConvertToInteger(_oRow("LfdNr"))
        Dim nLfdNrNeu As Integer = 0

        Try
            If clsFunctions.bSQLConnect Then

                ' Nächste freie LfdNr im Zielbuch
                clsFunctions.SQLData.Command.CommandText = "SELECT ISNULL(MAX(LfdNr),0) + 1 FROM EVBEVIOWaHaWaffenbuch WHERE Buch = @BuchNeu"
                ' ISNULL turns an empty target book into 0, so the first number is 1. Example: if
                ' the highest number in the target book is 12, the entry becomes 13.
                clsFunctions.SQLData.Command.Parameters.Clear()
                SetSqlParameter("@BuchNeu", psWaffenbuchNeu)
                nLfdNrNeu = cBasics.nConvertToInteger(clsFunctions.SQLData.Command.ExecuteScalar())
                clsFunctions.SQLData.Command.Parameters.Clear()
                ' A result of 0 or less is treated as a failed lookup and stops the method before
                ' the row is changed.
                If nLfdNrNeu <= 0 Then
                    Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & psWaffenbuchNeu & "' konnte nicht ermittelt werden!")
                End If

                ' Changes the current row in memory; the database sees these changes only when
                ' _atbWaffenbuch is saved below.
                _oRow("Buch") = psWaffenbuchNeu
                _oRow("LfdNr") = nLfdNrNeu
                _oRow("GeaendertAm") = dtDate
                ' Adds the same kind of protocol block as the bulk transfer, using the old number
                ' read above.
                _oRow("Protokoll") = cBasics.sConvertToString(_oRow("Protokoll")) &
                                     "Protokoll vom: " & dtDate.ToString("dd.MM.yyyy HH:mm:ss") & vbNewLine &
                                     "Waffenbucheintrag aus Buch '" & psWaffenbuchAlt & "' übernommen! " &
                                     "Eintrag: " & nLfdNrAlt & vbNewLine &
                                     _sProtokollSeparator & vbNewLine

                ' Saves the pending changes of _atbWaffenbuch. The method's result is then that of
                ' the parts update, so a parts failure returns False even though the entry is
                ' already saved.
                clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWaffenbuch)

                ' Waffenteile ins neue Buch übernehmen
                bReturn = Waffenteilebuchuebernahme(psWaffenbuchAlt, nLfdNrAlt, psWaffenbuchNeu, nLfdNrNeu)
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.EinzelWaffenbuchuebernahme(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bReturn = False
        Finally
            ' Closes the connection in every case, including the one that
            ' Waffenteilebuchuebernahme reused.
            clsFunctions.bSQLDisconnect()
        End Try

        Return bReturn
    End Function

    ' Parameter an das gemeinsame SQL-Kommando anhängen
    ' -------------------------------------------------
    Private Shared Sub SetSqlParameter(sName As String, oValue As Object)
        ' Shared because it works only on clsFunctions.SQLData.Command, not on the form's state.
        ' Parameters pile up on that command until a caller clears them.
        Dim prm = clsFunctions.SQLData.Command.CreateParameter()
        prm.ParameterName = sName
        ' Nothing becomes an empty string, so the parameter always has a value; any other value,
        ' DBNull included, is passed unchanged.
        prm.Value = If(oValue Is Nothing, String.Empty, oValue)
        clsFunctions.SQLData.Command.Parameters.Add(prm)
    End Sub


#End Region

#Region "Adress- und Behördenauswahl"

    ''' <summary>
    ''' Shows the authority dialog and, on OK with a result, writes the authority as a block of text
    ''' into txtMeldebehoerde.
    ''' </summary>
    Private Function Behoerdenauswahl() As Boolean
        Try
            ' Behördenauswahl aufrufen
            ' ------------------------
            Dim frmAuswahl As New frmBehoerdenauswahl()
            ' The dialog method returns the chosen authority, and the form's DialogResult tells
            ' whether the user confirmed.
            Dim Behoerdendaten As clsBehoerde = frmAuswahl.Behoerdenauswahl()
            Dim strMeldebehoerde As String = String.Empty

            ' Behördendaten auswerten
            ' -----------------------
            If frmAuswahl.DialogResult = DialogResult.OK Then
                ' A confirmed dialog without a chosen authority leaves the field unchanged.
                If Not Behoerdendaten Is Nothing Then

                    ' Builds six lines: name, street, postcode and town, then phone, fax and
                    ' e-mail with their labels. Empty properties still produce their lines and
                    ' labels.
                    strMeldebehoerde = Behoerdendaten.Bezeichnung & vbNewLine &
                                        Behoerdendaten.Strasse & vbNewLine &
                                        Behoerdendaten.PLZ & " " & Behoerdendaten.Ort & vbNewLine &
                                        "Tel: " & Behoerdendaten.Telefon & vbNewLine &
                                        "Fax: " & Behoerdendaten.Fax & vbNewLine &
                                        "E-Mail: " & Behoerdendaten.Email

                    txtMeldebehoerde.Text = strMeldebehoerde
                End If
            End If ' Ende Dialogresult Ok
            ' Reached only when no exception occurred.
            frmAuswahl.Dispose()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Behoerdenauswahl(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Fills the transferor fields from a chosen address and, if that address has stored
    ''' permissions, lets the user choose one whose NWR permission ID replaces the address's ID.
    ''' </summary>
    Private Function Eingangsadresse() As Boolean

        Try
            ' Adressauswahl aufrufen
            ' ----------------------
            Dim frmAuswahl As New frmAdressauswahl()
            ' On cancel or with no address nothing in the form is changed.
            Dim Adressdaten As clsAdresse = frmAuswahl.Adressauswahl()

            ' Adressdaten auswerten
            ' ---------------------
            If frmAuswahl.DialogResult = DialogResult.OK Then

                If Not Adressdaten Is Nothing Then
                    ' Ausgewählte Nachdaten übernehmen
                    ' --------------------------------
                    cboUeberlasser_Anrede.Text = Adressdaten.Anrede
                    txtUeberlasser_Firma.Text = Adressdaten.Firmenname
                    txtUeberlasser_Vorname.Text = Adressdaten.Vorname
                    txtUeberlasser_Nachname.Text = Adressdaten.Nachname
                    txtUeberlasser_Postfach.Text = Adressdaten.Postfach
                    txtUeberlasser_Strasse.Text = Adressdaten.Strasse
                    txtUeberlasser_PLZ.Text = Adressdaten.PLZ
                    txtUeberlasser_Ort.Text = Adressdaten.Ort
                    txtUeberlasser_Land.Text = Adressdaten.Land

                    If Adressdaten.NWRStaatCode <> String.Empty Then
                        ' Selects the lookup row whose StaatCode matches; a code that is not found
                        ' gives the index that GetDataSourceRowIndex returns for no match. An
                        ' empty code clears the lookup.
                        lueUeberlasser_NWRStaatCode.ItemIndex = lueUeberlasser_NWRStaatCode.Properties.GetDataSourceRowIndex("StaatCode", Adressdaten.NWRStaatCode)
                    Else
                        lueUeberlasser_NWRStaatCode.EditValue = String.Empty
                    End If

                    ' Date.MinValue and Date.MaxValue are taken to mean no birth date, and the
                    ' editor is cleared.
                    If Adressdaten.Geburtsdatum <> Date.MinValue And
                       Adressdaten.Geburtsdatum <> Date.MaxValue Then
                        dteUeberlasser_Geburtsdatum.EditValue = Adressdaten.Geburtsdatum
                    Else
                        dteUeberlasser_Geburtsdatum.EditValue = Nothing
                    End If

                    ' txtUeberlasser_Geburtsort and the NWR IDs are overwritten even when the
                    ' address has empty values for them.
                    txtUeberlasser_Geburtsort.Text = Adressdaten.Geburtsort
                    txtUeberlasser_NWRPersonID.Text = Adressdaten.NWRPersonID
                    txtUeberlasser_NWRErlaubnisID.Text = Adressdaten.NWRErlaubnisID

                    ' Berechtigungen für die Adresse ermitteln und - wenn vorhanden - zur Auswahl anbieten
                    ' ------------------------------------------------------------------------------------
                    If clsFunctions.CheckBerechtigungen(Adressdaten.Id) Then
                        ' Shown only when CheckBerechtigungen reports permissions for the address
                        ' Id.
                        Dim frmBerechtigungauswahl As New frmBerechtigungsauswahl(Adressdaten.Id)
                        Dim Berechtigung As clsBerechtigung = frmBerechtigungauswahl.Berechtigungsauswahl()

                        If frmBerechtigungauswahl.DialogResult = Windows.Forms.DialogResult.OK Then
                            ' For the transferor only the NWR permission ID is taken from the
                            ' chosen permission; its EWB data is not used here.
                            txtUeberlasser_NWRErlaubnisID.Text = Berechtigung.NWRErlaubnisId
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Eingangsadresse(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Fills the acquirer fields in the same way as Eingangsadresse, but a chosen permission also
    ''' supplies the EWB type, number, issuing authority and its three dates.
    ''' </summary>
    Private Function Ausgangsadresse() As Boolean

        Try
            ' Adressauswahl aufrufen
            ' ----------------------
            Dim frmAuswahl As New frmAdressauswahl()
            ' On cancel or with no address nothing in the form is changed.
            Dim Adressdaten As clsAdresse = frmAuswahl.Adressauswahl()

            ' Adressdaten auswerten
            ' ---------------------
            If frmAuswahl.DialogResult = DialogResult.OK Then

                If Not Adressdaten Is Nothing Then
                    ' Ausgewählte Nachdaten übernehmen
                    ' --------------------------------
                    cboErwerber_Anrede.Text = Adressdaten.Anrede
                    txtErwerber_Firma.Text = Adressdaten.Firmenname
                    txtErwerber_Vorname.Text = Adressdaten.Vorname
                    txtErwerber_Nachname.Text = Adressdaten.Nachname
                    txtErwerber_Postfach.Text = Adressdaten.Postfach
                    txtErwerber_Strasse.Text = Adressdaten.Strasse
                    txtErwerber_PLZ.Text = Adressdaten.PLZ
                    txtErwerber_Ort.Text = Adressdaten.Ort
                    txtErwerber_Land.Text = Adressdaten.Land

                    ' Same lookup by StaatCode as for the transferor; an empty code clears the
                    ' selection.
                    If Adressdaten.NWRStaatCode <> String.Empty Then
                        lueErwerber_NWRStaatCode.ItemIndex = lueErwerber_NWRStaatCode.Properties.GetDataSourceRowIndex("StaatCode", Adressdaten.NWRStaatCode)
                    Else
                        lueErwerber_NWRStaatCode.EditValue = String.Empty
                    End If

                    ' Date.MinValue and Date.MaxValue count as no date and clear the editor.
                    If Adressdaten.Geburtsdatum <> Date.MinValue And
                       Adressdaten.Geburtsdatum <> Date.MaxValue Then
                        dteErwerber_Geburtsdatum.EditValue = Adressdaten.Geburtsdatum
                    Else
                        dteErwerber_Geburtsdatum.EditValue = Nothing
                    End If

                    txtErwerber_Geburtsort.Text = Adressdaten.Geburtsort
                    txtErwerber_NWRPersonID.Text = Adressdaten.NWRPersonID
                    txtErwerber_NWRErlaubnisID.Text = Adressdaten.NWRErlaubnisID

                    ' Berechtigungen für die Adresse ermitteln und - wenn vorhanden - zur Auswahl anbieten
                    ' ------------------------------------------------------------------------------------
                    If clsFunctions.CheckBerechtigungen(Adressdaten.Id) Then
                        ' Shown only when CheckBerechtigungen reports permissions for the chosen
                        ' address.
                        Dim frmBerechtigungauswahl As New frmBerechtigungsauswahl(Adressdaten.Id)
                        Dim Berechtigung As clsBerechtigung = frmBerechtigungauswahl.Berechtigungsauswahl()

                        If frmBerechtigungauswahl.DialogResult = Windows.Forms.DialogResult.OK Then
                            ' On OK these values overwrite the NWR permission ID just taken from
                            ' the address.
                            txtErwerber_NWRErlaubnisID.Text = Berechtigung.NWRErlaubnisId
                            txtErwerber_EWB.Text = Berechtigung.EWB
                            txtErwerber_EWB_Nummer.Text = Berechtigung.EWBNummer
                            txtErwerber_EWB_Ausstellungsbehoerde.Text = Berechtigung.Ausstellungsbehoerde

                            ' Each of the three dates uses the same rule: Date.MinValue or
                            ' Date.MaxValue clears the editor, and any other value is shown.
                            If Berechtigung.Ausstellungsdatum <> Date.MinValue And
                               Berechtigung.Ausstellungsdatum <> Date.MaxValue Then
                                dteErwerber_EWB_Ausstellungsdatum.EditValue = Berechtigung.Ausstellungsdatum
                            Else
                                dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
                            End If

                            If Berechtigung.GueltigVon <> Date.MinValue And
                               Berechtigung.GueltigVon <> Date.MaxValue Then
                                dteErwerber_EWB_GueltigVon.EditValue = Berechtigung.GueltigVon
                            Else
                                dteErwerber_EWB_GueltigVon.EditValue = Nothing
                            End If

                            If Berechtigung.GueltigBis <> Date.MinValue And
                               Berechtigung.GueltigBis <> Date.MaxValue Then
                                dteErwerber_EWB_GueltigBis.EditValue = Berechtigung.GueltigBis
                            Else
                                dteErwerber_EWB_GueltigBis.EditValue = Nothing
                            End If

                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Ausgangsadresse(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Speichert die Überlasser-Felder als Adresse. Eine vorhandene Adresse wird über Firma, Vorname
    ''' und Nachname gefunden und aktualisiert, sonst wird eine neue angelegt.
    ''' </summary>
    Private Function EingangsadresseSpeichern() As Boolean
        Try
            ' The address is looked up by company, first name and last name only, so two people
            ' who share all three are saved as one address.
            Dim oEingangsadresse As New clsAdresse()
            Dim bNeueAdresse As Boolean = False
            Dim iAdresseId As Integer = 0

            oEingangsadresse.Anrede = cboUeberlasser_Anrede.Text
            oEingangsadresse.Firmenname = txtUeberlasser_Firma.Text
            oEingangsadresse.Vorname = txtUeberlasser_Vorname.Text
            oEingangsadresse.Nachname = txtUeberlasser_Nachname.Text
            oEingangsadresse.Geburtsort = txtUeberlasser_Geburtsort.Text
            ' Without a birth date in the editor, Geburtsdatum keeps the default value of
            ' clsAdresse.
            If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing Then
                oEingangsadresse.Geburtsdatum = CDate(dteUeberlasser_Geburtsdatum.EditValue)
            End If
            oEingangsadresse.Strasse = txtUeberlasser_Strasse.Text
            oEingangsadresse.Postfach = txtUeberlasser_Postfach.Text
            oEingangsadresse.PLZ = txtUeberlasser_PLZ.Text
            oEingangsadresse.Ort = txtUeberlasser_Ort.Text
            oEingangsadresse.Land = txtUeberlasser_Land.Text
            ' Reads the state from _dtbNWRStaatCodes at the lookup's ItemIndex, so it relies on
            ' the lookup listing that table's rows in the same order. With no selection, the three
            ' NWR state fields keep their defaults.
            If cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.EditValue) <> String.Empty Then
                oEingangsadresse.NWRStaatCode = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueUeberlasser_NWRStaatCode.ItemIndex)("StaatCode"))
                oEingangsadresse.NWRStaat = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueUeberlasser_NWRStaatCode.ItemIndex)("Staatsname"))
                oEingangsadresse.NWRStaatCodeVersion = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueUeberlasser_NWRStaatCode.ItemIndex)("Version"))
            End If
            oEingangsadresse.NWRPersonID = txtUeberlasser_NWRPersonID.Text
            oEingangsadresse.NWRErlaubnisID = txtUeberlasser_NWRErlaubnisID.Text

            ' ID > 0: Adresse aktualisieren, 0: neue Adresse, -1: Fehler (bereits gemeldet)
            iAdresseId = clsAdresspeicherung.GetAdressId(oEingangsadresse.Firmenname, oEingangsadresse.Vorname, oEingangsadresse.Nachname)
            ' An Id of 0 makes SaveAdresse create the address; a positive Id updates that address.
            If iAdresseId > -1 Then
                If iAdresseId = 0 Then
                    bNeueAdresse = True
                End If
                oEingangsadresse.Id = iAdresseId
                ' An unsuccessful save shows no message of its own here.
                If clsAdresspeicherung.SaveAdresse(oEingangsadresse, bNeueAdresse) Then
                    MessageBox.Show("Die Adresse wurde gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

            ' True means only that no exception occurred; a lookup result of -1 or an unsuccessful
            ' save also returns True.
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.EingangsadresseSpeichern(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Speichert die Erwerber-Felder als Adresse und, wenn eine Erwerbsberechtigung eingetragen ist,
    ''' auch diese Berechtigung zur Adresse.
    ''' </summary>
    Private Function AusgangsadresseSpeichern() As Boolean
        Try
            ' Saves the address first and the permission only afterwards, because the permission
            ' needs the address Id.
            Dim oAusgangsadresse As New clsAdresse()
            Dim oBerechtigung As clsBerechtigung = Nothing
            Dim bNeueAdresse As Boolean = False
            Dim bNeueBerechtigung As Boolean = False
            Dim iAdresseId As Integer = 0
            Dim iLaufendeNrBerechtigung As Integer = 0

            oAusgangsadresse.Anrede = cboErwerber_Anrede.Text
            oAusgangsadresse.Firmenname = txtErwerber_Firma.Text
            oAusgangsadresse.Vorname = txtErwerber_Vorname.Text
            oAusgangsadresse.Nachname = txtErwerber_Nachname.Text
            oAusgangsadresse.Geburtsort = txtErwerber_Geburtsort.Text
            ' Without a birth date in the editor, Geburtsdatum keeps the default value of
            ' clsAdresse.
            If dteErwerber_Geburtsdatum.EditValue IsNot Nothing Then
                oAusgangsadresse.Geburtsdatum = CDate(dteErwerber_Geburtsdatum.EditValue)
            End If
            oAusgangsadresse.Strasse = txtErwerber_Strasse.Text
            oAusgangsadresse.Postfach = txtErwerber_Postfach.Text
            oAusgangsadresse.PLZ = txtErwerber_PLZ.Text
            oAusgangsadresse.Ort = txtErwerber_Ort.Text
            oAusgangsadresse.Land = txtErwerber_Land.Text
            ' Reads the state from _dtbNWRStaatCodes at the lookup's ItemIndex, so the lookup's
            ' rows must be in the same order as that table.
            If cBasics.sConvertToString(lueErwerber_NWRStaatCode.EditValue) <> String.Empty Then
                oAusgangsadresse.NWRStaatCode = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueErwerber_NWRStaatCode.ItemIndex)("StaatCode"))
                oAusgangsadresse.NWRStaat = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueErwerber_NWRStaatCode.ItemIndex)("Staatsname"))
                oAusgangsadresse.NWRStaatCodeVersion = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueErwerber_NWRStaatCode.ItemIndex)("Version"))
            End If
            oAusgangsadresse.NWRPersonID = txtErwerber_NWRPersonID.Text
            oAusgangsadresse.NWRErlaubnisID = txtErwerber_NWRErlaubnisID.Text

            ' Die Berechtigung wird nur mit eingetragener Erwerbsberechtigung (EWB) gespeichert
            If cBasics.sConvertToString(txtErwerber_EWB.EditValue) <> String.Empty Then
                ' Built only when the EWB field has a value; otherwise oBerechtigung stays Nothing
                ' and only the address is saved.
                oBerechtigung = New clsBerechtigung
                oBerechtigung.EWB = txtErwerber_EWB.Text
                oBerechtigung.NWRErlaubnisId = txtErwerber_NWRErlaubnisID.Text
                oBerechtigung.EWBNummer = txtErwerber_EWB_Nummer.Text
                oBerechtigung.Ausstellungsbehoerde = txtErwerber_EWB_Ausstellungsbehoerde.Text
                ' Dates left empty in the editors keep the default values of clsBerechtigung.
                If dteErwerber_EWB_Ausstellungsdatum.EditValue IsNot Nothing Then
                    oBerechtigung.Ausstellungsdatum = CDate(dteErwerber_EWB_Ausstellungsdatum.EditValue)
                End If
                If dteErwerber_EWB_GueltigVon.EditValue IsNot Nothing Then
                    oBerechtigung.GueltigVon = CDate(dteErwerber_EWB_GueltigVon.EditValue)
                End If
                If dteErwerber_EWB_GueltigBis.EditValue IsNot Nothing Then
                    oBerechtigung.GueltigBis = CDate(dteErwerber_EWB_GueltigBis.EditValue)
                End If
            End If

            ' The same lookup by company, first name and last name as for the transferor: a
            ' positive Id updates, 0 creates, -1 skips saving.
            iAdresseId = clsAdresspeicherung.GetAdressId(oAusgangsadresse.Firmenname, oAusgangsadresse.Vorname, oAusgangsadresse.Nachname)
            If iAdresseId > -1 Then
                If iAdresseId = 0 Then
                    bNeueAdresse = True
                End If
                oAusgangsadresse.Id = iAdresseId
                ' The permission is handled only after the address was saved successfully.
                If clsAdresspeicherung.SaveAdresse(oAusgangsadresse, bNeueAdresse) Then
                    If oBerechtigung IsNot Nothing Then
                        ' Eine neue Adresse wird erneut gesucht, damit die Berechtigung ihre Id erhält
                        If oAusgangsadresse.Id = 0 Then
                            oAusgangsadresse.Id = clsAdresspeicherung.GetAdressId(oAusgangsadresse.Firmenname, oAusgangsadresse.Vorname, oAusgangsadresse.Nachname)
                        End If
                        ' A permission is matched by its EWB number within the address. A positive
                        ' number updates that permission, 0 means a new one, and -1 skips it.
                        iLaufendeNrBerechtigung = clsAdresspeicherung.GetLfdNrBerechtigung(oBerechtigung.EWBNummer, oAusgangsadresse.Id)
                        If iLaufendeNrBerechtigung > -1 Then
                            If iLaufendeNrBerechtigung = 0 Then
                                bNeueBerechtigung = True
                                ' A new permission gets the next running number that
                                ' GetNeuLfdNrBerechtigung returns for this address.
                                iLaufendeNrBerechtigung = clsAdresspeicherung.GetNeuLfdNrBerechtigung(oAusgangsadresse.Id)
                            End If
                            oBerechtigung.LfdNr = iLaufendeNrBerechtigung
                            ' The success message appears only when the permission is saved too;
                            ' if only the address is saved, no message is shown.
                            If clsAdresspeicherung.SaveBerechtigung(oBerechtigung, oAusgangsadresse.Id, bNeueBerechtigung) Then
                                MessageBox.Show("Adresse und Berechtigung wurden gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    Else
                        ' Reached when no EWB was entered, so only the address was saved.
                        MessageBox.Show("Die Adresse wurde gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If

            ' As with the transferor address, True only means that no exception occurred.
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.AusgangsadresseSpeichern(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


#End Region


#End Region

End Class
