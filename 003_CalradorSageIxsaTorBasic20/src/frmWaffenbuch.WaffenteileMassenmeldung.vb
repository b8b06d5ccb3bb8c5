' Reads weapons and weapon parts and reports them to the NWR interface, and moves parts into and
' out of the weapon selected in the form. GetListOfWT turns rows of EVBEVIOWaHaWTBuch into
' Waffenteil objects. NWRMassenBestandsmeldung calls it once for each unreported weapon of the
' current book and hands each weapon to ConnectorNWR. The install and remove methods move a part
' between books through clsWaffenteilebuchuebernahme, relink the resulting row to the weapon and
' may start a single NWR report, then reload the grid with LoadWTBuch and filter it to the weapon
' in _oRow. WaffenteilEntfernen reads _oRowWT, which LoadWaffenteil must have set from the focused
' grid row beforehand, and each database method closes the connection in its Finally block.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects
Imports Calrador.Shared.Cryptv6

Imports Calrador.Common.Functions
Imports DevExpress.XtraPrinting

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "  NWR – Methoden "

    ''' <summary>
    ''' Hole eine Waffenteilliste zum Import/Export an die NWR-Schnittstelle.
    ''' </summary>
    ''' <param name="sWabu">Erwerberbuch (EVBEVIOWaHaWaffenbuch.Buch)</param>
    ''' <param name="nLfdNr">Laufende Nummer (EVBEVIOWaHaWaffenbuch.LfdNr)</param>
    ''' <param name="nMeldungID">Meldungsid</param>
    ''' <param name="nWTIds">Array aus bis zu 4 Waffenteilbuch IDs, falls null, wird die komplette Liste zurück gegeben</param>
    ''' <param name="bWTTausch">Handelt es sich um einen Tausch von Waffenteilen</param>
    ''' <param name="bNurUnregistriert">Liste wird nur ohne Importierte</param>
    ''' <returns>Gibt eine Liste von Waffenteilen zurück.</returns>
    Private Function GetListOfWT(sWabu As String, nLfdNr As Integer, nMeldungID As Integer, nWTIds() As Integer, bWTTausch As Boolean, Optional bNurUnregistriert As Boolean = False) As List(Of Waffenteil)
        ' The whole body runs under one Try: on any exception the user sees a message box and
        ' Nothing is returned instead of a list, so callers get either a list (possibly empty) or
        ' Nothing.
        Try
            ' Is returned empty when bSQLConnect fails or the query yields no table.
            Dim oList As New List(Of Waffenteil)

            Dim oTab As DataTable
            Dim sSql As String = String.Empty


            If bSQLConnect() Then
                ' Without Ids, every part linked to the weapon is selected through WaBuch and
                ' LfdNr; with Ids, the same sWabu value is compared with the WTBuch column instead
                ' and nLfdNr plays no part.
                If nWTIds Is Nothing Then
                    ' Single quotes in the book name are doubled, e.g. A'B becomes A''B, so the
                    ' value stays inside the SQL string literal; nLfdNr is an integer and is
                    ' appended unquoted.
                    sSql = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & Replace(sWabu, "'", "''") & "' AND LfdNr = " & nLfdNr
                Else
                    Dim sWTIds As String = String.Empty
                    ' Builds a comma-separated Id list: {12, 15} gives "12,15", so the query ends
                    ' in Id IN (12,15) AND WTBuch = '...'.
                    For Each wt As Integer In nWTIds
                        If sWTIds = String.Empty Then
                            sWTIds = wt.ToString
                        Else
                            sWTIds &= "," & wt.ToString
                        End If
                    Next
                    sSql = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE Id IN (" & sWTIds & ") AND WTBuch = '" & Replace(sWabu, "'", "''") & "'"
                End If
                ' Appended after either branch, so it narrows both forms of the query to parts
                ' whose NWR part Id is NULL or empty.
                If bNurUnregistriert Then
                    sSql &= " AND ISNULL(NWRWaffenteilID, '') = ''"
                End If

                oTab = SQLData.GetDataTable(sSql, "EVBEVIOWaHaWTBuch")
                If oTab IsNot Nothing Then
                    ' laufendeNr is numbered per call in row order starting at 1, e.g. three rows
                    ' become 1, 2 and 3, independent of the database Id.
                    Dim nCount As Integer = 1
                    For Each row In oTab.Rows
                        Dim oListRowItem As New Waffenteil
                        ' Every part gets the caller's nMeldungID so it belongs to the same report
                        ' as the weapon.
                        oListRowItem.meldungID = nMeldungID
                        oListRowItem.laufendeNr = nCount
                        oListRowItem.waffeteilNWR_ID = sConvertToString(row("NWRWaffenteilID"))
                        oListRowItem.serialNr = sConvertToString(row("Seriennummer"))
                        oListRowItem.modelBez = sConvertToString(row("NWRModellbezeichnung"))
                        oListRowItem.kategorie = sConvertToString(row("NWRwaffentypkategorieCode"))
                        oListRowItem.herstellerBezCode = sConvertToString(row("NWRHerstellerbezeichnungCode"))
                        oListRowItem.herstellerBezCodeVer = sConvertToString(row("NWRHerstellerbezeichnungVersion"))
                        oListRowItem.herstellerBezText = sConvertToString(row("NWRHerstellerbezeichnungText"))
                        oListRowItem.kaliber1Code = sConvertToString(row("NWRKaliber1Code"))
                        oListRowItem.kaliber2Code = sConvertToString(row("NWRKaliber2Code"))
                        oListRowItem.kaliber3Code = sConvertToString(row("NWRKaliber3Code"))
                        oListRowItem.kaliber4Code = sConvertToString(row("NWRKaliber4Code"))
                        oListRowItem.kaliber1CodeVer = sConvertToString(row("NWRKaliber1Version"))
                        oListRowItem.kaliber2CodeVer = sConvertToString(row("NWRKaliber2Version"))
                        oListRowItem.kaliber3CodeVer = sConvertToString(row("NWRKaliber3Version"))
                        oListRowItem.kaliber4CodeVer = sConvertToString(row("NWRKaliber4Version"))
                        oListRowItem.anlage1 = sConvertToString(row("NWRwaffentypAnlage1Code"))
                        oListRowItem.feingliederung = sConvertToString(row("NWRwaffentypFeingliederungCode"))
                        oListRowItem.technischeAusfuehrung = sConvertToString(row("NWRwaffentechnischeAusfuehrungCode"))
                        ' The version of the essential-part code is not read from the parts row;
                        ' it is looked up row by row in XWaffeKatalog under the short name
                        ' wesentlicheswaffenteil, one extra query per part.
                        Dim wesentlichesWT As String = sConvertToString(row("NWRWesentlichesWaffenteilCode"))
                        Dim wesentlichWTVer As String = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & Replace(wesentlichesWT, "'", "''") & "'")
                        oListRowItem.wesentlichesWT = wesentlichesWT
                        oListRowItem.wesentlichesWTVer = wesentlichWTVer

                        ' istEingebaut is not taken from the row but from the caller's bWTTausch
                        ' flag, so it is the same for every part in the list.
                        oListRowItem.istEingebaut = bWTTausch

                        oList.Add(oListRowItem)
                        nCount += 1

                    Next
                End If

            End If

            Return oList

        Catch oEx As Exception

            MessageBox.Show("Fehler in frmWaffenbuch.GetListOfWT(): " & oEx.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Return Nothing
        Finally
            ' Runs on every exit, including the normal Return of the list, so the connection is
            ' closed before the caller continues.
            bSQLDisconnect()
        End Try
    End Function


    ''' <summary>
    ''' Funktion zum Melden von Waffen im Bestand.
    ''' </summary>
    ''' <returns>True=erfolgreich durchgeführt / False=Fehler bei der Übernahme</returns>
    Private Function NWRMassenBestandsmeldung() As Boolean
        ' Returns True whenever no exception occurs, also when PruefeNWRGrundlagen fails, nothing
        ' matches or the dialog is cancelled; False only follows a caught exception.
        Try
            ' The dialog is created up front and disposed at the end whether or not it was shown.
            Dim frmNWRMeldung As New frmNWRMeldungErstellen("Bestand")

            Dim oCrypt As New Crypt

            ' sBuch is read from the book lookup once and used both for the weapon query and for
            ' each parts query.
            Dim sBuch As String = cBasics.sConvertToString(lueBuch.EditValue)

            If PruefeNWRGrundlagen() Then

                ' The connector gets the own-directory setting, the dealer number decrypted with
                ' the NWRBereich setting as second argument, and the Ixsator connection string;
                ' AktivierenNWR_IDs is then called with the area and the in/out subdirectories
                ' before any report is sent.
                Dim oNWR As New ConnectorNWR.ConnectorNWR(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.GRUNDLAGE_ENUM.NWREigeneVerzeichnis)), oCrypt.Decryp(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.GRUNDLAGE_ENUM.NWRWaffenhaendlerNr)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.GRUNDLAGE_ENUM.NWRBereich))), My.Settings.IxsatorConnectionString)
                oNWR.AktivierenNWR_IDs(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.GRUNDLAGE_ENUM.NWRBereich)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.GRUNDLAGE_ENUM.NWRSubdirectoryIn)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(clsEVBEVIOGrundlagen.GRUNDLAGE_ENUM.NWRSubdirectoryOut)))

                ' Selects weapons of this book that are still in stock (no Ausgangsdatum), have no
                ' NWR weapon Id, have all listed catalogue codes filled and have no earlier report
                ' Id; the last condition keeps already reported weapons out of later runs.
                Dim sSql As String = "SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE Buch = '" & Replace(sBuch, "'", "''") & "' AND Ausgangsdatum IS NULL AND ISNULL(NWRWaffeID, '') = '' AND ISNULL(NWRHerstellerbezeichnungCode, '') <> '' AND ISNULL(NWRKaliber1Code, '') <> '' AND ISNULL(NWRwaffentechnischeAusfuehrungCode, '') <> '' AND ISNULL(NWRwaffenkategorieCode, '') <> '' AND ISNULL(NWRwaffentypAnlage1Code, '') <> '' AND ISNULL(NWRwaffentypFeingliederungCode , '') <> '' AND ISNULL(NWRLetzteMeldungID, 0) = 0"

                ' Load infos and display
                Dim oAtb As tSQLData_AdapterTableBuilder = SQLData.GetAdapterTableBuilder(sSql, "Massenmeldung")
                ' The dialog is shown once a table exists, even with zero rows; the loop then does
                ' nothing and the write-back has no changes.
                If oAtb IsNot Nothing Then
                    If oAtb.Table IsNot Nothing Then

                        Dim oWaffe As Waffe = Nothing
                        Dim oErwerber As Erwerber = Nothing

                        Dim sMeldungsart As String = "Bestand"

                        frmNWRMeldung.ShowDialog()

                        ' Only OK leads to reporting; any other result skips it, but the cleanup
                        ' and reload below still run.
                        If frmNWRMeldung.DialogResult = System.Windows.Forms.DialogResult.OK Then

                            ' Notwendige Argumente holen
                            Dim oArgumente As clsMeldungArtUndDatum = frmNWRMeldung.Argumente
                            ' The report type code is resolved by name in the catalogue once and
                            ' reused for every weapon.
                            Dim nMeldungsart As Integer = cBasics.nConvertToInteger(NWRGetCodeForCodeName(sMeldungsart, "Meldungsart"))   'wird aus XWaffeKatalog geholt

                            ' Each weapon gets its own report Id from GetMeldungID, and that Id is
                            ' also given to its parts and its Erwerber so the three objects form
                            ' one report.
                            For Each row As DataRow In oAtb.Table.Rows

                                ' MeldungID ermitteln
                                Dim nMeldungID As Integer = GetMeldungID()

                                ' Waffeninfos einlesen

                                oWaffe = New Waffe
                                oWaffe.meldungID = nMeldungID
                                oWaffe.meldungsart = nMeldungsart
                                oWaffe.serialNr = cBasics.sConvertToString(row("Waffennummer"))
                                oWaffe.modelBez = cBasics.sConvertToString(row("NWRModellbezeichnung"))
                                oWaffe.kategorie = cBasics.sConvertToString(row("NWRwaffenkategorieCode"))
                                If cBasics.sConvertToString(row("NWRHerstellerbezeichnungCode")) <> String.Empty Then
                                    oWaffe.herstellerBezCode = cBasics.sConvertToString(row("NWRHerstellerbezeichnungCode"))
                                    oWaffe.herstellerBezCodeVer = cBasics.sConvertToString(row("NWRHerstellerbezeichnungVersion"))
                                Else
                                    oWaffe.herstellerBezText = cBasics.sConvertToString(row("NWRHerstellerbezeichnungText"))
                                End If

                                oWaffe.kaliber1Code = cBasics.sConvertToString(row("NWRKaliber1Code"))
                                oWaffe.kaliber2Code = cBasics.sConvertToString(row("NWRKaliber2Code"))
                                oWaffe.kaliber3Code = cBasics.sConvertToString(row("NWRKaliber3Code"))
                                oWaffe.kaliber4Code = cBasics.sConvertToString(row("NWRKaliber4Code"))
                                oWaffe.kaliber1CodeVer = cBasics.sConvertToString(row("NWRKaliber1Version"))
                                oWaffe.kaliber2CodeVer = cBasics.sConvertToString(row("NWRKaliber2Version"))
                                oWaffe.kaliber3CodeVer = cBasics.sConvertToString(row("NWRKaliber3Version"))
                                oWaffe.kaliber4CodeVer = cBasics.sConvertToString(row("NWRKaliber4Version"))
                                oWaffe.anlage1 = cBasics.sConvertToString(row("NWRwaffentypAnlage1Code"))
                                oWaffe.feingliederung = cBasics.sConvertToString(row("NWRwaffentypFeingliederungCode"))
                                oWaffe.technischeAusfuehrung = cBasics.sConvertToString(row("NWRwaffentechnischeAusfuehrungCode"))
                                ' The action date comes from the dialog and is the same for all
                                ' weapons in one run.
                                oWaffe.aktionsdatum = oArgumente.Datum
                                ' Jahr des Erwerbs für den Import
                                If cBasics.sConvertToString(row("NWRImportJahr")) <> String.Empty Then
                                    oWaffe.JahrErwerb = cBasics.nConvertToInteger(row("NWRImportJahr")) ' Jahr Erwerb ist umgestellt, soll aber in die Tablle ohne Umstellung geschrieben werden!
                                End If

                                oWaffe.HstJahr = cBasics.nConvertToInteger(row("NWRHerstellungsJahr"))

                                ' Waffenteile einholen
                                oWaffe.waffenteilen = GetListOfWT(sBuch, cBasics.nConvertToInteger(row("LfdNr")), nMeldungID, oArgumente.WTIds, False, False)

                                ' Erwerber Daten bestimmen
                                oErwerber = New Erwerber
                                ' For a stock report only the report Id and the planned date are
                                ' set on the acquirer.
                                oErwerber.meldungID = nMeldungID
                                oErwerber.geplantesDatum = oArgumente.Datum

                                ' A weapon is marked as reported only when SetzeMeldungAb returns
                                ' True; failed weapons keep NWRLetzteMeldungID at 0 and match the
                                ' query again on the next run.
                                If oNWR.SetzeMeldungAb(nMeldungsart, oWaffe, oErwerber) Then
                                    'gemeldet deshalb in Tabelle speichern
                                    row("NWRLetzteMeldungID") = nMeldungID
                                End If

                            Next
                            ' Row changes stay in the adapter table until this single write after
                            ' the loop, which stores all successful report Ids at once.
                            SQLData.UpdateAdapterTableBuilder(oAtb)
                        End If
                    End If
                End If

            End If

            ' objekte freigeben
            oCrypt = Nothing
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' explicitly.
            frmNWRMeldung.Dispose()
            frmNWRMeldung = Nothing

            GC.Collect()

            ' Reloads the weapon list so the form reflects the stored report Ids.
            LoadWaffenbuch()


            Return True

        Catch oEx As Exception

            MessageBox.Show("Fehler in frmWaffenbuch.NWRMassenBestandsmeldung(): " & oEx.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        Finally
            bSQLDisconnect()
        End Try

    End Function

#End Region

#Region "  Load – Methoden "

    ''' <summary>
    ''' Rebinds GridControlWaffenteile to all parts linked to the book selected in lueBuch, ordered
    ''' by Id; a failed read or connection is raised as a typed exception and ends in the same error
    ''' message box.
    ''' </summary>
    Private Function LoadWTBuch() As Boolean
        Try
            Dim sSql As String = String.Empty

            If bSQLConnect() Then
                ' The previously loaded table is cleared and released before a new adapter table
                ' is built, so the grid never mixes rows of two books.
                If _atbWTBuch IsNot Nothing Then
                    _atbWTBuch.Table.Clear()
                    _atbWTBuch = Nothing
                End If

                sSql = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & Replace(sConvertToString(lueBuch.EditValue), "'", "''") & "' ORDER BY Id"

                _atbWTBuch = SQLData.GetAdapterTableBuilder(sSql, "EVBEVIOWaHaWTBuch")
                If _atbWTBuch IsNot Nothing Then
                    GridControlWaffenteile.DataSource = _atbWTBuch.Table
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWTBuch'!" & vbCrLf & vbCrLf & sSql)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch oEx As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.LoadWTBuch(): " & oEx.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Stores the focused grid row in _oRowWT for the removal method; if the focus is not on a data
    ''' row, such as a group row, the previous value is kept, and any exception is ignored.
    ''' </summary>
    Private Function LoadWaffenteil() As Boolean
        Try
            If GridViewWaffenteile.IsDataRow(GridViewWaffenteile.FocusedRowHandle) Then
                _oRowWT = GridViewWaffenteile.GetDataRow(GridViewWaffenteile.FocusedRowHandle)
            End If
        Catch oEx As Exception
        End Try
    End Function

#End Region

#Region "  Einbau/Ausbau – Methoden "

    ''' <summary>
    ''' Moves the part in _oRowWT from the Eingebaut book into a book the user picks, detaches the
    ''' original row from the weapon and offers to report the removal.
    ''' </summary>
    Private Function WaffenteilEntfernen() As Boolean
        Try
            Dim sEingebaut As String = "Eingebaut"
            Dim sWTBuchName As String = String.Empty
            Dim nNeueWTId As Integer = 0

            Dim oFrm As New frmWaffenteiltransfer

            ' The transfer dialog returns the chosen target book, and its DialogResult is checked
            ' afterwards; on cancel nothing else happens before the reload.
            sWTBuchName = oFrm.Waffeiteilebuchuebernahme(sEingebaut)

            If oFrm.DialogResult = DialogResult.OK Then
                If sWTBuchName <> String.Empty Then
                    Dim oWaffenteiltransfer As New clsWaffenteilebuchuebernahme
                    ' The source book is always Eingebaut, the part Id comes from _oRowWT, and the
                    ' last argument is the text passed to the transfer.
                    If oWaffenteiltransfer.Waffenteiltransfer(sEingebaut, cBasics.nConvertToInteger(_oRowWT("Id")), sWTBuchName, "Waffenteil entfernen") Then
                        Dim nWTId As Integer = cBasics.nConvertToInteger(_oRowWT("Id"))
                        ' The highest Id in the target book is taken as the entry just created by
                        ' the transfer. This holds only if no other entry is added there in
                        ' between. nNeueWTId holds that Id and is what gets
                        ' reported.
                        nNeueWTId = SQLData.GetIntFromDB("EVBEVIOWaHaWTBuch", "ISNULL(MAX(Id),0)", "WTBuch = '" & Replace(sWTBuchName, "'", "''") & "'")

                        ' After the transfer, the old row is unlinked from the weapon by clearing
                        ' WaBuch and setting LfdNr to 0; if the connection fails this step is
                        ' skipped and the success message still follows.
                        If bSQLConnect() Then
                            Dim sSql As String = "UPDATE EVBEVIOWaHaWTBuch SET WaBuch = '', LfdNr = '0' WHERE Id = " & nWTId
                            SQLData.Command.CommandText = sSql
                            SQLData.Command.ExecuteNonQuery()
                        End If

                        MessageBox.Show("Das Waffenteil wurde erfolgreich aus der Waffe ausgebaut!", "Übernahme erfolgreich durchgeführt!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Fehler beim Ausbau des Waffenteils!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                    ' The question is also asked after a failed transfer. nNeueWTId is then still 0.
                    If MessageBox.Show("Möchten Sie die Waffenteilentnahme gleich an das NWR melden?", "Waffenteil entfernen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        NWRErstelleMeldung("Entnahme", False, New Integer() {nNeueWTId}, sWTBuchName)
                    End If
                Else
                    MessageBox.Show("Kein gültiges Waffenteilebuch zur Übernahme ausgewählt!", "Ungültige Auswahl/Eingabe!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                ' Abbruch => es erfolgt keine weitere Aktion
            End If

            ' Reload and filter run on every path through the Try, including cancel, so afterwards
            ' the grid shows only the parts of the weapon in _oRow.
            LoadWTBuch()
            GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & sConvertToString(_oRow("LfdNr")) & "'"

        Catch oEx As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.WaffenteilEntfernen(): " & oEx.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Lets the user pick a part from any book, moves it into the Eingebaut book, links the new row
    ''' to the current weapon and offers an NWR report whose type depends on whether the part is
    ''' already registered.
    ''' </summary>
    Private Function WaffenteilHinzufuegen() As Boolean
        Try
            Dim oFrm As New frmWaffenteilauswahl
            Dim currentWaffenteil As clsWaffenteil = Nothing
            Dim nNeueWTId As Integer = 0

            currentWaffenteil = oFrm.Waffenteilauswahl()

            If oFrm.DialogResult = DialogResult.OK Then
                If currentWaffenteil IsNot Nothing Then
                    Dim oWaffenteiltransfer As New clsWaffenteilebuchuebernahme
                    ' Unlike removal, the source book and Id come from the selected part and the
                    ' target book is always Eingebaut.
                    If oWaffenteiltransfer.Waffenteiltransfer(currentWaffenteil.WTBuch, currentWaffenteil.Id, "Eingebaut", "Einbau Waffenteil") Then
                        If bSQLConnect() Then
                            ' Uses the same highest-Id rule as removal: the newest row in
                            ' Eingebaut is treated as the transferred copy.
                            nNeueWTId = SQLData.GetIntFromDB("EVBEVIOWaHaWTBuch", "ISNULL(MAX(Id),0)", "WTBuch = 'Eingebaut'")

                            ' The update also requires WTBuch = 'Eingebaut', so a 0 from an empty
                            ' book touches no row; the weapon link is the selected book plus the
                            ' LfdNr of _oRow.
                            Dim sSql As String = "UPDATE EVBEVIOWaHaWTBuch SET WaBuch = '" & Replace(sConvertToString(lueBuch.EditValue), "'", "''") & "', LfdNr = '" & Replace(sConvertToString(_oRow("LfdNr")), "'", "''") & "' WHERE Id = " & nNeueWTId & " AND WTBuch = 'Eingebaut'"
                            SQLData.Command.CommandText = sSql
                            SQLData.Command.ExecuteNonQuery()
                        Else
                            Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                        End If

                        MessageBox.Show("Das Waffenteil wurde erfolgreich in die Waffe eingebaut!", "Übernahme erfolgreich durchgeführt!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Fehler beim Einbau des Waffenteils!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Returns before the reload, so after a failed transfer the grid keeps its
                        ' previous content and filter.
                        Return False
                    End If

                    ' The selected part's NWR Id decides the report: a registered part is reported
                    ' as added, an unregistered one is offered as a late registration, and both
                    ' use the new Id in the Eingebaut book.
                    If currentWaffenteil.NWRWaffenteilID <> String.Empty Then
                        If MessageBox.Show("Möchten Sie den Waffenteileinbau gleich an das NWR melden?", "Waffenteil hinzufügen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                            NWRErstelleMeldung("Hinzufügen eines Waffenteils", False, New Integer() {nNeueWTId}, "Eingebaut")
                        End If
                    Else
                        If MessageBox.Show("Sie haben ein unregistriertes Waffenteil eingebaut. Möchten Sie dies nachmelden?", "Waffenteil nachmelden", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                            NWRErstelleMeldung("Nachmeldung eines Waffenteils", False, New Integer() {nNeueWTId}, "Eingebaut")
                        End If
                    End If

                    LoadWTBuch()
                    GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & sConvertToString(_oRow("LfdNr")) & "'"
                End If
            End If

        Catch oEx As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.WaffenteilHinzufuegen(): " & oEx.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

#End Region

End Class
