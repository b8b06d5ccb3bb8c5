' Loads three linked grids and drives the status checks, write-back and reversal of reports sent
' through ConnectorNWR. The three loaders each read one table (SlIn reports, SlInWT weapon parts,
' SlOut replies) into the form fields _dtSlIn, _dtSlInWT and _dtSlOut, joining XWaffeKatalog to
' turn codes into text. SetFilters then narrows the parts and replies grids to the report focused
' in the SlIn grid, so those grids must be loaded first. The check methods look at the newest
' SlOut reply of each report: status 0 to 3 counts as open, status 4 as finished. Every database
' method opens the shared connection with bSQLConnect and closes it in Finally with
' bSQLDisconnect.
Option Explicit On

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports Calrador.Common.Functions
Imports Calrador.Shared.Cryptv6
Partial Friend Class frmNWRMeldeCenter
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methoden"

#Region "Initialisieren"

    ''' <summary>
    ''' Kopftabelle in Grid laden
    ''' </summary>
    Private Function GetDataKopftabelle() As Boolean
        ' Every failure, whether a failed connect, a null table or a query error, ends in the
        ' Catch as a message box. Finally disconnects even when bSQLConnect returned False.
        Try
            Dim strSQL As String = String.Empty

            If bSQLConnect() Then
                ' Drops the previous table before the reload so the grid is bound to a fresh
                ' DataTable. On the first load the field is Nothing and this is skipped.
                If _dtSlIn IsNot Nothing Then
                    _dtSlIn.Clear()
                    _dtSlIn = Nothing
                End If

                ' LEFT JOINs keep every SlIn row even without a catalog match. Each join also
                ' filters on xw_ShortName, so the same xw_Code in another catalog cannot match. In
                ' SQL Server a + with a NULL operand gives NULL by default, so a report with no
                ' caliber match has a NULL Waffendaten. Rows are sorted with the newest
                ' K_MeldungID first.
                strSQL = "SELECT SlIn.*, Meldungsart.xw_CodeName As Meldungsart, Hersteller.xw_CodeName As Hersteller, Kaliber1.xw_CodeName As Kaliber, " &
                         "Hersteller.xw_CodeName + ' ' + SlIn.K_Modellbezeichnung + ' ' + Kaliber1.xw_CodeName + '; ' + SlIn.K_Seriennummer AS Waffendaten FROM SlIn " &
                         "LEFT JOIN XWaffeKatalog As Meldungsart ON " &
                         " SlIn.K_Meldungsart = Meldungsart.xw_Code AND Meldungsart.xw_ShortName = 'meldungsart' " &
                         "LEFT JOIN XWaffeKatalog As Hersteller ON " &
                         " SlIn.K_HerstellerBezCode = Hersteller.xw_Code AND Hersteller.xw_ShortName = 'herstellerbezeichnung' " &
                         "LEFT JOIN XWaffeKatalog As Kaliber1 ON " &
                         " SlIn.K_Kaliber1Code = Kaliber1.xw_Code AND Kaliber1.xw_ShortName = 'munitionsbezeichnungKaliber' ORDER BY K_MeldungID Desc "

                ' A Nothing result is treated as a read error just below. An empty table is still
                ' bound.
                _dtSlIn = SQLData.GetDataTable(strSQL, "SlIn")

                If _dtSlIn IsNot Nothing Then
                    GridControlSlIn.DataSource = _dtSlIn
                    ' Focuses the auto filter row, so no data row is focused yet. SetFilters then
                    ' takes its Else branch and applies the empty-ID filters.
                    GridViewSlIn.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                Else
                    ' Thrown inside the Try, so it lands in the Catch below. The message carries
                    ' the SQL text.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'SlIn'!" & vbNewLine &
                                                       vbNewLine & strSQL)
                End If
            Else
                ' Also caught below, so a failed connect only produces a message and the grid
                ' keeps no table.
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.GetDataKopftabelle(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Mengentabelle in Grid laden
    ''' </summary>
    Private Function GetDataWaffenteile() As Boolean
        Try
            Dim strSQL As String = String.Empty

            If bSQLConnect() Then
                If _dtSlInWT IsNot Nothing Then
                    _dtSlInWT.Clear()
                    _dtSlInWT = Nothing
                End If

                ' Loads the parts of all reports at once, ordered by SlInTabID. SetFilters later
                ' limits the visible rows to one report. Waffendaten here is part, manufacturer
                ' and model, with no caliber or serial number.
                strSQL = "SELECT SlInWT.*, Hersteller.xw_CodeName As Hersteller, Kaliber1.xw_CodeName As Kaliber, Waffenteil.xw_CodeName As Waffenteil, Waffenteil.xw_CodeName + ' ' + Hersteller.xw_CodeName + ' ' + SlInWT.K_Modellbezeichnung As Waffendaten FROM SlInWT " &
                         "LEFT JOIN XWaffeKatalog As Hersteller ON " &
                         " SlInWT.K_HerstellerBezCode = Hersteller.xw_Code AND Hersteller.xw_ShortName = 'herstellerbezeichnung' " &
                         "LEFT JOIN XWaffeKatalog As Kaliber1 ON " &
                         " SlInWT.K_Kaliber1Code = Kaliber1.xw_Code AND Kaliber1.xw_ShortName = 'munitionsbezeichnungKaliber' " &
                         "LEFT JOIN XWaffeKatalog As Waffenteil ON " &
                         " SlInWT.K_WesentlichesWaffenteil = Waffenteil.xw_Code AND Waffenteil.xw_ShortName = 'wesentlichesWaffenteil' " &
                         "ORDER BY SlInTabID"

                ' Same contract as the header load: Nothing is reported as a read error and an
                ' empty table is bound.
                _dtSlInWT = SQLData.GetDataTable(strSQL, "SlInWT")

                If _dtSlInWT IsNot Nothing Then
                    GridControlSlInWT.DataSource = _dtSlInWT
                    ' Starting on the auto filter row leaves no part row focused after a reload.
                    GridViewSlInWT.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'SlInWT'!" & vbNewLine &
                                                       vbNewLine & strSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.GetDataKopftabelle(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Antworttabelle in Grid laden
    ''' </summary>
    Private Function GetDataAntworten() As Boolean
        Try
            Dim strSQL As String = String.Empty

            If bSQLConnect() Then
                If _dtSlOut IsNot Nothing Then
                    _dtSlOut.Clear()
                    _dtSlOut = Nothing
                End If

                ' Replies of all reports, ordered by SlOutID. Meldungsart, NWRFehlercode and
                ' Ergebniscode are translated through three separate catalogs. Ergebniscode is
                ' looked up in the 'ueberlassungsabsicht' catalog.
                strSQL = "SELECT  SlOut.*, Meldungsart.xw_CodeName AS MeldungsartText, Fehlercodetext.xw_CodeName AS Fehlercodetext, " &
                         "Ueberlassungsabsichttext.xw_CodeName As UeberlassungsabsichtText " &
                         "FROM SlOut " &
                         "LEFT JOIN XWaffeKatalog As Meldungsart ON " &
                         " SlOut.Meldungsart = Meldungsart.xw_Code AND Meldungsart.xw_ShortName = 'meldungsart' " &
                         "LEFT JOIN XWaffeKatalog As Fehlercodetext ON " &
                         " SlOut.NWRFehlercode = Fehlercodetext.xw_Code AND Fehlercodetext.xw_ShortName = 'kopfstelle.fehlernummer' " &
                         "LEFT JOIN XWaffeKatalog As Ueberlassungsabsichttext ON " &
                         " SlOut.Ergebniscode = Ueberlassungsabsichttext.xw_Code AND Ueberlassungsabsichttext.xw_ShortName = 'ueberlassungsabsicht' " &
                         "ORDER BY SlOut.SlOutID"

                ' The joined text columns come out NULL for codes without a catalog entry, because
                ' the joins are LEFT JOINs.
                _dtSlOut = SQLData.GetDataTable(strSQL, "SlOut")

                If _dtSlOut IsNot Nothing Then
                    GridControlSLOut.DataSource = _dtSlOut
                    GridViewSlOut.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'SlOut'!" & vbNewLine &
                                                       vbNewLine & strSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.GetDataKopftabelle(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

#End Region

#Region "Eigene"

    ''' <summary>
    ''' Setzt die Filter für Waffenteile und Antworten, wenn die Kopftabelle gewechslet wird
    ''' </summary>
    Private Function SetFilters() As Boolean
        ' Uses the focused SlIn row as master. Its K_MeldungID is placed as a quoted string into
        ' the filter expressions of both detail grids, so for report 1234 the parts grid gets
        ' "K_MeldungID = '1234'" and the replies grid gets "MeldungID = '1234'".
        Try
            If GridViewSlIn.IsDataRow(GridViewSlIn.FocusedRowHandle) Then
                ' sConvertToString turns the ID cell into text before it is quoted into the filter
                ' expressions.
                Dim IDMeldung As String = sConvertToString(GridViewSlIn.GetDataRow(GridViewSlIn.FocusedRowHandle).Item("K_MeldungID"))
                GridViewSlInWT.ActiveFilterString = "K_MeldungID = '" & IDMeldung & "'"
                GridViewSlOut.ActiveFilterString = "MeldungID = '" & IDMeldung & "'"
            Else
                ' With no data row focused (auto filter row, group row or empty grid), both grids
                ' are filtered to an empty ID instead of being left unfiltered. This keeps details
                ' of all reports from showing at once.
                GridViewSlInWT.ActiveFilterString = "K_MeldungID = ''"
                GridViewSlOut.ActiveFilterString = "MeldungID = ''"
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.SetFilters(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Setzt die Standardfilter für Waffenteile und Antworten
    ''' </summary>
    Private Function SetFiltersDefault() As Boolean
        Try
            ' Applies the same empty-ID filters as the Else branch of SetFilters, without looking
            ' at the SlIn focus.
            GridViewSlInWT.ActiveFilterString = "K_MeldungID = ''"
            GridViewSlOut.ActiveFilterString = "MeldungID = ''"
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.SetFilters(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Prüfen, ob alle Status auf den aktuellsten stand angepasst sind.
    ''' </summary>
    Private Function PruefeStatusupdate() As Boolean
        Try
            Dim strSQL As String = String.Empty
            Dim dt As DataTable = Nothing
            ' When the connect fails, the method does nothing and shows no message.
            If bSQLConnect() Then
                ' The join condition picks, per report, only the SlOut row with the latest
                ' Aenderungsdatum. Because the WHERE tests SlOut.Statuscode, reports without any
                ' reply have NULL there and drop out. Two replies sharing the latest date both
                ' match, which only adds rows to the count.
                strSQL = "SELECT * " &
                " FROM SlIn LEFT JOIN SlOut ON" &
                    " SlIn.K_MeldungID = SlOut.MeldungID AND" &
                    " SlOut.Aenderungsdatum = " &
                        " (SELECT MAX(OutMax.Aenderungsdatum) FROM SlOut As OutMax WHERE OutMax.MeldungID = SlIn.K_MeldungID) " &
                "WHERE SlOut.Statuscode Between 0 AND 3"
                dt = SQLData.GetDataTable(strSQL, "Statusabfrage")
                ' Only whether any row exists matters. A single open report is enough to ask the
                ' user.
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    If MessageBox.Show("Es befinden sich noch offene Positionen im Meldecenter." & vbNewLine &
                                        "Soll eine Prüfung aller offener Positionen erfolgen?",
                                       "Prüfung Statusupdate",
                                        MessageBoxButtons.YesNo,
                                        MessageBoxIcon.Question,
                                        MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ' Threadstarter is called only after the user answers Yes. On No nothing
                        ' further happens.
                        Threadstarter()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.PruefeStatusupdate(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Prüft, ob Meldungen mit Status rückzusenden (4) im Meldecenter vorhanden sind
    ''' </summary>
    Private Function PruefeRueckschreiben() As Boolean
        Try
            Dim strSQL As String = String.Empty
            Dim dt As DataTable = Nothing
            If bSQLConnect() Then
                ' A report needs write-back when its newest reply has status 4 and Bearbeitet is
                ' NULL or 0. ISNULL makes a NULL Bearbeitet count as 0.
                strSQL = "SELECT * " &
                         " FROM SlIn " &
                         "LEFT JOIN SlOut ON " &
                            "SlIn.K_MeldungID = SlOut.MeldungID AND " &
                            "SlOut.Aenderungsdatum = " &
                                " (SELECT MAX(OutMax.Aenderungsdatum) FROM SlOut As OutMax WHERE OutMax.MeldungID = SlIn.K_MeldungID) " &
                         "WHERE SlOut.Statuscode = 4 AND ISNULL(Bearbeitet, 0) = 0"

                dt = SQLData.GetDataTable(strSQL, "Rueckschreibabfrage")
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    If MessageBox.Show("Es befinden sich noch nicht zurückgeschriebene Meldungen im Meldecenter." & vbNewLine &
                                        "Sollen diese jetzt ins Waffenbuch oder Waffenteilebuch zurückgeschrieben werden?",
                                       "Prüfung Rückschreiben",
                                        MessageBoxButtons.YesNo,
                                        MessageBoxIcon.Question,
                                        MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ' The five write-back routines run in this fixed order. The SlOut rows are
                        ' marked only after all of them return. An exception in any one skips the
                        ' marking and the success message.
                        RueckschreibenRueckabwicklung()
                        RueckschreibenNachmeldung()
                        IDRueckschreibenWaffen()
                        IDRueckschreibenWaffenTeile()
                        RueckschreibenWaffenteileMitCode()

                        ' The UPDATE marks every unprocessed status 4 reply, not only the newest
                        ' per report, but skips Meldungsart 0. A NULL Meldungsart also fails "<>
                        ' 0", so those rows stay unmarked and are found again on the next check.
                        strSQL = "UPDATE SlOut SET Bearbeitet = 1 " &
                                 "WHERE Statuscode = 4 AND ISNULL(Bearbeitet, 0) = 0 AND Meldungsart <> 0"

                        ' Reconnects so SQLData.Command runs on an open connection, whatever state
                        ' the write-back routines left it in.
                        Call bSQLConnect()
                        SQLData.Command.CommandText = strSQL
                        ' The affected-row count is ignored, and the success message follows
                        ' whenever no exception occurred.
                        SQLData.Command.ExecuteNonQuery()

                        MessageBox.Show("Die Meldungen wurden zurückgeschrieben.",
                                        "Prüfung Rückschreiben",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.PruefeRueckschreiben(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Status abrufen der noch nicht retournierten Meldungen
    ''' </summary>
    Private Function Statusabruf() As Boolean
        ' Builds a ConnectorNWR from stored basics: Plattform, the Key value passed through
        ' Crypt.Decryp together with Firma1, and the application connection string. The NWR IDs
        ' are then activated with Firma1, Firma3 and Firma2 in that order, the same sequence every
        ' connector set-up in this file uses. All open reports are checked through the connector.
        ' Afterwards no grid is reloaded here.
        Try
            Dim c = New Crypt()
            Dim co = New ConnectorNWR.ConnectorNWR(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Plattform)),
                                                   c.Decryp(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Key)),
                                                   sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma1))),
                                                   My.Settings.IxsatorConnectionString)

            ' AktivierenNWR_IDs is called before PruefeAlleOffeneMeldungen, the same order every
            ' connector use in this file keeps.
            co.AktivierenNWR_IDs(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma1)),
                                 sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma3)),
                                 sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma2)))
            co.PruefeAlleOffeneMeldungen()
            c = Nothing
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.Statusabruf(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Runs the same newest-reply query as PruefeStatusupdate, but returns True instead of asking
    ''' the user. It returns False when the connect fails, no open report is found or an error
    ''' occurs.
    ''' </summary>
    Private Function PruefungAufWeitereStati() As Boolean
        Try
            Dim result As Boolean = False
            Dim strSQL As String = String.Empty
            Dim dt As DataTable = Nothing
            If bSQLConnect() Then
                strSQL = "SELECT * " &
                    " FROM SlIn LEFT JOIN SlOut ON" &
                        " SlIn.K_MeldungID = SlOut.MeldungID AND" &
                        " SlOut.Aenderungsdatum = " &
                            " (SELECT MAX(OutMax.Aenderungsdatum) FROM SlOut As OutMax WHERE OutMax.MeldungID = SlIn.K_MeldungID) " &
                    "WHERE SlOut.Statuscode Between 0 AND 3"
                dt = SQLData.GetDataTable(strSQL, "Statusabfrage")
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    result = True
                End If
            End If
            Return result
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.PruefungAufWeitereStati(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Rückabwickung einer Endgültig abgewickelten Meldung
    ''' </summary>
    Private Function Rueckabwicklung() As Boolean
        ' Crypt is created outside the Try, so the Catch does not cover its construction.
        Dim c = New Crypt()
        Try
            ' Without a focused data row the method returns silently, with no message.
            If GridViewSlIn.IsDataRow(GridViewSlIn.FocusedRowHandle) Then
                Dim dr As DataRow = GridViewSlIn.GetDataRow(GridViewSlIn.FocusedRowHandle)
                ' The numeric report ID feeds GetLastStatus, GetTimeSinceLastStatus and the
                ' transaction below.
                Dim iMeldeID As Integer = nConvertToInteger(dr.Item("K_MeldungID"))
                ' CInt throws on an empty or non-numeric Meldungsart. The Catch then shows a
                ' message and no reversal is sent.
                Dim iMeldungsart As Integer = CInt(sConvertToString(dr.Item("K_Meldungsart")))
                ' The new report ID for the reversal is fetched before any check or confirmation.
                Dim iRueckAbwickMeldeID As Integer = clsFunctions.GetMeldungID()

                '-- Prüfen: Es muss die Letzte Meldung eine 4 sein
                If clsFunctions.GetLastStatus(iMeldeID) = 4 Then
                    '-- Prüfen, ob die Meldung höchstens 100 Tage her ist
                    If clsFunctions.GetTimeSinceLastStatus(iMeldeID) <= 100 Then
                        ' Reached only when the latest status is 4 and GetTimeSinceLastStatus
                        ' returns at most 100. A value of 100 passes, while 101 goes to the
                        ' warning in the Else branch.
                        If MessageBox.Show("Wollen Sie diese Meldung wirklich Rückabwickeln?",
                                           "Rückabwicklung",
                                           MessageBoxButtons.YesNo,
                                           MessageBoxIcon.Question,
                                           MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                            ' The connector is built only after confirmation, with the same basics
                            ' and ID activation order as in Statusabruf.
                            Dim co = New ConnectorNWR.ConnectorNWR(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Plattform)),
                                                                   c.Decryp(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Key)),
                                                                                               sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma1))),
                                                                                               My.Settings.IxsatorConnectionString)
                            co.AktivierenNWR_IDs(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma1)),
                                                 sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma3)),
                                                 sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma2)))
                            ' Links the old report with the new one: for example, old ID 1234 with
                            ' Meldungsart "1" and the fresh ID from GetMeldungID. The Meldungsart
                            ' is passed as text via CStr.
                            Dim tx As New ConnectorNWR.Objects.Transaktion With {
                                                                    .oldMeldungID = iMeldeID,
                                                                    .oldMeldungsart = CStr(iMeldungsart),
                                                                    .meldungID = iRueckAbwickMeldeID
                                                                   }
                            ' The result is not evaluated, and the grids are not reloaded here.
                            co.RufeRueckabwicklung(tx)
                        End If
                    Else
                        MessageBox.Show("Diese Meldung ist länger als 100 Tage her und kann nicht mehr zurück abwickelt werden.", "Achtung", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    MessageBox.Show("Diese Meldung befindet sich nicht in einem fertigen Status und kann nicht zurück abwickelt werden.", "Achtung", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
            c = Nothing
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.Rueckabwicklung(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Reverses in batch every report the query below selects, with no confirmation and no 100-day
    ''' check, unlike Rueckabwicklung. One connector, built and activated as in Statusabruf, serves
    ''' all rows.
    ''' </summary>
    Private Function RueckabwicklungAlle() As Boolean
        Dim c = New Crypt()
        Try
            Dim conn = New ConnectorNWR.ConnectorNWR(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Plattform)),
                                                       c.Decryp(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Key)),
                                                       sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma1))),
                                                       My.Settings.IxsatorConnectionString)
            conn.AktivierenNWR_IDs(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma1)),
                                 sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma3)),
                                 sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.enmGrundlagenTyp.Firma2)))
            ' Picks reports of Meldungsart 1 that no other SlIn row references through
            ' K_RecursiveMeldungID, so reports that were already reversed are skipped. The join to
            ' SlOut matches any reply with Statuscode 4, not only the latest one, so GetLastStatus
            ' is checked again for each row below. DISTINCT keeps one row per report.
            Dim strSQL As String = "SELECT DISTINCT SLIn.K_MeldungID, SLIn.K_Meldungsart" &
                                   " FROM SLIn LEFT JOIN SLIn As Rueckabwicklung ON Rueckabwicklung.K_RecursiveMeldungID = SLIn.K_MeldungID LEFT JOIN SLOut ON SLIn.K_MeldungID = SlOut.MeldungID" &
                                   " WHERE SLIn.K_Meldungsart = 1 AND Rueckabwicklung.K_Meldungsart IS NULL AND SlOut.Statuscode = 4"
            ' The connector is created before the connect, so a connector failure shows a message
            ' without any query.
            If clsFunctions.bSQLConnect Then
                Dim dt As DataTable = clsFunctions.SQLData.GetDataTable(strSQL, "Rueckabwicklungen")
                If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                    ' The loop sits inside the single Try, so an exception on one row stops all
                    ' remaining reversals. Reversals already sent stay sent.
                    For Each dr As DataRow In dt.Rows
                        Dim iMeldeID As Integer = nConvertToInteger(dr.Item("K_MeldungID"))
                        Dim iMeldungsart As Integer = CInt(sConvertToString(dr.Item("K_Meldungsart")))
                        ' A new report ID is fetched for every row, including rows that the status
                        ' check below then skips.
                        Dim iRueckAbwickMeldeID As Integer = clsFunctions.GetMeldungID()

                        '-- Prüfen: Es muss die Letzte Meldung eine 4 sein
                        If clsFunctions.GetLastStatus(iMeldeID) = 4 Then
                            Dim tx As New ConnectorNWR.Objects.Transaktion With {
                                                                    .oldMeldungID = iMeldeID,
                                                                    .oldMeldungsart = CStr(iMeldungsart),
                                                                    .meldungID = iRueckAbwickMeldeID
                                                                   }
                            ' Each reversal gets its own Transaktion, with the old ID and
                            ' Meldungsart of that row.
                            conn.RufeRueckabwicklung(tx)
                        End If
                    Next
                End If
            End If
            c = Nothing
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.RueckabwicklungAlle(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closes the connection opened by clsFunctions.bSQLConnect, on success and on error
            ' alike.
            bSQLDisconnect()
        End Try
    End Function

#End Region

#End Region

End Class
