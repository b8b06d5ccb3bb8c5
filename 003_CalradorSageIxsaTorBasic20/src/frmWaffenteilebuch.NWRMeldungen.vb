' Builds and sends one NWR message for the weapon part focused in the parts-book grid, as part of
' the frmWaffenteilebuch form. It stores the focused DataRow in the form's _oRow field and lets
' the user confirm type-specific details in a modal frmNWRMeldungErstellen dialog. It then
' assembles a Waffe object holding the main part plus related parts from GetListOfSubWT, and an
' Erwerber object. For acquisition and transfer types, that object carries either registry IDs or
' a full address and contact. Both objects go to ConnectorNWR.SetzeMeldungAb under one shared
' message ID, and on success that ID is written back to the row and the table adapter is saved.
' The function returns True only in that case, so a failed check, a cancelled dialog, a refused
' send or a caught exception all yield False.
Imports DevExpress.XtraGrid.Columns
Imports Calrador.Common.Functions

Partial Public Class frmWaffenteilebuch
  Inherits DevExpress.XtraEditors.XtraForm

#Region " NWR: Meldungen "

  ''' <summary>
  ''' Erstellt eine NWR-Meldung für das ausgewählte Waffenteil
  ''' </summary>
  ''' <param name="psArt">Meldungstyp für die Meldung</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function NWRErstelleMeldung(ByVal psArt As String, ByVal bUeberlassung As Boolean, Optional ByVal nWTIds() As Integer = Nothing, Optional ByVal psWTBuch As String = Nothing) As Boolean
    ' The crypt object is used only to decrypt the stored setting passed to the connector, and it
    ' is released again after the grid block.
    Dim oCrypt As New Calrador.Shared.Cryptv6.Crypt
    ' These street-splitting variables live at function level, and sStrassenText is never reset.
    ' Only one of the two address blocks (transferor for Erwerb, acquirer for Überlassung) can run
    ' per call, because they sit in mutually exclusive branches on psArt.
    Dim sStrasse As String = String.Empty
    Dim sHausnummer As String = String.Empty
    Dim saStrasse As String()
    Dim sStrassenText As String = String.Empty

    Try

      ' Nothing is turned into an empty string so that the target-book choice further down can
      ' compare with String.Empty.
      If psWTBuch Is Nothing Then
        psWTBuch = String.Empty
      End If
      With GridViewWTBuch
        ' If no data row is focused, for example a group row or an empty grid, the function falls
        ' through and returns False without any message.
        If .IsDataRow(.FocusedRowHandle) Then
          ' PruefeNWRGrundlagen gates the whole process; when it returns False nothing is built or
          ' sent.
          If PruefeNWRGrundlagen() Then
            ' _oRow is a form-level field; every value below is read from it, and the resulting
            ' message ID is written back into it before the adapter is saved.
            _oRow = .GetDataRow(.FocusedRowHandle)
            ' Only parts not tied to a weapon (empty WaBuch and LfdNr 0) may be reported on their
            ' own; any other row goes to the error message in the Else branch.
            If cBasics.sConvertToString(_oRow.Item("WaBuch")) = String.Empty AndAlso cBasics.nConvertToInteger(_oRow.Item("LfdNr")) = 0 Then

              ' The connector receives the value of setting 36, and the value of setting 37
              ' decrypted with setting 31, plus the IxsaTor connection string from My.Settings.
              Dim oConNWR As Calrador.Sage.IxsaTor.ConnectorNWR.ConnectorNWR = New Calrador.Sage.IxsaTor.ConnectorNWR.ConnectorNWR(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(36)), oCrypt.Decryp(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(37)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31))), My.Settings.IxsatorConnectionString)
              ' The IDs from settings 31, 33 and 32 are activated on this connector once, before
              ' the dialog opens and before the final send.
              oConNWR.AktivierenNWR_IDs(cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(33)), cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(32)))

              Dim oMeldungenEin As frmNWRMeldungErstellen
              Dim oMeldung As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffe = Nothing
              Dim oWaffenteil As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil
              Dim oErwerber As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Erwerber = Nothing
              Dim nMeldungID As Integer
              ' The follow-up flag reaches GetListOfSubWT only in the last branch; the exchange,
              ' installation and removal branches pass False instead.
              Dim bIsNachmeldung As Boolean = False
              'Nachmeldung wird gesondert behandelt
              If psArt = "Nachmeldung eines Waffenteils" Then
                bIsNachmeldung = True
              End If

              ' Only when adding a part without caller-supplied part IDs does the dialog get the
              ' row's book and running number; every other case opens it with the message type
              ' alone.
              If psArt = "Hinzufügen eines Waffenteils" AndAlso nWTIds Is Nothing Then
                oMeldungenEin = New frmNWRMeldungErstellen(psArt, cBasics.sConvertToString(_oRow.Item("Buch")), cBasics.nConvertToInteger(_oRow.Item("LfdNr")))
              Else
                oMeldungenEin = New frmNWRMeldungErstellen(psArt)
              End If
              ' The dialog is modal; any result other than OK skips building and sending, and the
              ' function returns False.
              oMeldungenEin.ShowDialog()
              If oMeldungenEin.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The dialog result supplies the action date, the type-specific Art and Grund
                ' codes, the selected part IDs and the installation/removal flags used below.
                Dim oMDFArguments As clsMeldungArtUndDatum = oMeldungenEin.Argumente

                'MeldungsArt umwandeln
                Dim nMeldungsArt As Integer = cBasics.nConvertToInteger(NWRGetCodeForCodeName(psArt, "Meldungsart"))

                ' One message ID is shared by the Waffe, every Waffenteil and the Erwerber, which
                ' ties the pieces of a single send together. The text of psArt is converted to its
                ' numeric code through the "Meldungsart" catalog just above.
                nMeldungID = clsFunctions.GetMeldungID()

                ' Part IDs passed by the caller override whatever the dialog selected.
                If Not nWTIds Is Nothing Then
                  oMDFArguments.WTIds = nWTIds
                End If

                '0. Waffen-Objekt erstellen
                oMeldung = New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffe()
                ' The message type and the date chosen in the dialog are set on the Waffe object;
                ' the same date becomes the Erwerber's planned date.
                oMeldung.meldungID = nMeldungID
                oMeldung.meldungsart = nMeldungsArt
                oMeldung.aktionsdatum = oMDFArguments.Datum

                'Liste erstellen 
                oMeldung.waffenteilen = New List(Of Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil)

                ' The acquisition year is set only when the row has an import year, while the
                ' production year is always set, through nConvertToInteger.
                If cBasics.sConvertToString(_oRow.Item("NWRImportJahr")) <> String.Empty Then
                  oMeldung.JahrErwerb = cBasics.nConvertToInteger(_oRow.Item("NWRImportJahr"))
                End If
                oMeldung.HstJahr = cBasics.nConvertToInteger(_oRow.Item("NWRHerstellungsJahr"))

                '1.1 Waffenteil: Objekte erstellen 
                oWaffenteil = New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil()
                oWaffenteil.meldungID = nMeldungID
                ' The focused part itself is entry 0 in the list; the related parts from
                ' GetListOfSubWT are appended after it.
                oWaffenteil.laufendeNr = 0
                oWaffenteil.waffeteilNWR_ID = cBasics.sConvertToString(_oRow.Item("NWRWaffenteilID"))
                oWaffenteil.serialNr = cBasics.sConvertToString(_oRow.Item("Seriennummer"))
                oWaffenteil.modelBez = cBasics.sConvertToString(_oRow.Item("NWRModellbezeichnung"))

                oWaffenteil.kategorie = cBasics.sConvertToString(_oRow.Item("NWRwaffentypkategorieCode"))
                ' With a catalogue manufacturer code, the code and its version are sent, and free
                ' text is added only for code 9996. Without a code, only the free text is sent.
                If cBasics.sConvertToString(_oRow.Item("NWRHerstellerbezeichnungCode")) <> String.Empty Then
                  oWaffenteil.herstellerBezCode = cBasics.sConvertToString(_oRow.Item("NWRHerstellerbezeichnungCode"))
                  oWaffenteil.herstellerBezCodeVer = cBasics.sConvertToString(_oRow.Item("NWRHerstellerbezeichnungVersion"))
                  If cBasics.sConvertToString(_oRow.Item("NWRHerstellerbezeichnungCode")) = "9996" Then
                    'Herstellername, falls Name nicht in NWR vorhanden
                    oWaffenteil.herstellerBezText = cBasics.sConvertToString(_oRow.Item("NWRHerstellerbezeichnungText"))
                  End If
                Else
                  'Kein Hersteller aus Katalog im Waffenteil: Text
                  oWaffenteil.herstellerBezText = cBasics.sConvertToString(_oRow.Item("NWRHerstellerbezeichnungText"))
                End If

                ' Up to four calibre slots are copied as code plus version pairs; empty columns
                ' become empty strings through sConvertToString.
                oWaffenteil.kaliber1Code = cBasics.sConvertToString(_oRow.Item("NWRKaliber1Code"))
                oWaffenteil.kaliber2Code = cBasics.sConvertToString(_oRow.Item("NWRKaliber2Code"))
                oWaffenteil.kaliber3Code = cBasics.sConvertToString(_oRow.Item("NWRKaliber3Code"))
                oWaffenteil.kaliber4Code = cBasics.sConvertToString(_oRow.Item("NWRKaliber4Code"))
                oWaffenteil.kaliber1CodeVer = cBasics.sConvertToString(_oRow.Item("NWRKaliber1Version"))
                oWaffenteil.kaliber2CodeVer = cBasics.sConvertToString(_oRow.Item("NWRKaliber2Version"))
                oWaffenteil.kaliber3CodeVer = cBasics.sConvertToString(_oRow.Item("NWRKaliber3Version"))
                oWaffenteil.kaliber4CodeVer = cBasics.sConvertToString(_oRow.Item("NWRKaliber4Version"))

                oWaffenteil.anlage1 = cBasics.sConvertToString(_oRow.Item("NWRwaffentypAnlage1Code"))
                oWaffenteil.feingliederung = cBasics.sConvertToString(_oRow.Item("NWRwaffentypFeingliederungCode"))
                oWaffenteil.technischeAusfuehrung = cBasics.sConvertToString(_oRow.Item("NWRwaffentechnischeAusfuehrungCode"))
                Dim sWesentlicheswaffenteil As String = cBasics.sConvertToString(_oRow.Item("NWRWesentlichesWaffenteilCode"))
                ' The version of the essential-part code is looked up in the XWaffeKatalog table
                ' by short name and code. Single quotes in the code are doubled so that the value
                ' stays inside the SQL string literal.
                Dim sVersionWT As String = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & sWesentlicheswaffenteil.Replace("'", "''") & "'")
                oWaffenteil.wesentlichesWT = sWesentlicheswaffenteil
                oWaffenteil.wesentlichesWTVer = sVersionWT

                ' The main part must be added before the related parts so that it stays first in
                ' the list.
                oMeldung.waffenteilen.Add(oWaffenteil)

                ' Abhandenkommen and Austausch store the dialog's Art in different fields of the
                ' Waffe object, and Fertigstellung does the same plus a catalog version.
                If psArt = "Abhandenkommen" Then
                  oMeldung.artAbhandenkommen = oMDFArguments.Art
                End If
                ' bIsAustausch remains False in the installation, removal and default branches
                ' below, since only the first branch runs for an exchange.
                Dim bIsAustausch As Boolean = False
                If psArt = "Austausch eines Waffenteils" Then
                  bIsAustausch = True
                  oMeldung.artAustauschCode = oMDFArguments.Art
                ElseIf psArt = "Fertigstellung" Then
                  oMeldung.fertigstellungArtCode = oMDFArguments.Art
                  ' The Art code is converted to an integer and inserted unquoted into the filter,
                  ' unlike the quoted code lookup above.
                  oMeldung.fertigstellungArtCodeVer = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_ShortName = 'fertigstellungzusammenbauart' AND xw_Code = " & CStr(cBasics.nConvertToInteger(oMDFArguments.Art)))
                End If

                Dim sZielBuch As String = String.Empty
                ' The target book defaults to the book picked in lueBuch; a non-empty psWTBuch
                ' from the caller takes precedence.
                If psWTBuch = String.Empty Then
                  sZielBuch = cBasics.sConvertToString(lueBuch.EditValue)
                Else
                  sZielBuch = psWTBuch
                End If

                ' An exchange sends two lists: first the installed parts with the exchange flag
                ' True, then the parts from the target book with it False. Both use only the first
                ' selected part ID, so WTIds must contain at least one entry, or the resulting
                ' exception is caught at the end.
                If bIsAustausch Then
                  'eingebaute Teile kommen raus, Zielteile kommen rein
                  Dim oVeraenderteWT As List(Of Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil) =
                    GetListOfSubWT("Eingebaut", cBasics.nConvertToInteger(_oRow.Item("Id")), nMeldungID, New Integer() {oMDFArguments.WTIds(0)}, True, False)

                  For Each oVWT As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil In oVeraenderteWT
                    oMeldung.waffenteilen.Add(oVWT)
                  Next

                  ' This second call reuses the same message ID and part ID but reads from the
                  ' target book instead of "Eingebaut".
                  oVeraenderteWT = GetListOfSubWT(sZielBuch, cBasics.nConvertToInteger(_oRow.Item("Id")), nMeldungID, New Integer() {oMDFArguments.WTIds(0)}, False, False)
                  For Each oVWT As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil In oVeraenderteWT
                    oMeldung.waffenteilen.Add(oVWT)
                  Next
                ElseIf oMDFArguments.WTEinbau Then
                  'Eingebaute Teile holen
                  Dim oVeraenderteWT As List(Of Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil) = GetListOfSubWT("Eingebaut", cBasics.nConvertToInteger(_oRow.Item("Id")), nMeldungID, oMDFArguments.WTIds, bIsAustausch, False)
                  ' For an installation, the parts are read from "Eingebaut" with all selected
                  ' IDs.
                  For Each oVWT As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil In oVeraenderteWT
                    oMeldung.waffenteilen.Add(oVWT)
                  Next
                ElseIf oMDFArguments.WTEntnahme Then
                  'Listen mit den entnommenen Teilen erstellen und übergeben
                  Dim oVeraenderteWT As List(Of Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil) = GetListOfSubWT(sZielBuch, cBasics.nConvertToInteger(_oRow.Item("Id")), nMeldungID, oMDFArguments.WTIds, bIsAustausch, False)
                  ' For a removal, the selected parts are read from the target book.
                  For Each oVWT As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil In oVeraenderteWT
                    oMeldung.waffenteilen.Add(oVWT)
                  Next
                Else
                  ' In this default branch, the follow-up flag from psArt is passed on; in every
                  ' other branch it is not.
                  Dim oVeraenderteWT As List(Of Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil) = GetListOfSubWT(sZielBuch, cBasics.nConvertToInteger(_oRow.Item("Id")), nMeldungID, oMDFArguments.WTIds, bIsAustausch, bIsNachmeldung)
                  For Each oVWT As Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Waffenteil In oVeraenderteWT
                    oMeldung.waffenteilen.Add(oVWT)
                  Next
                End If

                '3. Erwerber objekt erstellen 
                oErwerber = New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Erwerber()
                ' An Erwerber object is always created and sent; for message types other than
                ' Erwerb, Überlassung and Überlassungsabsicht, it holds only the message ID and
                ' the planned date.
                oErwerber.meldungID = nMeldungID
                oErwerber.geplantesDatum = oMDFArguments.Datum
                ' For an acquisition, the other side is the transferor, so the Ueberlasser_
                ' columns are read.
                If psArt = "Erwerb" Then
                  If cBasics.sConvertToString(_oRow.Item("Ueberlasser_NWRPersonID")) <> String.Empty Then
                    oErwerber.ueberlasserPersonID = cBasics.sConvertToString(_oRow.Item("Ueberlasser_NWRPersonID"))
                  End If
                  If cBasics.sConvertToString(_oRow.Item("Ueberlasser_NWRErlaubnisID")) <> String.Empty Then
                    oErwerber.erwerbsErlaubnisID = cBasics.sConvertToString(_oRow.Item("Ueberlasser_NWRErlaubnisID"))
                  End If

                  ' The dialog's Art becomes the acquisition type here, and the dialog's Grund is
                  ' sent as the reason the reporting duty lapses.
                  oErwerber.erwerbersartCode = oMDFArguments.Art
                  oErwerber.grundEntfallAnzeigepflicht = oMDFArguments.Grund

                  ' inBesitz is set only for a non-zero value; for zero it keeps the object's
                  ' default.
                  If cBasics.nConvertToInteger(_oRow.Item("Ueberlasser_NWRInBesitz")) <> 0 Then
                    oErwerber.inBesitz = True
                  End If
                  ' einfuhrerlaubnisID  Pflichtfeld, wenn die Waffe aus einem anderen Staat nach DE importiert wurde
                  If oMDFArguments.Art = "4" OrElse oMDFArguments.Art = "5" OrElse oMDFArguments.Art = "6" Then
                    ' The same Art values 4, 5 and 6 also make the address below take its country
                    ' from the row instead of the unknown code.
                    oErwerber.einfuhrerlaubnisID = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(35))
                  End If

                  ' Registry IDs are sent only as a complete pair. If either one is empty, both
                  ' are cleared, and a full address and contact is sent instead. For example, a
                  ' filled person ID with an empty permit ID still sends the contact.
                  If cBasics.sConvertToString(oErwerber.ueberlasserPersonID) = String.Empty OrElse cBasics.sConvertToString(oErwerber.erwerbsErlaubnisID) = String.Empty Then
                    'Anschrift hier weiter gültig, da Überlasser, Erwerber hier interessant
                    Dim oAnsProd As New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Anschrift()
                    oErwerber.ueberlasserPersonID = Nothing
                    oErwerber.erwerbsErlaubnisID = Nothing

                    'Anschriftendaten Überlasser
                    If cBasics.sConvertToString(_oRow.Item("Ueberlasser_Postfach")) <> String.Empty Then
                      ' A PO box takes precedence; then the street is ignored and no house number
                      ' is set.
                      oAnsProd.postfach = cBasics.sConvertToString(_oRow.Item("Ueberlasser_Postfach"))
                      'leider gibt es kein allgemeines Feld, hier Teile trennen!
                    ElseIf cBasics.sConvertToString(_oRow.Item("Ueberlasser_Strasse")) <> String.Empty Then

                      'anhand des Leerzeichens trennen
                      sStrasse = cBasics.sConvertToString(_oRow.Item("Ueberlasser_Strasse"))
                      ' The last space-separated word becomes the house number: "Am Alten Markt
                      ' 12a" gives house number "12a" and street "Am Alten Markt". A single word
                      ' such as "Hauptstrasse" stays the whole street with no house number. A
                      ' trailing space yields an empty last part, so the house number comes out
                      ' empty.
                      saStrasse = sStrasse.Split(" "c)

                      'Falls mehr als ein Teil zu erwarten, dann ist das letzte
                      '  anzunehmen als Hausnummer
                      If saStrasse.Length >= 2 Then
                        oAnsProd.hausnummer = saStrasse(saStrasse.Length - 1)

                        'nun die Strasse ohne die Hausnummer wieder zusammensetzen

                        For nIndex = 0 To saStrasse.Length - 2
                          ' The words before the last one are joined back with single spaces,
                          ' starting from an empty sStrassenText.
                          If sStrassenText = String.Empty Then
                            sStrassenText = saStrasse(nIndex)
                          Else
                            sStrassenText = sStrassenText & " " & saStrasse(nIndex)
                          End If
                        Next
                        oAnsProd.strasse = sStrassenText
                      Else
                        oAnsProd.strasse = sStrasse
                      End If

                    End If

                    ' Postcode and town are set only when filled, independent of whether a PO box
                    ' or a street was used.
                    If cBasics.sConvertToString(_oRow.Item("Ueberlasser_PLZ")) <> String.Empty Then
                      oAnsProd.plz = cBasics.sConvertToString(_oRow.Item("Ueberlasser_PLZ"))
                    End If
                    If cBasics.sConvertToString(_oRow.Item("Ueberlasser_Ort")) <> String.Empty Then
                      oAnsProd.ort = cBasics.sConvertToString(_oRow.Item("Ueberlasser_Ort"))
                    End If
                    If oMDFArguments.Art = "4" OrElse oMDFArguments.Art = "5" OrElse oMDFArguments.Art = "6" Then
                      oAnsProd.staat = cBasics.sConvertToString(_oRow.Item("Ueberlasser_NWRStaatCode"))
                      oAnsProd.staatCodeVer = cBasics.sConvertToString(_oRow.Item("Ueberlasser_NWRStaatCodeVersion"))
                    Else
                      oAnsProd.staat = "000" 'Unbekannt
                      ' For all other acquisition types the country is "000", and its version is
                      ' read from XwaffeStaatCode for StaatCode 121.
                      oAnsProd.staatCodeVer = clsFunctions.SQLData.GetStringFromDB("XwaffeStaatCode", "Version", "StaatCode = 121")
                    End If


                    'Kontakt-Objekt erstellen
                    If cBasics.sConvertToString(_oRow.Item("Ueberlasser_Firma")) <> String.Empty Then
                      'Firma
                      Dim oUeberlasserFirma As New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Kontakt()
                      ' A filled company name makes the contact a non-natural Kontakt, and
                      ' personal fields are then not read.
                      oUeberlasserFirma.name = cBasics.sConvertToString(_oRow.Item("Ueberlasser_Firma"))
                      oUeberlasserFirma.natuerlichePerson = False
                      oUeberlasserFirma.anschrift = oAnsProd
                      oErwerber.kontakt = oUeberlasserFirma
                    Else
                      ' Without a company, a natural Person is built from surname, first name,
                      ' birthplace and birth date; the shared address object is attached in both
                      ' cases.
                      Dim oUeberlasserPerson As New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Person()
                      oUeberlasserPerson.name = cBasics.sConvertToString(_oRow.Item("Ueberlasser_Nachname"))
                      oUeberlasserPerson.vorname = cBasics.sConvertToString(_oRow.Item("Ueberlasser_Vorname"))
                      oUeberlasserPerson.natuerlichePerson = True
                      oUeberlasserPerson.geburtsort = cBasics.sConvertToString(_oRow.Item("Ueberlasser_Geburtsort"))
                      ' IsDate guards CDate, so a null or non-date birth-date value leaves
                      ' geburtstag as Nothing instead of throwing.
                      If IsDate(_oRow.Item("Ueberlasser_Geburtsdatum")) Then
                        oUeberlasserPerson.geburtstag = CDate(_oRow.Item("Ueberlasser_Geburtsdatum"))
                      Else
                        oUeberlasserPerson.geburtstag = Nothing
                      End If

                      oUeberlasserPerson.anschrift = oAnsProd
                      oErwerber.kontakt = oUeberlasserPerson
                    End If

                  End If
                ElseIf psArt = "Überlassung" OrElse psArt = "Überlassungsabsicht" Then
                  ' Transfer and intended transfer mirror the acquisition block, but they read the
                  ' Erwerber_ columns because the other side is now the acquirer.
                  If cBasics.sConvertToString(_oRow.Item("Erwerber_NWRPersonID")) <> String.Empty Then
                    oErwerber.erwerberPersonID = cBasics.sConvertToString(_oRow.Item("Erwerber_NWRPersonID"))
                  End If
                  If cBasics.sConvertToString(_oRow.Item("Erwerber_NWRErlaubnisID")) <> String.Empty Then
                    oErwerber.erwerbsErlaubnisID = cBasics.sConvertToString(_oRow.Item("Erwerber_NWRErlaubnisID"))
                  End If
                  ' The dialog's Art becomes the transfer type, and the dialog's Grund again fills
                  ' the lapse reason.
                  oErwerber.ueberlassungsartCode = oMDFArguments.Art
                  oErwerber.grundEntfallAnzeigepflicht = oMDFArguments.Grund

                  ' Only Art 5 and 6 add the export permit ID from setting 34, and only they take
                  ' the acquirer's country from the row below.
                  If oMDFArguments.Art = "5" OrElse oMDFArguments.Art = "6" Then
                    oErwerber.ausfuhrerlaubnisID = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(34))
                  End If

                  ' As with acquisition, a missing person ID or a missing permit ID clears both
                  ' and switches to sending the full address and contact.
                  If cBasics.sConvertToString(oErwerber.erwerberPersonID) = String.Empty OrElse cBasics.sConvertToString(oErwerber.erwerbsErlaubnisID) = String.Empty Then
                    'Anschrift hier weiter gültig, da Überlasser, Erwerber hier interessant
                    Dim oAnsProd As New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Anschrift()
                    oErwerber.erwerberPersonID = Nothing
                    oErwerber.erwerbsErlaubnisID = Nothing

                    'Anschriftendaten Erwerber
                    If cBasics.sConvertToString(_oRow.Item("Erwerber_Postfach")) <> String.Empty Then
                      oAnsProd.postfach = cBasics.sConvertToString(_oRow.Item("Erwerber_Postfach"))
                      'leider gibt es kein allgemeines Feld, hier Teile trennen!
                    ElseIf cBasics.sConvertToString(_oRow.Item("Erwerber_Strasse")) <> String.Empty Then

                      'anhand des Leerzeichens trennen
                      sStrasse = cBasics.sConvertToString(_oRow.Item("Erwerber_Strasse"))
                      ' The street is split exactly as in the transferor block: the last word
                      ' becomes the house number, and the rest becomes the street.
                      saStrasse = sStrasse.Split(" "c)

                      'Falls mehr als ein Teil zu erwarten, dann ist das letzte
                      '  anzunehmen als Hausnummer
                      If saStrasse.Length >= 2 Then
                        oAnsProd.hausnummer = saStrasse(saStrasse.Length - 1)

                        'nun die Strasse ohne die Hausnummer wieder zusammensetzen

                        For nIndex = 0 To saStrasse.Length - 2
                          If sStrassenText = String.Empty Then
                            sStrassenText = saStrasse(nIndex)
                          Else
                            sStrassenText = sStrassenText & " " & saStrasse(nIndex)
                          End If
                        Next
                        oAnsProd.strasse = sStrassenText
                      Else
                        oAnsProd.strasse = sStrasse
                      End If

                    End If

                    If cBasics.sConvertToString(_oRow.Item("Erwerber_PLZ")) <> String.Empty Then
                      oAnsProd.plz = cBasics.sConvertToString(_oRow.Item("Erwerber_PLZ"))
                    End If
                    If cBasics.sConvertToString(_oRow.Item("Erwerber_Ort")) <> String.Empty Then
                      oAnsProd.ort = cBasics.sConvertToString(_oRow.Item("Erwerber_Ort"))
                    End If
                    ' Other transfer types use the unknown country "000" with the version read for
                    ' StaatCode 121.
                    If oMDFArguments.Art = "5" OrElse oMDFArguments.Art = "6" Then
                      oAnsProd.staat = cBasics.sConvertToString(_oRow.Item("Erwerber_NWRStaatCode"))
                      oAnsProd.staatCodeVer = cBasics.sConvertToString(_oRow.Item("Erwerber_NWRStaatCodeVersion"))
                    Else
                      oAnsProd.staat = "000" 'Unbekannt
                      oAnsProd.staatCodeVer = clsFunctions.SQLData.GetStringFromDB("XwaffeStaatCode", "Version", "StaatCode = 121")
                    End If


                    'Kontakt-Objekt erstellen
                    If cBasics.sConvertToString(_oRow.Item("Erwerber_Firma")) <> String.Empty Then
                      'Erwerber: Firma
                      Dim oErwerberFirma As New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Kontakt()
                      oErwerberFirma.name = cBasics.sConvertToString(_oRow.Item("Erwerber_Firma"))
                      oErwerberFirma.natuerlichePerson = False
                      oErwerberFirma.anschrift = oAnsProd
                      oErwerber.kontakt = oErwerberFirma
                    Else
                      Dim oErwerberPerson As New Calrador.Sage.IxsaTor.ConnectorNWR.Objects.Person()
                      oErwerberPerson.name = cBasics.sConvertToString(_oRow.Item("Erwerber_Nachname"))
                      oErwerberPerson.vorname = cBasics.sConvertToString(_oRow.Item("Erwerber_Vorname"))
                      oErwerberPerson.natuerlichePerson = True
                      oErwerberPerson.geburtsort = cBasics.sConvertToString(_oRow.Item("Erwerber_Geburtsort"))
                      If IsDate(_oRow.Item("Erwerber_Geburtsdatum")) Then
                        oErwerberPerson.geburtstag = CDate(_oRow.Item("Erwerber_Geburtsdatum"))
                      Else
                        oErwerberPerson.geburtstag = Nothing
                      End If

                      oErwerberPerson.anschrift = oAnsProd
                      oErwerber.kontakt = oErwerberPerson
                    End If
                  End If
                End If
                '2. Dokument-Objekt mit Waffe und Erwerber übergeben:
                If oConNWR.SetzeMeldungAb(nMeldungsArt, oMeldung, oErwerber) Then

                  'Meldung Erfolg: Nummer der erfolgreichen Meldung in das Feld schreiben
                  'Adapter speichern
                  _oRow("NWRLetzteMeldungID") = nMeldungID

                  ' On a successful send, the new message ID has just been stored in
                  ' NWRLetzteMeldungID, and saving the adapter persists it. A refused send changes
                  ' nothing, and the function keeps its default False.
                  clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWTBuch)
                  NWRErstelleMeldung = True
                End If
              End If

            Else
              ' This message is reached when the focused part already has a weapon book or running
              ' number, and no dialog opens.
              MessageBox.Show("Dieses Waffenteil ist bereits einer Waffe zugeordnet." & vbCrLf & "Bitte nur eine Meldung zusammen mit der Waffe im Waffenteilebuch absetzen!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
          End If
        End If
      End With

      ' The cleanup runs only on the normal path; an exception skips straight to the Catch block.
      oCrypt = Nothing
      GC.Collect()

    Catch ex As Exception
      ' Every error, including a missing WTIds entry or a failed database lookup, ends in this
      ' message. The function then returns False, because its result is set to True only after a
      ' successful send and save.
      MessageBox.Show("Fehler in frmWaffenteilebuch.NWRErstelleMeldung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Function

#End Region

End Class
