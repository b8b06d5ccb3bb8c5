' Copies one import row onto the weapon-book row with the same weapon number in
' `_atbWaffenBuchUpdate`, then passes that import row on to `UpdateAdressenFromWaffenbuch`. Plain
' text fields, the transferor and buyer data and `Beschossen` are overwritten on every call. Each
' NWR column group is written only when `GetNWRFelder` confirms the source value, and the dates
' only when the text parses as a date. `_sBemerkung` is shared form state: it is emptied on entry,
' and whatever it holds after the NWR steps ends up in `Waffenzusaetze`. The caller must have
' filled the table beforehand.
Imports DevExpress.Data.Extensions
Imports System.Data.OleDb
Imports Calrador.Common
Imports Calrador.Common.Constantes
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.Basic20.Constantes
Imports Calrador.Sage.IxsaTor.Basic20.Helper
Imports Calrador.Sage.IxsaTor.Basic20.NWR

Partial Friend Class frmSchnittstellenimport
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Members"

    ' Globals TableBuilder für die Waffen_UpdateID
    ' Der TableBuilder wird leer neu erzeugt bei jedem Waffen_UpdateID als Arbeitsgrundlage.

#End Region

#Region "Waffen_UpdateID"

    ''' <summary>
    ''' Returns True once the row is rewritten and the address update has run. If no row matches
    ''' `psWaffennummer`, `Select(...)(0)` throws, so the function shows the message box and returns
    ''' False. Single quotes are doubled so the filter stays valid; for example, `A'7` becomes
    ''' `Waffennummer = 'A''7'`.
    ''' </summary>
    Private Function UpdateWaffenbuch(ByVal poRow As DataRow, ByVal psWaffennummer As String) As Boolean

        ' `DataTable.Select` returns the table's own rows, so every assignment below changes
        ' `_atbWaffenBuchUpdate.Table` directly, with no separate write-back step.
        Dim drWaffen As DataRow

        ' Shared by all NWR lookups below: they are passed to each `GetNWRFelder` call and then
        ' copied into the matching `Code` and `Version` columns.
        Dim sNWRVersion As String = String.Empty
        Dim sNWRCode As String = String.Empty

        ' Aktualisieren Waffenbuch mit Informationen aus Importtabelle
        Try

            ' Globale Variable initialisieren, in die in einem Update Vorgang alle Warnmeldungen geschrieben werden.
            _sBemerkung = String.Empty

            ' Aktuelle Datenzeile finden
            drWaffen = _atbWaffenBuchUpdate.Table.Select("Waffennummer = '" & Replace(psWaffennummer, "'", "''") & "'")(0)

            ' Daten in Datenzeile aktualisieren
            With drWaffen
                .Item("Waffenbezeichnung") = sConvertToString(poRow.Item("Waffenbezeichnung"))
                .Item("Waffenart") = sConvertToString(poRow.Item("Waffenart"))
                ' Only the first calibre feeds the plain calibre column; calibres 2 to 4 reach
                ' only their NWR columns.
                .Item("Waffenkaliber") = sConvertToString(poRow.Item("Waffenkaliber1"))
                .Item("Waffenhersteller") = sConvertToString(poRow.Item("Waffenhersteller"))
                .Item("Waffenfabrikat") = sConvertToString(poRow.Item("Waffenfabrikat"))
                ' The model name deliberately has the same source as `Waffenfabrikat` above, so
                ' both columns always match after an update.
                .Item("NWRModellbezeichnung") = sConvertToString(poRow.Item("Waffenfabrikat"))
                ' Nachfolgende Aktionen aufgrund eines Abgleichs mit NWR-Daten

                ' nwrHerstellerbezeichnung ---
                If GetNWRFelder(sConvertToString(poRow.Item("Waffenhersteller")), "herstellerbezeichnung", sNWRCode, sNWRVersion) Then

                    ' On a failed lookup this block is skipped and the three NWR columns keep
                    ' whatever the row already held; they are not cleared.
                    .Item("NWRHerstellerbezeichnung") = sConvertToString(poRow.Item("Waffenhersteller"))
                    .Item("NWRHerstellerbezeichnungCode") = sNWRCode
                    .Item("NWRHerstellerbezeichnungVersion") = sNWRVersion

                    ' Reset after each match so a code or version from this lookup cannot be
                    ' written into a later column group.
                    sNWRVersion = String.Empty
                    sNWRCode = String.Empty
                End If

                ' NWRwaffentypFeingliederung ---
                If GetNWRFelder(sConvertToString(poRow.Item("Waffenart")), "waffentypfeingliederung", sNWRCode, sNWRVersion) Then

                    ' The `Waffenart` text is checked against the fine weapon-type category, not
                    ' against the plain `Waffenart` column.
                    .Item("NWRwaffentypFeingliederung") = sConvertToString(poRow.Item("Waffenart"))
                    .Item("NWRwaffentypFeingliederungCode") = sNWRCode
                    .Item("NWRwaffentypFeingliederungVersion") = sNWRVersion

                    sNWRVersion = String.Empty
                    sNWRCode = String.Empty
                End If

                ' NWRwaffentypAnlage1 ---
                If GetNWRFelder(sConvertToString(poRow.Item("WaffentypAnlage1")), "waffentypanlage1", sNWRCode, sNWRVersion) Then

                    .Item("NWRwaffentypAnlage1") = sConvertToString(poRow.Item("WaffentypAnlage1"))
                    .Item("NWRwaffentypAnlage1Code") = sNWRCode
                    .Item("NWRwaffentypAnlage1Version") = sNWRVersion

                    sNWRVersion = String.Empty
                    sNWRCode = String.Empty
                End If

                ' NWRwaffenkategorie ---
                If GetNWRFelder(sConvertToString(poRow.Item("Waffenkategorie")), "waffenkategorie", sNWRCode, sNWRVersion) Then

                    .Item("NWRwaffenkategorie") = sConvertToString(poRow.Item("Waffenkategorie"))
                    .Item("NWRwaffenkategorieCode") = sNWRCode
                    .Item("NWRwaffenkategorieVersion") = sNWRVersion

                    sNWRVersion = String.Empty
                    sNWRCode = String.Empty
                End If

                ' NWRwaffentechnischeAusfuehrung ---
                If GetNWRFelder(sConvertToString(poRow.Item("WaffentechnischeAusfuehrung")), "waffentechnischeausfuehrung", sNWRCode, sNWRVersion) Then

                    .Item("NWRwaffentechnischeAusfuehrung") = sConvertToString(poRow.Item("WaffentechnischeAusfuehrung"))
                    .Item("NWRwaffentechnischeAusfuehrungCode") = sNWRCode
                    .Item("NWRwaffentechnischeAusfuehrungVersion") = sNWRVersion

                    sNWRVersion = String.Empty
                    sNWRCode = String.Empty
                End If

                ' NWRKaliber1 ---
                If GetNWRFelder(sConvertToString(poRow.Item("Waffenkaliber1")), "munitionsbezeichnungkaliber", sNWRCode, sNWRVersion) Then

                    ' All four calibre slots are checked against the same category,
                    ' `munitionsbezeichnungkaliber`.
                    .Item("NWRKaliber1") = sConvertToString(poRow.Item("Waffenkaliber1"))
                    .Item("NWRKaliber1Code") = sNWRCode
                    .Item("NWRKaliber1Version") = sNWRVersion

                    sNWRVersion = String.Empty
                    sNWRCode = String.Empty
                End If

                ' NWRKaliber2 ---
                If GetNWRFelder(sConvertToString(poRow.Item("Waffenkaliber2")), "munitionsbezeichnungkaliber", sNWRCode, sNWRVersion) Then

                    .Item("NWRKaliber2") = sConvertToString(poRow.Item("Waffenkaliber2"))
                    .Item("NWRKaliber2Code") = sNWRCode
                    .Item("NWRKaliber2Version") = sNWRVersion

                    sNWRVersion = String.Empty
                    sNWRCode = String.Empty
                End If

                ' NWRKaliber3 ---
                If GetNWRFelder(sConvertToString(poRow.Item("Waffenkaliber3")), "munitionsbezeichnungkaliber", sNWRCode, sNWRVersion) Then

                    .Item("NWRKaliber3") = sConvertToString(poRow.Item("Waffenkaliber3"))
                    .Item("NWRKaliber3Code") = sNWRCode
                    .Item("NWRKaliber3Version") = sNWRVersion

                    sNWRVersion = String.Empty
                    sNWRCode = String.Empty
                End If

                ' NWRKaliber4 ---
                If GetNWRFelder(sConvertToString(poRow.Item("Waffenkaliber4")), "munitionsbezeichnungkaliber", sNWRCode, sNWRVersion) Then

                    .Item("NWRKaliber4") = sConvertToString(poRow.Item("Waffenkaliber4"))
                    .Item("NWRKaliber4Code") = sNWRCode
                    .Item("NWRKaliber4Version") = sNWRVersion

                    sNWRVersion = String.Empty
                    sNWRCode = String.Empty
                End If

                ' ------------------------------------------------------------------------------------
                ' NWRHerstellungsJahr ***********************************************************
                If sConvertToString(poRow.Item("Herstellungsjahr")) <> String.Empty Then

                    ' Three cases apply. A non-empty import value is stored as an integer. An
                    ' empty import value clears a filled row value to DBNull, so import "" with
                    ' stored 1998 becomes DBNull. If both are empty, the column is not touched.
                    .Item("NWRHerstellungsJahr") = nConvertToInteger(poRow.Item("Herstellungsjahr"))

                ElseIf sConvertToString(drWaffen.Item("NWRHerstellungsJahr")) <> String.Empty Then

                    drWaffen.Item("NWRHerstellungsJahr") = DBNull.Value

                End If

                ' ------------------------------------------------------------------------------------
                ' NWRImportJahr ***********************************************************
                If sConvertToString(poRow.Item("Importjahr")) <> String.Empty Then

                    ' Same three-way rule as the manufacturing year, applied to the import year.
                    .Item("NWRImportJahr") = nConvertToInteger(poRow.Item("Importjahr"))

                ElseIf sConvertToString(drWaffen.Item("NWRImportJahr")) <> String.Empty Then

                    drWaffen.Item("NWRImportJahr") = DBNull.Value

                End If

                ' Felder überschreiben, die nicht aufgrund eines Abgleichs mit dem NWR erzeugt wurden

                .Item("Waffenbemerkung") = sConvertToString(poRow.Item("Waffenbemerkung"))

                ' Stammdaten aktualisieren

                ' hole Datumswert von/bis
                Dim strTemp As String

                ' hole Datumswert von
                strTemp = sConvertToString(poRow.Item("Eingangsdatum"))
                ' An empty or unparsable import date leaves the stored `Eingangsdatum` as it was
                ' instead of blanking it.
                If IsDate(strTemp) Then .Item("Eingangsdatum") = strTemp

                ' Behandlung von boolschen Zuständen, also true / false
                If sConvertToString(poRow.Item("Beschuss")) = "ja" Then
                    ' Only the exact text "ja" sets True; empty or any other text sets False, so
                    ' the flag is always written.
                    .Item("Beschossen") = True
                Else
                    .Item("Beschossen") = False
                End If

                ' Aktualisieren Überlasser
                ' Dieses geschieht in Abhängigkeit der Datensätze des Waffenbuchs
                .Item("Ueberlasser_Anrede") = sConvertToString(poRow.Item("Einlieferer_Anrede"))
                ' Supplier (`Einlieferer`) fields of the import map onto the transferor
                ' (`Ueberlasser`) fields of the weapon book and overwrite them even when empty.
                .Item("Ueberlasser_Firma") = sConvertToString(poRow.Item("Einlieferer_Firma"))
                .Item("Ueberlasser_Vorname") = sConvertToString(poRow.Item("Einlieferer_Vorname"))
                .Item("Ueberlasser_Nachname") = sConvertToString(poRow.Item("Einlieferer_Nachname"))
                .Item("Ueberlasser_Strasse") = sConvertToString(poRow.Item("Einlieferer_Strasse"))
                .Item("Ueberlasser_PLZ") = sConvertToString(poRow.Item("Einlieferer_PLZ"))
                .Item("Ueberlasser_Ort") = sConvertToString(poRow.Item("Einlieferer_Ort"))
                .Item("Ueberlasser_Land") = sConvertToString(poRow.Item("Einlieferer_Land"))
                .Item("Ueberlasser_NWRPersonID") = sConvertToString(poRow.Item("Einlieferer_NWR_PersonenID"))
                .Item("Ueberlasser_NWRErlaubnisID") = sConvertToString(poRow.Item("Einlieferer_NWR_ErlaubnisID"))

                ' hole Datumswert von
                strTemp = sConvertToString(poRow.Item("Ausgangsdatum"))
                ' Same rule as `Eingangsdatum`: an invalid or empty departure date keeps the
                ' stored value.
                If IsDate(strTemp) Then .Item("Ausgangsdatum") = strTemp

                ' Buyer (`Kaeufer`) fields map onto the acquirer (`Erwerber`) fields, including
                ' permit type, number and issuing authority; empty import values overwrite stored
                ' ones.
                .Item("Erwerber_Anrede") = sConvertToString(poRow.Item("Kaeufer_Anrede"))
                .Item("Erwerber_Firma") = sConvertToString(poRow.Item("Kaeufer_Firma"))
                .Item("Erwerber_Vorname") = sConvertToString(poRow.Item("Kaeufer_Vorname"))
                .Item("Erwerber_Nachname") = sConvertToString(poRow.Item("Kaeufer_Nachname"))
                .Item("Erwerber_Strasse") = sConvertToString(poRow.Item("Kaeufer_Strasse"))
                .Item("Erwerber_PLZ") = sConvertToString(poRow.Item("Kaeufer_PLZ"))
                .Item("Erwerber_Ort") = sConvertToString(poRow.Item("Kaeufer_Ort"))
                .Item("Erwerber_Land") = sConvertToString(poRow.Item("Kaeufer_Land"))
                .Item("Erwerber_NWRPersonID") = sConvertToString(poRow.Item("Kaeufer_NWR_PersonenID"))
                .Item("Erwerber_NWRErlaubnisID") = sConvertToString(poRow.Item("Kaeufer_NWR_ErlaubnisID"))
                .Item("Erwerber_EWB") = sConvertToString(poRow.Item("Kaeufer_Waffenberechtigung"))
                .Item("Erwerber_EWB_Nummer") = sConvertToString(poRow.Item("Kaeufer_Berechtigungsnummer"))
                .Item("Erwerber_EWB_Ausstellungsbehoerde") = sConvertToString(poRow.Item("Kaeufer_Ausstellungsbehoerde"))
                ' hole Datumswert von
                strTemp = sConvertToString(poRow.Item("Kaeufer_Ausstellungsdatum"))
                ' Unlike the two dates above, this one is converted to `DateTime` before
                ' assignment. `IsDate` has already filtered out text that would make
                ' `Convert.ToDateTime` throw.
                If IsDate(strTemp) Then .Item("Erwerber_EWB_Ausstellungsdatum") = Convert.ToDateTime(strTemp)

                ' Waffenzusätze
                .Item("GeaendertAm") = Date.Today
                ' `Waffenzusaetze` is replaced, not appended to, with the text collected during
                ' this call. Clearing `_sBemerkung` right after keeps it from leaking into the
                ' next row's update.
                .Item("Waffenzusaetze") = _sBemerkung
                _sBemerkung = String.Empty

            End With

            ' Runs only after the weapon-book row is fully written. If it throws, the catch
            ' returns False even though `drWaffen` has already been changed in the table.
            UpdateAdressenFromWaffenbuch(poRow)

            ' Assigning to the function name sets the return value. Without it the function would
            ' return False by default.
            UpdateWaffenbuch = True

        Catch exError As Exception
            ' One message box appears per failing row, and the loop over import rows is not
            ' stopped here. Fields assigned before the exception stay changed in the table.
            MessageBox.Show("Fehler in frmSchnittstellenimport.UpdateWaffenbuch(): " & exError.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            UpdateWaffenbuch = False
        End Try
    End Function

#End Region

End Class
