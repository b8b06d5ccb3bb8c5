' Adds three jobs to the weapon-parts book form: sending an NWR data correction for the focused
' grid row, saving the transferor (Ueberlasser) and acquirer (Erwerber) addresses from the form's
' input fields, and starting an interface import. The correction path runs through two modal
' dialogs, first for report type and date and then for the weapon object built from the row. Only
' after the connector accepts the correction and NWRPruefeInMeldeprozess accepts the report ID are
' the returned values copied into the form-level _oRow and written through _atbWTBuch. Both
' address methods find an existing ID by company, first and last name, where 0 means a new address
' and a negative result skips the save. Every method shows a caught exception in a message box,
' and the first three then return False.
Imports DevExpress.XtraGrid.Views
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Shared.Cryptv6

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when no data row is focused, when PruefeNWRGrundlagen fails, when a dialog is
    ''' cancelled and when the connector rejects the correction; it returns False only after a
    ''' caught exception. The result therefore reports that no error occurred, not that a correction
    ''' was sent.
    ''' </summary>
    Private Function NWRErstelleKorrekturMeldung() As Boolean

        Dim oCrypt As Crypt = New Crypt()
        Dim frmNWRMeldungErstellen As frmNWRMeldungErstellen = Nothing
        Dim frmNWRDatenKorrektur As frmNWRDatenKorrektur = Nothing
        ' sAktion is passed to the first dialog and is also the code name looked up for the
        ' Meldungsart code, so both uses depend on the same text.
        Dim sAktion As String = "Datenkorrektur"

        Try
            ' AndAlso short-circuits, so PruefeNWRGrundlagen runs only when the focused handle is
            ' a data row and not a group row.
            If GridViewWTBuch.IsDataRow(GridViewWTBuch.FocusedRowHandle) AndAlso PruefeNWRGrundlagen() Then
                ' _oRow is a form-level field, and the success path writes back into this same row
                ' before saving, so nothing between here and the update may reassign it.
                _oRow = GridViewWTBuch.GetDataRow(GridViewWTBuch.FocusedRowHandle)
                ' A part counts as free only when WaBuch is empty and LfdNr is 0. For example, an
                ' empty WaBuch with LfdNr 5 goes to the error message below.
                If cBasics.sConvertToString(_oRow("WaBuch")) = String.Empty AndAlso cBasics.nConvertToInteger(_oRow("LfdNr")) = 0 Then
                    Dim oConNWR As ConnectorNWR.ConnectorNWR
                    ' The connector gets settings 36 and 37 and the Ixsator connection string;
                    ' setting 37 is first passed through Decryp with setting 31 as its second
                    ' argument.
                    oConNWR = New ConnectorNWR.ConnectorNWR(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(36)), oCrypt.Decryp(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(37)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31))), My.Settings.IxsatorConnectionString)
                    ' The IDs are passed in the order 31, 33, 32, and this call must come before
                    ' RufeDatenkorrektur on the same connector.
                    oConNWR.AktivierenNWR_IDs(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(33)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(32)))

                    Dim oWaffe As ConnectorNWR.Objects.Waffe = Nothing
                    Dim oWaffenteil As ConnectorNWR.Objects.Waffenteil
                    Dim oKorrektur As ConnectorNWR.Objects.Korrektur = Nothing
                    Dim iMeldungArt As Integer
                    Dim iMeldungID As Integer

                    ' The dialog is shown modally; its Argumente are read only when it closes with
                    ' OK, so a cancel ends the method without touching the row.
                    frmNWRMeldungErstellen = New frmNWRMeldungErstellen(sAktion)
                    frmNWRMeldungErstellen.ShowDialog()

                    If frmNWRMeldungErstellen.DialogResult = DialogResult.OK Then
                        Dim oArgum As clsMeldungArtUndDatum = frmNWRMeldungErstellen.Argumente
                        iMeldungArt = cBasics.nConvertToInteger(NWRGetCodeForCodeName(sAktion, "Meldungsart"))
                        ' The same report ID is stamped on the weapon and the part, checked later
                        ' by NWRPruefeInMeldeprozess and stored in NWRLetzteMeldungID, which ties
                        ' all four together.
                        iMeldungID = clsFunctions.GetMeldungID()

                        oWaffe = New ConnectorNWR.Objects.Waffe
                        oWaffe.meldungID = iMeldungID
                        oWaffe.meldungsart = iMeldungArt
                        oWaffe.aktionsdatum = oArgum.Datum

                        ' The list gets exactly one part, and the write-back below reads index 0
                        ' of the corrected weapon, so the two sides assume a single part.
                        oWaffe.waffenteilen = New System.Collections.Generic.List(Of ConnectorNWR.Objects.Waffenteil)

                        oWaffenteil = New ConnectorNWR.Objects.Waffenteil
                        oWaffenteil.meldungID = iMeldungID
                        oWaffenteil.laufendeNr = 0
                        ' Every NWR field is copied from the row as a string, so a null cell
                        ' becomes whatever sConvertToString returns; the column names must match
                        ' the grid's data source.
                        oWaffenteil.waffeteilNWR_ID = cBasics.sConvertToString(_oRow("NWRWaffenteilID"))
                        oWaffenteil.serialNr = cBasics.sConvertToString(_oRow("Seriennummer"))
                        oWaffenteil.modelBez = cBasics.sConvertToString(_oRow("NWRModellbezeichnung"))
                        oWaffenteil.kategorie = cBasics.sConvertToString(_oRow("NWRwaffentypkategorieCode"))
                        oWaffenteil.herstellerBezCode = cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungCode"))
                        oWaffenteil.herstellerBezCodeVer = cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungVersion"))
                        oWaffenteil.herstellerBezText = cBasics.sConvertToString(_oRow("NWRHerstellerbezeichnungText"))
                        oWaffenteil.kaliber1Code = cBasics.sConvertToString(_oRow("NWRKaliber1Code"))
                        oWaffenteil.kaliber2Code = cBasics.sConvertToString(_oRow("NWRKaliber2Code"))
                        oWaffenteil.kaliber3Code = cBasics.sConvertToString(_oRow("NWRKaliber3Code"))
                        oWaffenteil.kaliber4Code = cBasics.sConvertToString(_oRow("NWRKaliber4Code"))
                        oWaffenteil.kaliber1CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber1Version"))
                        oWaffenteil.kaliber2CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber2Version"))
                        oWaffenteil.kaliber3CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber3Version"))
                        oWaffenteil.kaliber4CodeVer = cBasics.sConvertToString(_oRow("NWRKaliber4Version"))
                        oWaffenteil.anlage1 = cBasics.sConvertToString(_oRow("NWRwaffentypAnlage1Code"))
                        oWaffenteil.feingliederung = cBasics.sConvertToString(_oRow("NWRwaffentypFeingliederungCode"))
                        oWaffenteil.technischeAusfuehrung = cBasics.sConvertToString(_oRow("NWRwaffentechnischeAusfuehrungCode"))
                        oWaffenteil.wesentlichesWT = cBasics.sConvertToString(_oRow("NWRWesentlichesWaffenteilCode"))
                        oWaffe.waffenteilen.Add(oWaffenteil)
                        ' The correction dialog receives the prefilled weapon, the book selected
                        ' in lueBuch and the row's Id; its Korrektur property is read only when it
                        ' closes with OK.
                        frmNWRDatenKorrektur = New frmNWRDatenKorrektur(oWaffe, cBasics.sConvertToString(lueBuch.EditValue), cBasics.nConvertToInteger(_oRow("Id")))
                        frmNWRDatenKorrektur.ShowDialog()
                        If frmNWRDatenKorrektur.DialogResult = DialogResult.OK Then
                            oKorrektur = frmNWRDatenKorrektur.Korrektur
                            ' The row changes only if the connector call returns True and the
                            ' report ID then passes NWRPruefeInMeldeprozess; otherwise the row and
                            ' the database stay as they were.
                            If oConNWR.RufeDatenkorrektur(oKorrektur) Then
                                If NWRPruefeInMeldeprozess(iMeldungID) Then
                                    ' Only the first part of the corrected weapon is used; an
                                    ' empty part list would throw here and land in the Catch
                                    ' block.
                                    Dim osWT As ConnectorNWR.Objects.Waffenteil = oKorrektur.korrekturWaffe.waffenteilen(0)
                                    ' The ID, serial number, manufacturer text and model name are
                                    ' overwritten unconditionally, even with empty strings. Each
                                    ' coded field below is written only when its code is
                                    ' non-empty, so an empty kaliber2Code keeps the old caliber 2
                                    ' columns.
                                    _oRow("NWRWaffenteilID") = osWT.waffeteilNWR_ID
                                    _oRow("Seriennummer") = osWT.serialNr
                                    If osWT.herstellerBezCode <> String.Empty Then
                                        _oRow("NWRHerstellerbezeichnungCode") = osWT.herstellerBezCode
                                        ' Each code column is paired with a display column whose
                                        ' text comes from NWRGetCodeNameForCode with a catalog
                                        ' name; the catalog string must match the code's kind, and
                                        ' the version column is updated alongside it where one
                                        ' exists.
                                        _oRow("NWRHerstellerbezeichnung") = NWRGetCodeNameForCode(osWT.herstellerBezCode, "herstellerbezeichnung")
                                        _oRow("NWRHerstellerbezeichnungVersion") = osWT.herstellerBezCodeVer
                                    End If
                                    If osWT.wesentlichesWT <> String.Empty Then
                                        _oRow("NWRwesentlichesWaffenteilCode") = osWT.wesentlichesWT
                                        _oRow("NWRwesentlichesWaffenteil") = NWRGetCodeNameForCode(osWT.wesentlichesWT, "wesentlicheswaffenteil")
                                    End If
                                    _oRow("NWRHerstellerbezeichnungText") = osWT.herstellerBezText
                                    _oRow("NWRModellbezeichnung") = osWT.modelBez
                                    If osWT.kaliber1Code <> String.Empty Then
                                        _oRow("NWRKaliber1Code") = osWT.kaliber1Code
                                        _oRow("NWRKaliber1") = NWRGetCodeNameForCode(osWT.kaliber1Code, "munitionsbezeichnungkaliber")
                                        _oRow("NWRKaliber1Version") = osWT.kaliber1CodeVer
                                    End If
                                    If osWT.kaliber2Code <> String.Empty Then
                                        _oRow("NWRKaliber2Code") = osWT.kaliber2Code
                                        _oRow("NWRKaliber2") = NWRGetCodeNameForCode(osWT.kaliber2Code, "munitionsbezeichnungkaliber")
                                        _oRow("NWRKaliber2Version") = osWT.kaliber2CodeVer
                                    End If
                                    If osWT.kaliber3Code <> String.Empty Then
                                        _oRow("NWRKaliber3Code") = osWT.kaliber3Code
                                        _oRow("NWRKaliber3") = NWRGetCodeNameForCode(osWT.kaliber3Code, "munitionsbezeichnungkaliber")
                                        _oRow("NWRKaliber3Version") = osWT.kaliber3CodeVer
                                    End If
                                    If osWT.kaliber4Code <> String.Empty Then
                                        _oRow("NWRKaliber4Code") = osWT.kaliber4Code
                                        _oRow("NWRKaliber4") = NWRGetCodeNameForCode(osWT.kaliber4Code, "munitionsbezeichnungkaliber")
                                        _oRow("NWRKaliber4Version") = osWT.kaliber4CodeVer
                                    End If
                                    If osWT.technischeAusfuehrung <> String.Empty Then
                                        _oRow("NWRwaffentechnischeAusfuehrungCode") = osWT.technischeAusfuehrung
                                        _oRow("NWRwaffentechnischeAusfuehrung") = NWRGetCodeNameForCode(osWT.technischeAusfuehrung, "waffentechnischeausfuehrung")
                                    End If
                                    If osWT.feingliederung <> String.Empty Then
                                        _oRow("NWRwaffentypFeingliederungCode") = osWT.feingliederung
                                        _oRow("NWRwaffentypFeingliederung") = NWRGetCodeNameForCode(osWT.feingliederung, "waffentypfeingliederung")
                                    End If
                                    If osWT.anlage1 <> String.Empty Then
                                        _oRow("NWRwaffentypAnlage1Code") = osWT.anlage1
                                        _oRow("NWRwaffentypAnlage1") = NWRGetCodeNameForCode(osWT.anlage1, "waffentypanlage1")
                                    End If
                                    If osWT.kategorie <> String.Empty Then
                                        _oRow("NWRwaffentypkategorieCode") = osWT.kategorie
                                        _oRow("NWRwaffentypkategorie") = NWRGetCodeNameForCode(osWT.kategorie, "waffenkategorie")
                                    End If
                                    ' The row records the report ID that last changed it, set only
                                    ' on this success path.
                                    _oRow("NWRLetzteMeldungID") = iMeldungID
                                    ' Saves the changed row through the form's adapter table
                                    ' builder; this is the only place in this method that writes
                                    ' to the database.
                                    clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWTBuch)
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Parts with a book or running number belong to a weapon, and the message
                    ' tells the user to report them together with that weapon.
                    MessageBox.Show("Dieses Waffenteil ist bereits einer Waffe zugeordnet." & vbCrLf & "Bitte nur eine Meldung zusammen mit der Waffe im Waffenteilebuch absetzen!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

                ' This cleanup sits inside the outer If, so it runs after both the correction
                ' branch and the error-message branch and disposes whichever dialogs were created.
                oCrypt = Nothing
                If frmNWRMeldungErstellen IsNot Nothing Then frmNWRMeldungErstellen.Dispose()
                If frmNWRDatenKorrektur IsNot Nothing Then frmNWRDatenKorrektur.Dispose()
                frmNWRMeldungErstellen = Nothing
                frmNWRDatenKorrektur = Nothing
                GC.Collect()
            End If
            Return True
        Catch ex As Exception
            ' The method name is put in the message so the source of the error can be seen;
            ' returning False signals the failure to the caller.
            MessageBox.Show("Fehler in frmWaffenteilebuch.NWRErstelleKorrekturMeldung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Builds an address object from the transferor fields and saves it as new or updated. It
    ''' returns True even when the ID lookup gives a negative value and nothing is saved.
    ''' </summary>
    Private Function EingangsadresseSpeichern() As Boolean
        Try
            Dim oEingangsadresse As New clsAdresse()
            Dim bNeueAdresse As Boolean = False
            Dim iAdresseId As Integer = 0

            oEingangsadresse.Anrede = cboUeberlasser_Anrede.Text
            oEingangsadresse.Firmenname = txtUeberlasser_Firma.Text
            oEingangsadresse.Vorname = txtUeberlasser_Vorname.Text
            oEingangsadresse.Nachname = txtUeberlasser_Nachname.Text

            oEingangsadresse.Geburtsort = txtUeberlasser_Geburtsort.Text
            ' The birth date is set only when the editor holds a value; otherwise the object keeps
            ' its default date.
            If dteUeberlasser_Geburtsdatum.EditValue IsNot Nothing Then
                oEingangsadresse.Geburtsdatum = CDate(dteUeberlasser_Geburtsdatum.EditValue)
            End If
            oEingangsadresse.Strasse = txtUeberlasser_Strasse.Text
            oEingangsadresse.Postfach = txtUeberlasser_Postfach.Text
            oEingangsadresse.PLZ = txtUeberlasser_PLZ.Text
            oEingangsadresse.Ort = txtUeberlasser_Ort.Text
            oEingangsadresse.Land = txtUeberlasser_Land.Text
            If cBasics.sConvertToString(lueUeberlasser_NWRStaatCode.EditValue) <> String.Empty Then
                ' The lookup's ItemIndex is used as a row index into _dtbNWRStaatCodes, so the
                ' editor's list order must match that table's row order.
                oEingangsadresse.NWRStaatCode = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueUeberlasser_NWRStaatCode.ItemIndex)("StaatCode"))
                oEingangsadresse.NWRStaat = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueUeberlasser_NWRStaatCode.ItemIndex)("StaatCode"))
                oEingangsadresse.NWRStaatCodeVersion = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueUeberlasser_NWRStaatCode.ItemIndex)("Version"))
            End If
            oEingangsadresse.NWRPersonID = txtUeberlasser_NWRPersonID.Text
            oEingangsadresse.NWRErlaubnisID = txtUeberlasser_NWRErlaubnisID.Text

            ' The existing address is found by company, first and last name only. A positive
            ' result updates that record, 0 creates a new one, and a negative result skips saving
            ' without any message.
            iAdresseId = clsAdresspeicherung.GetAdressId(oEingangsadresse.Firmenname, oEingangsadresse.Vorname, oEingangsadresse.Nachname)
            If iAdresseId > -1 Then
                If iAdresseId = 0 Then
                    bNeueAdresse = True
                End If
                oEingangsadresse.Id = iAdresseId
                ' The confirmation appears only when SaveAdresse returns True; a False result
                ' gives no message and the method still returns True.
                If clsAdresspeicherung.SaveAdresse(oEingangsadresse, bNeueAdresse) Then
                    MessageBox.Show("Die Adresse wurde gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.EingangsadresseSpeichern(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves the acquirer address like the transferor method and, when an acquisition permit (EWB)
    ''' was entered, also saves it under that address with a running number.
    ''' </summary>
    Private Function AusgangsadresseSpeichern() As Boolean
        Try
            Dim oAusgangsadresse As New clsAdresse()
            Dim oBerechtigung As clsBerechtigung = Nothing
            Dim bNeueAdresse As Boolean = False
            Dim bNeueBerechtig As Boolean = False
            Dim iAdresseId As Integer = 0
            Dim iLaufendeNrBerechtigung As Integer = 0

            oAusgangsadresse.Anrede = cboErwerber_Anrede.Text
            oAusgangsadresse.Firmenname = txtErwerber_Firma.Text
            oAusgangsadresse.Vorname = txtErwerber_Vorname.Text
            oAusgangsadresse.Nachname = txtErwerber_Nachname.Text
            oAusgangsadresse.Geburtsort = txtErwerber_Geburtsort.Text
            If dteErwerber_Geburtsdatum.EditValue IsNot Nothing Then
                oAusgangsadresse.Geburtsdatum = CDate(dteErwerber_Geburtsdatum.EditValue)
            End If
            oAusgangsadresse.Strasse = txtErwerber_Strasse.Text
            oAusgangsadresse.Postfach = txtErwerber_Postfach.Text
            oAusgangsadresse.PLZ = txtErwerber_PLZ.Text
            oAusgangsadresse.Ort = txtErwerber_Ort.Text
            oAusgangsadresse.Land = txtErwerber_Land.Text
            If cBasics.sConvertToString(lueErwerber_NWRStaatCode.EditValue) <> String.Empty Then
                oAusgangsadresse.NWRStaatCode = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueErwerber_NWRStaatCode.ItemIndex)("StaatCode"))
                oAusgangsadresse.NWRStaat = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueErwerber_NWRStaatCode.ItemIndex)("StaatCode"))
                oAusgangsadresse.NWRStaatCodeVersion = cBasics.sConvertToString(_dtbNWRStaatCodes.Rows(lueErwerber_NWRStaatCode.ItemIndex)("Version"))
            End If
            oAusgangsadresse.NWRPersonID = txtErwerber_NWRPersonID.Text
            oAusgangsadresse.NWRErlaubnisID = txtErwerber_NWRErlaubnisID.Text

            ' A permission object is created only when the EWB field is non-empty; its three dates
            ' are set only when their editors hold values.
            If cBasics.sConvertToString(txtErwerber_EWB.EditValue) <> String.Empty Then
                oBerechtigung = New clsBerechtigung
                oBerechtigung.EWB = txtErwerber_EWB.Text
                ' The permission's NWRErlaubnisId comes from the same text field as the address's
                ' NWRErlaubnisID, so both always hold the same value.
                oBerechtigung.NWRErlaubnisId = txtErwerber_NWRErlaubnisID.Text
                oBerechtigung.EWBNummer = txtErwerber_EWB_Nummer.Text
                oBerechtigung.Ausstellungsbehoerde = txtErwerber_EWB_Ausstellungsbehoerde.Text
                If dteErwerber_EWB_Ausstellungsdatum.EditValue IsNot Nothing Then
                    oBerechtigung.Ausstellungsdatum = CDate(dteErwerber_EWB_Ausstellungsdatum.EditValue)
                End If
                If dteErwerber_EWB_GueltigVon.EditValue IsNot Nothing Then
                    oBerechtigung.GueltigVon = CDate(dteErwerber_EWB_GueltigVon.EditValue)
                End If
                If dteErwerber_EWB_GueltigBis.EditValue IsNot Nothing Then
                    oBerechtigung.GueltigBis = CDate(dteErwerber_EWB_GueltigBis.EditValue)
                End If
            End If

            iAdresseId = clsAdresspeicherung.GetAdressId(oAusgangsadresse.Firmenname, oAusgangsadresse.Vorname, oAusgangsadresse.Nachname)
            If iAdresseId > -1 Then
                If iAdresseId = 0 Then
                    bNeueAdresse = True
                End If
                oAusgangsadresse.Id = iAdresseId
                If clsAdresspeicherung.SaveAdresse(oAusgangsadresse, bNeueAdresse) Then
                    If oBerechtigung IsNot Nothing Then
                        ' For a new address the Id is still 0 after saving, so it is looked up
                        ' again by the same three names to get the stored ID before the permission
                        ' can be linked.
                        If oAusgangsadresse.Id = 0 Then
                            oAusgangsadresse.Id = clsAdresspeicherung.GetAdressId(oAusgangsadresse.Firmenname, oAusgangsadresse.Vorname, oAusgangsadresse.Nachname)
                        End If
                        ' The permission is found by EWB number within this address. A result of 0
                        ' marks it new and takes the next number from GetNeuLfdNrBerechtigung. A
                        ' negative result skips the permission, even though the address has
                        ' already been saved and no message is shown.
                        iLaufendeNrBerechtigung = clsAdresspeicherung.GetLfdNrBerechtigung(oBerechtigung.EWBNummer, oAusgangsadresse.Id)
                        If iLaufendeNrBerechtigung > -1 Then
                            If iLaufendeNrBerechtigung = 0 Then
                                bNeueBerechtig = True
                                iLaufendeNrBerechtigung = clsAdresspeicherung.GetNeuLfdNrBerechtigung(oAusgangsadresse.Id)
                            End If
                            oBerechtigung.LfdNr = iLaufendeNrBerechtigung
                            If clsAdresspeicherung.SaveBerechtigung(oBerechtigung, oAusgangsadresse.Id, bNeueBerechtig) Then
                                MessageBox.Show("Adresse und Berechtigung wurden gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    Else
                        ' This message is shown only when no permission was entered; with a
                        ' permission, only the combined message above can appear.
                        MessageBox.Show("Die Adresse wurde gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.AusgangsadresseSpeichern(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens the import dialog for the book selected in lueBuch, with the book type fixed to
    ''' "Waffenteilebuch", and disposes it once it closes.
    ''' </summary>
    Private Function Schnittstellenimport() As Boolean
        Try

            Dim oArgumente As New clsSchnittstellenargumente
            oArgumente.Buch = cBasics.sConvertToString(lueBuch.EditValue)
            oArgumente.Buchart = "Waffenteilebuch"

            Dim oImport As New frmSchnittstellenimport(oArgumente)
            oImport.ShowDialog()
            oImport.Dispose()

            ' The grid is reloaded whatever the dialog result was, so any imported rows show up
            ' without a separate refresh.
            LoadWTBuch()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.Schnittstellenimport(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

End Class
