' Builds and sends bulk stock reports to the NWR connector for the parts of the selected parts
' book, and checks or locks the form's report functions. NWRMassenBestandsmeldung first calls
' PruefeNWRGrundlagen, then loads the eligible part rows. For each row it builds a Waffe holding
' the main part plus the parts from GetListOfSubWT, and sends them with an Erwerber. It writes the
' new report ID back to each row that was sent. The NWRPruefeInMeldeprozess overloads read the
' newest status of a report from SlOut. NWRFunktionenSperren and NWRFunktionenEntsperren switch
' the report buttons as a pair.
Imports Calrador.Common
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "ShotZVR Functions"

    ''' <summary>
    ''' Reads part rows into connector Waffenteil objects for one report. If nWTIds is Nothing, it
    ''' selects by book and running number; otherwise it selects by the given row IDs within the
    ''' book. It returns an empty list when no connection is made or no table comes back, and
    ''' Nothing when an exception occurs.
    ''' </summary>
    Private Function GetListOfSubWT(ByVal sWTBuch As String, ByVal nLfdNr As Integer, ByVal nMeldungID As Integer, ByVal nWTIds() As Integer, ByVal bWTTausch As Boolean, Optional ByVal bNurUnregistriert As Boolean = False) As List(Of Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil)
        Try
            Dim oWTList As New List(Of Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil)
            Dim sSQL As String = String.Empty
            Dim oTable As DataTable
            If bSQLConnect() Then
                ' Without explicit IDs, the parts belong to a weapon entry identified by the book
                ' in WaBuch and the running number LfdNr.
                If nWTIds Is Nothing Then
                    sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & Replace(sWTBuch, "'", "''") & "' AND LfdNr = " & nLfdNr
                Else
                    ' Joins the IDs into a comma-separated list for the IN clause. For example,
                    ' {4, 7, 9} becomes "4,7,9". The first ID is added without a leading comma.
                    Dim sIDs As String = String.Empty
                    For Each nID As Integer In nWTIds
                        If sIDs = String.Empty Then
                            sIDs = nID.ToString
                        Else
                            sIDs = sIDs & "," & nID.ToString
                        End If
                    Next
                    sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE Id IN (" & sIDs & ") AND WTBuch = '" & Replace(sWTBuch, "'", "''") & "'"
                End If
                ' Appended after either WHERE clause, so it narrows both query forms. ISNULL
                ' treats NULL and an empty ID the same, so only parts without an NWR part ID are
                ' kept.
                If bNurUnregistriert Then sSQL = sSQL & " AND ISNULL(NWRWaffenteilID, '') = ''"
                oTable = SQLData.GetDataTable(sSQL, "EVBEVIOWaHaWTBuch")
                If Not oTable Is Nothing Then
                    ' Running numbers start at 1 and follow the row order of the result, so three
                    ' rows get 1, 2 and 3. NWRMassenBestandsmeldung gives the main part 0, so its
                    ' parts come after it.
                    Dim nLfd As Integer = 1
                    For Each oRow As DataRow In oTable.Rows
                        Dim oWatf As New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil
                        oWatf.meldungID = nMeldungID
                        oWatf.laufendeNr = nLfd
                        ' Every column goes through sConvertToString. Unlike the bulk report, this
                        ' copies both the manufacturer code and the text regardless of which one
                        ' is filled.
                        oWatf.waffeteilNWR_ID = cBasics.sConvertToString(oRow.Item("NWRWaffenteilID"))
                        oWatf.serialNr = cBasics.sConvertToString(oRow.Item("Seriennummer"))
                        oWatf.modelBez = cBasics.sConvertToString(oRow.Item("NWRModellbezeichnung"))
                        oWatf.kategorie = cBasics.sConvertToString(oRow.Item("NWRwaffentypkategorieCode"))
                        oWatf.herstellerBezCode = cBasics.sConvertToString(oRow.Item("NWRHerstellerbezeichnungCode"))
                        oWatf.herstellerBezCodeVer = cBasics.sConvertToString(oRow.Item("NWRHerstellerbezeichnungVersion"))
                        oWatf.herstellerBezText = cBasics.sConvertToString(oRow.Item("NWRHerstellerbezeichnungText"))
                        oWatf.kaliber1Code = cBasics.sConvertToString(oRow.Item("NWRKaliber1Code"))
                        oWatf.kaliber2Code = cBasics.sConvertToString(oRow.Item("NWRKaliber2Code"))
                        oWatf.kaliber3Code = cBasics.sConvertToString(oRow.Item("NWRKaliber3Code"))
                        oWatf.kaliber4Code = cBasics.sConvertToString(oRow.Item("NWRKaliber4Code"))
                        oWatf.kaliber1CodeVer = cBasics.sConvertToString(oRow.Item("NWRKaliber1Version"))
                        oWatf.kaliber2CodeVer = cBasics.sConvertToString(oRow.Item("NWRKaliber2Version"))
                        oWatf.kaliber3CodeVer = cBasics.sConvertToString(oRow.Item("NWRKaliber3Version"))
                        oWatf.kaliber4CodeVer = cBasics.sConvertToString(oRow.Item("NWRKaliber4Version"))
                        oWatf.anlage1 = cBasics.sConvertToString(oRow.Item("NWRwaffentypAnlage1Code"))
                        oWatf.feingliederung = cBasics.sConvertToString(oRow.Item("NWRwaffentypFeingliederungCode"))
                        oWatf.technischeAusfuehrung = cBasics.sConvertToString(oRow.Item("NWRwaffentechnischeAusfuehrungCode"))
                        ' The code version is not stored on the row. It is looked up in
                        ' XWaffeKatalog under the short name 'wesentlicheswaffenteil', with one
                        ' extra query per row, and quotes in the code are doubled for the SQL
                        ' literal.
                        Dim sCodeWT As String = cBasics.sConvertToString(oRow.Item("NWRWesentlichesWaffenteilCode"))
                        Dim sVerWT As String = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & Replace(sCodeWT, "'", "''") & "'")
                        oWatf.wesentlichesWT = sCodeWT
                        oWatf.wesentlichesWTVer = sVerWT
                        ' Every part in the list gets the same installed flag, taken from the
                        ' caller's bWTTausch.
                        oWatf.istEingebaut = bWTTausch
                        oWTList.Add(oWatf)
                        nLfd = nLfd + 1
                    Next
                End If
            End If
            ' Reached with an empty list when bSQLConnect fails or the table is Nothing.
            Return oWTList
        Catch ex As Exception
            ' On any error the caller gets Nothing instead of a list, so callers must test for
            ' Nothing before iterating.
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetListOfWT(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        Finally
            ' The connection is closed on every path, including the error path.
            bSQLDisconnect()
        End Try
    End Function
    ''' <summary>
    ''' Sends one stock report per eligible part row of the selected book, after the user confirms a
    ''' date in the report dialog. Rows that were sent get their new report ID stored and saved back
    ''' in one update. It returns True unless an exception occurs, including when the basic checks
    ''' fail or the user cancels. In those cases nothing is sent, but the grid is still reloaded.
    ''' </summary>
    Private Function NWRMassenBestandsmeldung() As Boolean
        Try
            ' The dialog is created before the checks so that the cleanup at the end can always
            ' dispose it.
            Dim oMeldung As New frmNWRMeldungErstellen("Bestand")
            Dim oCrypt As New [Shared].Cryptv6.Crypt
            Dim sBuch As String = cBasics.sConvertToString(lueBuch.EditValue)
            ' The connector is built from the stored settings, with the value under 37 passed
            ' through Crypt.Decryp together with the value under 31. AktivierenNWR_IDs then loads
            ' the IDs under 31, 33 and 32.
            If PruefeNWRGrundlagen() Then

                ' Connector-Instanz erzeugen
                Dim oConnector As New ConnectorNWR.ConnectorNWR(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(36)), oCrypt.Decryp(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(37)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31))), My.Settings.IxsatorConnectionString)
                ' ... Nutzerdaten laden
                oConnector.AktivierenNWR_IDs(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(33)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(32)))


                ' Unregistrierte Waffenteile des gewählten Waffenteilebuches laden
                Dim sSQL As String = "SELECT * " &
                                    "FROM EVBEVIOWaHaWTBuch " &
                                    "WHERE WTBuch = '" & Replace(sBuch, "'", "''") & "'" &
                                    " AND Ausgangsdatum IS NULL" &
                                    " AND ISNULL(WaBuch, '') = ''" &
                                    " AND ISNULL(NWRWaffenteilID, '') = ''" &
                                    " AND ISNULL(NWRWesentlichesWaffenteilCode, '') <> '' AND ISNULL(NWRHerstellerbezeichnungCode, '') <> '' AND ISNULL(NWRwaffentechnischeAusfuehrungCode, '') <> '' AND ISNULL(NWRwaffentypkategorieCode, '') <> '' AND ISNULL(NWRwaffentypAnlage1Code, '') <> '' AND ISNULL(NWRwaffentypFeingliederungCode , '') <> ''" &
                                    " AND ISNULL(NWRLetzteMeldungID, 0) = 0"
                ' The query selects only parts of this book that have no exit date, no weapon
                ' book, no NWR part ID and no earlier report ID, and whose six classification
                ' codes are all filled. An adapter table builder is used so that changes to these
                ' rows can be written back afterwards.
                Dim oAdapterTable As tSQLData_AdapterTableBuilder = SQLData.GetAdapterTableBuilder(sSQL, "Massenmeldung")
                If Not oAdapterTable Is Nothing AndAlso Not oAdapterTable.Table Is Nothing Then
                    Dim oWaffe As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffe = Nothing
                    Dim oWatf As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil = Nothing
                    Dim oInhaber As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Erwerber = Nothing
                    Dim sMeldeArt As String = "Bestand"
                    ' The dialog is shown only when the query returned a table. Cancelling it
                    ' skips the sending loop entirely.
                    oMeldung.ShowDialog()
                    If oMeldung.DialogResult = DialogResult.OK Then
                        Dim oInfos As clsMeldungArtUndDatum = oMeldung.Argumente
                        ' The report-type code is looked up once by the name "Bestand" and is
                        ' reused for every row.
                        Dim nMeldungsArt As Integer = cBasics.nConvertToInteger(NWRGetCodeForCodeName(sMeldeArt, "Meldungsart"))

                        ' Each row becomes its own report with a fresh ID from GetMeldungID. The
                        ' Waffe, the parts and the Erwerber all carry that same ID.
                        For Each oRow As DataRow In oAdapterTable.Table.Rows
                            Dim nGenerierteMeldungID As Integer = GetMeldungID()
                            oWaffe = New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffe
                            oWaffe.meldungID = nGenerierteMeldungID
                            oWaffe.meldungsart = nMeldungsArt
                            oWaffe.aktionsdatum = oInfos.Datum
                            oWaffe.waffenteilen = New List(Of Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil)
                            ' The import year is set only when the column has a value, so an empty
                            ' value leaves JahrErwerb unset. The production year is always
                            ' converted.
                            If Not cBasics.sConvertToString(oRow("NWRImportJahr")) = String.Empty Then oWaffe.JahrErwerb = cBasics.nConvertToInteger(oRow("NWRImportJahr"))
                            oWaffe.HstJahr = cBasics.nConvertToInteger(oRow("NWRHerstellungsJahr"))

                            ' Waffe/Waffenteil füllen
                            oWatf = New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil
                            oWatf.meldungID = nGenerierteMeldungID
                            ' The main part is given running number 0. The parts added from
                            ' GetListOfSubWT are numbered from 1.
                            oWatf.laufendeNr = 0
                            oWatf.waffeteilNWR_ID = cBasics.sConvertToString(oRow.Item("NWRWaffenteilID"))
                            oWatf.serialNr = cBasics.sConvertToString(oRow.Item("Seriennummer"))
                            oWatf.modelBez = cBasics.sConvertToString(oRow.Item("NWRModellbezeichnung"))
                            oWatf.kategorie = cBasics.sConvertToString(oRow.Item("NWRwaffentypkategorieCode"))
                            ' Either the manufacturer code with its version or the free text is
                            ' sent, never both. The text is used only when the code is empty.
                            If Not cBasics.sConvertToString(oRow.Item("NWRHerstellerbezeichnungCode")) = String.Empty Then
                                oWatf.herstellerBezCode = cBasics.sConvertToString(oRow.Item("NWRHerstellerbezeichnungCode"))
                                oWatf.herstellerBezCodeVer = cBasics.sConvertToString(oRow.Item("NWRHerstellerbezeichnungVersion"))
                            Else
                                oWatf.herstellerBezText = cBasics.sConvertToString(oRow.Item("NWRHerstellerbezeichnungText"))
                            End If
                            oWatf.kaliber1Code = cBasics.sConvertToString(oRow.Item("NWRKaliber1Code"))
                            oWatf.kaliber2Code = cBasics.sConvertToString(oRow.Item("NWRKaliber2Code"))
                            oWatf.kaliber3Code = cBasics.sConvertToString(oRow.Item("NWRKaliber3Code"))
                            oWatf.kaliber4Code = cBasics.sConvertToString(oRow.Item("NWRKaliber4Code"))
                            oWatf.kaliber1CodeVer = cBasics.sConvertToString(oRow.Item("NWRKaliber1Version"))
                            oWatf.kaliber2CodeVer = cBasics.sConvertToString(oRow.Item("NWRKaliber2Version"))
                            oWatf.kaliber3CodeVer = cBasics.sConvertToString(oRow.Item("NWRKaliber3Version"))
                            oWatf.kaliber4CodeVer = cBasics.sConvertToString(oRow.Item("NWRKaliber4Version"))
                            oWatf.anlage1 = cBasics.sConvertToString(oRow.Item("NWRwaffentypAnlage1Code"))
                            oWatf.feingliederung = cBasics.sConvertToString(oRow.Item("NWRwaffentypFeingliederungCode"))
                            oWatf.technischeAusfuehrung = cBasics.sConvertToString(oRow.Item("NWRwaffentechnischeAusfuehrungCode"))
                            oWatf.wesentlichesWT = cBasics.sConvertToString(oRow.Item("NWRWesentlichesWaffenteilCode"))
                            ' The version is looked up in the catalog in the same way as in
                            ' GetListOfSubWT, using the code that was just assigned.
                            oWatf.wesentlichesWTVer = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & Replace(oWatf.wesentlichesWT, "'", "''") & "'")
                            oWaffe.waffenteilen.Add(oWatf)

                            ' Sub-WT laden
                            Dim lWTList As List(Of Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil) = GetListOfSubWT(sBuch, cBasics.nConvertToInteger(oRow.Item("Id")), nGenerierteMeldungID, oInfos.WTIds, False, False)
                            ' If the part lookup failed, this row is skipped without sending, and
                            ' its report ID stays unset.
                            If lWTList Is Nothing Then Continue For
                            For Each oTempWT As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil In lWTList
                                oWaffe.waffenteilen.Add(oTempWT)
                            Next

                            ' Inhaber-Objekt erstellen und füllen
                            oInhaber = New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Erwerber
                            ' The Erwerber carries only the report ID and the date chosen in the
                            ' dialog as the planned date.
                            oInhaber.meldungID = nGenerierteMeldungID
                            oInhaber.geplantesDatum = oInfos.Datum

                            ' Meldung senden
                            If oConnector.SetzeMeldungAb(nMeldungsArt, oWaffe, oInhaber) Then
                                oRow.Item("NWRLetzteMeldungID") = nGenerierteMeldungID
                            End If
                        Next
                        ' Writes all changed rows in one update after the loop, so IDs stored
                        ' before an exception inside the loop are not saved.
                        SQLData.UpdateAdapterTableBuilder(oAdapterTable)
                    End If
                End If

            End If

            oCrypt = Nothing
            oMeldung.Dispose()
            oMeldung = Nothing
            ' A forced collection follows the disposal of the dialog and the release of the crypt
            ' object.
            GC.Collect()
            ' The grid is reloaded so that the new report IDs are shown.
            LoadWTBuch()
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.NWRMassenBestandsmeldung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any exception in the flow above ends up here as False.
            Return False
        Finally
            bSQLDisconnect()
        End Try
    End Function
    ''' <summary>
    ''' Checks the NWR prerequisites in a fixed order and stops at the first missing one, showing a
    ''' message that names it. It returns True only when every check passes.
    ''' </summary>
    Private Function PruefeNWRGrundlagen() As Boolean
        Try
            ' Check Lizenz aktiv
            If cBasics.nConvertToInteger(My.Settings.NWR_LizenzAktiv) = 0 Then
                MessageBox.Show("Ihre NWR-Lizenz ist nicht aktiv!" & vbNewLine & "Bitte aktivieren Sie erst Ihre Lizenz!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            ' Check Zertifikatsdatei gesetzt
            If cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(36)) = String.Empty OrElse
            cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(37)) = String.Empty Then
                MessageBox.Show("Sie haben in den Grundlagen keine Zertifikatsdatei und/oder keine PIN hinterlegt" & vbNewLine &
                                "Bitte geben Sie zuerst diese Daten ein!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Check ApplikationsId gesetzt
            If cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31)) = String.Empty Then
                MessageBox.Show("Sie haben in den Grundlagen keine Anwenderkennung hinterlegt" & vbNewLine & "Bitte geben Sie zuerst diese Daten ein!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Check Personen und ErlaubnisId gesetzt
            If cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(32)) = String.Empty OrElse cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(33)) = String.Empty Then
                MessageBox.Show("Sie haben in den Grundlagen keine Personen-Id und/oder Erlaubnis-Id hinterlegt" & vbNewLine & "Bitte geben Sie zuerst diese Daten ein!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.PruefeNWRGrundlagen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Tells whether the last report of the focused grid row is still in the reporting process. As
    ''' a side effect, it stores that row in the shared field _oRow.
    ''' </summary>
    Private Function NWRPruefeInMeldeprozess() As Boolean
        Try
            Dim sSQL As String = String.Empty
            Dim nStatuscodeMeldung As Integer = -1
            If GridViewWTBuch.IsDataRow(GridViewWTBuch.FocusedRowHandle) Then
                _oRow = GridViewWTBuch.GetDataRow(GridViewWTBuch.FocusedRowHandle)

                ' A row without a report ID is treated as not in process, and this happens before
                ' any connection is opened.
                If cBasics.nConvertToInteger(_oRow.Item("NWRLetzteMeldungID")) = 0 Then Return False

                ' Exit Function returns the default False when no connection can be made.
                If Not bSQLConnect() Then Exit Function
                ' Rows are sorted newest first by Aenderungsdatum, and only the first row is read,
                ' so only the latest status counts.
                sSQL = "SELECT Statuscode FROM SlOut WHERE MeldungID = " & cBasics.nConvertToInteger(_oRow.Item("NWRLetzteMeldungID")) & " ORDER BY Aenderungsdatum DESC"
                SQLData.Command.CommandText = sSQL
                Using oSQLDataReader As SqlClient.SqlDataReader = SQLData.Command.ExecuteReader
                    If oSQLDataReader.HasRows Then
                        oSQLDataReader.Read()
                        nStatuscodeMeldung = cBasics.nConvertToInteger(oSQLDataReader.Item("Statuscode"))
                    End If
                End Using
                ' The status stays at -1 when SlOut has no row for the report, which yields False.
                ' For example, a latest status of 2 gives True and 5 gives False.
                If nStatuscodeMeldung >= 0 AndAlso nStatuscodeMeldung <= 3 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRPruefeInMeldeprozess(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            bSQLDisconnect()
        End Try
    End Function
    ''' <summary>
    ''' Performs the same status check for a given report ID instead of the focused row. An ID of 0
    ''' returns False without opening a connection.
    ''' </summary>
    Private Function NWRPruefeInMeldeprozess(ByVal pnMeldungID As Integer) As Boolean
        Try
            Dim sSQL As String = String.Empty
            Dim nStatuscodeMeldung As Integer = -1
            If pnMeldungID = 0 Then Return False
            If Not bSQLConnect() Then Exit Function
            sSQL = "SELECT Statuscode FROM SlOut WHERE MeldungID = " & pnMeldungID & " ORDER BY Aenderungsdatum DESC"
            SQLData.Command.CommandText = sSQL
            Using oSQLDataReader As SqlClient.SqlDataReader = SQLData.Command.ExecuteReader
                If oSQLDataReader.HasRows Then
                    oSQLDataReader.Read()
                    nStatuscodeMeldung = cBasics.nConvertToInteger(oSQLDataReader.Item("Statuscode"))
                End If
            End Using
            If nStatuscodeMeldung >= 0 AndAlso nStatuscodeMeldung <= 3 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRPruefeInMeldeprozess(pnMeldungID): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            bSQLDisconnect()
        End Try
    End Function
    Private Function NWRFunktionenSperren() As Boolean
        Try
            ' The info item is shown even on a closed book, before the _bAbgeschlossen check.
            lciInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' On a closed book, the buttons are left as they are.
            If _bAbgeschlossen Then Exit Function

            ' Disables the save button and every trade, production and stock report button, so
            ' that no new report can start.
            cmdSpeichern.Enabled = False
            cmdHandelErwerb.Enabled = False
            cmdHandelUeberlassungsabsicht.Enabled = False
            cmdHandelUeberlassung.Enabled = False
            cmdHandelAbhandenkommen.Enabled = False
            cmdHerstellungProduktionsplanung.Enabled = False
            cmdHerstellungStornoPlan.Enabled = False
            cmdHerstellungFertigPlan.Enabled = False
            cmdHerstellungFertig.Enabled = False
            cmdBestand.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRFelderSperren(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Private Function NWRFunktionenEntsperren() As Boolean
        Try
            ' Hides the info item again, mirroring NWRFunktionenSperren.
            lciInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            ' On a closed book, the buttons are not re-enabled.
            If _bAbgeschlossen Then Exit Function

            ' Re-enables the same set of buttons that NWRFunktionenSperren disables.
            cmdSpeichern.Enabled = True
            cmdHandelErwerb.Enabled = True
            cmdHandelUeberlassungsabsicht.Enabled = True
            cmdHandelUeberlassung.Enabled = True
            cmdHandelAbhandenkommen.Enabled = True
            cmdHerstellungProduktionsplanung.Enabled = True
            cmdHerstellungStornoPlan.Enabled = True
            cmdHerstellungFertigPlan.Enabled = True
            cmdHerstellungFertig.Enabled = True
            cmdBestand.Enabled = True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRFelderSperren(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Private Function NWRMeldeCenter() As Boolean
        Try

            ' Opens the report center as a modal dialog and disposes it once it closes.
            Dim oFrmMeldungen As New frmNWRMeldeCenter
            oFrmMeldungen.ShowDialog()
            oFrmMeldungen.Dispose()
            ' The grid is reloaded after the dialog closes, because report states may have changed
            ' there.
            LoadWTBuch()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRMeldeCenter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

#End Region

End Class
