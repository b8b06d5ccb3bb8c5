' Copies documents from the external S50 database, on SQL Server or MySQL, into local register
' tables for weapons, powder and ammunition, and can also copy its addresses into a local address
' table. StartDownload is the entry point. It fixes a range of S50 document keys, from one past
' the stored key up to the current S50 maximum. It then runs the matching import for each open
' book that has a filter, all inside one local transaction, and stores the new key only after the
' commit. Every S50 read goes through GetDataTable on a connection of its own, while the rows are
' mapped into adapter table builders on the shared local connection in clsFunctions.SQLData.
' Receipts add new register rows numbered on from the book's highest LfdNr, and deliveries fill
' the buyer fields of rows found by serial number, so a book's insert pass is saved before its
' update pass loads the table.
Imports Calrador.Common
Imports Calrador.Common.Functions
Imports Calrador.Shared.Cryptv6
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient

Public Class clsS50Anbindung

    ''' <summary>
    ''' S50 connection settings, read once in the constructor. _sPort is passed only to the MySQL
    ''' connection, and _bMySQL decides which of the two connection classes every S50 query uses.
    ''' </summary>
    Private _sServer As String
    Private _sPort As String
    Private _sDatenbank As String
    Private _sBenutzer As String
    Private _sPasswort As String
    Private _bMySQL As Boolean

    ''' <summary>
    ''' Inclusive key range of sg_auf_fschrift documents that every import query filters on.
    ''' StartDownload sets both before the first import, and they stay the same for all books of one
    ''' run.
    ''' </summary>
    Private _nMinBelId As Integer
    Private _nMaxBelId As Integer
    ''' <summary>
    ''' Recreated for each query by GetDataTable and GetMaxBelId and closed in their Finally blocks.
    ''' Each query creates only one of the two, depending on _bMySQL.
    ''' </summary>
    Private _oSQLS50 As clsSQLData
    Private _oMySQLS50 As clsMySQLData
    ''' <summary>
    ''' Builders over shop tables. Rows are changed in memory and reach the database only through
    ''' UpdateAdapterTableBuilderInTransaction, the addresses through UpdateAdapterTableBuilder.
    ''' </summary>
    Private _atbWaffenBuchUpdate As tSQLData_AdapterTableBuilder
    Private _atbWaffenBuchAdd As tSQLData_AdapterTableBuilder
    Private _atbPulverBuchUpdate As tSQLData_AdapterTableBuilder
    Private _atbPulverBuchAdd As tSQLData_AdapterTableBuilder
    Private _atbMunBuchAdd As tSQLData_AdapterTableBuilder
    Private _atbAdressStammUpdate As tSQLData_AdapterTableBuilder

    ''' <summary>
    ''' Reads parameters 11 to 15 and 17 from clsEVBEVIOGrundlagen without connecting, so missing
    ''' settings only show up when StartDownload calls CheckSettings or runs the first query.
    ''' </summary>
    Public Sub New()
        Dim oCrypt As New Crypt
        'Sage50 Datenbank
        _sServer = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(11))
        _sPort = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(12))
        _sDatenbank = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(13))
        _sBenutzer = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(14))
        ' The stored value of parameter 15 is passed to Decryp together with the user name read
        ' just above, so _sBenutzer must be assigned before this line.
        _sPasswort = oCrypt.Decryp(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(15)), _sBenutzer)
        ' Any nonzero value selects MySQL; otherwise _bMySQL keeps its default False and SQL
        ' Server is used.
        If nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(17)) <> 0 Then _bMySQL = True
        oCrypt = Nothing

    End Sub

    ''' <summary>
    ''' Runs one full import and returns True. On the first exception it rolls back the local
    ''' transaction if one is pending and rethrows, and the local connection is closed in Finally in
    ''' every case.
    ''' </summary>
    Public Function StartDownload() As Boolean
        ' nMaxBelId holds the key to store after the commit. bTransaction tells the Catch whether
        ' a transaction was begun at all.
        Dim nMaxBelId As Integer = 0
        Dim bTransaction As Boolean = False
        Try
            If CheckSettings() Then
                If clsFunctions.bSQLConnect() Then
                    ' Only open books with a filter are read. S50Where is pasted unchanged into
                    ' every S50 query for that book, so it must be a valid SQL condition over the
                    ' table aliases those queries use.
                    Dim sSQL As String = "SELECT * FROM EVBEVIOWaHaBuecher WHERE Abgeschlossen = 'False' AND ISNULL(S50Where, '') <> ''"
                    Dim dt As DataTable = clsFunctions.SQLData.GetDataTable(sSQL, "Buecher")

                    _nMaxBelId = 0
                    ' Fills _nMaxBelId with the highest document key on the S50 side, read over a
                    ' separate S50 connection.
                    GetMaxBelId()

                    'Aktuellen Wert (nächste BelegId) in Temp-Variable vorerst sichern, um diese nach Durchlauf als Min BelegId im EVBEVIOParam zu hinterlegen
                    nMaxBelId = _nMaxBelId

                    ' Example: parameter 16 holds 500 and the S50 maximum is 520, so the range is
                    ' 501 to 520, and 520 is stored once the commit succeeds.
                    _nMinBelId = nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(16, 0))
                    _nMinBelId += 1 'Aktuellen Wert + 1 setzen, da sonst auch aktuellste BelegId erneut importiert wird

                    ' With no new documents (stored 500, maximum 500) the range becomes 501 to
                    ' 500, which reads nothing. The value saved at 87 is the unclamped copy taken
                    ' before this line, so it stays 500.
                    If _nMaxBelId < _nMinBelId Then _nMaxBelId = _nMinBelId - 1

                    ' All books are imported in one transaction, so an exception in a later book
                    ' or pass rolls back the entries of the earlier ones too.
                    clsFunctions.SQLData.Transaction = clsFunctions.SQLData.Connection.BeginTransaction
                    bTransaction = True
                    ' With a local transaction pending, SqlClient rejects commands on that
                    ' connection unless their Transaction is set, so the shared command has to be
                    ' attached before any import runs.
                    clsFunctions.SQLData.Command.Transaction = clsFunctions.SQLData.Transaction

                    ' Books are handled in the order the query returns them. Each import discards
                    ' the builders of the previous book before creating its own.
                    For Each dr As DataRow In dt.Rows
                        Dim sBuchart As String = sConvertToString(dr("Buchart"))
                        Dim sBuch As String = sConvertToString(dr("Buch"))
                        Dim sS50Where As String = sConvertToString(dr("S50Where"))
                        ' Buchart selects the target register. A value that matches no case is
                        ' skipped without an error.
                        Select Case sBuchart
                            Case "Waffenbuch"
                                ImportWaffenbuch(sBuch, sS50Where)
                            Case "Pulverbuch"
                                ImportPulverbuch(sBuch, sS50Where)
                            Case "Munitionsbuch"
                                ImportMunitionsbuch(sBuch, sS50Where)
                            Case "Pulverbuch 1.0"
                        End Select
                    Next
                    clsFunctions.SQLData.Transaction.Commit()

                    ' Reached only when every book was imported and committed. An exception in any
                    ' book leaves parameter 16 unchanged, so the same range is read again next run.
                    clsEVBEVIOGrundlagen.SetGrundlagen(16, sConvertToString(nMaxBelId), "Sage50 Max BelId", "")

                    'Adressdaten (Anschriftenstamm) importieren, falls SW bei Sage50 vorhanden
                    If nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(18)) <> 0 Then
                        ' Runs after the commit and outside the transaction. A failure here leaves
                        ' the committed books and parameter 16 as they are, but StartDownload
                        ' still throws.
                        ImportAdressen()
                    End If

                End If
            End If

            Return True
        Catch ex As Exception
            ' After Commit the transaction's Connection is Nothing. This check therefore skips
            ' Rollback for failures in the address sync, where rolling back a finished transaction
            ' would throw and hide the original exception.
            If bTransaction AndAlso clsFunctions.SQLData.Transaction.Connection IsNot Nothing Then
                clsFunctions.SQLData.Transaction.Rollback()
            End If
            Throw ex
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Throws instead of returning False when server, database or user is empty, so no S50
    ''' connection is attempted without them. Port and password are not checked.
    ''' </summary>
    Private Function CheckSettings() As Boolean
        If _sServer = String.Empty OrElse _sDatenbank = String.Empty OrElse _sBenutzer = String.Empty Then
            Throw New Exception("Verbindungsdaten für Sage 50 Datenbank wurden nicht gesetzt. Bitte Settings überprüfen!")
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs two passes for one weapons book. First, receipts become new rows. Then deliveries
    ''' update the rows found by Waffennummer. Both saves go through the local transaction opened by
    ''' StartDownload, and any exception propagates up to it.
    ''' </summary>
    Private Function ImportWaffenbuch(ByVal psBuch As String, ByVal psS50Where As String) As Boolean
        Try
            ' The builder fields are reused for every book. Clearing them drops the previous
            ' book's in-memory rows, which that book's import already saved.
            If Not _atbWaffenBuchUpdate Is Nothing Then
                _atbWaffenBuchUpdate.Table.Clear()
                _atbWaffenBuchUpdate = Nothing
            End If
            If Not _atbWaffenBuchAdd Is Nothing Then
                _atbWaffenBuchAdd.Table.Clear()
                _atbWaffenBuchAdd = Nothing
            End If

            'Insert
            Dim sSQL As String = "SELECT Beleg.ERFART As Erfassungsart, " &
                                 "Beleg.Datum, " &
                                 "Pos.ARTNR, " &
                                 "Artikel.artbeschreibung, " &
                                 "Artikel.Hersteller, " &
                                 "Adresse.Anrede, " &
                                 "Adresse.Name, " &
                                 "Adresse.Vorname, " &
                                 "Adresse.Geburtstag, " &
                                 "Adresse.Strasse, " &
                                 "Adresse.Plz, " &
                                 "Adresse.Ortname, " &
                                 "Adresse.Landkuerzel, " &
                                 "SerienNr.SNR, " &
                                 "Artikel.FLD01 As Waffenart, " &
                                 "Artikel.FLD02 As Kaliber, " &
                                 "Artikel.FLD03 As Zustand, " &
                                 "Artikel.FLD04 As Fabrikat, " &
                                 "Adresse.Fld01 As Geburtsort, " &
                                 "Adresse.Titel " &
                                 "FROM sg_auf_snr As SerienNr " &
                                 "INNER JOIN sg_auf_fpos As Pos ON SerienNr.SG_AUF_FPOS_2_FK = Pos.SG_AUF_FPOS_PK " &
                                 "LEFT JOIN sg_auf_fschrift As Beleg ON Pos.SG_AUF_FSCHRIFT_1_FK = Beleg.SG_AUF_FSCHRIFT_PK " &
                                 "LEFT JOIN sg_auf_artikel As Artikel ON Pos.ARTNR = Artikel.ARTNR " &
                                 "LEFT JOIN sg_adressen As Adresse ON Beleg.SG_ADRESSEN_FK = Adresse.SG_Adressen_PK " &
                                 "WHERE Beleg.ERFART IN ('19WR', '18WL') AND " & psS50Where & " AND Beleg.SG_AUF_FSCHRIFT_PK BETWEEN " & _nMinBelId & " AND " & _nMaxBelId
            ' Reads receipt documents of types 19WR and 18WL in the key range, one row per serial
            ' number. Serial numbers join their position through SG_AUF_FPOS_2_FK here and through
            ' SG_AUF_FPOS_1_FK in the update pass.
            Dim dt As DataTable = GetDataTable(sSQL, "Insert")

            sSQL = "SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE 1 = 2"
            ' WHERE 1 = 2 returns no rows but the full column set, so the builder starts empty and
            ' every row added to it is a new row.
            _atbWaffenBuchAdd = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")

            ' Next free running number for this book: the highest LfdNr plus 1, or 1 when the book
            ' has no rows yet. Example: a highest value of 41 and three receipts give 42, 43 and
            ' 44.
            sSQL = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & Replace(psBuch, "'", "''") & "' "
            Dim rdr As SqlDataReader = clsFunctions.SQLData.GetDataReader(sSQL)

            Dim nLfdNr As Integer
            If Not rdr Is Nothing AndAlso rdr.HasRows Then
                rdr.Read()
                nLfdNr = nConvertToInteger(rdr("LfdNr"))
                ' The reader is closed before any further command runs on the local connection.
                rdr.Close()
                rdr = Nothing
            Else
                ' MAX wrapped in ISNULL always yields exactly one row, so this branch is reached
                ' only when no reader comes back at all.
                Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & psBuch & "' konnte nicht ermittelt werden!")
            End If

            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    InsertWaffenbuch(dr, psBuch, nLfdNr)
                    ' The number advances even when InsertWaffenbuch fails and returns False, so a
                    ' failed row leaves a gap in LfdNr.
                    nLfdNr += 1
                Next
            End If
            ' Saved before the update pass so that this range's receipts are already in the table
            ' the update pass loads. That lets a weapon received and delivered within the same
            ' range get both entries.
            clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(_atbWaffenBuchAdd)

            'Update
            sSQL = "SELECT  Beleg.ERFART As Erfassungsart, " &
                        "Beleg.Datum, " &
                        "Pos.ARTNR, " &
                        "Artikel.artbeschreibung, " &
                        "Artikel.Hersteller, " &
                        "Adresse.Anrede, " &
                        "Adresse.Name, " &
                        "Adresse.Vorname, " &
                        "Adresse.Geburtstag, " &
                        "Adresse.Strasse, " &
                        "Adresse.Plz, " &
                        "Adresse.Ortname, " &
                        "Adresse.Landkuerzel, " &
                        "SerienNr.SNR, " &
                        "Artikel.FLD01 As Waffenart, " &
                        "Artikel.FLD02 As Kaliber, " &
                        "Artikel.FLD03 As Zustand, " &
                        "Artikel.FLD04 As Fabrikat, " &
                        "Adresse.Fld01 As Geburtsort, " &
                        "Adresse.Fld02 As Erwerbsberechtigung, " &
                        "Adresse.Fld03 As Berechtigungsnummer, " &
                        "Adresse.Fld04 As Ausstellungsbehoerde, " &
                        "Adresse.Fld05 As GueltigVon, " &
                        "Adresse.Fld06 As GueltigBis, " &
                        "Adresse.Titel " &
                    "FROM sg_auf_snr As SerienNr " &
                        "INNER JOIN sg_auf_fpos As Pos ON SerienNr.SG_AUF_FPOS_1_FK = Pos.SG_AUF_FPOS_PK " &
                        "LEFT JOIN sg_auf_fschrift As Beleg ON Pos.SG_AUF_FSCHRIFT_1_FK = Beleg.SG_AUF_FSCHRIFT_PK " &
                        "LEFT JOIN sg_auf_artikel As Artikel ON Pos.ARTNR = Artikel.ARTNR " &
                        "LEFT JOIN sg_adressen As Adresse ON Beleg.SG_ADRESSEN_FK = Adresse.SG_Adressen_PK " &
                    "WHERE Beleg.ERFART IN ('03LI') AND " & psS50Where & " AND Beleg.SG_AUF_FSCHRIFT_PK BETWEEN " & _nMinBelId & " AND " & _nMaxBelId
            ' Reads delivery documents of type 03LI in the same range. These rows also carry the
            ' address fields Fld02 to Fld06, which become the Erwerber_EWB columns.
            dt = GetDataTable(sSQL, "Update")

            sSQL = "SELECT *  FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & Replace(psBuch, "'", "''") & "' ORDER BY LfdNr"
            ' Loads every row of this book in LfdNr order, including the ones just inserted in the
            ' same transaction. UpdateWaffenbuch then picks among them by serial number.
            _atbWaffenBuchUpdate = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")
            If Not _atbWaffenBuchUpdate Is Nothing Then
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        UpdateWaffenbuch(dr)
                    Next
                End If
            End If

            ' Saves the changes made by UpdateWaffenbuch inside the same local transaction.
            clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(_atbWaffenBuchUpdate)

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Copies the buyer data of one delivery row into the register row with the same Waffennummer.
    ''' Any error, including a serial number that is not found, is shown in a message box and
    ''' returns False, and the import goes on with the next delivery.
    ''' </summary>
    Private Function UpdateWaffenbuch(ByVal poRow As DataRow) As Boolean
        Dim sWaffennummer As String = sConvertToString(poRow("SNR"))
        Dim sAnrede As String = sConvertToString(poRow("Anrede"))
        Dim dr As DataRow
        Dim sDatum As String = String.Empty
        Try
            ' Select returns an empty array when no row has this serial number, and indexing that
            ' array throws, which the Catch turns into a message box. When several rows share the
            ' number, the first match is updated.
            dr = _atbWaffenBuchUpdate.Table.Select("Waffennummer = '" & Replace(sWaffennummer, "'", "''") & "'")(0)
            If Not dr Is Nothing Then
                dr("Ausgangsdatum") = poRow("Datum")
                ' Erwerber_Firma is written only for company addresses. For any other buyer, a
                ' value already in the row is kept.
                If sAnrede = "Firma" Then
                    dr("Erwerber_Firma") = clsFunctions.GetLeft(sConvertToString(poRow("Titel")), 100)
                End If
                dr("Erwerber_Anrede") = clsFunctions.GetLeft(sAnrede, 15)
                dr("Erwerber_Nachname") = clsFunctions.GetLeft(sConvertToString(poRow("Name")), 100)
                dr("Erwerber_Vorname") = clsFunctions.GetLeft(sConvertToString(poRow("Vorname")), 100)
                dr("Erwerber_Strasse") = clsFunctions.GetLeft(sConvertToString(poRow("Strasse")), 100)
                dr("Erwerber_PLZ") = clsFunctions.GetLeft(sConvertToString(poRow("Plz")), 10)
                dr("Erwerber_Ort") = clsFunctions.GetLeft(sConvertToString(poRow("Ortname")), 100)
                dr("Erwerber_Land") = clsFunctions.GetLeft(sConvertToString(poRow("Landkuerzel")), 100)
                dr("Erwerber_Geburtsdatum") = poRow("Geburtstag")
                dr("Erwerber_Geburtsort") = clsFunctions.GetLeft(sConvertToString(poRow("Geburtsort")), 100)
                dr("Erwerber_EWB") = clsFunctions.GetLeft(sConvertToString(poRow("Erwerbsberechtigung")), 100)
                dr("Erwerber_EWB_Nummer") = clsFunctions.GetLeft(sConvertToString(poRow("Berechtigungsnummer")), 50)
                dr("Erwerber_EWB_Ausstellungsbehoerde") = clsFunctions.GetLeft(sConvertToString(poRow("Ausstellungsbehoerde")), 100)
                ' The validity text is read in day.month.year order. It is split on the dot, and
                ' three parts are passed to New Date as year, month and day. Empty text or another
                ' part count leaves the column unchanged. A part out of range makes New Date
                ' throw, which ends in the Catch after the columns above are already set.
                sDatum = sConvertToString(poRow("GueltigVon"))
                If sDatum <> String.Empty Then
                    Dim arr() As String = sDatum.Split(".")
                    If arr.Length = 3 Then
                        Dim dtDatum As Date = New Date(nConvertToInteger(arr(2)), nConvertToInteger(arr(1)), nConvertToInteger(arr(0)))
                        dr("Erwerber_EWB_GueltigVon") = dtDatum
                    End If
                End If

                sDatum = sConvertToString(poRow("GueltigBis"))
                If sDatum <> String.Empty Then
                    Dim arr() As String = sDatum.Split(".")
                    If arr.Length = 3 Then
                        Dim dtDatum As Date = New Date(nConvertToInteger(arr(2)), nConvertToInteger(arr(1)), nConvertToInteger(arr(0)))
                        dr("Erwerber_EWB_GueltigBis") = dtDatum
                    End If
                End If

                ' Stamps the change date. The row itself is written later, when ImportWaffenbuch
                ' saves the builder.
                dr("GeaendertAm") = Date.Today
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in clsS50Anbindung.UpdateWaffenbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds one new register row from a receipt row and adds it to _atbWaffenBuchAdd. Nothing is
    ''' written until ImportWaffenbuch saves the builder. On an error it shows a message box and
    ''' returns False without adding the row.
    ''' </summary>
    Private Function InsertWaffenbuch(ByVal poRow As DataRow, ByVal psBuch As String, ByVal pnLfdNr As Integer) As Boolean
        Dim sAnrede As String = sConvertToString(poRow("Anrede"))
        Dim dr As DataRow
        Try
            dr = _atbWaffenBuchAdd.Table.NewRow()
            dr("Buch") = psBuch
            dr("LfdNr") = pnLfdNr
            dr("Waffennummer") = clsFunctions.GetLeft(sConvertToString(poRow("SNR")), 100)
            dr("Waffenbezeichnung") = clsFunctions.GetLeft(sConvertToString(poRow("artbeschreibung")), 100)
            dr("Waffenhersteller") = clsFunctions.GetLeft(sConvertToString(poRow("Hersteller")), 100)
            dr("Waffenart") = clsFunctions.GetLeft(sConvertToString(poRow("Waffenart")), 100)
            dr("Waffenkaliber") = clsFunctions.GetLeft(sConvertToString(poRow("Kaliber")), 100)
            dr("Zustand") = clsFunctions.GetLeft(sConvertToString(poRow("Zustand")), 50)
            dr("Waffenfabrikat") = clsFunctions.GetLeft(sConvertToString(poRow("Fabrikat")), 100)
            ' Datum and Geburtstag are copied as raw values, so a DBNull coming from the left
            ' joins passes through unchanged.
            dr("Eingangsdatum") = poRow("Datum")
            If sAnrede = "Firma" Then
                dr("Ueberlasser_Firma") = sConvertToString(poRow("Titel"))
            End If
            dr("Ueberlasser_Anrede") = clsFunctions.GetLeft(sAnrede, 15)
            dr("Ueberlasser_Nachname") = clsFunctions.GetLeft(sConvertToString(poRow("Name")), 100)
            dr("Ueberlasser_Vorname") = clsFunctions.GetLeft(sConvertToString(poRow("Vorname")), 100)
            dr("Ueberlasser_Strasse") = clsFunctions.GetLeft(sConvertToString(poRow("Strasse")), 100)
            dr("Ueberlasser_PLZ") = clsFunctions.GetLeft(sConvertToString(poRow("Plz")), 10)
            dr("Ueberlasser_Ort") = clsFunctions.GetLeft(sConvertToString(poRow("Ortname")), 100)
            dr("Ueberlasser_Land") = clsFunctions.GetLeft(sConvertToString(poRow("Landkuerzel")), 100)
            dr("Ueberlasser_Geburtsdatum") = poRow("Geburtstag")
            dr("Ueberlasser_Geburtsort") = clsFunctions.GetLeft(sConvertToString(poRow("Geburtsort")), 100)
            dr("ErstelltAm") = Date.Today
            dr("GeaendertAm") = Date.Today
            ' Adding the row is the last step, so a row that fails on any column above never
            ' reaches the table.
            _atbWaffenBuchAdd.Table.Rows.Add(dr)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in clsS50Anbindung.InsertWaffenbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same two passes as ImportWaffenbuch, but against EVBEVIOWaHaPulverbuch20 and keyed by
    ''' Pulvercode, which holds the serial number.
    ''' </summary>
    Private Function ImportPulverbuch(ByVal psBuch As String, ByVal psS50Where As String) As Boolean
        Try
            If Not _atbPulverBuchUpdate Is Nothing Then
                _atbPulverBuchUpdate.Table.Clear()
                _atbPulverBuchUpdate = Nothing
            End If
            If Not _atbPulverBuchAdd Is Nothing Then
                _atbPulverBuchAdd.Table.Clear()
                _atbPulverBuchAdd = Nothing
            End If

            'Insert
            Dim sSQL As String = "SELECT Beleg.ERFART As Erfassungsart, " &
                                "Beleg.Datum, " &
                                "Pos.ARTNR, " &
                                "Artikel.artbeschreibung, " &
                                "Artikel.Hersteller, " &
                                "Adresse.Anrede, " &
                                "Adresse.Name, " &
                                "Adresse.Vorname, " &
                                "Adresse.Geburtstag, " &
                                "Adresse.Strasse, " &
                                "Adresse.Plz, " &
                                " Adresse.Ortname, " &
                                "Adresse.Landkuerzel, " &
                                "SerienNr.SNR, " &
                                "Artikel.FLD07 As Herstellungsjahr, " &
                                "Artikel.FLD05 As Pulvertyp, " &
                                "Artikel.FLD06 As Pulverform, " &
                                "Adresse.Fld01 As Geburtsort, " &
                                "Adresse.Titel, " &
                                "Artikel.Gewicht " &
                                "FROM sg_auf_snr As SerienNr " &
                                "INNER JOIN sg_auf_fpos As Pos ON SerienNr.SG_AUF_FPOS_2_FK = Pos.SG_AUF_FPOS_PK " &
                                "LEFT JOIN sg_auf_fschrift As Beleg ON Pos.SG_AUF_FSCHRIFT_1_FK = Beleg.SG_AUF_FSCHRIFT_PK " &
                                "LEFT JOIN sg_auf_artikel As Artikel ON Pos.ARTNR = Artikel.ARTNR " &
                                "LEFT JOIN sg_adressen As Adresse ON Beleg.SG_ADRESSEN_FK = Adresse.SG_Adressen_PK " &
                                "WHERE Beleg.ERFART IN ('19WR', '18WL') AND " & psS50Where & " AND Beleg.SG_AUF_FSCHRIFT_PK BETWEEN " & _nMinBelId & " AND " & _nMaxBelId
            ' Uses the same receipt filter and joins as the weapons pass, but reads the article
            ' fields FLD05 to FLD07 and Gewicht instead of FLD01 to FLD04.
            Dim dt As DataTable = GetDataTable(sSQL, "Insert")

            sSQL = "SELECT * FROM EVBEVIOWaHaPulverbuch20 WHERE 1 = 2"
            _atbPulverBuchAdd = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaPulverbuch")

            ' Running numbers are counted per book within EVBEVIOWaHaPulverbuch20, apart from the
            ' weapons register. Example: an empty book starts at 1.
            sSQL = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaPulverbuch20 WHERE Buch = '" & Replace(psBuch, "'", "''") & "' "
            Dim rdr As SqlDataReader = clsFunctions.SQLData.GetDataReader(sSQL)

            Dim nLfdNr As Integer
            If Not rdr Is Nothing AndAlso rdr.HasRows Then
                rdr.Read()
                nLfdNr = nConvertToInteger(rdr("LfdNr"))
                rdr.Close()
                rdr = Nothing
            Else
                Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & psBuch & "' konnte nicht ermittelt werden!")
            End If

            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    InsertPulverbuch(dr, psBuch, nLfdNr)
                    ' As in the weapons pass, a failed InsertPulverbuch still uses up its number.
                    nLfdNr += 1
                Next
            End If
            ' Saved before the update pass for the same reason as in ImportWaffenbuch: a delivery
            ' in this range can then find a receipt from this range.
            clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(_atbPulverBuchAdd)

            'Update
            sSQL = "SELECT  Beleg.ERFART As Erfassungsart, " &
                        "Beleg.Datum, " &
                        "Pos.ARTNR, " &
                        "Artikel.artbeschreibung, " &
                        "Artikel.Hersteller, " &
                        "Adresse.Anrede, " &
                        "Adresse.Name, " &
                        "Adresse.Vorname, " &
                        "Adresse.Geburtstag, " &
                        "Adresse.Strasse, " &
                        "Adresse.Plz, " &
                        "Adresse.Ortname, " &
                        "Adresse.Landkuerzel, " &
                        "SerienNr.SNR, " &
                        "Artikel.FLD07 As Herstellungsjahr, " &
                        "Artikel.FLD05 As Pulvertyp, " &
                        "Artikel.FLD06 As Pulverform, " &
                        "Adresse.Fld01 As Geburtsort, " &
                        "Adresse.Fld02 As Erwerbsberechtigung, " &
                        "Adresse.Fld03 As Berechtigungsnummer, " &
                        "Adresse.Fld04 As Ausstellungsbehoerde, " &
                        "Adresse.Fld05 As GueltigVon, " &
                        " Adresse.Fld06 As GueltigBis, " &
                        "Adresse.Titel, " &
                        "Artikel.Gewicht " &
                "FROM sg_auf_snr As SerienNr " &
                            "INNER JOIN sg_auf_fpos As Pos ON SerienNr.SG_AUF_FPOS_1_FK = Pos.SG_AUF_FPOS_PK " &
                            "LEFT JOIN sg_auf_fschrift As Beleg ON Pos.SG_AUF_FSCHRIFT_1_FK = Beleg.SG_AUF_FSCHRIFT_PK " &
                            "LEFT JOIN sg_auf_artikel As Artikel ON Pos.ARTNR = Artikel.ARTNR " &
                            "LEFT JOIN sg_adressen As Adresse ON Beleg.SG_ADRESSEN_FK = Adresse.SG_Adressen_PK " &
                "WHERE Beleg.ERFART IN ('03LI') AND " & psS50Where & " AND Beleg.SG_AUF_FSCHRIFT_PK BETWEEN " & _nMinBelId & " AND " & _nMaxBelId
            dt = GetDataTable(sSQL, "Update")

            sSQL = "SELECT *  FROM EVBEVIOWaHaPulverbuch20 WHERE Buch = '" & Replace(psBuch, "'", "''") & "' ORDER BY LfdNr"
            _atbPulverBuchUpdate = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaPulverbuch")
            If Not _atbPulverBuchUpdate Is Nothing Then
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        UpdatePulverbuch(dr)
                    Next
                End If
            End If

            clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(_atbPulverBuchUpdate)

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Works like UpdateWaffenbuch, but matches the delivery's serial number against Pulvercode.
    ''' Errors, including no match, show a message box and return False.
    ''' </summary>
    Private Function UpdatePulverbuch(ByVal poRow As DataRow) As Boolean
        Dim sPulverCode As String = sConvertToString(poRow("SNR"))
        Dim sAnrede As String = sConvertToString(poRow("Anrede"))
        Dim dr As DataRow
        Dim sDatum As String = String.Empty
        Try
            dr = _atbPulverBuchUpdate.Table.Select("Pulvercode = '" & Replace(sPulverCode, "'", "''") & "'")(0)
            If Not dr Is Nothing Then
                dr("Ausgangsdatum") = poRow("Datum")
                If sAnrede = "Firma" Then
                    dr("Erwerber_Firma") = clsFunctions.GetLeft(sConvertToString(poRow("Titel")), 100)
                End If
                dr("Erwerber_Anrede") = clsFunctions.GetLeft(sAnrede, 15)
                dr("Erwerber_Nachname") = clsFunctions.GetLeft(sConvertToString(poRow("Name")), 100)
                dr("Erwerber_Vorname") = clsFunctions.GetLeft(sConvertToString(poRow("Vorname")), 100)
                dr("Erwerber_Strasse") = clsFunctions.GetLeft(sConvertToString(poRow("Strasse")), 100)
                dr("Erwerber_PLZ") = clsFunctions.GetLeft(sConvertToString(poRow("Plz")), 50)
                dr("Erwerber_Ort") = clsFunctions.GetLeft(sConvertToString(poRow("Ortname")), 100)
                dr("Erwerber_Land") = clsFunctions.GetLeft(sConvertToString(poRow("Landkuerzel")), 100)
                dr("Erwerber_Geburtsdatum") = poRow("Geburtstag")
                dr("Erwerber_Geburtsort") = clsFunctions.GetLeft(sConvertToString(poRow("Geburtsort")), 100)
                dr("Erwerber_EWB") = clsFunctions.GetLeft(sConvertToString(poRow("Erwerbsberechtigung")), 100)
                dr("Erwerber_EWB_Nummer") = clsFunctions.GetLeft(sConvertToString(poRow("Berechtigungsnummer")), 50)
                dr("Erwerber_EWB_Ausstellungsbehoerde") = clsFunctions.GetLeft(sConvertToString(poRow("Ausstellungsbehoerde")), 100)

                ' Uses the same day.month.year parsing as UpdateWaffenbuch. Text without exactly
                ' three parts leaves the column unchanged.
                sDatum = sConvertToString(poRow("GueltigVon"))
                If sDatum <> String.Empty Then
                    Dim arr() As String = sDatum.Split(".")
                    If arr.Length = 3 Then
                        Dim dtDatum As Date = New Date(nConvertToInteger(arr(2)), nConvertToInteger(arr(1)), nConvertToInteger(arr(0)))
                        dr("Erwerber_EWB_GueltigVon") = dtDatum
                    End If
                End If

                sDatum = sConvertToString(poRow("GueltigBis"))
                If sDatum <> String.Empty Then
                    Dim arr() As String = sDatum.Split(".")
                    If arr.Length = 3 Then
                        Dim dtDatum As Date = New Date(nConvertToInteger(arr(2)), nConvertToInteger(arr(1)), nConvertToInteger(arr(0)))
                        dr("Erwerber_EWB_GueltigBis") = dtDatum
                    End If
                End If

                dr("GeaendertAm") = Date.Today
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in clsS50Anbindung.UpdatePulverbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds one new powder register row and adds it to _atbPulverBuchAdd. The True or False
    ''' result comes back as Object, and ImportPulverbuch does not read it.
    ''' </summary>
    Private Function InsertPulverbuch(ByVal poRow As DataRow, ByVal psBuch As String, ByVal pnLfdNr As Integer) As Object
        Dim sAnrede As String = sConvertToString(poRow("Anrede"))
        Dim dr As DataRow
        Try
            dr = _atbPulverBuchAdd.Table.NewRow()
            dr("Buch") = clsFunctions.GetLeft(psBuch, 20)
            dr("LfdNr") = pnLfdNr
            dr("Pulvercode") = clsFunctions.GetLeft(sConvertToString(poRow("SNR")), 100)
            dr("Pulverbezeichnung") = clsFunctions.GetLeft(sConvertToString(poRow("artbeschreibung")), 100)
            dr("Herstellungsjahr") = clsFunctions.GetLeft(sConvertToString(poRow("Herstellungsjahr")), 50)
            ' Gewicht is taken from the article record, not from the document position, and is
            ' stored as text.
            dr("Gewicht") = sConvertToString(poRow("Gewicht"))
            dr("Pulvertyp") = clsFunctions.GetLeft(sConvertToString(poRow("Pulvertyp")), 100)
            dr("Pulverform") = clsFunctions.GetLeft(sConvertToString(poRow("Pulverform")), 100)
            dr("Eingangsdatum") = poRow("Datum")
            If sAnrede = "Firma" Then
                dr("Ueberlasser_Firma") = clsFunctions.GetLeft(sConvertToString(poRow("Titel")), 100)
            End If
            dr("Ueberlasser_Anrede") = sAnrede
            dr("Ueberlasser_Nachname") = clsFunctions.GetLeft(sConvertToString(poRow("Name")), 100)
            dr("Ueberlasser_Vorname") = clsFunctions.GetLeft(sConvertToString(poRow("Vorname")), 100)
            dr("Ueberlasser_Strasse") = clsFunctions.GetLeft(sConvertToString(poRow("Strasse")), 100)
            dr("Ueberlasser_PLZ") = clsFunctions.GetLeft(sConvertToString(poRow("Plz")), 10)
            dr("Ueberlasser_Ort") = clsFunctions.GetLeft(sConvertToString(poRow("Ortname")), 100)
            dr("Ueberlasser_Land") = clsFunctions.GetLeft(sConvertToString(poRow("Landkuerzel")), 100)
            dr("Ueberlasser_Geburtsdatum") = poRow("Geburtstag")
            dr("Ueberlasser_Geburtsort") = clsFunctions.GetLeft(sConvertToString(poRow("Geburtsort")), 100)
            dr("ErstelltAm") = Date.Today
            dr("GeaendertAm") = Date.Today
            _atbPulverBuchAdd.Table.Rows.Add(dr)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in clsS50Anbindung.InsertWaffenbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Books ammunition as movements. Each position of a receipt or delivery document in the range
    ''' becomes one new row, with no update pass and no serial numbers. Any exception propagates to
    ''' StartDownload's transaction.
    ''' </summary>
    Private Function ImportMunitionsbuch(ByVal psBuch As String, ByVal psS50Where As String) As Boolean
        Try
            If Not _atbMunBuchAdd Is Nothing Then
                _atbMunBuchAdd.Table.Clear()
                _atbMunBuchAdd = Nothing
            End If

            Dim sSQL As String = "SELECT Beleg.ERFART As Erfassungsart, " &
                                    "Beleg.Datum, " &
                                    "Pos.ARTNR, " &
                                    "Pos.Menge, " &
                                    "Artikel.artbeschreibung, " &
                                    "Artikel.Hersteller, " &
                                    "Adresse.Anrede, " &
                                    "Adresse.Name, " &
                                    "Adresse.Vorname, " &
                                    "Adresse.Geburtstag, " &
                                    "Adresse.Strasse, " &
                                    "Adresse.Plz, " &
                                    " Adresse.Ortname, " &
                                    "Adresse.Landkuerzel, " &
                                    "Adresse.Fld01 As Geburtsort, " &
                                    "Adresse.Fld02 As Erwerbsberechtigung, " &
                                    "Adresse.Fld03 As Berechtigungsnummer, " &
                                    "Adresse.Fld04 As Ausstellungsbehoerde, " &
                                    "Adresse.Fld05 As GueltigVon, " &
                                    "Adresse.Fld06 As GueltigBis, " &
                                    "Adresse.Titel " &
                                "FROM sg_auf_fpos As Pos " &
                                "LEFT JOIN sg_auf_fschrift As Beleg ON Pos.SG_AUF_FSCHRIFT_1_FK = Beleg.SG_AUF_FSCHRIFT_PK " &
                                "LEFT JOIN sg_auf_artikel As Artikel ON Pos.ARTNR = Artikel.ARTNR " &
                                "LEFT JOIN sg_adressen As Adresse ON Beleg.SG_ADRESSEN_FK = Adresse.SG_Adressen_PK " &
                                "WHERE Beleg.ERFART IN ('19WR', '18WL', '03LI') AND " & psS50Where & " AND Beleg.SG_AUF_FSCHRIFT_PK BETWEEN " & _nMinBelId & " AND " & _nMaxBelId
            ' Reads positions directly rather than serial numbers, giving one row per document
            ' position with its Menge, for all three document types together.
            Dim dt As DataTable = GetDataTable(sSQL, "Insert")

            sSQL = "SELECT * FROM EVBEVIOWaHaMunitionsbuch WHERE 1 = 2"
            _atbMunBuchAdd = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaMunitionsbuch")

            ' Running number for this book, computed the same way as in the other registers:
            ' highest LfdNr plus 1, or 1 for an empty book.
            sSQL = "SELECT ISNULL(MAX(LfdNr),0) + 1 AS 'LfdNr' FROM EVBEVIOWaHaMunitionsbuch WHERE Buch = '" & Replace(psBuch, "'", "''") & "' "
            Dim rdr As SqlDataReader = clsFunctions.SQLData.GetDataReader(sSQL)

            Dim nLfdNr As Integer
            If Not rdr Is Nothing AndAlso rdr.HasRows Then
                rdr.Read()
                nLfdNr = nConvertToInteger(rdr("LfdNr"))
                rdr.Close()
                rdr = Nothing
            Else
                Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & psBuch & "' konnte nicht ermittelt werden!")
            End If

            ' Numbers follow the order the S50 query returns the positions, since that query has
            ' no ORDER BY.
            For Each dr As DataRow In dt.Rows
                InsertMunitionsbuch(dr, psBuch, nLfdNr)
                nLfdNr += 1
            Next
            clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(_atbMunBuchAdd)

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Maps one position to a movement row. 03LI becomes Ausgang, and the other two types the query
    ''' reads become Eingang. Errors show a message box and return False without adding the row.
    ''' </summary>
    Private Function InsertMunitionsbuch(ByVal poRow As DataRow, ByVal psBuch As String, ByVal pnLfdNr As Integer) As Boolean
        Dim sAnrede As String = sConvertToString(poRow("Anrede"))
        Dim sBuchungsart As String = sConvertToString(poRow("Erfassungsart"))
        Dim dr As DataRow
        Dim sDatum As String = String.Empty
        Try
            dr = _atbMunBuchAdd.Table.NewRow()
            dr("Buch") = clsFunctions.GetLeft(psBuch, 20)
            dr("LfdNr") = pnLfdNr
            dr("Munitionsbezeichnung") = clsFunctions.GetLeft(sConvertToString(poRow("artbeschreibung")), 100)
            If sBuchungsart = "03LI" Then
                dr("Buchungsart") = "Ausgang"
            Else
                dr("Buchungsart") = "Eingang"
            End If
            dr("Buchungsmenge") = dcConvertToDecimal(poRow("Menge"))
            dr("Buchungsdatum") = poRow("Datum")
            ' Anrede is copied as the raw value, so DBNull passes through when the document has no
            ' address.
            dr("Anrede") = poRow("Anrede")
            If sAnrede = "Firma" Then
                dr("Firmenname") = clsFunctions.GetLeft(sConvertToString(poRow("Titel")), 100)
            End If
            dr("Vorname") = clsFunctions.GetLeft(poRow("Vorname"), 100)
            dr("Nachname") = clsFunctions.GetLeft(poRow("Name"), 100)
            dr("Geburtsdatum") = poRow("Geburtstag")
            dr("Geburtsort") = clsFunctions.GetLeft(poRow("Geburtsort"), 100)
            dr("Straße") = clsFunctions.GetLeft(poRow("Strasse"), 100)
            dr("PLZ") = clsFunctions.GetLeft(poRow("Plz"), 10)
            dr("Ort") = clsFunctions.GetLeft(poRow("Ortname"), 100)
            dr("Land") = clsFunctions.GetLeft(poRow("Landkuerzel"), 100)
            dr("EWB") = clsFunctions.GetLeft(poRow("Erwerbsberechtigung"), 100)
            dr("EWB_Nummer") = clsFunctions.GetLeft(poRow("Berechtigungsnummer"), 50)
            dr("EWB_Ausstellungsbehoerde") = clsFunctions.GetLeft(poRow("Ausstellungsbehoerde"), 100)
            ' The EWB columns are filled for receipts too, because this single query reads Fld02
            ' to Fld06 for every document type. The parsing is the same day.month.year split as in
            ' UpdateWaffenbuch.
            sDatum = sConvertToString(poRow("GueltigVon"))
            If sDatum <> String.Empty Then
                Dim arr() As String = sDatum.Split(".")
                If arr.Length = 3 Then
                    Dim dtDatum As Date = New Date(nConvertToInteger(arr(2)), nConvertToInteger(arr(1)), nConvertToInteger(arr(0)))
                    dr("EWB_GueltigVon") = dtDatum
                End If
            End If

            sDatum = sConvertToString(poRow("GueltigBis"))
            If sDatum <> String.Empty Then
                Dim arr() As String = sDatum.Split(".")
                If arr.Length = 3 Then
                    Dim dtDatum As Date = New Date(nConvertToInteger(arr(2)), nConvertToInteger(arr(1)), nConvertToInteger(arr(0)))
                    dr("EWB_GueltigBis") = dtDatum
                End If
            End If
            dr("ErstelltAm") = Date.Today
            dr("GeaendertAm") = Date.Today
            _atbMunBuchAdd.Table.Rows.Add(dr)

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in clsS50Anbindung.InsertMunitionsbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Syncs Sage addresses into EVBEVIOWaHaAdressstamm. When parameter 19 is set, only addresses with
    ''' LastUpdated above it are read.
    ''' </summary>
    Private Function ImportAdressen() As Boolean
        Try
            ' Discards the previous run's table so the sync below works on freshly loaded local
            ' rows.
            If Not _atbAdressStammUpdate Is Nothing Then
                _atbAdressStammUpdate.Table.Clear()
                _atbAdressStammUpdate = Nothing
            End If

            Dim sLastUpdated As String = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(19))
            Dim sSQLWhere As String = String.Empty
            ' The stored text is compared as a quoted literal against LastUpdated. With parameter
            ' 19 empty, no filter is added and every address is read.
            If sLastUpdated <> String.Empty Then sSQLWhere = " WHERE LastUpdated > '" & Replace(sLastUpdated, "'", "''") & "'"

            Dim sSQL As String = "SELECT * FROM sg_adressen" & sSQLWhere
            Dim dt As DataTable = GetDataTable(sSQL, "Adressen")

            ' Loads the whole local address table, because UpdateAdressen matches names in memory
            ' against all of it.
            sSQL = "SELECT * FROM EVBEVIOWaHaAdressstamm ORDER BY ID"
            _atbAdressStammUpdate = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaAdressstamm")
            If Not _atbAdressStammUpdate Is Nothing Then
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        If UpdateAdressen(dr) Then
                            ' Parameter 19 is written after each address that UpdateAdressen maps
                            ' without error. It ends up holding the LastUpdated of the last such
                            ' row in the order the S50 query returned.
                            clsEVBEVIOGrundlagen.SetGrundlagen(19, sConvertToString(dr("LastUpdated")), "Sage50 Letztes Datum", "")
                        End If

                    Next
                End If
            End If

            ' Saved with UpdateAdapterTableBuilder rather than the transactional variant. By this
            ' point StartDownload has already committed the books.
            clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbAdressStammUpdate)

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Finds the local address by exact Nachname and Vorname, then updates it or creates a new row.
    ''' Two S50 addresses with the same names end up in one local row, with the later one's values
    ''' winning.
    ''' </summary>
    Private Function UpdateAdressen(ByVal poRow As DataRow) As Boolean
        Dim sNachname As String = sConvertToString(poRow("Name"))
        Dim sVorname As String = sConvertToString(poRow("Vorname"))
        Dim sFirma As String = sConvertToString(poRow("Titel"))
        Dim sAnrede As String = sConvertToString(poRow("Anrede"))
        Dim dr As DataRow = Nothing
        Dim bAdd As Boolean = False
        Try
            Try
                ' When no row matches, indexing the empty Select result throws. The empty Catch
                ' swallows that, so dr stays Nothing and a new row is created below.
                dr = _atbAdressStammUpdate.Table.Select("Nachname = '" & Replace(sNachname, "'", "''") & "' AND Vorname = '" & Replace(sVorname, "'", "''") & "'")(0)
            Catch ex As Exception

            End Try

            If dr Is Nothing Then
                dr = _atbAdressStammUpdate.Table.NewRow()
                bAdd = True
            End If

            dr("Anrede") = clsFunctions.GetLeft(sAnrede, 15)
            ' Firmenname is set only for company addresses. An existing row keeps its earlier
            ' value otherwise.
            If sAnrede = "Firma" Then
                dr("Firmenname") = clsFunctions.GetLeft(sFirma, 100)
            End If
            dr("Nachname") = clsFunctions.GetLeft(sNachname, 100)
            dr("Vorname") = clsFunctions.GetLeft(sVorname, 100)
            dr("Strasse") = clsFunctions.GetLeft(sConvertToString(poRow("Strasse")), 100)
            dr("Postfach") = clsFunctions.GetLeft(sConvertToString(poRow("Postfach")), 100)
            dr("PLZ") = clsFunctions.GetLeft(sConvertToString(poRow("Plz")), 10)
            dr("Ort") = clsFunctions.GetLeft(sConvertToString(poRow("Ortname")), 100)
            dr("Land") = clsFunctions.GetLeft(sConvertToString(poRow("Landkuerzel")), 100)
            dr("Telefon") = clsFunctions.GetLeft(sConvertToString(poRow("Telefon1")), 50)
            dr("Telefax") = clsFunctions.GetLeft(sConvertToString(poRow("Telefax1")), 50)
            dr("Mobilfunk") = clsFunctions.GetLeft(sConvertToString(poRow("Mobiltelefon1")), 50)
            dr("Email") = clsFunctions.GetLeft(sConvertToString(poRow("EMail1")), 100)

            ' Only new rows need adding. An existing row already belongs to the table and carries
            ' its changes with it.
            If bAdd Then
                _atbAdressStammUpdate.Table.Rows.Add(dr)
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in clsS50Anbindung.UpdateAdressen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets _nMaxBelId to the highest key in sg_auf_fschrift over a fresh S50 connection. If the
    ''' reader returns no rows, the value stays 0, and StartDownload's range then reads nothing.
    ''' </summary>
    Private Function GetMaxBelId() As Boolean
        Dim sSQL As String = String.Empty
        Try
            'Max Beleg Id ermitteln
            _nMaxBelId = 0
            sSQL = "select Max(SG_auf_FSCHRIFT_PK) As MaxId FROM sg_auf_fschrift"
            If _bMySQL Then
                Dim rdr As MySqlDataReader
                ' Only the backend selected by _bMySQL is opened for this query, with the same SQL
                ' text for both.
                _oMySQLS50 = New clsMySQLData(_sServer, _sPort, _sDatenbank, _sBenutzer, _sPasswort)
                rdr = _oMySQLS50.GetDataReader(sSQL)
                If Not rdr Is Nothing AndAlso rdr.HasRows Then
                    rdr.Read()
                    _nMaxBelId = nConvertToInteger(rdr("MaxId"))
                    rdr.Close()
                    rdr = Nothing
                End If
            Else
                Dim rdr As SqlDataReader
                _oSQLS50 = New clsSQLData(_sServer, _sDatenbank, _sBenutzer, _sPasswort)
                rdr = _oSQLS50.GetDataReader(sSQL)
                If Not rdr Is Nothing AndAlso rdr.HasRows Then
                    rdr.Read()
                    _nMaxBelId = nConvertToInteger(rdr("MaxId"))
                    rdr.Close()
                    rdr = Nothing
                End If
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Closes whichever of the two connection objects exists. The other field may still
            ' hold an object from an earlier call, and that object is closed here as well.
            If Not _oSQLS50 Is Nothing Then _oSQLS50.CloseDatabaseConnection()
            If Not _oMySQLS50 Is Nothing Then _oMySQLS50.CloseDatabaseConnection()
        End Try
    End Function

    ''' <summary>
    ''' Runs one S50 query and returns its table under the given name. Each call opens and closes
    ''' its own connection, so S50 reads never take part in the local transaction.
    ''' </summary>
    Private Function GetDataTable(ByVal sSQL As String, ByVal sName As String) As DataTable
        Try
            Dim dt As DataTable = Nothing
            If _bMySQL Then
                _oMySQLS50 = New clsMySQLData(_sServer, _sPort, _sDatenbank, _sBenutzer, _sPasswort)
                dt = _oMySQLS50.GetDataTable(sSQL, sName)
            Else
                _oSQLS50 = New clsSQLData(_sServer, _sDatenbank, _sBenutzer, _sPasswort)
                dt = _oSQLS50.GetDataTable(sSQL, sName)
            End If

            Return dt
        Catch ex As Exception
            Throw ex
        Finally
            ' Runs on success and on failure, so no S50 connection stays open between the queries
            ' of an import.
            If Not _oSQLS50 Is Nothing Then _oSQLS50.CloseDatabaseConnection()
            If Not _oMySQLS50 Is Nothing Then _oMySQLS50.CloseDatabaseConnection()
        End Try
    End Function


End Class
