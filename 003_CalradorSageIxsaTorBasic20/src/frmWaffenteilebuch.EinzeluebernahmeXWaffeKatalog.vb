' Code for a parts-book form: it moves one entry to another book, refreshes catalogue-derived
' columns of book entries, fills an authority contact block, and previews the loaded book as a
' report. The move and the refresh open the database with bSQLConnect, work through SQLData, and
' close it again with bSQLDisconnect in a Finally block, so the connection is released on both
' success and error. EinzelWaffenteilebuchuebernahme and PrintWTBuch both work on the form's
' shared adapter table _atbWTBuch, and the move edits the current row _oRow of that table. Each
' method reports errors in a message box and returns False instead of rethrowing.
Imports DevExpress.XtraEditors
Imports Calrador.Common.Cryptography
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport
Imports Calrador.Common
Imports System.Data.SqlClient
Imports Calrador.Common.Functions

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Moves the current row _oRow from book psWTBuchAlt to psWTBuchNeu in a fixed order. It first
    ''' finds the next free Id in the target book, then rewrites WTBuch, Id and GeaendertAm, appends
    ''' a log entry and saves _atbWTBuch. It then calls SubWaffenteileuebernahme with the old and
    ''' new book/Id pairs so linked rows are moved too. It returns True only when every step
    ''' completes; any exception is shown and turned into False.
    ''' </summary>
    Private Function EinzelWaffenteilebuchuebernahme(ByVal psWTBuchAlt As String, ByVal psWTBuchNeu As String) As Boolean
        Dim bRetVal As Boolean = False
        ' Captured once, so the GeaendertAm column, the log header and the date field on the form
        ' all show the same moment.
        Dim dtGeaendertAm As DateTime = DateTime.Now
        ' The existing log is read before the row is changed, so the new entry is appended to it
        ' rather than replacing it.
        Dim sProtokoll As String = cBasics.sConvertToString(_oRow("Protokoll"))
        Dim snId As Integer = 0
        ' The old Id is kept before it is overwritten below, because both the log text and the
        ' lookup of linked rows under the old key need it.
        Dim snLfdnr As Integer = cBasics.nConvertToInteger(_oRow("Id"))

        Try
            If bSQLConnect() Then

                Dim sSqlQuery As String = String.Empty
                Dim oSQLReader As SqlDataReader = Nothing

                ' The next Id is the highest Id already in the target book plus one. For example,
                ' a book holding Ids 1 to 7 gives 8, and an empty book gives ISNULL(NULL,0)+1 = 1.
                ' Single quotes in the book name are doubled so the name stays inside the SQL
                ' literal.
                sSqlQuery = "SELECT ISNULL(MAX(Id),0) + 1 AS 'Id' FROM EVBEVIOWaHaWTBuch WHERE WTBuch = '" & Replace(psWTBuchNeu, "'", "''") & "'"
                oSQLReader = SQLData.GetDataReader(sSqlQuery)

                ' Only the missing-reader and no-rows cases take the Else branch, which throws
                ' before any column of _oRow has been touched.
                If oSQLReader IsNot Nothing AndAlso oSQLReader.HasRows Then
                    oSQLReader.Read()
                    snId = cBasics.nConvertToInteger(oSQLReader("Id"))
                    oSQLReader.Close()
                    oSQLReader = Nothing
                Else
                    Throw New SQLGetAdapterTableBuilderException("Id für Buch '" & psWTBuchNeu & "' konnte nicht ermittelt werden!")

                End If

                ' These assignments only change the in-memory row; they reach the database when
                ' UpdateAdapterTableBuilder saves _atbWTBuch.
                _oRow("WTBuch") = psWTBuchNeu
                _oRow("Id") = snId
                _oRow("GeaendertAm") = dtGeaendertAm

                Dim sbProtokollText As New System.Text.StringBuilder
                ' Each log entry is a timestamp line, then the old book, then the old Id, then
                ' _sProtokollSeparator. For example, moving entry 5 out of book A records
                ' "Vorheriges Waffenbuch: A" and "Vorherige Nummer: 5".
                sbProtokollText.AppendLine("Protokoll vom: " & dtGeaendertAm.ToString("dd.MM.yyyy HH:mm:ss"))
                sbProtokollText.AppendLine("Änderung des Waffenteilebuchs" & " - " & "Vorheriges Waffenbuch: " & psWTBuchAlt)
                sbProtokollText.AppendLine("Änderung der Id" & " - " & "Vorherige Nummer: " & snLfdnr)
                sbProtokollText.AppendLine(_sProtokollSeparator)

                ' Appending to the earlier text keeps the full history in one column, with the
                ' newest entry last.
                sProtokoll = sProtokoll & sbProtokollText.ToString()
                _oRow("Protokoll") = sProtokoll

                ' DB-Update ausführen
                SQLData.UpdateAdapterTableBuilder(_atbWTBuch)

                ' Untertabellen übertragen/aktualisieren
                If Not SubWaffenteileuebernahme(psWTBuchAlt, snLfdnr, psWTBuchNeu, snId) Then
                    ' The book row was saved before this call. A False result from the linked-row
                    ' step is turned into an exception so that the Catch block reports it and the
                    ' method returns False.
                    Throw New Exception("Fehler bei der Umbuchung der verknüpften Waffenteile!")
                End If

                ' Form-Daten aktualisieren
                txtProtokoll.Text = sProtokoll
                ' The date field gets the same formatted string that the log header uses.
                dteGeaendertAm.EditValue = dtGeaendertAm.ToString("dd.MM.yyyy HH:mm:ss")

                bRetVal = True

            Else
                ' A failed connection is raised as an exception so that it takes the same
                ' message-box path and result as any other error.
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As System.Exception
            ' The message box is the only place the error text appears; the caller sees just
            ' False.
            MessageBox.Show("Fehler in frmWaffenteilebuch.EinzelWaffenteilebuchuebernahme(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            ' This runs on success, on error and after the Return in Catch. It also runs when
            ' bSQLConnect returned False.
            bSQLDisconnect()
        End Try

        ' Reached only on the success path, because the Catch block returns directly.
        Return bRetVal
    End Function

    ''' <summary>
    ''' Refreshes the catalogue-derived columns of entries in the book selected in lueBuch. With
    ''' nMode = 1 only the entry whose Id matches _oRow is loaded; otherwise every entry of that
    ''' book is loaded. For each of nine code columns that is filled, the code is looked up in
    ''' XWaffeKatalog under a fixed xw_ShortName, and the code, name and version columns are
    ''' rewritten. All edits are written in one UpdateAdapterTableBuilder call after the loop, and
    ''' an information message then reports how many entries were visited.
    ''' </summary>
    Private Function XWaffe_AktualisierenAusKatalog(ByVal nMode As Integer) As Boolean
        Try
            Dim sMyBuch As String = String.Empty
            Dim snMyId As Integer = 0
            Dim sSQLText As String = String.Empty
            Dim atbBuch As tSQLData_AdapterTableBuilder = Nothing
            Dim dtKatalog As System.Data.DataTable = Nothing
            Dim sNWRCode As String = String.Empty
            Dim sNWRCodeName As String = String.Empty
            Dim sNWRVersion As String = String.Empty
            Dim sXWErsatzCode As String = String.Empty
            Dim nCountAkt As Integer = 0

            ' The book key comes from the lookup edit, not from _oRow, so the refresh applies to
            ' whichever book is currently selected.
            sMyBuch = cBasics.sConvertToString(lueBuch.EditValue)
            sSQLText = "SELECT * FROM EVBEVIOWaHaWTBuch " &
                            " WHERE WTBuch = '" & Replace(sMyBuch, "'", "''") & "' "

            ' For example, nMode = 1 while _oRow has Id 12 appends "AND Id = 12", so only that one
            ' entry is processed.
            If nMode = 1 Then
                snMyId = cBasics.nConvertToInteger(_oRow("Id"))
                sSQLText = sSQLText &
                           " AND Id = " & snMyId & " "
            End If
            ' The sort only sets the order in which entries are visited; the result per row does
            ' not depend on it.
            sSQLText = sSQLText &
                      " ORDER BY WTBuch ASC, Id ASC "

            If bSQLConnect() Then

                '------------------------------------------------------------------------------------------------------------------
                ' Buch-/Formulardaten abfragen
                atbBuch = SQLData.GetAdapterTableBuilder(sSQLText, "WTBuch")

                ' Rows are edited in the in-memory table only; nothing is written to the database
                ' until the loop finishes.
                For Each oRow As System.Data.DataRow In atbBuch.Table.Rows
                    snMyId = cBasics.sConvertToString(oRow("Id"))

                    ' Every block below follows the same pattern. An empty code column is skipped.
                    ' If no catalogue row matches the code, the loop body never runs and the row
                    ' keeps its values. If several rows match, the last one processed decides the
                    ' three columns.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRHerstellerbezeichnungCode"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                      "WHERE xw_ShortName = 'herstellerbezeichnung' " &
                                        "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            ' A filled xw_ErsatzCode replaces the stored code. For example, code A
                            ' with replacement B stores B together with B's own name and version,
                            ' read under the same xw_ShortName. Only one step is followed; B's own
                            ' replacement code is not checked.
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                ' With no replacement, the code stays as it is and the name and
                                ' version come straight from the matched catalogue row.
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            ' Every code column has two partner columns, one without a suffix for
                            ' the name and one with "Version", and all three are written together.
                            oRow("NWRHerstellerbezeichnungCode") = sNWRCode
                            oRow("NWRHerstellerbezeichnung") = sNWRCodeName
                            oRow("NWRHerstellerbezeichnungVersion") = sNWRVersion
                        Next
                    End If

                    ' Same pattern as above, for the category code column under xw_ShortName
                    ' 'waffenkategorie'.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRwaffentypkategorieCode"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                      "WHERE xw_ShortName = 'waffenkategorie' " &
                                        "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            oRow("NWRwaffentypkategorieCode") = sNWRCode
                            oRow("NWRwaffentypkategorie") = sNWRCodeName
                            oRow("NWRwaffentypkategorieVersion") = sNWRVersion
                        Next
                    End If

                    ' Same pattern, under xw_ShortName 'waffentypanlage1'.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRwaffentypAnlage1Code"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                     "WHERE xw_ShortName = 'waffentypanlage1' " &
                                       "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            oRow("NWRwaffentypAnlage1Code") = sNWRCode
                            oRow("NWRwaffentypAnlage1") = sNWRCodeName
                            oRow("NWRwaffentypAnlage1Version") = sNWRVersion
                        Next
                    End If

                    ' Same pattern, under xw_ShortName 'waffentypfeingliederung'.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRwaffentypFeingliederungCode"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                     "WHERE xw_ShortName = 'waffentypfeingliederung' " &
                                       "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            oRow("NWRwaffentypFeingliederungCode") = sNWRCode
                            oRow("NWRwaffentypFeingliederung") = sNWRCodeName
                            oRow("NWRwaffentypFeingliederungVersion") = sNWRVersion
                        Next
                    End If

                    ' Same pattern, under xw_ShortName 'waffentechnischeausfuehrung'.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRwaffentechnischeAusfuehrungCode"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                   "WHERE xw_ShortName = 'waffentechnischeausfuehrung' " &
                                     "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            oRow("NWRwaffentechnischeAusfuehrungCode") = sNWRCode
                            oRow("NWRwaffentechnischeAusfuehrung") = sNWRCodeName
                            oRow("NWRwaffentechnischeAusfuehrungVersion") = sNWRVersion
                        Next
                    End If

                    ' All four Kaliber columns look up the same xw_ShortName
                    ' 'munitionsbezeichnungkaliber', and each column is resolved on its own.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRKaliber1Code"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                   "WHERE xw_ShortName = 'munitionsbezeichnungkaliber' " &
                                     "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            oRow("NWRKaliber1Code") = sNWRCode
                            oRow("NWRKaliber1") = sNWRCodeName
                            oRow("NWRKaliber1Version") = sNWRVersion
                        Next
                    End If

                    ' Second Kaliber column, resolved with the same catalogue section as the
                    ' first.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRKaliber2Code"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                   "WHERE xw_ShortName = 'munitionsbezeichnungkaliber' " &
                                     "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            oRow("NWRKaliber2Code") = sNWRCode
                            oRow("NWRKaliber2") = sNWRCodeName
                            oRow("NWRKaliber2Version") = sNWRVersion
                        Next
                    End If

                    ' Third Kaliber column, resolved with the same catalogue section.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRKaliber3Code"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                   "WHERE xw_ShortName = 'munitionsbezeichnungkaliber' " &
                                     "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            oRow("NWRKaliber3Code") = sNWRCode
                            oRow("NWRKaliber3") = sNWRCodeName
                            oRow("NWRKaliber3Version") = sNWRVersion
                        Next
                    End If

                    ' Fourth Kaliber column, resolved with the same catalogue section.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRKaliber4Code"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                   "WHERE xw_ShortName = 'munitionsbezeichnungkaliber' " &
                                     "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            oRow("NWRKaliber4Code") = sNWRCode
                            oRow("NWRKaliber4") = sNWRCodeName
                            oRow("NWRKaliber4Version") = sNWRVersion
                        Next
                    End If

                    ' Last of the nine code columns, under xw_ShortName 'wesentlicheswaffenteil'.
                    sNWRCode = cBasics.sConvertToString(oRow("NWRWesentlichesWaffenteilCode"))
                    If sNWRCode <> String.Empty Then
                        sSQLText = "SELECT * FROM XWaffeKatalog " &
                                             "WHERE xw_ShortName = 'wesentlicheswaffenteil' " &
                                               "AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' "
                        dtKatalog = SQLData.GetDataTable(sSQLText, "Katalog")
                        For Each MyRow As System.Data.DataRow In dtKatalog.Rows
                            sXWErsatzCode = cBasics.sConvertToString(MyRow("xw_ErsatzCode"))
                            If sXWErsatzCode <> String.Empty Then
                                sNWRCode = sXWErsatzCode
                                sNWRCodeName = SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                                sNWRVersion = SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & Replace(sNWRCode, "'", "''") & "' ")
                            Else
                                sNWRCodeName = cBasics.sConvertToString(MyRow("xw_CodeName"))
                                sNWRVersion = cBasics.sConvertToString(MyRow("xw_Version"))
                            End If

                            oRow("NWRWesentlichesWaffenteilCode") = sNWRCode
                            oRow("NWRWesentlichesWaffenteil") = sNWRCodeName
                            oRow("NWRWesentlichesWaffenteilVersion") = sNWRVersion
                        Next
                    End If

                    ' Zähler erhöhen
                    nCountAkt = nCountAkt + 1

                Next

                ' DB-Update ausführen
                SQLData.UpdateAdapterTableBuilder(atbBuch)

            End If

            ' The count is the number of rows visited, including rows where nothing changed. If
            ' bSQLConnect returned False, the loop is skipped and the message reports 0.
            MessageBox.Show("Aktualisierung der NWR/XWaffe-Details für " & nCountAkt.ToString & " Waffenbucheinträge durchgeführt!", "XWaffe Aktualisierung", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' True is returned whenever no exception occurred, even if no entries matched.
            Return True

        Catch ex As System.Exception
            MessageBox.Show("Fehler In frmWaffenbuch.XWaffe_AktualisierenAusKatalog() :  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            ' Disconnect runs in every path, including when the connection could not be opened.
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Opens frmBehoerdenauswahl through its Behoerdenauswahl method and, when the user confirms
    ''' with OK, writes a six-line contact block into txtMeldebehoerde. It returns True after OK.
    ''' Any other dialog result leaves the text box unchanged and falls through to End Function,
    ''' which returns the Boolean default False. An exception shows a message and also returns
    ''' False.
    ''' </summary>
    Private Function Behoerdenauswahl() As Boolean
        Try
            Dim sBehoerdendaten As String = String.Empty
            ' The Using block disposes the dialog only after both its DialogResult and the
            ' returned object have been read.
            Using frmBehoerde As New frmBehoerdenauswahl
                Dim clsBehoerde As clsBehoerde = frmBehoerde.Behoerdenauswahl()

                ' The result is checked after Behoerdenauswahl returns, and the returned object is
                ' used only when the result is OK.
                If frmBehoerde.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The lines are, in order: Bezeichnung; Strasse; PLZ and Ort separated by a
                    ' space; then the Tel:, Fax: and E-Mail: lines, all joined with vbNewLine. An
                    ' empty property leaves its label with nothing after it.
                    sBehoerdendaten = clsBehoerde.Bezeichnung & vbNewLine &
                                      clsBehoerde.Strasse & vbNewLine &
                                      clsBehoerde.PLZ & " " & clsBehoerde.Ort & vbNewLine &
                                      "Tel: " & clsBehoerde.Telefon & vbNewLine &
                                      "Fax: " & clsBehoerde.Fax & vbNewLine &
                                      "E-Mail: " & clsBehoerde.Email

                    txtMeldebehoerde.Text = sBehoerdendaten
                    ' Returning from inside Using still disposes the dialog.
                    Return True

                End If
            End Using

        Catch ex As System.Exception
            MessageBox.Show("Fehler In frmWaffenbuch.Behoerdenauswahl() :  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Shows a print preview of rptWTBuch built over the rows already held in _atbWTBuch. The data
    ''' is not queried again, so the report shows exactly what the form currently holds. An empty
    ''' table produces a warning instead of a report.
    ''' </summary>
    Private Function PrintWTBuch() As Boolean
        Try
            ' The row check runs on the in-memory table, so the result matches what the report
            ' would receive.
            If _atbWTBuch.Table.Rows.Count > 0 Then
                Dim objWTBuch As New rptWTBuch(_atbWTBuch.Table)
                Dim ReportPrintTool As DevExpress.XtraReports.UI.ReportPrintTool
                ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(objWTBuch, False)
                ' The preview dialog is modal, so the disposal calls below run only after the user
                ' closes it.
                ReportPrintTool.ShowPreviewDialog()
                ReportPrintTool.Dispose()
                objWTBuch.Dispose()
                objWTBuch = Nothing
            Else
                ' An empty book gets this warning instead of an empty report.
                MessageBox.Show("Das Waffenteilebuch enthält aktuell keine Einträge und kann daher nicht gedruckt werden!", "Keine Einträge vorhanden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As System.Exception
            ' Errors from building or showing the report are reported only in this message box.
            MessageBox.Show("Fehler in frmWaffenteilebuch.PrintWTBuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

End Class
