' Builds two weapon-register reports for the weapon focused in the book grid: a conversion report
' and a data-correction report. Both routines take the same path. They check the prerequisites and
' open a register connector with credentials read from the stored basics. One dialog collects the
' report date and part IDs, and the weapon object is prefilled from the focused DataRow. A second
' dialog produces the report object, which is then sent. On success the returned weapon data is
' copied back into the row and saved through _atbWaffenbuch. Both share the form field _oRow and
' reload the book at the end.
Imports DevExpress.XtraLayout
Imports Calrador.Common.Functions
Imports DevExpress.XtraReports.UI

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "NWR"
    ''' <summary>
    ''' Returns False only when an exception was caught and shown. A cancelled dialog, a failed
    ''' prerequisite check or a rejected report still return True, so the result tells the caller
    ''' whether an error message appeared, not whether a report was sent.
    ''' </summary>
    Private Function NWRErstelleUmbauMeldung() As Boolean
        Dim oFrmUmbauMeldung As frmNWRUmbauMeldung = Nothing
        ' The crypt object is used only to decrypt the stored value passed as the connector's
        ' second argument.
        Dim oCrypt As New Calrador.Shared.Cryptv6.Crypt
        ' The text is used twice: as the argument of the first dialog, and as the code name looked
        ' up under "Meldungsart" to get the numeric report type.
        Dim strMeldungstext As String = "Umbau"
        Try
            ' Without a focused data row nothing happens, not even the reload, and the function
            ' returns True.
            If GridView.IsDataRow(GridView.FocusedRowHandle) Then
                ' When the prerequisite check fails, no connector is built, but the book is still
                ' reloaded below.
                If PruefeNWRGrundlagen() Then
                    ' The connector gets the employee ID, a stored value decrypted with the client
                    ' number as key, and the application's connection string.
                    Dim oConNWR As New ConnectorNWR.ConnectorNWR(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eMitarbeiterID)),
                                                                 oCrypt.Decryp(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eDummyInit)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eMandantenNr))),
                                                                 My.Settings.IxsatorConnectionString)
                    ' Activation uses client number, user name and password from the same stored
                    ' basics and happens before the dialogs, so the connector is ready when the
                    ' report is sent.
                    oConNWR.AktivierenNWR_IDs(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eMandantenNr)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eUserName)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.ePassword)))
                    ' The row is captured once here and reused after both dialogs, both for
                    ' prefilling and for writing the returned values back.
                    _oRow = GridView.GetDataRow(GridView.FocusedRowHandle)

                    Dim oWaffe As ConnectorNWR.Objects.Waffe = Nothing
                    Dim oUmbau As ConnectorNWR.Objects.Umbau = Nothing

                    'Frm für Meldungsdaten
                    Dim frm As New frmNWRMeldungErstellen(strMeldungstext)
                    ' The inner Try/Finally disposes the dialogs even when building, sending or
                    ' saving throws; the exception still reaches the outer Catch.
                    Try
                        frm.ShowDialog()

                        ' Cancelling the first dialog skips everything up to the cleanup and the
                        ' reload.
                        If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                            Dim oArgumente As clsMeldungArtUndDatum = frm.Argumente
                            Dim iMeldungsArt As Integer = cBasics.nConvertToInteger(NWRGetCodeForCodeName(strMeldungstext, "Meldungsart"))
                            ' A fresh report ID is drawn before the weapon is built. The same ID
                            ' goes into the weapon, the parts list, the in-process check and
                            ' finally NWRLetzteMeldungID, tying them together.
                            Dim iMeldungId As Integer = clsFunctions.GetMeldungID()

                            'Frm für Waffendaten
                            oWaffe = New ConnectorNWR.Objects.Waffe
                            ' The weapon mirrors the row's stored register fields so the
                            ' conversion dialog opens prefilled. Every value passes through
                            ' sConvertToString, and codes are copied together with their version
                            ' columns for the manufacturer name and all four calibre slots.
                            With oWaffe
                                .meldungID = iMeldungId
                                .meldungsart = iMeldungsArt
                                .waffeNWR_ID = cBasics.sConvertToString(_oRow("NWRWaffeID"))
                                .serialNr = cBasics.sConvertToString(_oRow("Waffennummer"))
                                .modelBez = cBasics.sConvertToString(_oRow("NWRModellbezeichnung"))
                                .kategorie = cBasics.sConvertToString(_oRow("NWRwaffenkategorieCode"))
                                .herstellerBezCode = cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungCode"))
                                .herstellerBezCodeVer = cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungVersion"))
                                .herstellerBezText = cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungText"))
                                .kaliber1Code = cBasics.sConvertToString(_oRow("NWRKaliber1Code"))
                                .kaliber2Code = cBasics.sConvertToString(_oRow("NWRKaliber2Code"))
                                .kaliber3Code = cBasics.sConvertToString(_oRow("NWRKaliber3Code"))
                                .kaliber4Code = cBasics.sConvertToString(_oRow("NWRKaliber4Code"))
                                .kaliber1CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber1Version"))
                                .kaliber2CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber2Version"))
                                .kaliber3CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber3Version"))
                                .kaliber4CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber4Version"))
                                .anlage1 = cBasics.sConvertToString(_oRow("NWRwaffentypAnlage1Code"))
                                .feingliederung = cBasics.sConvertToString(_oRow("NWRwaffentypFeingliederungCode"))
                                .technischeAusfuehrung = cBasics.sConvertToString(_oRow("NWRwaffentechnischeAusfuehrungCode"))
                                ' The action date comes from the first dialog, not from the row.
                                .aktionsdatum = oArgumente.Datum
                                .inBesitz = True
                                ' The parts list starts empty; for the conversion it is replaced
                                ' after the second dialog.
                                .waffenteilen = New List(Of ConnectorNWR.Objects.Waffenteil)
                            End With
                            'Frm für Umbaudaten
                            oFrmUmbauMeldung = New frmNWRUmbauMeldung(oWaffe, cBasics.sConvertToString(lueBuch.EditValue), cBasics.nConvertToInteger(_oRow("LfdNr")))

                            ' The dialog also received the selected book from lueBuch and the
                            ' row's LfdNr; its Umbau property is read only after OK.
                            oFrmUmbauMeldung.ShowDialog()
                            If oFrmUmbauMeldung.DialogResult = DialogResult.OK Then
                                oUmbau = oFrmUmbauMeldung.Umbau
                                ' The parts list of the returned weapon is rebuilt from book,
                                ' LfdNr, report ID and the part IDs picked in the first dialog
                                ' (WTIds), replacing whatever the dialog put there.
                                oUmbau.umbauWaffe.waffenteilen = GetListOfWT(cBasics.sConvertToString(lueBuch.EditValue),
                                                                             cBasics.nConvertToInteger(_oRow("LfdNr")),
                                                                             iMeldungId, oArgumente.WTIds, False, False)

                                ' Nothing in the row changes unless the connector reports success;
                                ' on failure the row and the database stay as they were.
                                If oConNWR.RufeUmbau(oUmbau) Then
                                    ' The returned weapon values are copied only when the report
                                    ' is confirmed as in process for this ID; otherwise just the
                                    ' last-report ID below is stored.
                                    If NWRPruefeInMeldeprozess(iMeldungId) Then
                                        ' ID, serial number, manufacturer text and model name are
                                        ' overwritten unconditionally, so an empty returned value
                                        ' also empties the row.
                                        _oRow("NWRWaffeID") = oUmbau.umbauWaffe.waffeNWR_ID
                                        _oRow("Waffennummer") = oUmbau.umbauWaffe.serialNr

                                        ' Coded fields follow one rule. An empty code keeps the
                                        ' row's old code, display name and version. A non-empty
                                        ' code replaces the code, looks up its display name in the
                                        ' given category and copies its version. Example: if only
                                        ' kaliber2Code is empty, the NWRKaliber2 columns keep
                                        ' their old values while the other slots are refreshed.
                                        If oUmbau.umbauWaffe.herstellerBezCode <> String.Empty Then
                                            _oRow("NWRHerstellerbezeichnungCode") = oUmbau.umbauWaffe.herstellerBezCode
                                            _oRow("NWRHerstellerbezeichnung") = NWRGetCodeNameForCode(oUmbau.umbauWaffe.herstellerBezCode, "herstellerbezeichnung")
                                            _oRow("NWRHerstellerbezeichnungVersion") = oUmbau.umbauWaffe.herstellerBezCodeVer
                                        End If
                                        _oRow("NWRHerstellerbezeichnungText") = oUmbau.umbauWaffe.herstellerBezText
                                        _oRow("NWRModellbezeichnung") = oUmbau.umbauWaffe.modelBez
                                        If oUmbau.umbauWaffe.kaliber1Code <> String.Empty Then
                                            _oRow("NWRKaliber1Code") = oUmbau.umbauWaffe.kaliber1Code
                                            _oRow("NWRKaliber1") = NWRGetCodeNameForCode(oUmbau.umbauWaffe.kaliber1Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber1Version") = oUmbau.umbauWaffe.kaliber1CodeVer
                                        End If
                                        If oUmbau.umbauWaffe.kaliber2Code <> String.Empty Then
                                            _oRow("NWRKaliber2Code") = oUmbau.umbauWaffe.kaliber2Code
                                            _oRow("NWRKaliber2") = NWRGetCodeNameForCode(oUmbau.umbauWaffe.kaliber2Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber2Version") = oUmbau.umbauWaffe.kaliber2CodeVer
                                        End If
                                        If oUmbau.umbauWaffe.kaliber3Code <> String.Empty Then
                                            _oRow("NWRKaliber3Code") = oUmbau.umbauWaffe.kaliber3Code
                                            _oRow("NWRKaliber3") = NWRGetCodeNameForCode(oUmbau.umbauWaffe.kaliber3Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber3Version") = oUmbau.umbauWaffe.kaliber3CodeVer
                                        End If
                                        If oUmbau.umbauWaffe.kaliber4Code <> String.Empty Then
                                            _oRow("NWRKaliber4Code") = oUmbau.umbauWaffe.kaliber4Code
                                            _oRow("NWRKaliber4") = NWRGetCodeNameForCode(oUmbau.umbauWaffe.kaliber4Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber4Version") = oUmbau.umbauWaffe.kaliber4CodeVer
                                        End If

                                        ' The weapon-type fields and the category have no version
                                        ' column, so only the code and display name are updated.
                                        If oUmbau.umbauWaffe.technischeAusfuehrung <> String.Empty Then
                                            _oRow("NWRwaffentechnischeAusfuehrungCode") = oUmbau.umbauWaffe.technischeAusfuehrung
                                            _oRow("NWRwaffentechnischeAusfuehrung") = NWRGetCodeNameForCode(oUmbau.umbauWaffe.technischeAusfuehrung, "waffentechnischeausfuehrung")
                                        End If
                                        If oUmbau.umbauWaffe.feingliederung <> String.Empty Then
                                            _oRow("NWRwaffentypFeingliederungCode") = oUmbau.umbauWaffe.feingliederung
                                            _oRow("NWRwaffentypFeingliederung") = NWRGetCodeNameForCode(oUmbau.umbauWaffe.feingliederung, "waffentypfeingliederung")
                                        End If
                                        If oUmbau.umbauWaffe.anlage1 <> String.Empty Then
                                            _oRow("NWRwaffentypAnlage1Code") = oUmbau.umbauWaffe.anlage1
                                            _oRow("NWRwaffentypAnlage1") = NWRGetCodeNameForCode(oUmbau.umbauWaffe.anlage1, "waffentypanlage1")
                                        End If
                                        If oUmbau.umbauWaffe.kategorie <> String.Empty Then
                                            _oRow("NWRwaffenkategorieCode") = oUmbau.umbauWaffe.kategorie
                                            _oRow("NWRwaffenkategorie") = NWRGetCodeNameForCode(oUmbau.umbauWaffe.kategorie, "waffenkategorie")
                                        End If
                                    End If

                                    ' This is set whenever the connector call succeeded,
                                    ' independent of the in-process check, and is then written to
                                    ' the database through _atbWaffenbuch together with any copied
                                    ' values.
                                    _oRow("NWRLetzteMeldungID") = iMeldungId
                                    clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWaffenbuch)
                                End If
                            End If
                        End If

                    Finally
                        frm.Dispose()
                        ' The second dialog exists only if the first one was confirmed, hence the
                        ' Nothing check.
                        If oFrmUmbauMeldung IsNot Nothing Then oFrmUmbauMeldung.Dispose()
                    End Try

                    oCrypt = Nothing
                    frm = Nothing
                    oFrmUmbauMeldung = Nothing

                    ' Runs after the dialogs are disposed and their references cleared.
                    GC.Collect()
                End If

                ' Reached for every focused data row, whether or not prerequisites passed or a
                ' report was sent, so the grid is refilled from the stored data.
                LoadWaffenbuch()
            End If

            Return True
        Catch ex As Exception
            ' Any exception from the connector, the dialogs, the lookups or the save ends up here,
            ' with the method name in the message.
            MessageBox.Show("Fehler in frmWaffenbuch.NWRErstelleUmbauMeldung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Follows the same flow as the conversion report, using the correction dialog and the
    ''' connector's correction call. Unlike the conversion, the parts list is not rebuilt from the
    ''' book after the dialog. It returns False only after a caught and shown exception.
    ''' </summary>
    Private Function NWRErstelleKorrekturMeldung() As Boolean
        Dim ofrKorrekturMeldung As frmNWRDatenKorrektur = Nothing
        Dim oCrypt As New Calrador.Shared.Cryptv6.Crypt
        ' Used as the first dialog's argument and looked up under "Meldungsart" to get the numeric
        ' report type.
        Dim strMeldungstext As String = "Datenkorrektur"
        Try
            ' Without a focused data row nothing runs, not even the reload, and True is returned.
            If GridView.IsDataRow(GridView.FocusedRowHandle) Then
                If PruefeNWRGrundlagen() Then
                    ' Same connector setup as for the conversion: the employee ID, the decrypted
                    ' stored value and the connection string, followed by activation with the
                    ' stored login data.
                    Dim oConNWR As New ConnectorNWR.ConnectorNWR(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eMitarbeiterID)),
                                                                 oCrypt.Decryp(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eDummyInit)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eMandantenNr))),
                                                                 My.Settings.IxsatorConnectionString)
                    oConNWR.AktivierenNWR_IDs(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eMandantenNr)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.eUserName)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(eParameter.ePassword)))
                    ' The row is captured once and used both to prefill the weapon and to receive
                    ' the corrected values.
                    _oRow = GridView.GetDataRow(GridView.FocusedRowHandle)

                    Dim oWaffe As ConnectorNWR.Objects.Waffe = Nothing
                    Dim oKorrektur As ConnectorNWR.Objects.Korrektur = Nothing

                    'Frm für Meldungsdaten
                    Dim frm As New frmNWRMeldungErstellen(strMeldungstext)
                    ' The inner Try/Finally disposes both dialogs even when sending or saving
                    ' throws.
                    Try
                        frm.ShowDialog()

                        If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                            Dim oArgumente As clsMeldungArtUndDatum = frm.Argumente
                            Dim iMeldungsArt As Integer = cBasics.nConvertToInteger(NWRGetCodeForCodeName(strMeldungstext, "Meldungsart"))
                            ' One report ID links the weapon, the in-process check and
                            ' NWRLetzteMeldungID.
                            Dim iMeldungId As Integer = clsFunctions.GetMeldungID()

                            'Frm für Waffendaten
                            oWaffe = New ConnectorNWR.Objects.Waffe
                            ' The prefill copies the same register columns as for the conversion,
                            ' so the correction dialog starts from the row's current data.
                            With oWaffe
                                .meldungID = iMeldungId
                                .meldungsart = iMeldungsArt
                                .waffeNWR_ID = cBasics.sConvertToString(_oRow("NWRWaffeID"))
                                .serialNr = cBasics.sConvertToString(_oRow("Waffennummer"))
                                .modelBez = cBasics.sConvertToString(_oRow("NWRModellbezeichnung"))
                                .kategorie = cBasics.sConvertToString(_oRow("NWRwaffenkategorieCode"))
                                .herstellerBezCode = cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungCode"))
                                .herstellerBezCodeVer = cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungVersion"))
                                .herstellerBezText = cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungText"))
                                .kaliber1Code = cBasics.sConvertToString(_oRow("NWRKaliber1Code"))
                                .kaliber2Code = cBasics.sConvertToString(_oRow("NWRKaliber2Code"))
                                .kaliber3Code = cBasics.sConvertToString(_oRow("NWRKaliber3Code"))
                                .kaliber4Code = cBasics.sConvertToString(_oRow("NWRKaliber4Code"))
                                .kaliber1CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber1Version"))
                                .kaliber2CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber2Version"))
                                .kaliber3CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber3Version"))
                                .kaliber4CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber4Version"))
                                .anlage1 = cBasics.sConvertToString(_oRow("NWRwaffentypAnlage1Code"))
                                .feingliederung = cBasics.sConvertToString(_oRow("NWRwaffentypFeingliederungCode"))
                                .technischeAusfuehrung = cBasics.sConvertToString(_oRow("NWRwaffentechnischeAusfuehrungCode"))
                                .aktionsdatum = oArgumente.Datum
                                .inBesitz = True
                                ' In this routine the empty parts list is never replaced by one
                                ' built from the book.
                                .waffenteilen = New List(Of ConnectorNWR.Objects.Waffenteil)
                            End With
                            'Frm für Korrekturdaten
                            ofrKorrekturMeldung = New frmNWRDatenKorrektur(oWaffe, cBasics.sConvertToString(lueBuch.EditValue), cBasics.nConvertToInteger(_oRow("LfdNr")))

                            ' The correction dialog receives the weapon, the selected book and the
                            ' row's LfdNr; Korrektur is read only after OK.
                            ofrKorrekturMeldung.ShowDialog()
                            If ofrKorrekturMeldung.DialogResult = DialogResult.OK Then
                                oKorrektur = ofrKorrekturMeldung.Korrektur

                                ' The row stays untouched unless the correction call reports
                                ' success.
                                If oConNWR.RufeDatenkorrektur(oKorrektur) Then
                                    ' Returned values are copied only after the in-process check
                                    ' for this report ID passes.
                                    If NWRPruefeInMeldeprozess(iMeldungId) Then
                                        ' ID, serial number, manufacturer text and model name are
                                        ' taken unconditionally, so empty returned values empty
                                        ' the row.
                                        _oRow("NWRWaffeID") = oKorrektur.korrekturWaffe.waffeNWR_ID
                                        _oRow("Waffennummer") = oKorrektur.korrekturWaffe.serialNr

                                        ' An empty code keeps the old code, name and version in
                                        ' the row; a non-empty code replaces them, with the
                                        ' display name looked up in the matching category.
                                        If oKorrektur.korrekturWaffe.herstellerBezCode <> String.Empty Then
                                            _oRow("NWRHerstellerbezeichnungCode") = oKorrektur.korrekturWaffe.herstellerBezCode
                                            _oRow("NWRHerstellerbezeichnung") = NWRGetCodeNameForCode(oKorrektur.korrekturWaffe.herstellerBezCode, "herstellerbezeichnung")
                                            _oRow("NWRHerstellerbezeichnungVersion") = oKorrektur.korrekturWaffe.herstellerBezCodeVer
                                        End If
                                        _oRow("NWRHerstellerbezeichnungText") = oKorrektur.korrekturWaffe.herstellerBezText
                                        _oRow("NWRModellbezeichnung") = oKorrektur.korrekturWaffe.modelBez
                                        If oKorrektur.korrekturWaffe.kaliber1Code <> String.Empty Then
                                            _oRow("NWRKaliber1Code") = oKorrektur.korrekturWaffe.kaliber1Code
                                            _oRow("NWRKaliber1") = NWRGetCodeNameForCode(oKorrektur.korrekturWaffe.kaliber1Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber1Version") = oKorrektur.korrekturWaffe.kaliber1CodeVer
                                        End If
                                        If oKorrektur.korrekturWaffe.kaliber2Code <> String.Empty Then
                                            _oRow("NWRKaliber2Code") = oKorrektur.korrekturWaffe.kaliber2Code
                                            _oRow("NWRKaliber2") = NWRGetCodeNameForCode(oKorrektur.korrekturWaffe.kaliber2Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber2Version") = oKorrektur.korrekturWaffe.kaliber2CodeVer
                                        End If
                                        If oKorrektur.korrekturWaffe.kaliber3Code <> String.Empty Then
                                            _oRow("NWRKaliber3Code") = oKorrektur.korrekturWaffe.kaliber3Code
                                            _oRow("NWRKaliber3") = NWRGetCodeNameForCode(oKorrektur.korrekturWaffe.kaliber3Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber3Version") = oKorrektur.korrekturWaffe.kaliber3CodeVer
                                        End If
                                        If oKorrektur.korrekturWaffe.kaliber4Code <> String.Empty Then
                                            _oRow("NWRKaliber4Code") = oKorrektur.korrekturWaffe.kaliber4Code
                                            _oRow("NWRKaliber4") = NWRGetCodeNameForCode(oKorrektur.korrekturWaffe.kaliber4Code, "munitionsbezeichnungkaliber")
                                            _oRow("NWRKaliber4Version") = oKorrektur.korrekturWaffe.kaliber4CodeVer
                                        End If

                                        ' These four fields carry no version, so only the code and
                                        ' its looked-up name change.
                                        If oKorrektur.korrekturWaffe.technischeAusfuehrung <> String.Empty Then
                                            _oRow("NWRwaffentechnischeAusfuehrungCode") = oKorrektur.korrekturWaffe.technischeAusfuehrung
                                            _oRow("NWRwaffentechnischeAusfuehrung") = NWRGetCodeNameForCode(oKorrektur.korrekturWaffe.technischeAusfuehrung, "waffentechnischeausfuehrung")
                                        End If
                                        If oKorrektur.korrekturWaffe.feingliederung <> String.Empty Then
                                            _oRow("NWRwaffentypFeingliederungCode") = oKorrektur.korrekturWaffe.feingliederung
                                            _oRow("NWRwaffentypFeingliederung") = NWRGetCodeNameForCode(oKorrektur.korrekturWaffe.feingliederung, "waffentypfeingliederung")
                                        End If
                                        If oKorrektur.korrekturWaffe.anlage1 <> String.Empty Then
                                            _oRow("NWRwaffentypAnlage1Code") = oKorrektur.korrekturWaffe.anlage1
                                            _oRow("NWRwaffentypAnlage1") = NWRGetCodeNameForCode(oKorrektur.korrekturWaffe.anlage1, "waffentypanlage1")
                                        End If
                                        If oKorrektur.korrekturWaffe.kategorie <> String.Empty Then
                                            _oRow("NWRwaffenkategorieCode") = oKorrektur.korrekturWaffe.kategorie
                                            _oRow("NWRwaffenkategorie") = NWRGetCodeNameForCode(oKorrektur.korrekturWaffe.kategorie, "waffenkategorie")
                                        End If
                                    End If

                                    ' This is stored after every successful correction call, even
                                    ' when the in-process check failed, and then saved with the
                                    ' table builder.
                                    _oRow("NWRLetzteMeldungID") = iMeldungId
                                    clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWaffenbuch)
                                End If
                            End If
                        End If

                    Finally
                        frm.Dispose()
                        ' Null check because the correction dialog is created only after the first
                        ' dialog returned OK.
                        If ofrKorrekturMeldung IsNot Nothing Then ofrKorrekturMeldung.Dispose()
                    End Try

                    oCrypt = Nothing
                    frm = Nothing
                    ofrKorrekturMeldung = Nothing

                    GC.Collect()
                End If

                ' The reload runs even if the prerequisites failed or the dialogs were cancelled.
                LoadWaffenbuch()

            End If

            ' True means only that no exception occurred, not that a correction was reported.
            Return True
        Catch ex As Exception
            ' Errors anywhere in the run surface here, with the method name prefixed to the
            ' message.
            MessageBox.Show("Fehler in frmWaffenbuch.NWRErstelleKorrekturMeldung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
#End Region

End Class
