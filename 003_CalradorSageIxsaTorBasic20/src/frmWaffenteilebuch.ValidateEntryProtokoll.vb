' Checks the tabbed entry form's input, builds a change log between two versions of a data row,
' and fills the Überlasser fields from an address picker. ValidateEntry tests required texts and
' the outgoing date against _dtEroeffnungsdatum, and steers the user to the tab holding the first
' bad field. CreateProtokoll walks the columns of _atbWTBuch.Table and appends a timestamped block
' of prior values to an existing log text, closed by _sProtokollSeparator. Eingangsadresse copies
' a chosen address into the Überlasser controls and may replace the permit id through a second
' picker. All three catch exceptions and show them in a message box instead of rethrowing.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Calrador.Common.Functions.cBasics

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, so only one message appears at a
    ''' time. Each failure selects the tab page that holds the control before focusing it, so the
    ''' user lands on the field to correct.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try

            ' Only an exactly empty text fails; a text made of spaces passes.
            If txtBezeichnung.Text = String.Empty Then
                MessageBox.Show("Register: 'Waffenteiledaten' - Bitte geben Sie eine Bezeichnung ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TabbedGroupWTBuch.SelectedTabPage = tabWaffenteiledaten
                txtBezeichnung.Focus()
                Return False
            End If

            If txtSeriennummer.Text = String.Empty Then
                MessageBox.Show("Register: 'Waffenteiledaten' - Bitte geben Sie eine Seriennummer ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TabbedGroupWTBuch.SelectedTabPage = tabWaffenteiledaten
                txtSeriennummer.Focus()
                Return False
            End If

            ' An empty or unparseable outgoing date skips this check, so an entry without
            ' Ausgangsdatum is valid. The comparison is strict, so a date equal to the opening
            ' date is accepted.
            If IsDate(dteAusgangsdatum.EditValue) Then
                If CDate(dteAusgangsdatum.EditValue) < _dtEroeffnungsdatum Then
                    MessageBox.Show("Register: 'Ausgangsdaten' - Das Ausgangsdatum darf nicht vor dem Eröffnungsdatum des Waffenteilebuchs liegen!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    TabbedGroupWTBuch.SelectedTabPage = tabAusgangsdaten
                    dteAusgangsdatum.Focus()
                    Return False
                End If
            End If

            Return True

        Catch ex As Exception
            ' Any exception is reported and treated as a failed validation.
            MessageBox.Show("Fehler in frmWaffenteilebuch.ValidateEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns psProtokoll with a new block appended for the fields that changed between poRowOld
    ''' and poRowNew. If nothing relevant changed, psProtokoll comes back as it was.
    ''' </summary>
    Private Function CreateProtokoll(ByVal psProtokoll As String, ByVal poRowOld As DataRow, ByVal poRowNew As DataRow, ByVal pdtTimestamp As DateTime) As String
        Dim sbProtokoll As New Text.StringBuilder
        Dim blnEmptyProtokoll As Boolean = True
        Dim sFeldbezeichnung As String

        Try

            ' The column index found here also reads poRowOld and poRowNew. Both rows must
            ' therefore share the column layout of _atbWTBuch.Table.
            For lngF As Integer = 0 To _atbWTBuch.Table.Columns.Count - 1

                Dim sColumn As String = _atbWTBuch.Table.Columns.Item(lngF).ColumnName
                sFeldbezeichnung = String.Empty

                ' Maps column names to display labels. Only the listed columns are audited. Any
                ' other column is skipped by Continue For, so a new column needs a Case here to
                ' appear in the log.
                Select Case sColumn
                    Case "Bezeichnung" : sFeldbezeichnung = "Bezeichnung"
                    Case "Seriennummer" : sFeldbezeichnung = "Seriennummer"
                    Case "Bemerkung" : sFeldbezeichnung = "Bemerkung"

                    Case "NWRWaffenteilID" : sFeldbezeichnung = "NWR Waffenteil-Id"
                    Case "NWRWesentlichesWaffenteil" : sFeldbezeichnung = "NWR Wesentliche sWaffenteil"
                    Case "NWRHerstellerbezeichnung" : sFeldbezeichnung = "NWR Herstellerbezeichnung"
                    Case "NWRHerstellerbezeichnungText" : sFeldbezeichnung = "NWR Herstellerbezeichnung Text"
                    Case "NWRModellbezeichnung" : sFeldbezeichnung = "NWR Modellbezeichnung"
                    Case "NWRKaliber1" : sFeldbezeichnung = "NWR Kaliber 1"
                    Case "NWRKaliber2" : sFeldbezeichnung = "NWR Kaliber 2"
                    Case "NWRKaliber3" : sFeldbezeichnung = "NWR Kaliber 3"
                    Case "NWRKaliber4" : sFeldbezeichnung = "NWR Kaliber 4"
                    Case "NWRwaffentechnischeAusfuehrung" : sFeldbezeichnung = "NWR Waffentechnische Ausführung"
                    Case "NWRwaffentypFeingliederung" : sFeldbezeichnung = "NWR Waffentyp Feingliederung"
                    Case "NWRwaffentypAnlage1" : sFeldbezeichnung = "NWR Waffentyp Anlage 1"
                    Case "NWRwaffentypkategorie" : sFeldbezeichnung = "NWR Waffenteilkategorie"

                    Case "Eingangsdatum" : sFeldbezeichnung = "Eingangsdatum"
                    Case "Eingangsbemerkung" : sFeldbezeichnung = "Eingangsbemerkung"
                    Case "Ausgangsdatum" : sFeldbezeichnung = "Ausgangsdatum"
                    Case "Ausgangsbemerkung" : sFeldbezeichnung = "Ausgangsbemerkung"

                    Case "Ueberlasser_Anrede" : sFeldbezeichnung = "Überlasser - Anrede"
                    Case "Ueberlasser_Firma" : sFeldbezeichnung = "Überlasser - Firma"
                    Case "Ueberlasser_Nachname" : sFeldbezeichnung = "Überlasser - Nachname"
                    Case "Ueberlasser_Vorname" : sFeldbezeichnung = "Überlasser - Vorname"
                    Case "Ueberlasser_Geburtsdatum" : sFeldbezeichnung = "Ueberlasser_Geburtsdatum"
                    Case "Ueberlasser_Geburtsort" : sFeldbezeichnung = "Überlasser - Geburtsort"
                    Case "Ueberlasser_Strasse" : sFeldbezeichnung = "Überlasser - Strasse"
                    Case "Ueberlasser_Postfach" : sFeldbezeichnung = "Überlasser - Postfach"
                    Case "Ueberlasser_PLZ" : sFeldbezeichnung = "Überlasser - PLZ"
                    Case "Ueberlasser_Ort" : sFeldbezeichnung = "Überlasser - Ort"
                    Case "Ueberlasser_Land" : sFeldbezeichnung = "Überlasser - Land"
                    Case "Ueberlasser_NWRPersonID" : sFeldbezeichnung = "Überlasser - NWR Person-Id"
                    Case "Ueberlasser_NWRErlaubnisID" : sFeldbezeichnung = "Überlasser - NWR Erlaubnis-Id"

                    Case "Erwerber_Anrede" : sFeldbezeichnung = "Erwerber - Anrede"
                    Case "Erwerber_Firma" : sFeldbezeichnung = "Erwerber - Firma"
                    Case "Erwerber_Nachname" : sFeldbezeichnung = "Erwerber - Nachname"
                    Case "Erwerber_Vorname" : sFeldbezeichnung = "Erwerber - Vorname"
                    Case "Erwerber_Geburtsdatum" : sFeldbezeichnung = "Erwerber - Geburtsdatum"
                    Case "Erwerber_Geburtsort" : sFeldbezeichnung = "Erwerber - Geburtsort"
                    Case "Erwerber_Strasse" : sFeldbezeichnung = "Erwerber - Strasse"
                    Case "Erwerber_Postfach" : sFeldbezeichnung = "Erwerber - Postfach"
                    Case "Erwerber_PLZ" : sFeldbezeichnung = "Erwerber - PLZ"
                    Case "Erwerber_Ort" : sFeldbezeichnung = "Erwerber - Ort"
                    Case "Erwerber_Land" : sFeldbezeichnung = "Erwerber - Land"

                    Case "Erwerber_EWB" : sFeldbezeichnung = "Erwerbsberechtigung"
                    Case "Erwerber_EWB_Nummer" : sFeldbezeichnung = "Berechtigungsnummer"
                    Case "Erwerber_EWB_GueltigVon" : sFeldbezeichnung = "Erwerbsberechtigung - Gültig von"
                    Case "Erwerber_EWB_GueltigBis" : sFeldbezeichnung = "Erwerbsberechtigung - Gültig bis"
                    Case "Erwerber_EWB_Ausstellungsbehoerde" : sFeldbezeichnung = "Erwerbsberechtigung - Ausstellungsbehörde"
                    Case "Erwerber_EWB_Ausstellungsdatum" : sFeldbezeichnung = "Erwerbsberechtigung - Ausstellungsdatum"
                    Case "Erwerber_EWB_LfdNr" : sFeldbezeichnung = "Erwerbsberechtigung - Laufende Nr."

                    Case "Erwerber_NWRPersonID" : sFeldbezeichnung = "Erwerber - NWR Person-Id"
                    Case "Erwerber_NWRErlaubnisID" : sFeldbezeichnung = "Erwerber - NWR Erlaubnis-Id"

                    Case Else : Continue For
                End Select

                ' Values are compared as strings. Only changes away from a non-empty old value are
                ' logged: old "" to new "X" writes nothing, while old "X" to new "" or "Y" writes
                ' "Änderung an: '<label>' - Vorheriger Wert: X".
                If sConvertToString(poRowNew.Item(lngF)) <> sConvertToString(poRowOld.Item(lngF)) Then
                    If sConvertToString(poRowOld.Item(lngF)) <> String.Empty Then
                        ' The flag writes the header with the timestamp in dd.MM.yyyy HH:mm:ss
                        ' format once, just before the first logged change. A row with no logged
                        ' change therefore adds no header.
                        If blnEmptyProtokoll Then blnEmptyProtokoll = False : sbProtokoll.AppendLine("Protokoll vom: " & pdtTimestamp.ToString("dd.MM.yyyy HH:mm:ss"))
                        sbProtokoll.AppendLine("Änderung an: '" & sFeldbezeichnung & "' - Vorheriger Wert: " & sConvertToString(poRowOld.Item(lngF)))
                    End If
                End If
            Next

            ' The separator closes the block only when at least one line was written, so unchanged
            ' rows leave no empty separator behind.
            If Not blnEmptyProtokoll Then
                sbProtokoll.AppendLine(_sProtokollSeparator)
            End If

        Catch ex As Exception
            ' After an error, the lines built so far are still appended on return, possibly
            ' without header completion or separator.
            MessageBox.Show("Fehler in frmWaffenteilebuch.CreateProtokoll(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The new block goes after the existing text, so the newest entries end up at the bottom
        ' of the log.
        Return psProtokoll & sbProtokoll.ToString
    End Function

    ''' <summary>
    ''' Opens the address picker and copies the chosen address into the Überlasser controls. It then
    ''' offers a permit picker when the address has permits.
    ''' </summary>
    Private Function Eingangsadresse() As Boolean
        Try
            Dim oAdressauswahl As New frmAdressauswahl()
            Dim oSelectedAddress As clsAdresse = oAdressauswahl.Adressauswahl()

            ' A cancelled dialog or a missing selection leaves every Überlasser control untouched.
            If oAdressauswahl.DialogResult = Windows.Forms.DialogResult.OK AndAlso oSelectedAddress IsNot Nothing Then
                cboUeberlasser_Anrede.Text = oSelectedAddress.Anrede
                txtUeberlasser_Firma.Text = oSelectedAddress.Firmenname
                txtUeberlasser_Vorname.Text = oSelectedAddress.Vorname
                txtUeberlasser_Nachname.Text = oSelectedAddress.Nachname
                txtUeberlasser_Strasse.Text = oSelectedAddress.Strasse
                txtUeberlasser_Postfach.Text = oSelectedAddress.Postfach
                txtUeberlasser_PLZ.Text = oSelectedAddress.PLZ
                txtUeberlasser_Ort.Text = oSelectedAddress.Ort
                txtUeberlasser_Land.Text = oSelectedAddress.Land

                If oSelectedAddress.NWRStaatCode <> String.Empty Then
                    ' The lookup is set by finding the row index of the code in the data source's
                    ' "StaatCode" column. An empty code clears the editor instead.
                    lueUeberlasser_NWRStaatCode.ItemIndex = lueUeberlasser_NWRStaatCode.Properties.GetDataSourceRowIndex("StaatCode", oSelectedAddress.NWRStaatCode)
                Else
                    lueUeberlasser_NWRStaatCode.EditValue = String.Empty
                End If

                ' Date.MinValue and Date.MaxValue act as "no birth date" markers. In that case the
                ' editor is cleared rather than showing an extreme date.
                If oSelectedAddress.Geburtsdatum <> Date.MinValue AndAlso oSelectedAddress.Geburtsdatum <> Date.MaxValue Then
                    dteUeberlasser_Geburtsdatum.EditValue = oSelectedAddress.Geburtsdatum
                Else
                    dteUeberlasser_Geburtsdatum.EditValue = Nothing
                End If

                txtUeberlasser_Geburtsort.Text = oSelectedAddress.Geburtsort
                txtUeberlasser_NWRPersonID.Text = oSelectedAddress.NWRPersonID
                ' The permit id is first taken from the address. It stays that way if no permit
                ' picker opens or the picker is not confirmed.
                txtUeberlasser_NWRErlaubnisID.Text = oSelectedAddress.NWRErlaubnisID

                ' When CheckBerechtigungen is true for the address id, a second picker lists that
                ' address's permits. Confirming it overwrites the permit id set just above.
                If clsFunctions.CheckBerechtigungen(oSelectedAddress.Id) Then
                    Dim oBerechtigungsauswahl As New frmBerechtigungsauswahl(oSelectedAddress.Id)
                    Dim oSelectedBerechtigung As clsBerechtigung = oBerechtigungsauswahl.Berechtigungsauswahl()

                    If oBerechtigungsauswahl.DialogResult = Windows.Forms.DialogResult.OK Then
                        txtUeberlasser_NWRErlaubnisID.Text = oSelectedBerechtigung.NWRErlaubnisId
                    End If
                End If

            End If

        Catch ex As Exception
            ' Errors from either picker or from filling the controls are only shown, not passed
            ' on.
            MessageBox.Show("Fehler in frmWaffenbuch.Eingangsadresse(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

End Class
