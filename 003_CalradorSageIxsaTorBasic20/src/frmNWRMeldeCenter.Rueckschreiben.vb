' Writes the results of answered reports back into the weapons book and parts book tables, and
' restores the form's grid layouts. Threadstarter starts a background loop that runs five
' write-back passes in a fixed order, about every 30 seconds: reversals, follow-up reports, weapon
' IDs, part IDs without a code, and parts with a code. Each pass opens its own SQL connection and
' selects answered SlOut reports with status code 4 and an empty or 0 Bearbeitet. It then updates,
' through an adapter, the book row whose NWRLetzteMeldungID holds the report's MeldungID (for
' reversals, the referenced report's ID). Finally it sets the report's Bearbeitet to -1 so that no
' later pass or round selects it again. After each round, GetDataAntworten is invoked on the UI
' thread.
Imports Calrador.Common
Imports Calrador.Common.Functions
Imports System.Data
Imports Microsoft.AspNet.SignalR.Client
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports Calrador.Sage.IxsaTor.Objects
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Threading

Partial Friend Class frmNWRMeldeCenter
    Inherits DevExpress.XtraEditors.XtraForm



#Region "Properties"



#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Handles answered reports that carry a WaffeID. The weapon's book row gets that ID, and the
    ''' parts book rows of the same weapon get the reported part IDs. The WHERE clause asks for a
    ''' non-empty WaffeID, while the two part passes below ask for an empty one, so a report is
    ''' picked by only one of these three passes.
    ''' </summary>
    Private Function IDRueckschreibenWaffen() As Boolean

        Try
            Dim sSQL As String = String.Empty
            Dim oDT As DataTable = Nothing
            Dim oAdapterBaseCalradorWaHa As tSQLData_AdapterTableBuilder = Nothing
            Dim oAdapterWTBuch As tSQLData_AdapterTableBuilder = Nothing
            Dim sNWRLetzteMeldungID As String = String.Empty
            Dim sBuch As String = String.Empty
            Dim sLfdNr As String = String.Empty
            Dim sMeldungID As String = String.Empty
            Dim sWaffeID As String = String.Empty


            ' If the connection cannot be opened, nothing is read or marked and the reports wait
            ' for the next round; the Finally block still calls bSQLDisconnect.
            If bSQLConnect() Then
                ' The LEFT JOIN keeps reports that have no SlIn row. ISNULL(Bearbeitet, 0) = 0
                ' treats rows that were never marked as still open.
                sSQL = "SELECT " &
                       " SlOut.MeldungID," &
                       " SlIn.K_Seriennummer," &
                       " SlOut.Statuscode," &
                       " SlOut.WaffeID," &
                       " SlOut.Waffenteil1ID," &
                       " SlOut.Waffenteil2ID," &
                       " SlOut.Waffenteil3ID," &
                       " SlOut.Waffenteil4ID," &
                       " SlOut.Waffenteil5ID" &
                       " FROM SlOut" &
                       " LEFT JOIN SlIn ON SlIn.K_MeldungID = SlOut.MeldungID" &
                       " WHERE SlOut.Statuscode = 4 AND SlOut.Ergebnisdatum IS NOT NULL AND ISNULL(SlOut.WaffeID, '') <> '' AND ISNULL(SlOut.Bearbeitet, 0) = 0 "

                oDT = SQLData.GetDataTable(sSQL, "IDRueckschreibenWaffen")

                If oDT IsNot Nothing Then
                    If oDT.Rows.Count > 0 Then

                        For Each oRow As DataRow In oDT.Rows

                            sMeldungID = cBasics.sConvertToString(oRow.Item("MeldungID"))
                            sWaffeID = cBasics.sConvertToString(oRow.Item("WaffeID"))
                            ' Buch and LfdNr are cleared for every report, so a report without a
                            ' book row cannot inherit the previous report's values and update that
                            ' weapon's parts.
                            sBuch = String.Empty
                            sLfdNr = String.Empty

                            ' Apostrophes in the MeldungID are doubled so they stay inside the SQL
                            ' string literal.
                            sSQL = "SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE NWRLetzteMeldungID = '" & sMeldungID.Replace("'", "''") & "'"
                            oAdapterBaseCalradorWaHa = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")

                            If oAdapterBaseCalradorWaHa IsNot Nothing Then
                                If oAdapterBaseCalradorWaHa.Table.Rows.Count > 0 Then
                                    ' Only the first matching book row is updated; further rows
                                    ' with the same NWRLetzteMeldungID stay unchanged.
                                    Dim oDR As DataRow = oAdapterBaseCalradorWaHa.Table.Rows(0)
                                    If sWaffeID <> String.Empty Then
                                        oDR.Item("NWRWaffeID") = sWaffeID
                                    End If
                                    ' Buch and LfdNr identify the weapon's parts in EVBEVIOWaHaWTBuch
                                    ' (WaBuch, LfdNr).
                                    sBuch = cBasics.sConvertToString(oDR.Item("Buch"))
                                    sLfdNr = cBasics.sConvertToString(oDR.Item("LfdNr"))

                                    ' The weapon row is saved before the parts lookup. If the
                                    ' parts update then throws, the report stays unmarked and the
                                    ' whole report is written again in the next round.
                                    SQLData.UpdateAdapterTableBuilder(oAdapterBaseCalradorWaHa)
                                End If
                            End If
                            ' The adapter is declared outside the loop, so it is cleared here to
                            ' keep this report's book row out of the next iteration.
                            oAdapterBaseCalradorWaHa = Nothing

                            ' Without a matching weapons book row there are no parts to update.
                            If sLfdNr <> String.Empty Then
                                sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & sBuch.Replace("'", "''") & "' AND LfdNr = " & sLfdNr

                                oAdapterWTBuch = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWTBuch")
                            End If

                            If oAdapterWTBuch IsNot Nothing Then
                                If oAdapterWTBuch.Table.Rows.Count > 0 Then
                                    Dim nCounter As Integer = 1
                                    ' Parts book rows are paired with the report's ID columns by
                                    ' their order in the result: the first row gets Waffenteil1ID,
                                    ' the second Waffenteil2ID, and so on. A row whose reported ID
                                    ' is empty keeps its current NWRWaffenteilID. An answer holds
                                    ' five part IDs, so rows after the fifth keep theirs too.
                                    For Each oDR As DataRow In oAdapterWTBuch.Table.Rows
                                        If nCounter > 5 Then Exit For
                                        ' oRow is the outer report row, and the column name is
                                        ' built from the counter: with nCounter = 3 this reads
                                        ' Waffenteil3ID.
                                        Dim sWaffenteilID As String = cBasics.sConvertToString(oRow.Item("Waffenteil" & nCounter & "ID"))
                                        If sWaffenteilID <> String.Empty Then
                                            oDR.Item("NWRWaffenteilID") = sWaffenteilID
                                        End If
                                        nCounter += 1
                                    Next
                                    SQLData.UpdateAdapterTableBuilder(oAdapterWTBuch)
                                End If
                            End If
                            ' Cleared because the parts lookup above is skipped when LfdNr is
                            ' empty. Without this, the next unmatched report would write its part
                            ' IDs into this weapon's parts rows and save them again.
                            oAdapterWTBuch = Nothing

                            ' The report is marked with -1 even when no book row matched, so it is
                            ' not selected again in later rounds. An exception before this line
                            ' leaves it unmarked, so it is retried.
                            sSQL = "UPDATE SlOut SET Bearbeitet = -1 WHERE MeldungID = '" & sMeldungID.Replace("'", "''") & "'"
                            SQLData.Command.CommandText = sSQL
                            SQLData.Command.ExecuteNonQuery()
                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            ' An exception ends the pass for every report not yet handled; reports already marked
            ' stay marked.
            MessageBox.Show("Fehler in frmNWRMeldeCenter.IDRueckschreiben(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try

    End Function
    ''' <summary>
    ''' Handles answered part reports that have no WaffeID and an empty Waffenteil1TeilCode. The
    ''' first parts book row whose NWRLetzteMeldungID is the report's MeldungID gets Waffenteil1ID.
    ''' Reports with a code in Waffenteil1TeilCode are left to RueckschreibenWaffenteileMitCode,
    ''' whose query asks for the opposite.
    ''' </summary>
    Private Function IDRueckschreibenWaffenTeile() As Boolean

        Try
            Dim sSQL As String = String.Empty
            Dim oDT As DataTable = Nothing
            Dim oAdapter As tSQLData_AdapterTableBuilder = Nothing
            Dim sBuch As String = String.Empty
            Dim sLfdNr As String = String.Empty
            Dim sMeldungID As String = String.Empty
            Dim sWaffeID As String = String.Empty
            Dim sWaffenTeilID As String = String.Empty

            If bSQLConnect() Then
                sSQL = "SELECT " &
                       " SlOut.MeldungID," &
                       " SlIn.K_Seriennummer," &
                       " SlOut.Statuscode," &
                       " SlOut.WaffeID," &
                       " SlOut.Waffenteil1ID," &
                       " SlOut.Waffenteil2ID," &
                       " SlOut.Waffenteil3ID," &
                       " SlOut.Waffenteil4ID," &
                       " SlOut.Waffenteil5ID" &
                       " FROM SlOut" &
                       " LEFT JOIN SlIn ON SlIn.K_MeldungID = SlOut.MeldungID" &
                       " WHERE SlOut.Statuscode = 4 AND SlOut.Ergebnisdatum IS NOT NULL AND ISNULL(SlOut.WaffeID, '') = '' AND ISNULL(SlOut.Waffenteil1ID, '') <> '' AND ISNULL(SlOut.Waffenteil1TeilCode, '') = '' AND ISNULL(SlOut.Bearbeitet, 0) = 0"

                oDT = SQLData.GetDataTable(sSQL, "IDRueckschreibenWaffenTeile")

                If oDT IsNot Nothing Then
                    If oDT.Rows.Count > 0 Then

                        For Each oRow As DataRow In oDT.Rows

                            sMeldungID = cBasics.sConvertToString(oRow.Item("MeldungID"))
                            ' Only slot 1 is read; Waffenteil2ID to Waffenteil5ID are selected but
                            ' not written by this pass.
                            sWaffenTeilID = cBasics.sConvertToString(oRow.Item("Waffenteil1ID"))

                            sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE NWRLetzteMeldungID = '" & sMeldungID.Replace("'", "''") & "'"
                            oAdapter = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")

                            If oAdapter IsNot Nothing Then
                                If oAdapter.Table.Rows.Count > 0 Then
                                    ' With several matching parts rows, only the first one gets
                                    ' the ID.
                                    oAdapter.Table.Rows(0).Item("NWRWaffenteilID") = sWaffenTeilID
                                    SQLData.UpdateAdapterTableBuilder(oAdapter)
                                End If
                            End If

                            oAdapter = Nothing

                            ' Marked even without a matching row, as in IDRueckschreibenWaffen.
                            sSQL = "UPDATE SlOut SET Bearbeitet = -1 WHERE MeldungID = '" & sMeldungID.Replace("'", "''") & "'"
                            SQLData.Command.CommandText = sSQL
                            SQLData.Command.ExecuteNonQuery()

                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.IDRueckschreiben(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try

    End Function
    ''' <summary>
    ''' Handles part reports that carry part IDs together with part codes. For each of the five
    ''' slots that has both an ID and a code, it finds the book the report belongs to. It then
    ''' updates or creates the parts book row for that part ID and fills in the code, plus the name
    ''' and version looked up in XWaffeKatalog.
    ''' </summary>
    Private Function RueckschreibenWaffenteileMitCode() As Boolean

        Try
            Dim sSQL As String = String.Empty
            Dim oDT As DataTable = Nothing
            Dim oDT2 As DataTable = Nothing
            Dim oAdapterBaseCalradorWaHaWT As tSQLData_AdapterTableBuilder = Nothing
            Dim sMeldungID As String = String.Empty
            Dim sWaffenteilID As String = String.Empty
            Dim sWaffenteilCode As String = String.Empty
            Dim sBuchFieldValue As String = String.Empty
            Dim nLfdNr As Integer = 0

            If bSQLConnect() Then
                sSQL = "SELECT  " &
                                    " SlOut.MeldungID," &
                                    " SlIn.K_Seriennummer," &
                                    " SlOut.Statuscode," &
                                    " SlOut.WaffeID," &
                                    " SlOut.Waffenteil1ID," &
                                    " SlOut.Waffenteil2ID," &
                                    " SlOut.Waffenteil3ID," &
                                    " SlOut.Waffenteil4ID," &
                                    " SlOut.Waffenteil5ID," &
                                    " SlOut.Waffenteil1TeilCode," &
                                    " SlOut.Waffenteil2TeilCode," &
                                    " SlOut.Waffenteil3TeilCode," &
                                    " SlOut.Waffenteil4TeilCode," &
                                    " SlOut.Waffenteil5TeilCode" &
                       " FROM SlOut" &
                       " LEFT JOIN SlIn ON SlIn.K_MeldungID = SlOut.MeldungID" &
                       " WHERE SlOut.Statuscode = 4 AND SlOut.Ergebnisdatum IS NOT NULL AND ISNULL(SlOut.WaffeID, '') = '' AND ISNULL(SlOut.Waffenteil1ID, '') <> '' AND ISNULL(SlOut.Waffenteil1TeilCode, '') <> '' AND ISNULL(SlOut.Bearbeitet, 0) = 0"

                oDT = SQLData.GetDataTable(sSQL, "IDRueckschreibenWaffenTeile")

                If oDT IsNot Nothing Then
                    If oDT.Rows.Count > 0 Then

                        For Each oRow As DataRow In oDT.Rows

                            sMeldungID = cBasics.sConvertToString(oRow.Item("MeldungID"))
                            'Es kann ja immer nur ein Waffenteil pro Meldung geben

                            For i As Integer = 1 To 5
                                ' With i = 2, this reads Waffenteil2ID and Waffenteil2TeilCode; a
                                ' slot missing either value is skipped.
                                sWaffenteilID = cBasics.sConvertToString(oRow.Item("Waffenteil" & i & "ID"))
                                sWaffenteilCode = cBasics.sConvertToString(oRow.Item("Waffenteil" & i & "TeilCode"))

                                If sWaffenteilID <> String.Empty AndAlso sWaffenteilCode <> String.Empty Then

                                    'Meldete das Waffenteil. Es sollte das letzte Waffenteil sein. Wenn nicht, haben wir keine Möglichkeit das rauszufinden. Eine Nachmeldung des Waffenteils ganz okay, z. B. die NWR spezifischen Großbuchstaben raus zunehemen geht nicht bei Waffenteil 4 an Stelle 1.

                                    sSQL = "SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE NWRLetzteMeldungId = '" & sMeldungID.Replace("'", "''") & "'"
                                    ' The book is looked up again for each slot. The result
                                    ' depends only on the MeldungID, so every slot of one report
                                    ' lands in the same book.
                                    oDT2 = SQLData.GetDataTable(sSQL, "Waffenbuch")

                                    ' A weapons book match supplies Buch and LfdNr as the key of
                                    ' the parts rows searched below.
                                    If oDT2 IsNot Nothing AndAlso oDT2.Rows.Count > 0 Then
                                        'Waffe fand schon statt
                                        sBuchFieldValue = cBasics.sConvertToString(oDT2.Rows(0).Item("Buch"))
                                        nLfdNr = cBasics.nConvertToInteger(oDT2.Rows(0).Item("LfdNr"))
                                    Else
                                        sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE NWRLetzteMeldungId = '" & sMeldungID.Replace("'", "''") & "'"
                                        oDT2 = SQLData.GetDataTable(sSQL, "Waffenteilebuch")
                                        ' A report that matches no book row has no place for the
                                        ' part, so this slot is skipped.
                                        If oDT2 Is Nothing OrElse oDT2.Rows.Count = 0 Then Continue For

                                        ' With no weapons book match, the matched part's own
                                        ' WTBuch and Id are used as WaBuch and LfdNr of the rows
                                        ' searched and created below.
                                        sBuchFieldValue = cBasics.sConvertToString(oDT2.Rows(0).Item("WTBuch"))
                                        nLfdNr = cBasics.nConvertToInteger(oDT2.Rows(0).Item("Id"))
                                    End If


                                    oDT2 = Nothing

                                    ' The part is matched by its book key and its reported ID. A
                                    ' part written in an earlier round is therefore updated in
                                    ' place, not added twice.
                                    sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & sBuchFieldValue.Replace("'", "''") & "' AND LfdNr = " & nLfdNr & " AND NWRWaffenteilID = '" & sWaffenteilID.Replace("'", "''") & "'"
                                    oAdapterBaseCalradorWaHaWT = SQLData.GetAdapterTableBuilder(sSQL, "Waffenteil") 'Teil mit der MinNr und die anschließend erstellen

                                    If oAdapterBaseCalradorWaHaWT.Table IsNot Nothing Then
                                        Dim oDR As DataRow

                                        If oAdapterBaseCalradorWaHaWT.Table.Rows.Count > 0 Then
                                            oDR = oAdapterBaseCalradorWaHaWT.Table.Rows(0)
                                        Else
                                            ' No row with this part ID exists yet. A new
                                            ' "Eingebaut" row is added to the adapter table and is
                                            ' inserted by the update below.
                                            oDR = oAdapterBaseCalradorWaHaWT.Table.NewRow
                                            oAdapterBaseCalradorWaHaWT.Table.Rows.Add(oDR)

                                            ' The new Id is one above the highest Id among
                                            ' "Eingebaut" rows, e.g. Max(Id) = 41 gives 42.
                                            Dim nId As Integer = SQLData.GetIntFromDB("EVBEVIOWaHaWTBuch", "Max(Id)", "WTBuch = 'Eingebaut'")
                                            nId += 1

                                            oDR.Item("WaBuch") = sBuchFieldValue
                                            oDR.Item("LfdNr") = nLfdNr
                                            oDR.Item("WTBuch") = "Eingebaut"
                                            oDR.Item("Id") = nId
                                            oDR.Item("NWRWaffenteilID") = sWaffenteilID
                                        End If


                                        ' Set for found and new rows alike, so a repeated report
                                        ' overwrites an older code.
                                        oDR.Item("NWRWesentlichesWaffenteilCode") = sWaffenteilCode

                                        'Bezeichnung holen
                                        oDR.Item("NWRWesentlichesWaffenteil") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_CodeName", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & sWaffenteilCode.Replace("'", "''") & "'")

                                        'Version holen
                                        oDR.Item("NWRWesentlichesWaffenteilVersion") = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil'AND xw_Code = '" & sWaffenteilCode.Replace("'", "''") & "'")

                                        ' One update saves the code, name and version, plus the
                                        ' key fields of a new row.
                                        SQLData.UpdateAdapterTableBuilder(oAdapterBaseCalradorWaHaWT)
                                    End If
                                End If
                            Next
                            ' Reset once all five slots are done; each slot reassigns the adapter
                            ' before using it.
                            oAdapterBaseCalradorWaHaWT = Nothing

                            sSQL = "UPDATE SlOut SET Bearbeitet = -1 WHERE MeldungID = '" & sMeldungID.Replace("'", "''") & "'"
                            SQLData.Command.CommandText = sSQL
                            SQLData.Command.ExecuteNonQuery()
                        Next
                    End If
                End If
            End If
            ' Reached only when no exception occurred; after a caught exception the function ends
            ' with its default value False.
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.RueckschreibenWaffenteileMitCode(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try

    End Function
    ''' <summary>
    ''' Handles answered reports whose SlIn row has K_Meldungsart 23, whatever their WaffeID or part
    ''' codes. It finds the book the report belongs to. It then hands the reported part IDs, in
    ''' order, to the parts rows of that book that still have no NWRWaffenteilID. StartThread runs
    ''' it before the other ID passes, and it marks its reports, so those passes do not see them.
    ''' </summary>
    Private Function RueckschreibenNachmeldung() As Boolean

        Try
            Dim sSQL As String = String.Empty
            Dim oDT As DataTable = Nothing
            Dim oDT2 As DataTable = Nothing
            Dim oAdapterBaseCalrador As tSQLData_AdapterTableBuilder = Nothing
            Dim sBuch As String = String.Empty
            Dim sLfdNr As String = String.Empty
            Dim sMeldungID As String = String.Empty
            Dim sWaffeID As String = String.Empty
            Dim sWaffenTeilID As String = String.Empty

            If bSQLConnect() Then
                sSQL = "SELECT " &
                       " SlOut.MeldungID," &
                       " SlIn.K_Seriennummer," &
                       " SlOut.Statuscode," &
                       " SlOut.WaffeID," &
                       " SlOut.Waffenteil1ID," &
                       " SlOut.Waffenteil2ID," &
                       " SlOut.Waffenteil3ID," &
                       " SlOut.Waffenteil4ID," &
                       " SlOut.Waffenteil5ID" &
                       " FROM SlOut" &
                       " LEFT JOIN SlIn ON SlIn.K_MeldungID = SlOut.MeldungID" &
                       " WHERE SlOut.Statuscode = 4 AND SlOut.Ergebnisdatum IS NOT NULL AND ISNULL(SlOut.Bearbeitet, 0) = 0 " &
                       " AND SlIn.K_Meldungsart = 23"

                oDT = SQLData.GetDataTable(sSQL, "IDRueckschreibenWaffen")

                If oDT IsNot Nothing Then
                    If oDT.Rows.Count > 0 Then

                        For Each oRow As DataRow In oDT.Rows

                            ' Index of the next reported part ID to hand out. It starts at 1 when
                            ' the report matches the weapons book and is set to 2 when it matches
                            ' only the parts book.
                            Dim nStartIndex As Integer = 1
                            sMeldungID = cBasics.sConvertToString(oRow.Item("MeldungID"))
                            ' Cleared for each report, so an unmatched report updates no parts
                            ' rows.
                            sBuch = String.Empty
                            sLfdNr = String.Empty
                            sSQL = "SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE NWRLetzteMeldungID = '" & sMeldungID.Replace("'", "''") & "'"
                            oDT2 = SQLData.GetDataTable(sSQL, "EVBEVIOWaHaWaffenbuch")

                            ' A weapons book match selects the parts rows with WaBuch = Buch and
                            ' LfdNr = LfdNr.
                            If oDT2 IsNot Nothing AndAlso oDT2.Rows.Count > 0 Then
                                Dim oRowBaseCalrador As DataRow = oDT2.Rows(0)
                                sBuch = cBasics.sConvertToString(oRowBaseCalrador.Item("Buch"))
                                sLfdNr = cBasics.sConvertToString(oRowBaseCalrador.Item("LfdNr"))
                            Else
                                sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE NWRLetzteMeldungID = '" & sMeldungID.Replace("'", "''") & "'"
                                oDT2 = SQLData.GetDataTable(sSQL, "EVBEVIOWaHaWaffenbuch")
                                If oDT2 IsNot Nothing AndAlso oDT2.Rows.Count > 0 Then
                                    Dim oRowBaseCalrador As DataRow = oDT2.Rows(0)
                                    sBuch = cBasics.sConvertToString(oRowBaseCalrador.Item("WTBuch"))
                                    sLfdNr = cBasics.sConvertToString(oRowBaseCalrador.Item("Id"))
                                    ' When the match comes through the parts book, Waffenteil1ID
                                    ' is left unused and handing out begins with Waffenteil2ID.
                                    nStartIndex = 2
                                End If
                            End If

                            oDT2 = Nothing
                            ' Without a matching book row there are no parts to update.
                            If sLfdNr <> String.Empty Then
                                ' Ordering by Id fixes the pairing: the empty row with the lowest
                                ' Id receives the first unused reported ID.
                                sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & sBuch.Replace("'", "''") & "' AND LfdNr = " & sLfdNr & " ORDER BY Id asc"

                                oAdapterBaseCalrador = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWTBuch")
                            End If

                            If oAdapterBaseCalrador IsNot Nothing Then
                                If oAdapterBaseCalrador.Table.Rows.Count > 0 Then
                                    For Each oRowBaseCalrador As DataRow In oAdapterBaseCalrador.Table.Rows
                                        ' Waffenteil5ID is the answer's last part ID. Once it is used,
                                        ' the remaining rows stay as they are.
                                        If nStartIndex > 5 Then Exit For
                                        Dim sGemeldeteWaffenteilID As String = cBasics.sConvertToString(oRow.Item("Waffenteil" & nStartIndex & "ID"))
                                        Dim sNWRWaffenteilID As String = cBasics.sConvertToString(oRowBaseCalrador.Item("NWRWaffenteilID"))

                                        ' A row is filled only while it has no ID yet, and the
                                        ' index advances only after a fill. Example: rows holding
                                        ' "A", "" and "" with reported IDs X and Y end up as "A",
                                        ' X and Y. If the reported ID at the current index is
                                        ' empty, the index stays there and no later row is filled.
                                        If sGemeldeteWaffenteilID <> String.Empty AndAlso sNWRWaffenteilID = String.Empty Then
                                            oRowBaseCalrador.Item("NWRWaffenteilID") = sGemeldeteWaffenteilID
                                            nStartIndex += 1
                                        End If
                                    Next
                                    ' Saved even when no row changed.
                                    SQLData.UpdateAdapterTableBuilder(oAdapterBaseCalrador)
                                End If
                            End If

                            ' The adapter is declared outside the loop and is only assigned when
                            ' LfdNr is set. Clearing it keeps the next unmatched report from
                            ' writing into this book's parts rows.
                            oAdapterBaseCalrador = Nothing

                            ' Marked whether or not any row was filled, so a follow-up report is
                            ' handled once.
                            sSQL = "UPDATE SlOut SET Bearbeitet = -1 WHERE MeldungID = '" & sMeldungID.Replace("'", "''") & "'"
                            SQLData.Command.CommandText = sSQL
                            SQLData.Command.ExecuteNonQuery()
                        Next

                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.RueckschreibenNachmeldung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Starts the write-back loop on a new thread stored in oThread and returns at once, so the
    ''' form stays responsive while the passes run.
    ''' </summary>
    Private Function Threadstarter() As Boolean

        Try
            oThread = New Thread(Sub() StartThread())
            oThread.Start()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.Threadstarter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Runs one round of all passes and then waits. The order matters because each pass marks the
    ''' reports it handles. Reversals run first and clear IDs before new ones are written. Follow-up
    ''' reports are claimed before the generic weapon and part passes, which could otherwise select
    ''' them too.
    ''' </summary>
    Private Function StartThread() As Boolean
        ' An abort of this thread ends the loop without a message. Any other exception shows a
        ' message and ends the loop, since nothing here restarts it.
        Try
            Do
                Statusabruf()
                RueckschreibenRueckabwicklung()
                RueckschreibenNachmeldung()
                IDRueckschreibenWaffen()
                IDRueckschreibenWaffenTeile()
                RueckschreibenWaffenteileMitCode()
                ' Invoke runs GetDataAntworten on the UI thread and blocks this thread until it
                ' returns, so the grids are not touched from the worker thread.
                Invoke(New GetDataAntwortenDelegate(Function() GetDataAntworten()))
                ' The 30-second pause comes before PruefungAufWeitereStati is asked, so the loop
                ' always waits once more before it can end.
                Thread.Sleep(30000)
            Loop While PruefungAufWeitereStati()
        Catch ex As ThreadAbortException

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.StartThread(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Handles an answered report of Meldungsart 19 whose SlIn row, through K_RecursiveMeldungID,
    ''' refers to an earlier report that returned a WaffeID or a Waffenteil1ID. Book rows whose
    ''' NWRLetzteMeldungID is the earlier report's ID lose the IDs that report brought. For a
    ''' weapon, that is its NWRWaffeID and every part ID of the weapon; for a part, only its
    ''' NWRWaffenteilID.
    ''' </summary>
    Private Function RueckschreibenRueckabwicklung() As Boolean

        Try
            Dim sSQL As String = String.Empty
            Dim oDT As DataTable = Nothing
            Dim oAdapterBaseCalrador As tSQLData_AdapterTableBuilder = Nothing
            Dim oAdapterBaseCalradorWT As tSQLData_AdapterTableBuilder = Nothing
            Dim sBuch As String = String.Empty
            Dim sLfdNr As String = String.Empty
            Dim sMeldungIDEigen As String = String.Empty
            Dim sMeldungIDAlt As String = String.Empty
            Dim sWaffeID As String = String.Empty
            Dim sWaffenTeilID As String = String.Empty

            If bSQLConnect() Then
                ' SlOut is joined twice: once as the current answer, and once as
                ' AltmeldungErgebnis for the earlier report's answer, reached through the current
                ' report's SlIn row. Unlike the other passes, no Ergebnisdatum is required here.
                sSQL = "SELECT " &
                       " SlOut.MeldungID," &
                       " SlOut.Meldungsart," &
                       " SlOut.Statuscode," &
                       " Eigenmeldung.K_RecursiveMeldungID," &
                       " AltmeldungErgebnis.WaffeID," &
                       " AltmeldungErgebnis.Waffenteil1ID" &
                       " FROM SlOut" &
                       " LEFT JOIN SLIn As Eigenmeldung ON SlOut.MeldungID = Eigenmeldung.K_MeldungID" &
                       " LEFT JOIN SlOut As AltmeldungErgebnis ON Eigenmeldung.K_RecursiveMeldungID = AltmeldungErgebnis.MeldungID" &
                       " WHERE ISNULL(SlOut.Statuscode, 0) = 4" &
                       " AND ISNULL(SlOut.Bearbeitet, 0) = 0" &
                       " AND SlOut.Meldungsart = 19" &
                       " AND (ISNULL(AltmeldungErgebnis.WaffeID, '') <> '' OR ISNULL(AltmeldungErgebnis.Waffenteil1ID, '') <> '')"

                oDT = SQLData.GetDataTable(sSQL, "IDRueckschreibenRueckabwicklung")

                If oDT IsNot Nothing Then
                    If oDT.Rows.Count > 0 Then

                        For Each oRow As DataRow In oDT.Rows

                            ' sMeldungIDAlt holds the current report's own MeldungID, which is the
                            ' one marked below. sMeldungIDEigen holds the referenced earlier
                            ' report's ID, which is used to find the book rows.
                            sMeldungIDAlt = cBasics.sConvertToString(oRow.Item("MeldungID"))
                            sMeldungIDEigen = cBasics.sConvertToString(oRow.Item("K_RecursiveMeldungID"))

                            ' WaffeID here comes from the earlier report's answer, not from the
                            ' current one.
                            If cBasics.sConvertToString(oRow.Item("WaffeID")) <> String.Empty Then
                                sSQL = "SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE NWRLetzteMeldungID = '" & sMeldungIDEigen.Replace("'", "''") & "'"
                                oAdapterBaseCalrador = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")

                                If oAdapterBaseCalrador IsNot Nothing Then

                                    If oAdapterBaseCalrador.Table.Rows.Count > 0 Then
                                        Dim oDR As DataRow = oAdapterBaseCalrador.Table.Rows(0)

                                        oDR.Item("NWRWaffeID") = String.Empty

                                        sBuch = cBasics.sConvertToString(oDR.Item("Buch"))
                                        sLfdNr = cBasics.sConvertToString(oDR.Item("LfdNr"))
                                        SQLData.UpdateAdapterTableBuilder(oAdapterBaseCalrador)

                                        ' Every parts row of that weapon is cleared, not only the
                                        ' ones the earlier report filled.
                                        sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & sBuch.Replace("'", "''") & "' AND LfdNr = " & sLfdNr

                                        oAdapterBaseCalradorWT = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWTBuch")

                                        If oAdapterBaseCalradorWT IsNot Nothing Then
                                            If oAdapterBaseCalradorWT.Table.Rows.Count > 0 Then
                                                For Each oRowWT As DataRow In oAdapterBaseCalradorWT.Table.Rows
                                                    oRowWT.Item("NWRWaffenteilID") = String.Empty
                                                Next
                                                SQLData.UpdateAdapterTableBuilder(oAdapterBaseCalradorWT)
                                            End If
                                        End If
                                        ' Reset so this report's parts adapter does not carry over
                                        ' to the next report.
                                        oAdapterBaseCalradorWT = Nothing

                                    End If
                                End If
                                oAdapterBaseCalrador = Nothing
                            Else
                                'Sind Waffenteile zu berichtigen?
                                sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE NWRLetzteMeldungID = '" & sMeldungIDEigen.Replace("'", "''") & "'"
                                ' Without a WaffeID, the earlier answer had a part ID, and only
                                ' the first parts row carrying the earlier report's ID is cleared.
                                oAdapterBaseCalradorWT = SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWaffenbuch")

                                If oAdapterBaseCalradorWT IsNot Nothing Then
                                    If oAdapterBaseCalradorWT.Table.Rows.Count > 0 Then
                                        Dim oDR As DataRow = oAdapterBaseCalradorWT.Table.Rows(0)
                                        oDR.Item("NWRWaffenteilID") = String.Empty
                                        SQLData.UpdateAdapterTableBuilder(oAdapterBaseCalradorWT)
                                    End If
                                End If

                            End If

                            ' The current report is marked, not the referenced one, so each
                            ' reversal runs once.
                            sSQL = "UPDATE SlOut SET Bearbeitet = -1 WHERE MeldungID = '" & sMeldungIDAlt.Replace("'", "''") & "'"
                            SQLData.Command.CommandText = sSQL
                            SQLData.Command.ExecuteNonQuery()

                        Next
                    End If
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldeCenter.RueckschreibenRueckabwicklung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Restores the saved layouts of the three grid views from XML files in the application folder.
    ''' A missing file leaves that view with its designer layout, and the other views still load.
    ''' </summary>
    Private Function LoadGridLayout() As Boolean

        Try

            If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE) = True Then
                Me.GridViewSlIn.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            End If

            If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB) = True Then
                Me.GridViewSlOut.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB)
            End If

            If IO.File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB2) = True Then
                Me.GridViewSlInWT.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE_SUB2)
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.LoadGridLayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

#End Region
End Class
