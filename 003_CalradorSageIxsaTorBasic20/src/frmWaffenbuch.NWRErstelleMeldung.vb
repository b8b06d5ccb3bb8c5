' Builds one report for the weapon-book row that has focus in the grid, sends it through a
' ConnectorNWR and, if the send succeeds, stores the report id on that row and saves the table.
' The method first checks that a data row has focus and that PruefeNWRGrundlagen passes. It then
' opens the connector from stored Grundlagen entries and shows frmNWRMeldungErstellen modally, so
' the user enters the arguments and date for the report type. On OK it fills a Waffe from the
' row's NWR columns, adds weapon parts from GetListOfWT, and fills an Erwerber whose transferor or
' acquirer block depends on psArt. The grid is reloaded after every attempt made on a data row,
' and any exception ends in a message box with the result False.
Imports Calrador.Common.Functions.cBasics
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects
Imports Calrador.Shared.Cryptv6

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' psArt selects the report type by its exact German display text, and each branch below
    ''' compares it literally. nWTIds, when given, replaces the part ids chosen in the dialog, and
    ''' psWTBuch, when given, replaces the book taken from lueBuch. The function returns True only
    ''' after SetzeMeldungAb succeeds and the row is saved.
    ''' </summary>
    Private Function NWRErstelleMeldung(ByVal psArt As String, ByVal bUeberlassung As Boolean, Optional ByVal nWTIds() As Integer = Nothing, Optional ByVal psWTBuch As String = Nothing) As Boolean

        Dim nNWRMeldungArtId As Integer
        Dim nMeldungID As Integer
        Dim oNWRWaffe As Waffe = Nothing
        Dim oNWRErwerber As Erwerber = Nothing
        Dim oCrypt As New Crypt
        ' Collects the street words in front of the house number. Only one of the two address
        ' branches runs per call, so the value is built up once.
        Dim sStrasseKplt As String = String.Empty
        Dim sStrassenUebergabe As String = String.Empty
        Dim sStrasseArray() As String
        Dim idx As Integer

        Try
            ' Normalising Nothing to an empty string lets the book choice further down treat "not
            ' given" and "empty" the same way.
            If psWTBuch Is Nothing Then psWTBuch = String.Empty
            ' If no row has focus, or the focused row is not a data row, nothing is sent or
            ' reloaded and the function returns False.
            If (Me.GridView.IsDataRow(GridView.FocusedRowHandle)) Then
                ' When PruefeNWRGrundlagen fails, no connector or dialog is created, but the grid
                ' is still reloaded below.
                If (PruefeNWRGrundlagen()) Then
                    ' The connector gets Grundlagen entry 36, then the value of entry 37 passed
                    ' through Crypt.Decryp with entry 31 as its second argument, and then the
                    ' application's Ixsator connection string.
                    Dim conn As New ConnectorNWR.ConnectorNWR(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(36)), oCrypt.Decryp(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(37)), sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31))), My.Settings.IxsatorConnectionString)
                    ' Runs right after the connector is built and before any report is sent. It
                    ' passes entries 31, 33 and 32 in that order.
                    conn.AktivierenNWR_IDs(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31)), sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(33)), sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(32)))

                    ' _oRow is a form-level field. It is captured before the dialog opens, so the
                    ' fields read and the id written back on success all belong to this one row.
                    _oRow = Me.GridView.GetDataRow(GridView.FocusedRowHandle)

                    ' Only the last, plain branch of the parts lookup passes this flag on to
                    ' GetListOfWT.
                    Dim bNachmeldung As Boolean = False
                    If psArt = "Nachmeldung eines Waffenteils" Then
                        bNachmeldung = True
                    End If

                    Dim frmNWRMeldungErstellen As frmNWRMeldungErstellen
                    ' "Hinzufügen eines Waffenteils" with no preselected ids gives the dialog the
                    ' row's Buch and LfdNr. Every other case gives the dialog only the report
                    ' type.
                    If psArt = "Hinzufügen eines Waffenteils" AndAlso nWTIds Is Nothing Then
                        frmNWRMeldungErstellen = New frmNWRMeldungErstellen(psArt, sConvertToString(_oRow("Buch")), nConvertToInteger(_oRow("LfdNr")))
                    Else
                        frmNWRMeldungErstellen = New frmNWRMeldungErstellen(psArt)
                    End If
                    ' Modal call: execution waits here until the user closes the dialog.
                    frmNWRMeldungErstellen.ShowDialog()
                    ' On Cancel nothing is built or sent, but the dialog is still disposed and the
                    ' grid reloaded.
                    If frmNWRMeldungErstellen.DialogResult = Windows.Forms.DialogResult.OK Then
                        Dim NWRArgumente As clsMeldungArtUndDatum = frmNWRMeldungErstellen.Argumente
                        ' Looks up the numeric report-type code by psArt's display text in the
                        ' "Meldungsart" catalog. The code becomes Waffe.meldungsart and the first
                        ' argument of SetzeMeldungAb.
                        nNWRMeldungArtId = nConvertToInteger(NWRGetCodeForCodeName(psArt, "Meldungsart"))
                        ' This one id is shared by the Waffe, the Erwerber and every part entry,
                        ' and it is written to NWRLetzteMeldungID when the send succeeds.
                        nMeldungID = clsFunctions.GetMeldungID()

                        If Not nWTIds Is Nothing Then
                            ' Ids from the caller override whatever the dialog returned in WTIds.
                            NWRArgumente.WTIds = nWTIds  'Wenn gleich 1 Waffenteil ausgelesen wird
                        End If

                        '------------ Infos zur Waffe einsammeln --------------
                        oNWRWaffe = New Waffe
                        oNWRWaffe.meldungID = nMeldungID
                        oNWRWaffe.meldungsart = nNWRMeldungArtId
                        oNWRWaffe.waffeNWR_ID = sConvertToString(_oRow("NWRWaffeID"))
                        oNWRWaffe.serialNr = sConvertToString(_oRow("Waffennummer"))
                        oNWRWaffe.modelBez = sConvertToString(_oRow("NWRModellbezeichnung"))
                        oNWRWaffe.kategorie = sConvertToString(_oRow("NWRwaffenkategorieCode"))
                        ' Without a manufacturer code only the free text goes out. With a code,
                        ' the code and its version are sent instead of the text.
                        If sConvertToString(_oRow("NWRHerstellerbezeichnungCode")) = String.Empty Then
                            oNWRWaffe.herstellerBezText = sConvertToString(_oRow("NWRHerstellerbezeichnungText"))
                        Else
                            oNWRWaffe.herstellerBezCode = sConvertToString(_oRow("NWRHerstellerbezeichnungCode"))
                            oNWRWaffe.herstellerBezCodeVer = sConvertToString(_oRow("NWRHerstellerbezeichnungVersion"))
                            ' Code 9996 is the only code that sends the free text as well. Every
                            ' other code leaves herstellerBezText unset.
                            If sConvertToString(_oRow("NWRHerstellerbezeichnungCode")) = "9996" Then
                                oNWRWaffe.herstellerBezText = sConvertToString(_oRow("NWRHerstellerbezeichnungText"))
                            End If
                        End If
                        oNWRWaffe.kaliber1Code = sConvertToString(_oRow("NWRKaliber1Code"))
                        oNWRWaffe.kaliber2Code = sConvertToString(_oRow("NWRKaliber2Code"))
                        oNWRWaffe.kaliber3Code = sConvertToString(_oRow("NWRKaliber3Code"))
                        oNWRWaffe.kaliber4Code = sConvertToString(_oRow("NWRKaliber4Code"))
                        oNWRWaffe.kaliber1CodeVer = sConvertToString(_oRow("NWRKaliber1Version"))
                        oNWRWaffe.kaliber2CodeVer = sConvertToString(_oRow("NWRKaliber2Version"))
                        oNWRWaffe.kaliber3CodeVer = sConvertToString(_oRow("NWRKaliber3Version"))
                        oNWRWaffe.kaliber4CodeVer = sConvertToString(_oRow("NWRKaliber4Version"))
                        oNWRWaffe.anlage1 = sConvertToString(_oRow("NWRwaffentypAnlage1Code"))
                        oNWRWaffe.feingliederung = sConvertToString(_oRow("NWRwaffentypFeingliederungCode"))
                        oNWRWaffe.technischeAusfuehrung = sConvertToString(_oRow("NWRwaffentechnischeAusfuehrungCode"))
                        oNWRWaffe.aktionsdatum = NWRArgumente.Datum
                        ' The acquisition year is set only when NWRImportJahr is non-empty,
                        ' whereas the manufacturing year on the next line is always assigned.
                        If sConvertToString(_oRow("NWRImportJahr")) <> String.Empty Then
                            oNWRWaffe.JahrErwerb = nConvertToInteger(_oRow("NWRImportJahr"))
                        End If
                        oNWRWaffe.HstJahr = nConvertToInteger(_oRow("NWRHerstellungsJahr"))
                        '------------ Wichtige Flags --------------
                        Dim bAustausch As Boolean = False
                        ' Dialog field Art fills a different property depending on the type:
                        ' artAustauschCode for an exchange and fertigstellungArtCode for
                        ' Fertigstellung.
                        If psArt = "Austausch eines Waffenteils" Then
                            bAustausch = True
                            oNWRWaffe.artAustauschCode = NWRArgumente.Art
                        ElseIf psArt = "Fertigstellung" Then
                            oNWRWaffe.fertigstellungArtCode = NWRArgumente.Art
                            ' The version comes from XWaffeKatalog for the short name
                            ' 'fertigstellungzusammenbauart' and the code. Art is converted to an
                            ' integer first, so the WHERE clause holds a number.
                            oNWRWaffe.fertigstellungArtCodeVer = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'fertigstellungzusammenbauart' AND xw_Code = " & nConvertToInteger(NWRArgumente.Art))
                        End If

                        Dim sBuchname As String = String.Empty
                        ' The caller's book name takes precedence. Otherwise the book currently
                        ' selected in lueBuch is used.
                        If psWTBuch = String.Empty Then
                            sBuchname = sConvertToString(lueBuch.EditValue)
                        Else
                            sBuchname = psWTBuch
                        End If

                        ' An exchange needs at least two ids in WTIds. Id 0 is read from the
                        ' "Eingebaut" book with the fifth argument True, and id 1 from sBuchname
                        ' with False. Both results go into one list, the first lookup's parts
                        ' first. With fewer than two ids, the index access throws and the Catch
                        ' shows the message.
                        If bAustausch Then
                            ' nWTIds is reused as a one-element array, so each GetListOfWT call
                            ' sees exactly one part id.
                            nWTIds = {NWRArgumente.WTIds(0)}
                            Dim oListOfWaffenteile = GetListOfWT("Eingebaut", nConvertToInteger(_oRow("LfdNr")), nMeldungID, nWTIds, True, False)
                            oNWRWaffe.waffenteilen = New List(Of ConnectorNWR.Objects.Waffenteil)
                            For Each WTEinzel In oListOfWaffenteile
                                oNWRWaffe.waffenteilen.Add(WTEinzel)
                            Next
                            nWTIds = {NWRArgumente.WTIds(1)}
                            oListOfWaffenteile = GetListOfWT(sBuchname, nConvertToInteger(_oRow("LfdNr")), nMeldungID, nWTIds, False, False)
                            For Each WTEinzel In oListOfWaffenteile
                                oNWRWaffe.waffenteilen.Add(WTEinzel)
                            Next
                        Else
                            ' WTEinbau is tested first, so it wins if both flags are set.
                            ' Installation reads from "Eingebaut" and removal reads from
                            ' sBuchname. Only the remaining case passes bNachmeldung, and here
                            ' bAustausch is always False.
                            If NWRArgumente.WTEinbau = True Then
                                oNWRWaffe.waffenteilen = GetListOfWT("Eingebaut", nConvertToInteger(_oRow("LfdNr")), nMeldungID, NWRArgumente.WTIds, bAustausch, False)
                            ElseIf NWRArgumente.WTEntnahme = True Then
                                oNWRWaffe.waffenteilen = GetListOfWT(sBuchname, nConvertToInteger(_oRow("LfdNr")), nMeldungID, NWRArgumente.WTIds, bAustausch, False)
                            Else
                                oNWRWaffe.waffenteilen = GetListOfWT(sBuchname, nConvertToInteger(_oRow("LfdNr")), nMeldungID, NWRArgumente.WTIds, bAustausch, bNachmeldung)
                            End If
                        End If

                        'Nicht vergessen!!!! Abhandenkommen hier noch reingehangen!
                        If psArt = "Abhandenkommen" Then
                            ' Abhandenkommen reuses the dialog's Art field for artAbhandenkommen.
                            ' It is set after the parts have been attached.
                            oNWRWaffe.artAbhandenkommen = NWRArgumente.Art
                        End If

                        '------------ Infos zum Erwerber einsammeln --------------
                        oNWRErwerber = New Erwerber
                        ' An Erwerber is created and sent for every report type. Only Erwerb,
                        ' Überlassung and Überlassungsabsicht fill it beyond the id and the
                        ' planned date.
                        oNWRErwerber.meldungID = nMeldungID
                        oNWRErwerber.geplantesDatum = NWRArgumente.Datum

                        If psArt = "Erwerb" Then
                            'Adresse des Verkäufers 
                            If sConvertToString(_oRow("Ueberlasser_NWRPersonID")) <> String.Empty Then oNWRErwerber.ueberlasserPersonID = sConvertToString(_oRow("Ueberlasser_NWRPersonID"))
                            ' For Erwerb the transferor's permit id goes into erwerbsErlaubnisID,
                            ' the same property that the Überlassung branch fills from the
                            ' acquirer columns.
                            If sConvertToString(_oRow("Ueberlasser_NWRErlaubnisID")) <> String.Empty Then oNWRErwerber.erwerbsErlaubnisID = sConvertToString(_oRow("Ueberlasser_NWRErlaubnisID"))

                            ' For Erwerb, Art becomes the acquirer-type code, and Grund is passed
                            ' on unchanged.
                            oNWRErwerber.erwerbersartCode = NWRArgumente.Art
                            oNWRErwerber.grundEntfallAnzeigepflicht = NWRArgumente.Grund

                            'Besitz oder Erwerbsdatum des Ueberlassers anbehandeln
                            If nConvertToInteger(_oRow("Ueberlasser_NWRInBesitz")) Then oNWRErwerber.inBesitz = True

                            ' Einfuhrerlaubnis bei der Überlassung
                            If NWRArgumente.Art = "4" OrElse NWRArgumente.Art = "5" OrElse NWRArgumente.Art = "6" Then
                                ' Art values 4, 5 and 6 add einfuhrerlaubnisID from Grundlagen
                                ' entry 35. The same three values also switch the state code
                                ' below.
                                oNWRErwerber.einfuhrerlaubnisID = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(35))
                            End If

                            ' The two ids are only sent as a complete pair. If either is empty,
                            ' both are cleared and a full contact with address is sent instead.
                            ' Example: PersonID filled but ErlaubnisID empty gives both as Nothing
                            ' plus a contact.
                            If sConvertToString(oNWRErwerber.ueberlasserPersonID) = String.Empty OrElse sConvertToString(oNWRErwerber.erwerbsErlaubnisID) = String.Empty Then
                                Dim oNWRUeberlasserAnsch As New Anschrift
                                oNWRErwerber.ueberlasserPersonID = Nothing
                                oNWRErwerber.erwerbsErlaubnisID = Nothing
                                ' A postbox takes precedence: when Ueberlasser_Postfach is filled,
                                ' the street column is ignored.
                                If sConvertToString(_oRow("Ueberlasser_Postfach")) <> String.Empty Then
                                    oNWRUeberlasserAnsch.postfach = sConvertToString(_oRow("Ueberlasser_Postfach"))
                                ElseIf sConvertToString(_oRow("Ueberlasser_Strasse")) <> String.Empty Then
                                    sStrassenUebergabe = sConvertToString(_oRow("Ueberlasser_Strasse"))
                                    ' Splits on single spaces, takes the last word as the house
                                    ' number and rejoins the rest with spaces. Example: "Lange
                                    ' Straße 12a" gives strasse "Lange Straße" and hausnummer
                                    ' "12a". A one-word street stays whole and has no house
                                    ' number.
                                    sStrasseArray = sStrassenUebergabe.Split(" ")
                                    If sStrasseArray.Length >= 2 Then
                                        oNWRUeberlasserAnsch.hausnummer = sStrasseArray(sStrasseArray.Length - 1)
                                        For idx = 0 To sStrasseArray.Length - 2
                                            If sStrasseKplt = String.Empty Then
                                                sStrasseKplt = sStrasseArray(idx)
                                            Else
                                                sStrasseKplt = sStrasseKplt & " " & sStrasseArray(idx)
                                            End If
                                        Next
                                        oNWRUeberlasserAnsch.strasse = sStrasseKplt
                                    Else
                                        oNWRUeberlasserAnsch.strasse = sStrassenUebergabe
                                    End If
                                End If
                                ' PLZ and Ort are assigned only when they are non-empty, so blank
                                ' columns leave the Anschrift defaults in place.
                                If sConvertToString(_oRow("Ueberlasser_PLZ")) <> String.Empty Then oNWRUeberlasserAnsch.plz = sConvertToString(_oRow("Ueberlasser_PLZ"))
                                If sConvertToString(_oRow("Ueberlasser_Ort")) <> String.Empty Then oNWRUeberlasserAnsch.ort = sConvertToString(_oRow("Ueberlasser_Ort"))

                                ' For Art 4 to 6 the state code and its version come from the row.
                                ' Every other Art sends the fixed code "000", with the version
                                ' read from XwaffeStaatCode for StaatCode 121.
                                If NWRArgumente.Art = "4" OrElse NWRArgumente.Art = "5" OrElse NWRArgumente.Art = "6" Then
                                    oNWRUeberlasserAnsch.staat = sConvertToString(_oRow("Ueberlasser_NWRStaatCode"))
                                    oNWRUeberlasserAnsch.staatCodeVer = sConvertToString(_oRow("Ueberlasser_NWRStaatCodeVersion"))
                                Else
                                    oNWRUeberlasserAnsch.staat = "000"
                                    oNWRUeberlasserAnsch.staatCodeVer = clsFunctions.SQLData.GetStringFromDB("XwaffeStaatCode", "Version", "StaatCode = 121")
                                End If

                                ' A filled company name produces a Kontakt with natuerlichePerson
                                ' False. Otherwise a Person is built from surname, first name,
                                ' birthplace and birth date.
                                If sConvertToString(_oRow("Ueberlasser_Firma")) <> String.Empty Then
                                    Dim oNWRUeberlasser As New Kontakt
                                    oNWRUeberlasser.name = sConvertToString(_oRow("Ueberlasser_Firma"))
                                    oNWRUeberlasser.natuerlichePerson = False
                                    oNWRUeberlasser.anschrift = oNWRUeberlasserAnsch
                                    oNWRErwerber.kontakt = oNWRUeberlasser
                                Else
                                    Dim oNWRUeberlasser As New Person
                                    oNWRUeberlasser.name = sConvertToString(_oRow("Ueberlasser_Nachname"))
                                    oNWRUeberlasser.vorname = sConvertToString(_oRow("Ueberlasser_Vorname"))
                                    oNWRUeberlasser.natuerlichePerson = True
                                    oNWRUeberlasser.geburtsort = sConvertToString(_oRow("Ueberlasser_Geburtsort"))

                                    ' The birth date is set only when the column holds a valid
                                    ' date. Otherwise geburtstag is Nothing.
                                    If IsDate(_oRow("Ueberlasser_Geburtsdatum")) Then
                                        oNWRUeberlasser.geburtstag = CDate(_oRow("Ueberlasser_Geburtsdatum"))
                                    Else
                                        oNWRUeberlasser.geburtstag = Nothing
                                    End If
                                    oNWRUeberlasser.anschrift = oNWRUeberlasserAnsch
                                    oNWRErwerber.kontakt = oNWRUeberlasser
                                End If
                            End If


                        ElseIf psArt = "Überlassung" _
                            OrElse psArt = "Überlassungsabsicht" Then
                            'Bei Überlassung den Erwerber einpflegen

                            If sConvertToString(_oRow("Erwerber_NWRPersonID")) <> String.Empty Then oNWRErwerber.erwerberPersonID = sConvertToString(_oRow("Erwerber_NWRPersonID"))
                            ' Überlassung and Überlassungsabsicht describe the acquirer instead of
                            ' the transferor, using the Erwerber_ columns and the same "pair or
                            ' full contact" rule as Erwerb.
                            If sConvertToString(_oRow("Erwerber_NWRErlaubnisID")) <> String.Empty Then oNWRErwerber.erwerbsErlaubnisID = sConvertToString(_oRow("Erwerber_NWRErlaubnisID"))

                            ' Here Art becomes the transfer-type code, and Grund is passed on as
                            ' for Erwerb.
                            oNWRErwerber.ueberlassungsartCode = NWRArgumente.Art
                            oNWRErwerber.grundEntfallAnzeigepflicht = NWRArgumente.Grund

                            'Ausfuhr oder Abgabedatum des Erwerbers anbehandeln
                            If NWRArgumente.Art = "5" OrElse NWRArgumente.Art = "6" Then
                                ' Only Art 5 and 6 add ausfuhrerlaubnisID, taken from Grundlagen
                                ' entry 34. Art 4 does not trigger it in this branch.
                                oNWRErwerber.ausfuhrerlaubnisID = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(34))
                            End If

                            If psArt = "Überlassungsabsicht" Then
                                ' A Überlassungsabsicht sends no weapon: the Waffe and its parts
                                ' built above are dropped, and SetzeMeldungAb receives Nothing in
                                ' their place.
                                oNWRWaffe = Nothing
                            End If

                            ' Same rule as for the transferor: an incomplete id pair is cleared
                            ' and replaced by a contact with a postbox or street address.
                            If sConvertToString(oNWRErwerber.erwerberPersonID) = String.Empty OrElse sConvertToString(oNWRErwerber.erwerbsErlaubnisID) = String.Empty Then
                                'Erwerber aufbereiten
                                Dim oNWRErwerbsAnsch As New Anschrift
                                oNWRErwerber.erwerberPersonID = Nothing
                                oNWRErwerber.erwerbsErlaubnisID = Nothing
                                If sConvertToString(_oRow("Erwerber_Postfach")) <> String.Empty Then
                                    oNWRErwerbsAnsch.postfach = sConvertToString(_oRow("Erwerber_Postfach"))
                                ElseIf sConvertToString(_oRow("Erwerber_Strasse")) <> String.Empty Then
                                    'Strasse/Hausnr.
                                    sStrassenUebergabe = sConvertToString(_oRow("Erwerber_Strasse"))
                                    ' Same street split as for the transferor: the last word is
                                    ' the house number and the remaining words form the street.
                                    sStrasseArray = sStrassenUebergabe.Split(" ")
                                    If sStrasseArray.Length >= 2 Then
                                        oNWRErwerbsAnsch.hausnummer = sStrasseArray(sStrasseArray.Length - 1)
                                        For idx = 0 To sStrasseArray.Length - 2
                                            If sStrasseKplt = String.Empty Then
                                                sStrasseKplt = sStrasseArray(idx)
                                            Else
                                                sStrasseKplt = sStrasseKplt & " " & sStrasseArray(idx)
                                            End If
                                        Next
                                        oNWRErwerbsAnsch.strasse = sStrasseKplt
                                    Else
                                        oNWRErwerbsAnsch.strasse = sStrassenUebergabe
                                    End If
                                End If
                                ' PLZ and Ort are copied only when filled.
                                If sConvertToString(_oRow("Erwerber_PLZ")) <> String.Empty Then oNWRErwerbsAnsch.plz = sConvertToString(_oRow("Erwerber_PLZ"))
                                If sConvertToString(_oRow("Erwerber_Ort")) <> String.Empty Then oNWRErwerbsAnsch.ort = sConvertToString(_oRow("Erwerber_Ort"))

                                ' Only Art 5 and 6 take the acquirer's state code from the row.
                                ' All other values send "000" with the looked-up version.
                                If NWRArgumente.Art = "5" OrElse NWRArgumente.Art = "6" Then
                                    oNWRErwerbsAnsch.staat = sConvertToString(_oRow("Erwerber_NWRStaatCode"))
                                    oNWRErwerbsAnsch.staatCodeVer = sConvertToString(_oRow("Erwerber_NWRStaatCodeVersion"))
                                Else
                                    oNWRErwerbsAnsch.staat = "000"
                                    oNWRErwerbsAnsch.staatCodeVer = clsFunctions.SQLData.GetStringFromDB("XwaffeStaatCode", "Version", "StaatCode = 121")
                                End If

                                ' The company name decides between a Kontakt and a Person, exactly
                                ' as for the transferor.
                                If sConvertToString(_oRow("Erwerber_Firma")) <> String.Empty Then
                                    Dim oNWRErwerb As New Kontakt
                                    oNWRErwerb.name = sConvertToString(_oRow("Erwerber_Firma"))
                                    oNWRErwerb.natuerlichePerson = False
                                    oNWRErwerb.anschrift = oNWRErwerbsAnsch
                                    oNWRErwerber.kontakt = oNWRErwerb
                                Else
                                    Dim oNWRErwerb As New Person
                                    oNWRErwerb.name = sConvertToString(_oRow("Erwerber_Nachname"))
                                    oNWRErwerb.vorname = sConvertToString(_oRow("Erwerber_Vorname"))
                                    oNWRErwerb.natuerlichePerson = True
                                    oNWRErwerb.geburtsort = sConvertToString(_oRow("Erwerber_Geburtsort"))

                                    ' The acquirer's birth date follows the same IsDate check,
                                    ' falling back to Nothing.
                                    If IsDate(_oRow("Erwerber_Geburtsdatum")) Then
                                        oNWRErwerb.geburtstag = CDate(_oRow("Erwerber_Geburtsdatum"))
                                    Else
                                        oNWRErwerb.geburtstag = Nothing
                                    End If
                                    oNWRErwerb.anschrift = oNWRErwerbsAnsch
                                    oNWRErwerber.kontakt = oNWRErwerb
                                End If
                            End If
                        End If

                        'Meldung absetzen
                        If (conn.SetzeMeldungAb(nNWRMeldungArtId, oNWRWaffe, oNWRErwerber)) Then
                            ' Only a successful send writes the report id to the row. A failed
                            ' send leaves the row untouched and the result False.
                            _oRow("NWRLetzteMeldungID") = nMeldungID
                            ' Pushes the changed row through the table's adapter, so the new id is
                            ' stored before the grid is reloaded.
                            clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWaffenbuch)
                            NWRErstelleMeldung = True
                        End If

                    End If

                    ' Runs after both OK and Cancel. Disposing is needed because a form closed
                    ' after ShowDialog is hidden, not disposed.
                    oCrypt = Nothing
                    frmNWRMeldungErstellen.Dispose()
                    frmNWRMeldungErstellen = Nothing
                    GC.Collect()
                End If
                ' Reloads the grid even when PruefeNWRGrundlagen failed, so the view shows any id
                ' just saved. It is skipped when an exception occurs earlier.
                LoadWaffenbuch()
            End If
        Catch ex As Exception
            ' Any exception from the connector, the database lookups or a missing column ends
            ' here. The function then returns False, because its result is only set after a
            ' successful send.
            MessageBox.Show("Fehler in frmWaffenbuch.NWRErstelleMeldung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

End Class
