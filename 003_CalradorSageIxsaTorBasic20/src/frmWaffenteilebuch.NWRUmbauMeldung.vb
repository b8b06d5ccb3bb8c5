' Handles the national weapons register side of the weapon-parts book: it checks a register ID,
' shows or hides the register tab by licence, and sends a conversion ("Umbau") report for the part
' in the focused grid row. The report runs in this order: the row is checked, a register connector
' is built from stored base settings, one dialog picks the date and related parts, and a second
' dialog edits the conversion. Related sub-parts are then appended and the report is sent. Only
' after a successful send and process check is the register's returned data copied into the shared
' row _oRow and saved through _atbWTBuch.
Imports Calrador.Common

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Validates a non-empty register ID with CheckNWRId. An invalid ID shows an error box and
    ''' gives False, and a valid one gives True. Any exception is caught and shown as a message box
    ''' instead of being passed to the caller.
    ''' </summary>
    Private Function StartIdPruefung(ByVal psId As String) As Boolean

        Try

            If psId <> String.Empty Then

                If CheckNWRId(psId) = False Then

                    MessageBox.Show("Die eingetragene Id ist nicht korrekt!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False

                Else

                    Return True

                End If

            End If

        Catch ex As Exception

            MessageBox.Show("Fehler in frmWaffenbuch.StartIdPruefung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Function

    ''' <summary>
    ''' Ties the register UI to the licence flag in My.Settings. Without an active licence, the
    ''' report tab is hidden and the report-centre button is disabled. Otherwise the tab is set to
    ''' always visible and the button is enabled.
    ''' </summary>
    Private Function CheckNWRVisible() As Boolean

        Try

            If My.Settings.NWR_LizenzAktiv = False Then


                tabNWRMeldung.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                cmdNWRMeldeCenter.Enabled = False

            Else

                tabNWRMeldung.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                cmdNWRMeldeCenter.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.CheckNWRVisible(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function


    ''' <summary>
    ''' Builds, shows and sends one conversion report for the focused part, then writes the
    ''' register's answer back into the grid row. It returns False only when an exception is caught.
    ''' Every other path returns True, including a cancelled dialog, a failed send or a row that
    ''' fails the checks.
    ''' </summary>
    Private Function NWRErstelleUmbauMeldung() As Boolean

        ' Both dialogs are declared before the Try so that the Finally block can still dispose
        ' them after an exception.
        Dim fOpenMeldung As frmNWRMeldungErstellen = Nothing
        Dim fUmbauMeldung As frmNWRUmbauMeldung = Nothing
        Dim oCrpyto As New Calrador.Shared.Cryptv6.Crypt
        Dim sAction As String = "Umbau"
        Dim nwrConnector As ConnectorNWR.ConnectorNWR
        Dim waffeNWR As ConnectorNWR.Objects.Waffe
        Dim waffenTeilNWR As ConnectorNWR.Objects.Waffenteil
        Dim umbauNWR As ConnectorNWR.Objects.Umbau
        Dim archivMeldungArtUndDatum As clsMeldungArtUndDatum
        Dim iMeldungArt As Integer
        Dim iMeldungId As Integer

        Try

            ' Group or other non-data rows are ignored. PruefeNWRGrundlagen must also pass before
            ' anything is read from the row.
            If GridViewWTBuch.IsDataRow(GridViewWTBuch.FocusedRowHandle) = True Then
                If PruefeNWRGrundlagen() Then

                    ' _oRow is a form-level field, so the row picked here is the one the later
                    ' write-back and save act on.
                    _oRow = GridViewWTBuch.GetDataRow(GridViewWTBuch.FocusedRowHandle)

                    ' A part may only be reported alone when it has no weapon-book entry (empty
                    ' WaBuch) and no running number (LfdNr = 0). A part that belongs to a weapon
                    ' goes to the error message further down.
                    If Functions.cBasics.sConvertToString(_oRow.Item("WaBuch")) = String.Empty AndAlso Functions.cBasics.nConvertToInteger(_oRow.Item("LfdNr")) = 0 Then

                        ' The connector gets a value read from the base settings, a second stored
                        ' value decrypted with a third setting as key, and the application's
                        ' connection string.
                        nwrConnector = New ConnectorNWR.ConnectorNWR(Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(36)),
                        oCrpyto.Decryp(Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(37)), Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31))), My.Settings.IxsatorConnectionString)

                        '.ShootingClubID / BenutzerLoginName / BenutzerID
                        nwrConnector.AktivierenNWR_IDs(Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31)),
                                                           Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(33)),
                                                           Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(32)))

                        waffeNWR = Nothing
                        umbauNWR = Nothing

                        ' The first dialog is given the action name. If it is not closed with OK,
                        ' no report is built or sent.
                        fOpenMeldung = New frmNWRMeldungErstellen(sAction)
                        fOpenMeldung.ShowDialog()

                        If fOpenMeldung.DialogResult = Windows.Forms.DialogResult.OK Then

                            ' The dialog's result supplies the action date used on the weapon, and
                            ' the part IDs (WTIds) later passed to GetListOfSubWT.
                            archivMeldungArtUndDatum = fOpenMeldung.Argumente

                            ' The numeric report type is looked up by the code name "Umbau" in the
                            ' "Meldungsart" code list. The single ID from GetMeldungID is shared
                            ' by the weapon, every part, the process check and the stored
                            ' NWRLetzteMeldungID.
                            iMeldungArt = Functions.cBasics.nConvertToInteger(NWRGetCodeForCodeName(sAction, "Meldungsart"))
                            iMeldungId = GetMeldungID()

                            waffeNWR = New ConnectorNWR.Objects.Waffe
                            waffeNWR.meldungID = iMeldungId
                            waffeNWR.meldungsart = iMeldungArt
                            waffeNWR.aktionsdatum = archivMeldungArtUndDatum.Datum

                            waffeNWR.waffenteilen = New List(Of ConnectorNWR.Objects.Waffenteil)
                            ' Füllen des Waffenteils

                            waffenTeilNWR = New ConnectorNWR.Objects.Waffenteil
                            waffenTeilNWR.meldungID = iMeldungId
                            waffenTeilNWR.laufendeNr = 0 ' Waffenteil direkt zur Waffe zugeordnet; Laufendenummer = 0

                            ' The part is filled column by column from the focused row with the
                            ' current register values, so the conversion dialog starts from what
                            ' is stored now.
                            waffenTeilNWR.waffeteilNWR_ID = Functions.cBasics.sConvertToString(_oRow("NWRWaffenteilID"))
                            waffenTeilNWR.serialNr = Functions.cBasics.sConvertToString(_oRow("Seriennummer"))

                            waffenTeilNWR.modelBez = Functions.cBasics.sConvertToString(_oRow("NWRModellbezeichnung"))

                            waffenTeilNWR.kategorie = Functions.cBasics.sConvertToString(_oRow("NWRwaffentypkategorieCode"))

                            waffenTeilNWR.herstellerBezCode = Functions.cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungCode"))
                            waffenTeilNWR.herstellerBezCodeVer = Functions.cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungVersion"))
                            waffenTeilNWR.herstellerBezText = Functions.cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungText"))

                            waffenTeilNWR.kaliber1Code = Functions.cBasics.sConvertToString(_oRow("NWRKaliber1Code"))
                            waffenTeilNWR.kaliber2Code = Functions.cBasics.sConvertToString(_oRow("NWRKaliber2Code"))
                            waffenTeilNWR.kaliber3Code = Functions.cBasics.sConvertToString(_oRow("NWRKaliber3Code"))
                            waffenTeilNWR.kaliber4Code = Functions.cBasics.sConvertToString(_oRow("NWRKaliber4Code"))

                            waffenTeilNWR.kaliber1CodeVer = Functions.cBasics.sConvertToString(_oRow("NWRKaliber1Version"))
                            waffenTeilNWR.kaliber2CodeVer = Functions.cBasics.sConvertToString(_oRow("NWRKaliber2Version"))
                            waffenTeilNWR.kaliber3CodeVer = Functions.cBasics.sConvertToString(_oRow("NWRKaliber3Version"))
                            waffenTeilNWR.kaliber4CodeVer = Functions.cBasics.sConvertToString(_oRow("NWRKaliber4Version"))

                            waffenTeilNWR.anlage1 = Functions.cBasics.sConvertToString(_oRow("NWRwaffentypAnlage1Code"))
                            waffenTeilNWR.feingliederung = Functions.cBasics.sConvertToString(_oRow("NWRwaffentypFeingliederungCode"))
                            waffenTeilNWR.technischeAusfuehrung = Functions.cBasics.sConvertToString(_oRow("NWRwaffentechnischeAusfuehrungCode"))
                            waffenTeilNWR.wesentlichesWT = Functions.cBasics.sConvertToString(_oRow("NWRWesentlichesWaffenteilCode"))

                            waffeNWR.waffenteilen.Add(waffenTeilNWR)

                            ' The conversion dialog receives the prepared weapon, the selected
                            ' book and the row's Id. Cancelling it ends the process without
                            ' sending.
                            fUmbauMeldung = New frmNWRUmbauMeldung(waffeNWR, Functions.cBasics.sConvertToString(lueBuch.EditValue), Functions.cBasics.nConvertToInteger(_oRow("Id")))
                            fUmbauMeldung.ShowDialog()

                            If fUmbauMeldung.DialogResult = Windows.Forms.DialogResult.OK Then

                                umbauNWR = fUmbauMeldung.Umbau

                                ' Further parts for the same book and row are collected under the
                                ' same report ID, using the part IDs chosen in the first dialog.
                                Dim lstSubWT As List(Of ConnectorNWR.Objects.Waffenteil) = GetListOfSubWT(Functions.cBasics.sConvertToString(lueBuch.EditValue), Functions.cBasics.nConvertToInteger(_oRow("Id")), iMeldungId, archivMeldungArtUndDatum.WTIds, False, False)

                                For Each WT As ConnectorNWR.Objects.Waffenteil In lstSubWT
                                    ' The sub-parts are appended after whatever the dialog already
                                    ' put into the weapon's part list, so they come behind its
                                    ' existing entries.
                                    umbauNWR.umbauWaffe.waffenteilen.Add(WT)
                                Next

                                ' The write-back only happens when the register call reports
                                ' success and NWRPruefeInMeldeprozess confirms this report ID.
                                ' Otherwise the row is left unchanged and nothing is saved.
                                If nwrConnector.RufeUmbau(umbauNWR) = True Then

                                    If NWRPruefeInMeldeprozess(iMeldungId) = True Then

                                        ' The updated values are read from the first entry of the
                                        ' sent part list. This is the entry in front of the
                                        ' appended sub-parts.
                                        Dim umbauWaffenteil As ConnectorNWR.Objects.Waffenteil = umbauNWR.umbauWaffe.waffenteilen(0)

                                        ' The register ID, serial number, manufacturer text and
                                        ' model name are written unconditionally, so an empty
                                        ' value in the answer also empties the stored column.
                                        _oRow("NWRWaffenteilID") = umbauWaffenteil.waffeteilNWR_ID
                                        _oRow("Seriennummer") = umbauWaffenteil.serialNr

                                        ' Coded fields are only overwritten when the answer
                                        ' carries a code. For example, an empty herstellerBezCode
                                        ' keeps the old code, display name and version. A
                                        ' non-empty code also refreshes the readable name from the
                                        ' "herstellerbezeichnung" code list.
                                        If umbauWaffenteil.herstellerBezCode <> String.Empty Then
                                            _oRow("NWRHerstellerbezeichnungCode") = umbauWaffenteil.herstellerBezCode
                                            _oRow("NWRHerstellerbezeichnung") = NWRGetCodeNameForCode(umbauWaffenteil.herstellerBezCode, "herstellerbezeichnung")
                                            _oRow("NWRHerstellerbezeichnungVersion") = umbauWaffenteil.herstellerBezCodeVer
                                        End If

                                        If umbauWaffenteil.wesentlichesWT <> String.Empty Then
                                            _oRow("NWRwesentlichesWaffenteilCode") = umbauWaffenteil.wesentlichesWT
                                            _oRow("NWRwesentlichesWaffenteil") = NWRGetCodeNameForCode(umbauWaffenteil.wesentlichesWT, "wesentlicheswaffenteil")
                                        End If

                                        _oRow("NWRHerstellerbezeichnungText") = umbauWaffenteil.herstellerBezText
                                        _oRow("NWRModellbezeichnung") = umbauWaffenteil.modelBez

                                        ' The four calibre slots are handled alike and
                                        ' independently. If only kaliber1Code is filled, slot 1
                                        ' gets its new code, name and version, while slots 2 to 4
                                        ' keep their stored values.
                                        If umbauWaffenteil.kaliber1Code <> String.Empty Then
                                            _oRow("NWRKaliber1Code") = umbauWaffenteil.kaliber1Code
                                            _oRow("NWRKaliber1") = NWRGetCodeNameForCode(umbauWaffenteil.kaliber1Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber1Version") = umbauWaffenteil.kaliber1CodeVer
                                        End If

                                        If umbauWaffenteil.kaliber2Code <> String.Empty Then
                                            _oRow("NWRKaliber2Code") = umbauWaffenteil.kaliber2Code
                                            _oRow("NWRKaliber2") = NWRGetCodeNameForCode(umbauWaffenteil.kaliber2Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber2Version") = umbauWaffenteil.kaliber2CodeVer
                                        End If

                                        If umbauWaffenteil.kaliber3Code <> String.Empty Then
                                            _oRow("NWRKaliber3Code") = umbauWaffenteil.kaliber3Code
                                            _oRow("NWRKaliber3") = NWRGetCodeNameForCode(umbauWaffenteil.kaliber3Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber3Version") = umbauWaffenteil.kaliber3CodeVer
                                        End If

                                        If umbauWaffenteil.kaliber4Code <> String.Empty Then
                                            _oRow("NWRKaliber4Code") = umbauWaffenteil.kaliber4Code
                                            _oRow("NWRKaliber4") = NWRGetCodeNameForCode(umbauWaffenteil.kaliber4Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber4Version") = umbauWaffenteil.kaliber4CodeVer
                                        End If

                                        ' Technical design, detailed type, annex type and category
                                        ' carry no version column, so only the code and its
                                        ' looked-up name are refreshed.
                                        If umbauWaffenteil.technischeAusfuehrung <> String.Empty Then
                                            _oRow("NWRwaffentechnischeAusfuehrungCode") = umbauWaffenteil.technischeAusfuehrung
                                            _oRow("NWRwaffentechnischeAusfuehrung") = NWRGetCodeNameForCode(umbauWaffenteil.technischeAusfuehrung, "waffentechnischeausfuehrung")
                                        End If

                                        If umbauWaffenteil.feingliederung <> String.Empty Then
                                            _oRow("NWRwaffentypFeingliederungCode") = umbauWaffenteil.feingliederung
                                            _oRow("NWRwaffentypFeingliederung") = NWRGetCodeNameForCode(umbauWaffenteil.feingliederung, "waffentypfeingliederung")
                                        End If

                                        If umbauWaffenteil.anlage1 <> String.Empty Then
                                            _oRow("NWRwaffentypAnlage1Code") = umbauWaffenteil.anlage1
                                            _oRow("NWRwaffentypAnlage1") = NWRGetCodeNameForCode(umbauWaffenteil.anlage1, "waffentypanlage1")
                                        End If

                                        If umbauWaffenteil.kategorie <> String.Empty Then
                                            _oRow("NWRwaffentypkategorieCode") = umbauWaffenteil.kategorie
                                            _oRow("NWRwaffentypkategorie") = NWRGetCodeNameForCode(umbauWaffenteil.kategorie, "waffenkategorie")
                                        End If

                                        ' Records which report last changed this part. The value
                                        ' is the same ID the process check just confirmed.
                                        _oRow("NWRLetzteMeldungID") = iMeldungId

                                        ' Called once, after every column is set, so all changes
                                        ' from one successful report are saved together.
                                        SQLData.UpdateAdapterTableBuilder(_atbWTBuch)

                                    End If

                                End If

                            End If

                        End If

                    Else

                        MessageBox.Show("Dieses Waffenteil ist bereits einer Waffe zugeordnet." & ControlChars.NewLine &
                        "Bitte nur eine Meldung zusammen mit der Waffe im Waffenteilebuch absetzen!", "Fehler",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                    oCrpyto = Nothing
                    ' The dialogs are disposed here on the normal path. The Finally block covers
                    ' the paths where an exception skipped this cleanup.
                    If fOpenMeldung IsNot Nothing Then fOpenMeldung.Dispose()
                    fOpenMeldung = Nothing
                    If fUmbauMeldung IsNot Nothing Then fUmbauMeldung.Dispose()
                    fUmbauMeldung = Nothing

                    GC.Collect()
                End If
            End If


            Return True
        Catch ex As Exception

            ' The error text names the method. The False result is the only way a caller can tell
            ' this exception path from the others.
            MessageBox.Show("Fehler in frmWaffenteilebuch.NWRErstelleUmbauMeldung(): " & ex.Message, "Fehler", MessageBoxButtons.OK,
                            MessageBoxIcon.Error)

            Return False

        Finally

            ' Runs on every exit path, so dialogs created before an exception are still disposed.
            If fOpenMeldung IsNot Nothing Then fOpenMeldung.Dispose()
            If fUmbauMeldung IsNot Nothing Then fUmbauMeldung.Dispose()

        End Try

    End Function

End Class
