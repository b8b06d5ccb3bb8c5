' Moves one entry of a weapon-parts book (table EVBEVIOWaHaWTBuch) into another book inside a
' single database transaction. Waffenteiltransfer reads the old row and inserts a copy under the
' next free Id of the target book. It calls SubWaffenteileuebernahme to repoint rows that
' reference the old book and entry. It then stamps the old row with an outgoing date and remark
' instead of deleting it. The work runs on the connection, command and transaction held in
' clsFunctions.SQLData, and errors are shown to the user as message boxes rather than passed to
' the caller.
Imports Calrador.Common.Functions.cBasics

Public Class clsWaffenteilebuchuebernahme
    ''' <summary>
    ''' Fifty hyphens, appended after each new protocol block so successive entries in the Protokoll
    ''' column stay visually divided.
    ''' </summary>
    Private _sProtokollSeparator As String

    Public Sub New()
        _sProtokollSeparator = New String("-"c, 50)
    End Sub

    ''' <summary>
    ''' Returns True only when the copy, the reference update and the outgoing mark were written and
    ''' the transaction committed; on failure the user sees a message, the transaction is rolled
    ''' back and False is returned. psArt is only written into the remarks as the reason for the
    ''' transfer.
    ''' </summary>
    Friend Function Waffenteiltransfer(ByVal psWaffenteilebuchAlt As String, ByVal pnIdAlt As Integer, ByVal psWaffenteilebuchNeu As String, ByVal psArt As String) As Boolean
        Dim sSQL As String = String.Empty
        Dim bSuccess As Boolean = False
        Dim ldtNow As Date = Date.Now
        Try
            If bSQLConnect() Then
                ' The transaction is also assigned to the shared Command, because SqlClient
                ' rejects commands on a connection with a pending local transaction unless the
                ' command carries it; SubWaffenteileuebernahme uses this Command for its UPDATE.
                clsFunctions.SQLData.Transaction = clsFunctions.SQLData.Connection.BeginTransaction()
                clsFunctions.SQLData.Command.Transaction = clsFunctions.SQLData.Transaction

                'Waffenteilebucheintrag anlegen
                ' ------------------------------

                sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE 1 = 2 "

                ' The condition 1 = 2 matches no rows, so this yields an empty table with the
                ' column layout of EVBEVIOWaHaWTBuch, used as the target for inserting the new
                ' row.
                Dim oTable_Adapter_Neu As tSQLData_AdapterTableBuilder = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")

                ' Doubling single quotes keeps a book name like A'B a valid SQL literal ('A''B');
                ' the Id is an Integer and is concatenated directly.
                sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch  WHERE WTBuch = '" & Replace(psWaffenteilebuchAlt, "'", "''") & "' AND Id = " & pnIdAlt
                Dim oTable_Alt As DataTable = clsFunctions.SQLData.GetDataTable(sSQL, "EVBEVIOWaHaWaffenbuchAlt")

                ' Both must hold: without the source row there is nothing to copy, and the Else
                ' branch raises an error carrying the last query text, which at that point is this
                ' source-row query.
                If oTable_Adapter_Neu IsNot Nothing AndAlso oTable_Alt.Rows.Count > 0 Then

                    Dim nId_Neu As Integer = 0

                    'reader variable
                    Dim oReader As SqlClient.SqlDataReader = Nothing

                    ' Next Id in the target book: with Ids 1 to 7 present this yields 8, and for
                    ' an empty book MAX is NULL, ISNULL turns it into 0, giving 1.
                    sSQL = "SELECT ISNULL(MAX(Id),0) + 1 AS 'Id' " & _
                           "FROM EVBEVIOWaHaWTBuch " & _
                           "WHERE WTBuch = '" & Replace(psWaffenteilebuchNeu, "'", "''") & "'"

                    ' Reconnects before the reader query if the shared connection is no longer
                    ' open.
                    If Not clsFunctions.SQLData.IsConnected Then
                        clsFunctions.bSQLConnect()
                    End If

                    oReader = clsFunctions.SQLData.GetDataReader(sSQL)

                    If oReader IsNot Nothing AndAlso oReader.HasRows Then
                        oReader.Read()

                        nId_Neu = nConvertToInteger(oReader.Item("Id"))
                        'Reader schließen und Variable entladen
                        oReader.Close()
                        oReader = Nothing
                    Else
                        ' Throwing here lands in the Catch below, and the Finally block then rolls
                        ' the transaction back.
                        Throw New SQLGetAdapterTableBuilderException("LfdNr für Buch '" & psWaffenteilebuchNeu & "' konnte nicht ermittelt werden!")
                    End If

                    Dim oRow_Neu As DataRow = oTable_Adapter_Neu.Table.NewRow()
                    Dim oRow_Alt As DataRow = oTable_Alt.Rows(0)


                    oRow_Neu.Item("WTBuch") = psWaffenteilebuchNeu
                    oRow_Neu.Item("Id") = nId_Neu

                    ' The copy starts without a link to a weapon book: WaBuch is empty and LfdNr
                    ' is 0.
                    oRow_Neu.Item("WaBuch") = String.Empty
                    oRow_Neu.Item("LfdNr") = 0
                    ' The descriptive and NWR columns are copied unchanged, including the original
                    ' creation and change timestamps.
                    oRow_Neu.Item("Bezeichnung") = oRow_Alt.Item("Bezeichnung")
                    oRow_Neu.Item("Seriennummer") = oRow_Alt.Item("Seriennummer")
                    oRow_Neu.Item("NWRWaffenteilID") = oRow_Alt.Item("NWRWaffenteilID")
                    oRow_Neu.Item("NWRWesentlichesWaffenteilCode") = oRow_Alt.Item("NWRWesentlichesWaffenteilCode")
                    oRow_Neu.Item("NWRWesentlichesWaffenteil") = oRow_Alt.Item("NWRWesentlichesWaffenteil")
                    oRow_Neu.Item("NWRWesentlichesWaffenteilVersion") = oRow_Alt.Item("NWRWesentlichesWaffenteilVersion")
                    oRow_Neu.Item("NWRHerstellerbezeichnungCode") = oRow_Alt.Item("NWRHerstellerbezeichnungCode")
                    oRow_Neu.Item("NWRHerstellerbezeichnung") = oRow_Alt.Item("NWRHerstellerbezeichnung")
                    oRow_Neu.Item("NWRHerstellerbezeichnungVersion") = oRow_Alt.Item("NWRHerstellerbezeichnungVersion")
                    oRow_Neu.Item("NWRHerstellerbezeichnungText") = oRow_Alt.Item("NWRHerstellerbezeichnungText")
                    oRow_Neu.Item("NWRModellbezeichnung") = oRow_Alt.Item("NWRModellbezeichnung")
                    oRow_Neu.Item("NWRKaliber1Code") = oRow_Alt.Item("NWRKaliber1Code")
                    oRow_Neu.Item("NWRKaliber1") = oRow_Alt.Item("NWRKaliber1")
                    oRow_Neu.Item("NWRKaliber1Version") = oRow_Alt.Item("NWRKaliber1Version")
                    oRow_Neu.Item("NWRKaliber2Code") = oRow_Alt.Item("NWRKaliber2Code")
                    oRow_Neu.Item("NWRKaliber2") = oRow_Alt.Item("NWRKaliber2")
                    oRow_Neu.Item("NWRKaliber2Version") = oRow_Alt.Item("NWRKaliber2Version")
                    oRow_Neu.Item("NWRKaliber3Code") = oRow_Alt.Item("NWRKaliber3Code")
                    oRow_Neu.Item("NWRKaliber3") = oRow_Alt.Item("NWRKaliber3")
                    oRow_Neu.Item("NWRKaliber3Version") = oRow_Alt.Item("NWRKaliber3Version")
                    oRow_Neu.Item("NWRKaliber4Code") = oRow_Alt.Item("NWRKaliber4Code")
                    oRow_Neu.Item("NWRKaliber4") = oRow_Alt.Item("NWRKaliber4")
                    oRow_Neu.Item("NWRKaliber4Version") = oRow_Alt.Item("NWRKaliber4Version")
                    oRow_Neu.Item("NWRwaffentechnischeAusfuehrungCode") = oRow_Alt.Item("NWRwaffentechnischeAusfuehrungCode")
                    oRow_Neu.Item("NWRwaffentechnischeAusfuehrung") = oRow_Alt.Item("NWRwaffentechnischeAusfuehrung")
                    oRow_Neu.Item("NWRwaffentechnischeAusfuehrungVersion") = oRow_Alt.Item("NWRwaffentechnischeAusfuehrungVersion")
                    oRow_Neu.Item("NWRwaffentypFeingliederungCode") = oRow_Alt.Item("NWRwaffentypFeingliederungCode")
                    oRow_Neu.Item("NWRwaffentypFeingliederung") = oRow_Alt.Item("NWRwaffentypFeingliederung")
                    oRow_Neu.Item("NWRwaffentypFeingliederungVersion") = oRow_Alt.Item("NWRwaffentypFeingliederungVersion")
                    oRow_Neu.Item("NWRwaffentypAnlage1Code") = oRow_Alt.Item("NWRwaffentypAnlage1Code")
                    oRow_Neu.Item("NWRwaffentypAnlage1") = oRow_Alt.Item("NWRwaffentypAnlage1")
                    oRow_Neu.Item("NWRwaffentypAnlage1Version") = oRow_Alt.Item("NWRwaffentypAnlage1Version")
                    oRow_Neu.Item("NWRwaffentypkategorieCode") = oRow_Alt.Item("NWRwaffentypkategorieCode")
                    oRow_Neu.Item("NWRwaffentypkategorie") = oRow_Alt.Item("NWRwaffentypkategorie")
                    oRow_Neu.Item("NWRwaffentypkategorieVersion") = oRow_Alt.Item("NWRwaffentypkategorieVersion")
                    oRow_Neu.Item("NWRImportJahr") = oRow_Alt.Item("NWRImportJahr")
                    oRow_Neu.Item("NWRHerstellungsJahr") = oRow_Alt.Item("NWRHerstellungsJahr")
                    oRow_Neu.Item("Bemerkung") = oRow_Alt.Item("Bemerkung")
                    oRow_Neu.Item("ErstelltAm") = oRow_Alt.Item("ErstelltAm")
                    oRow_Neu.Item("GeaendertAm") = oRow_Alt.Item("GeaendertAm")
                    ' Incoming date and remark record the transfer time, the source book and the
                    ' given reason.
                    oRow_Neu.Item("Eingangsdatum") = ldtNow
                    oRow_Neu.Item("Eingangsbemerkung") = "Eingang durch Transfer aus einem anderen Waffenteilebuch" & vbCrLf &
                                                         "Altes Waffenteilebuch: " & psWaffenteilebuchAlt & vbCrLf &
                                                         "Grund für Transfer: " & psArt
                    ' The old protocol text is kept and a new block is appended: timestamp, source
                    ' book, source Id, then the separator line.
                    oRow_Neu.Item("Protokoll") = sConvertToString(oRow_Alt.Item("Protokoll")) & _
                                                 "Protokoll vom: " & ldtNow.ToString("dd.MM.yyyy HH:mm:ss") & vbCrLf & _
                                                 "Waffenteilebucheintrag aus Buch '" & psWaffenteilebuchAlt & "' übernommen! Eintrag: " & _
                                                 sConvertToString(oRow_Alt.Item("Id")) & vbCrLf & _
                                                 _sProtokollSeparator & vbCrLf

                    oRow_Neu.Item("NWRLetzteMeldungID") = oRow_Alt.Item("NWRLetzteMeldungID")
                    ' References are moved before the row is inserted; if that update fails,
                    ' returning False still passes through Finally, where bSuccess is False and
                    ' the transaction is rolled back.
                    If Not SubWaffenteileuebernahme(psWaffenteilebuchAlt, nConvertToInteger(oRow_Alt.Item("Id")), psWaffenteilebuchNeu, nId_Neu) Then
                        Return False
                    End If
                    ' Adding the row gives it the Added state, so the adapter update inserts it as
                    ' a new record.
                    oTable_Adapter_Neu.Table.Rows.Add(oRow_Neu)
                    clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(oTable_Adapter_Neu)

                    Dim sAbgang As String = "Ausgang durch Transfer in ein anderes Waffenteilebuch" & vbCrLf &
                                            "Neues Waffenteilebuch: " & psWaffenteilebuchNeu & vbCrLf &
                                            "Grund für Transfer: " & psArt


                    ' The old row is loaded again through an adapter so it can be written back; it
                    ' stays in its book and is only marked as gone out.
                    sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch  WHERE WTBuch = '" & Replace(psWaffenteilebuchAlt, "'", "''") & "' AND Id = " & pnIdAlt

                    Dim oTable_Adapter_Alt As tSQLData_AdapterTableBuilder = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")
                    ' If the row is not found again, the outgoing mark is skipped but the transfer
                    ' still counts as successful.
                    If oTable_Adapter_Alt IsNot Nothing AndAlso oTable_Adapter_Alt.Table.Rows.Count > 0 Then
                        Dim row_Alt As DataRow = oTable_Adapter_Alt.Table.Rows(0)
                        row_Alt.Item("Ausgangsdatum") = ldtNow
                        row_Alt.Item("Ausgangsbemerkung") = sAbgang

                        clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(oTable_Adapter_Alt)
                    End If

                    bSuccess = True
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWTBuch'!" & vbCrLf & vbCrLf & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.Waffenteiltransfer(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            bSuccess = False
        Finally
            ' After Commit or Rollback a SqlTransaction's Connection becomes Nothing, so this
            ' check skips a transaction that is already finished; the connection is closed in
            ' every case.
            If bSuccess = True Then
                clsFunctions.SQLData.Transaction.Commit()
            ElseIf clsFunctions.SQLData.Transaction IsNot Nothing AndAlso clsFunctions.SQLData.Transaction.Connection IsNot Nothing Then
                clsFunctions.SQLData.Transaction.Rollback()
            End If
            bSQLDisconnect()
        End Try
        Return bSuccess
    End Function


    ''' <summary>
    ''' Rewrites each row whose WaBuch and LfdNr point to the old book and entry number so they
    ''' point to the new book and number. It uses the shared Command, so when called from
    ''' Waffenteiltransfer the UPDATE belongs to the open transaction. Returns False after showing a
    ''' message if the statement throws; zero matched rows still counts as success.
    ''' </summary>
    Private Function SubWaffenteileuebernahme(ByVal sBuchAlt As String, ByVal nLfdNrAlt As Integer, _
                                              ByVal sBuchNeu As String, ByVal nLfdNrNeu As Integer) As Boolean

        ' True only if this method opened the connection itself, so it closes only what it opened
        ' and leaves a caller's connection and transaction intact.
        Dim bConnected As Boolean = False
        Try

            If Not clsFunctions.SQLData.IsConnected Then
                bConnected = True
                bSQLConnect()
            End If


            Dim sSql As String = "Update EVBEVIOWaHaWTBuch Set WaBuch = '" & Replace(sBuchNeu, "'", "''") & "', LfdNr = " & nLfdNrNeu & " WHERE WaBuch = '" & Replace(sBuchAlt, "'", "''") & "' AND LfdNr = " & nLfdNrAlt
            clsFunctions.SQLData.Command.CommandText = sSql

            ' The number of affected rows is not checked.
            clsFunctions.SQLData.Command.ExecuteNonQuery()

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.SubWaffenteileuebernahme(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            If bConnected Then
                bSQLDisconnect()
            End If
        End Try

    End Function

End Class
