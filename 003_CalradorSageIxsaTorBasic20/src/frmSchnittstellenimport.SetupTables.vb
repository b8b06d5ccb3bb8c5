' Builds empty, all-string DataTable schemas for powder, ammunition and weapon-part book imports,
' and writes imported records to the database. StartUpdateWaffenbuch drives the weapon-book
' import. It loads the existing rows of the current book into one adapter table and opens an empty
' second table for new rows. Each row of _oImportTable then goes either to UpdateWaffenbuch or to
' AddToWaffenbuch, depending on whether CheckWaffennummer finds its weapon number among the loaded
' rows. UpdateAdressen inserts or overwrites one address row. Every method reports its own
' exceptions in a message box and returns Nothing or False instead of rethrowing.
Imports Calrador.Common

Partial Friend Class frmSchnittstellenimport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Members"


#End Region

    ''' <summary>
    ''' Returns a new table named psTableName with 28 columns, every one typed String, covering the
    ''' item, the supplier block (Einlieferer_*) and the buyer block with permit data (Kaeufer_*).
    ''' On any exception it shows a message and returns Nothing, so callers must check the result
    ''' before adding rows.
    ''' </summary>
    Private Function SetupPulverbuchTable(ByVal psTableName As String) As DataTable
        Dim oTable As DataTable
        Try
            oTable = New DataTable(psTableName)
            With oTable.Columns
                .Add("Pulvercode", System.Type.GetType("System.String"))
                .Add("Pulverbezeichnung", System.Type.GetType("System.String"))
                .Add("Pulvertyp", System.Type.GetType("System.String"))
                .Add("Pulverform", System.Type.GetType("System.String"))
                .Add("Herstellungsjahr", System.Type.GetType("System.String"))
                .Add("Gewicht", System.Type.GetType("System.String"))
                .Add("Eingangsdatum", System.Type.GetType("System.String"))
                .Add("Einlieferer_Anrede", System.Type.GetType("System.String"))
                .Add("Einlieferer_Firma", System.Type.GetType("System.String"))
                .Add("Einlieferer_Vorname", System.Type.GetType("System.String"))
                .Add("Einlieferer_Nachname", System.Type.GetType("System.String"))
                .Add("Einlieferer_Strasse", System.Type.GetType("System.String"))
                .Add("Einlieferer_PLZ", System.Type.GetType("System.String"))
                .Add("Einlieferer_Ort", System.Type.GetType("System.String"))
                .Add("Einlieferer_Land", System.Type.GetType("System.String"))
                .Add("Ausgangsdatum", System.Type.GetType("System.String"))
                .Add("Kaeufer_Anrede", System.Type.GetType("System.String"))
                .Add("Kaeufer_Firma", System.Type.GetType("System.String"))
                .Add("Kaeufer_Vorname", System.Type.GetType("System.String"))
                .Add("Kaeufer_Nachname", System.Type.GetType("System.String"))
                .Add("Kaeufer_Strasse", System.Type.GetType("System.String"))
                .Add("Kaeufer_PLZ", System.Type.GetType("System.String"))
                .Add("Kaeufer_Ort", System.Type.GetType("System.String"))
                .Add("Kaeufer_Land", System.Type.GetType("System.String"))
                .Add("Kaeufer_Waffenberechtigung", System.Type.GetType("System.String"))
                .Add("Kaeufer_Berechtigungsnummer", System.Type.GetType("System.String"))
                .Add("Kaeufer_Ausstellungsbehoerde", System.Type.GetType("System.String"))
                .Add("Kaeufer_Ausstellungsdatum", System.Type.GetType("System.String"))
            End With
            ' Assigning to the function name sets the return value; execution falls through to End
            ' Function.
            SetupPulverbuchTable = oTable
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.SetupPulverbuchTable(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SetupPulverbuchTable = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same pattern with 16 String columns. Unlike the powder and weapon-part tables, it has a
    ''' single unprefixed address and permit block instead of separate supplier and buyer blocks.
    ''' Returns Nothing after showing a message on error.
    ''' </summary>
    Private Function SetupMunitionsbuchTable(ByVal psTableName As String) As DataTable
        Dim oTable As DataTable
        Try
            oTable = New DataTable(psTableName)
            With oTable.Columns
                .Add("Art", System.Type.GetType("System.String"))
                .Add("Bezeichnung", System.Type.GetType("System.String"))
                .Add("Menge", System.Type.GetType("System.String"))
                .Add("Datum", System.Type.GetType("System.String"))
                .Add("Anrede", System.Type.GetType("System.String"))
                .Add("Firmenname", System.Type.GetType("System.String"))
                .Add("Vorname", System.Type.GetType("System.String"))
                .Add("Nachname", System.Type.GetType("System.String"))
                .Add("Strasse", System.Type.GetType("System.String"))
                .Add("PLZ", System.Type.GetType("System.String"))
                .Add("Ort", System.Type.GetType("System.String"))
                .Add("Land", System.Type.GetType("System.String"))
                .Add("Waffenberechtigung", System.Type.GetType("System.String"))
                .Add("Berechtigungsnummer", System.Type.GetType("System.String"))
                .Add("Ausstellungsbehoerde", System.Type.GetType("System.String"))
                .Add("Ausstellungsdatum", System.Type.GetType("System.String"))
            End With
            SetupMunitionsbuchTable = oTable
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.SetupMunitionsbuchTable(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SetupMunitionsbuchTable = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Same pattern with 40 String columns: four separate caliber columns and, for both supplier
    ''' and buyer, NWR person and permit IDs in addition to the address fields. Returns Nothing
    ''' after showing a message on error.
    ''' </summary>
    Private Function SetupWaffenteilebuchTable(ByVal psTableName As String) As DataTable
        Dim oTable As DataTable
        Try
            oTable = New DataTable(psTableName)
            With oTable.Columns
                .Add("Seriennummer", System.Type.GetType("System.String"))
                .Add("Bezeichnung", System.Type.GetType("System.String"))
                .Add("WesentlichesWaffenteil", System.Type.GetType("System.String"))
                .Add("Herstellerbezeichnung", System.Type.GetType("System.String"))
                .Add("WaffentypFeingliederung", System.Type.GetType("System.String"))
                .Add("WaffentypAnlage1", System.Type.GetType("System.String"))
                .Add("Waffenkategorie", System.Type.GetType("System.String"))
                .Add("WaffentechnischeAusfuehrung", System.Type.GetType("System.String"))
                .Add("Kaliber1", System.Type.GetType("System.String"))
                .Add("Kaliber2", System.Type.GetType("System.String"))
                .Add("Kaliber3", System.Type.GetType("System.String"))
                .Add("Kaliber4", System.Type.GetType("System.String"))
                .Add("Herstellungsjahr", System.Type.GetType("System.String"))
                .Add("Importjahr", System.Type.GetType("System.String"))
                .Add("Eingangsdatum", System.Type.GetType("System.String"))
                .Add("Einlieferer_Anrede", System.Type.GetType("System.String"))
                .Add("Einlieferer_Firma", System.Type.GetType("System.String"))
                .Add("Einlieferer_Vorname", System.Type.GetType("System.String"))
                .Add("Einlieferer_Nachname", System.Type.GetType("System.String"))
                .Add("Einlieferer_Strasse", System.Type.GetType("System.String"))
                .Add("Einlieferer_PLZ", System.Type.GetType("System.String"))
                .Add("Einlieferer_Ort", System.Type.GetType("System.String"))
                .Add("Einlieferer_Land", System.Type.GetType("System.String"))
                .Add("Einlieferer_NWR_PersonenID", System.Type.GetType("System.String"))
                .Add("Einlieferer_NWR_ErlaubnisID", System.Type.GetType("System.String"))
                .Add("Ausgangsdatum", System.Type.GetType("System.String"))
                .Add("Kaeufer_Anrede", System.Type.GetType("System.String"))
                .Add("Kaeufer_Firma", System.Type.GetType("System.String"))
                .Add("Kaeufer_Vorname", System.Type.GetType("System.String"))
                .Add("Kaeufer_Nachname", System.Type.GetType("System.String"))
                .Add("Kaeufer_Strasse", System.Type.GetType("System.String"))
                .Add("Kaeufer_PLZ", System.Type.GetType("System.String"))
                .Add("Kaeufer_Ort", System.Type.GetType("System.String"))
                .Add("Kaeufer_Land", System.Type.GetType("System.String"))
                .Add("Kaeufer_NWR_PersonenID", System.Type.GetType("System.String"))
                .Add("Kaeufer_NWR_ErlaubnisID", System.Type.GetType("System.String"))
                .Add("Kaeufer_Waffenberechtigung", System.Type.GetType("System.String"))
                .Add("Kaeufer_Berechtigungsnummer", System.Type.GetType("System.String"))
                .Add("Kaeufer_Ausstellungsbehoerde", System.Type.GetType("System.String"))
                .Add("Kaeufer_Ausstellungsdatum", System.Type.GetType("System.String"))
            End With
            SetupWaffenteilebuchTable = oTable
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.SetupWaffenteilebuchTable(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SetupWaffenteilebuchTable = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Inserts or updates one address, keyed on the exact combination of Nachname, Vorname and
    ''' Firmenname. If several stored rows match, only the first returned row is overwritten. If
    ''' none match, a new row is inserted. Returns False only when an exception occurs.
    ''' </summary>
    Private Function UpdateAdressen(ByVal oAdresse As clsAdresse) As Boolean
        Dim atbAdressen As tSQLData_AdapterTableBuilder
        Dim oAdressRow As DataRow
        Dim sSQL As String
        Dim bInsertAdressRow As Boolean
        Try
            ' Apostrophes are doubled so a name such as O'Neil becomes 'O''Neil' and stays inside
            ' its SQL string literal.
            sSQL = "SELECT * FROM EVBEVIOWaHaAdressstamm WHERE Nachname = '" & Replace(oAdresse.Nachname, "'", "''") & "' AND Vorname = '" & Replace(oAdresse.Vorname, "'", "''") & "' AND Firmenname = '" & Replace(oAdresse.Firmenname, "'", "''") & "'"
            atbAdressen = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "Adressen")
            bInsertAdressRow = False
            ' When no table comes back, nothing is written, yet the method still returns True
            ' below.
            If atbAdressen.Table IsNot Nothing Then
                If atbAdressen.Table.Rows.Count = 0 Then
                    ' NewRow only creates a row with the table's schema; it is not yet part of the
                    ' table, which is why bInsertAdressRow records that it must be added later.
                    oAdressRow = atbAdressen.Table.NewRow
                    bInsertAdressRow = True
                Else
                    oAdressRow = atbAdressen.Table.Rows(0)
                End If

                ' All ten fields are overwritten on an existing match too, so the import's values
                ' replace what was stored, including the three key fields themselves.
                oAdressRow("Anrede") = oAdresse.Anrede
                oAdressRow("Firmenname") = oAdresse.Firmenname
                oAdressRow("Vorname") = oAdresse.Vorname
                oAdressRow("Nachname") = oAdresse.Nachname
                oAdressRow("Strasse") = oAdresse.Strasse
                oAdressRow("PLZ") = oAdresse.PLZ
                oAdressRow("Ort") = oAdresse.Ort
                oAdressRow("Land") = oAdresse.Land
                oAdressRow("NWRPersonID") = oAdresse.NWRPersonID
                oAdressRow("NWRErlaubnisID") = oAdresse.NWRErlaubnisID

                If bInsertAdressRow Then
                    ' Without this Add the new row would be detached, and the adapter update would
                    ' insert nothing.
                    atbAdressen.Table.Rows.Add(oAdressRow)
                End If

                ' Writes the inserted or modified row back through the adapter.
                clsFunctions.SQLData.UpdateAdapterTableBuilder(atbAdressen)
            End If

            UpdateAdressen = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.UpdateAdressen(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            UpdateAdressen = False
        End Try

    End Function

    ''' <summary>
    ''' Requires _oArgumente.Buch and _oImportTable to be set. Returns True after saving and
    ''' reporting the count. Returns False, after showing a message, on any failure, including a
    ''' failed connection. The Finally block disconnects in both cases.
    ''' </summary>
    Private Function StartUpdateWaffenbuch() As Boolean
        Dim nCount As Integer = 0
        Dim sSQL As String
        Dim oDr As SqlClient.SqlDataReader
        Dim nLfdNr As Integer = 0
        Dim sWaffennummer As String

        Try
            If clsFunctions.bSQLConnect() Then

                ' Releases the adapter tables from a previous run so CheckWaffennummer only sees
                ' rows loaded for the current book.
                If _atbWaffenBuchUpdate IsNot Nothing Then
                    _atbWaffenBuchUpdate.Table.Clear()
                    _atbWaffenBuchUpdate = Nothing
                End If

                If _atbWaffenBuchAdd IsNot Nothing Then
                    _atbWaffenBuchAdd.Table.Clear()
                    _atbWaffenBuchAdd = Nothing
                End If

                sSQL = "SELECT *  FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & Replace(_oArgumente.Buch, "'", "''") & "' ORDER BY LfdNr"
                ' Holds every existing row of the current book. CheckWaffennummer searches it, so
                ' a weapon number matches only within this book.
                _atbWaffenBuchUpdate = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")

                ' The always-false condition returns no rows but still yields the table schema,
                ' giving an empty table that new rows can be added to and then inserted.
                sSQL = "SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE 1 = 2"
                _atbWaffenBuchAdd = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")

                If _atbWaffenBuchUpdate IsNot Nothing Then
                    ' Computes the next running number for this book. For example, if the highest
                    ' LfdNr is 41 this yields 42, and for a book with no rows ISNULL turns the
                    ' missing maximum into 0, giving 1.
                    sSQL = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & Replace(_oArgumente.Buch, "'", "''") & "' "
                    oDr = clsFunctions.SQLData.GetDataReader(sSQL)

                    ' If no value can be read, the exception below lands in the Catch, so nothing
                    ' is saved and the method returns False.
                    If (oDr IsNot Nothing) AndAlso (oDr.HasRows = True) Then
                        oDr.Read()
                        nLfdNr = Functions.cBasics.nConvertToInteger(oDr("LfdNr"))
                        oDr.Close()
                        oDr = Nothing
                    Else
                        Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" + _oArgumente.Buch + "' konnte nicht ermittelt werden!")
                    End If

                    ' Rows are processed in import order. nCount counts only rows whose update or
                    ' add reported success.
                    For Each oDr1 As DataRow In _oImportTable.Rows
                        sWaffennummer = Functions.cBasics.sConvertToString(oDr1("Waffennummer"))
                        ' A weapon number already present in the loaded book leads to an update;
                        ' an empty number or one not found leads to a new row.
                        If CheckWaffennummer(sWaffennummer) Then
                            ' The existing row is located by its weapon number, so no new running
                            ' number is used.
                            If UpdateWaffenbuch(oDr1, sWaffennummer) Then
                                nCount += 1
                            End If
                        Else
                            ' The current nLfdNr is handed to the new row.
                            If AddToWaffenbuch(oDr1, nLfdNr) Then
                                nCount += 1
                                ' The number advances only after a successful add, so added rows
                                ' get consecutive numbers. Starting at 42, three successful adds
                                ' receive 42, 43 and 44, and a failed add in between reuses its
                                ' number for the next row.
                                nLfdNr += 1
                            End If
                        End If
                    Next

                End If

                ' Both tables are saved only after the whole loop, so updates and inserts reach
                ' the database together at the end rather than row by row.
                clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWaffenBuchUpdate)
                clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWaffenBuchAdd)

                ' Reports the successfully processed rows against _nCountAll, the total set
                ' elsewhere in the form.
                MessageBox.Show("Es wurden " & nCount & " von " & _nCountAll & " Datensätzen importiert", "Meldung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                StartUpdateWaffenbuch = True
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.UpdateDatabase(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            StartUpdateWaffenbuch = False
        Finally
            ' Runs on success, on error and after the connection-failure exception, so the
            ' connection is always closed when the method exits.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns True when a row with exactly this weapon number is among the rows loaded into
    ''' _atbWaffenBuchUpdate, so StartUpdateWaffenbuch must have filled that table first. An empty
    ''' or Nothing number returns False without scanning.
    ''' </summary>
    Private Function CheckWaffennummer(ByVal psWaffennummer As String) As Boolean
        Try
            If (psWaffennummer <> String.Empty) AndAlso (psWaffennummer IsNot Nothing) Then
                ' This is a linear scan over every row of the book. Rows added during the current
                ' import go into _atbWaffenBuchAdd instead, so they are never found here: a new
                ' number appearing twice in one import file is added twice.
                For Each oWaffeRow As DataRow In _atbWaffenBuchUpdate.Table.Rows
                    If Functions.cBasics.sConvertToString(oWaffeRow("Waffennummer")) = psWaffennummer Then
                        ' Return exits at the first match; any later rows with the same number are
                        ' not checked.
                        Return True
                    End If
                Next
            End If
            CheckWaffennummer = False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.CheckWaffennummer(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CheckWaffennummer = False
        End Try
    End Function


End Class
