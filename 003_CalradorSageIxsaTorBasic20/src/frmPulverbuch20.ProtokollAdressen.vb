' Backs the powder-book entry form with input checks, a change log and address pickers.
' ValidateEntry checks the description, the code and the outgoing date against the book's opening
' date, and jumps to the tab of the failing field. CreateProtokoll walks the columns of the table
' in _atbPulverbuch, compares an old and a new row by position, and appends German log lines for
' changed fields to an existing log text. Eingangsadresse and Ausgangsadresse copy a picked
' address into the form's editors, and for the buyer also a picked permission. Pulverbuchabschluss
' asks for a target book and hands the source and target keys to Pulverbuchuebernahme.
Imports System.Text
Imports Calrador.Common.Functions.cBasics

Partial Friend Class frmPulverbuch20
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Deklarationen"

#End Region


#Region "Private Funktionen"

    ''' <summary>
    ''' Durchführung der Eingabeprüfung
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        ' Checks run in a fixed order and stop at the first failure, so the user sees one message
        ' at a time. Each failure switches to the tab holding the field and focuses it before
        ' returning False.
        Try
            ' Only an exactly empty text is rejected here; the comparison does not trim, so a
            ' value made only of spaces passes.
            If txtPulverbezeichnung.Text = String.Empty Then
                System.Windows.Forms.MessageBox.Show("Register: 'Pulverdaten' - Bitte geben Sie eine Pulverbezeichnung ein!", "Eingabeprüfung", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                TabbedGroupPulverbuch20.SelectedTabPage = tabPulverdaten
                txtPulverbezeichnung.Focus()
                Return False
            End If
            If txtPulvercode.Text = String.Empty Then
                System.Windows.Forms.MessageBox.Show("Register: 'Pulverdaten' - Bitte geben Sie einen Pulvercode ein!", "Eingabeprüfung", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                TabbedGroupPulverbuch20.SelectedTabPage = tabPulverdaten
                txtPulvercode.Focus()
                Return False
            End If
            ' The date rule applies only when the editor holds something IsDate accepts, so an
            ' empty outgoing date passes. The comparison is strict: a date equal to
            ' _dtEroeffnungsdatum is allowed, while one a day earlier is rejected.
            If IsDate(dteAusgangsdatum.EditValue) Then
                If CDate(dteAusgangsdatum.EditValue) < _dtEroeffnungsdatum Then
                    System.Windows.Forms.MessageBox.Show("Register: 'Ausgangsdaten' - Das Ausgangsdatum darf nicht vor dem Eröffnungsdatum des Pulverbuchs liegen!", "Eingabeprüfung", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    TabbedGroupPulverbuch20.SelectedTabPage = tabAusgangsdaten
                    dteAusgangsdatum.Focus()
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            ' An exception is reported and yields False, just like invalid input.
            MessageBox.Show("Fehler in frmPulverbuch20.ValidateEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Erstellt das Änderungs-Protokoll zu einem Pulverbucheintrag,
    ''' vergleicht die Spalten der Pulverbuch-Tabelle
    ''' </summary>
    Private Function CreateProtokoll(ByVal psProtokoll As String, _
                                     ByVal poRowOld As DataRow, _
                                     ByVal poRowNew As DataRow, _
                                     ByVal pdtTimestamp As DateTime) As String
        ' The builder collects only the lines from this call; the incoming psProtokoll is put in
        ' front of them unchanged at the end.
        Dim _strProtokoll As New StringBuilder
        ' Stays True until the first logged difference. That first difference writes the timestamp
        ' header once, and the flag later decides whether a separator is added.
        Dim _bFirstChange As Boolean = True
        Try

            ' Columns are iterated by index, and the same index is used on poRowOld and poRowNew.
            ' Both rows must therefore share the column order of _atbPulverbuch.Table.
            For i As Integer = 0 To _atbPulverbuch.Table.Columns.Count - 1
                Dim _spalte As String = _atbPulverbuch.Table.Columns.Item(i).ColumnName
                Dim _Feldbezeichnung As String = String.Empty

                ' Maps a column name to the label shown in the log. A column with no case keeps an
                ' empty label but is still compared below, which gives a line beginning with
                ' "Änderung an: ''".
                Select Case _spalte

                    Case "Pulverbezeichnung" : _Feldbezeichnung = "Pulverbezeichnung"
                    Case "Pulvertyp" : _Feldbezeichnung = "Pulvertyp"
                    Case "Pulverform" : _Feldbezeichnung = "Pulverform"
                    Case "Pulvercode" : _Feldbezeichnung = "Pulvercode"
                    Case "Herstellungsjahr" : _Feldbezeichnung = "Herstellungsjahr"
                    Case "Gewicht" : _Feldbezeichnung = "Gewicht"

                    Case "Eingangsdatum"
                        _Feldbezeichnung = "Eingangsdatum"

                    Case "Ausgangsdatum"
                        _Feldbezeichnung = "Ausgangsdatum"

                    Case "Ueberlasser_Anrede"
                        _Feldbezeichnung = "Überlasser - Anrede"

                    Case "Ueberlasser_Firma"
                        _Feldbezeichnung = "Überlasser - Firma"

                    Case "Ueberlasser_Vorname"
                        _Feldbezeichnung = "Überlasser - Vorname"

                    Case "Ueberlasser_Nachname"
                        _Feldbezeichnung = "Überlasser - Nachname"

                    Case "Ueberlasser_Geburtsdatum"
                        _Feldbezeichnung = "Überlasser - Geburtsdatum"

                    Case "Ueberlasser_Geburtsort"
                        _Feldbezeichnung = "Überlasser - Geburtsort"

                    Case "Ueberlasser_Strasse"
                        _Feldbezeichnung = "Überlasser - Straße"

                    Case "Ueberlasser_PLZ"
                        _Feldbezeichnung = "Überlasser - PLZ"

                    Case "Ueberlasser_Ort"
                        _Feldbezeichnung = "Überlasser - Ort"

                    Case "Ueberlasser_Land"
                        _Feldbezeichnung = "Überlasser - Land"

                    Case "Erwerber_Anrede"
                        _Feldbezeichnung = "Erwerber - Anrede"

                    Case "Erwerber_Firma"
                        _Feldbezeichnung = "Erwerber - Firma"

                    Case "Erwerber_Vorname"
                        _Feldbezeichnung = "Erwerber - Vorname"

                    Case "Erwerber_Nachname"
                        _Feldbezeichnung = "Erwerber - Nachname"

                    Case "Erwerber_Geburtsdatum"
                        _Feldbezeichnung = "Erwerber - Geburtsdatum"

                    Case "Erwerber_Geburtsort"
                        _Feldbezeichnung = "Erwerber - Geburtsort"

                    Case "Erwerber_Strasse"
                        _Feldbezeichnung = "Erwerber - Straße"

                    Case "Erwerber_PLZ"
                        _Feldbezeichnung = "Erwerber - PLZ"

                    Case "Erwerber_Ort"
                        _Feldbezeichnung = "Erwerber - Ort"

                    Case "Erwerber_Land"
                        _Feldbezeichnung = "Erwerber - Land"

                    ' The permission columns get labels without the "Erwerber" prefix, so they
                    ' read as their own group in the log.
                    Case "Erwerber_EWB"
                        _Feldbezeichnung = "Erwerbsberechtigung"

                    Case "Erwerber_EWB_Nummer"
                        _Feldbezeichnung = "Berechtigungsnummer"

                    Case "Erwerber_EWB_GueltigVon"
                        _Feldbezeichnung = "Erwerbsberechtigung - gültig von"

                    Case "Erwerber_EWB_GueltigBis"
                        _Feldbezeichnung = "Erwerbsberechtigung - gültig bis"

                    Case "Erwerber_EWB_Ausstellungsbehoerde"
                        _Feldbezeichnung = "Erwerbsberechtigung - Ausstellungsbehörde"

                    Case "Erwerber_EWB_Ausstellungsdatum"
                        _Feldbezeichnung = "Erwerbsberechtigung - Ausstellungsdatum"

                    Case "Erwerber_EWB_LfdNr"
                        _Feldbezeichnung = "Erwerbsberechtigung - Laufende Nr."

                End Select

                'Aktuellen Wert mit dem Ursprungswert vergleichen
                If sConvertToString(poRowNew.Item(i)) <> sConvertToString(poRowOld.Item(i)) AndAlso _
                  sConvertToString(poRowOld.Item(i)) <> String.Empty Then
                    'Kopfdaten der Änderungen speichern
                    If _bFirstChange Then
                        ' A change is logged only when the string forms differ and the old value
                        ' is not empty, so filling a previously blank field is not recorded.
                        ' Example: old Gewicht "5" and new "7" append "Änderung an: 'Gewicht' -
                        ' Vorheriger Wert: 5"; old "" and new "7" append nothing. Clearing the
                        ' flag here keeps the header to one per call.
                        _bFirstChange = False
                        ' The header uses the caller's timestamp as day.month.year with 24-hour
                        ' time and seconds, so every line of this call shares one time.
                        _strProtokoll.AppendLine("Protokoll vom: " & pdtTimestamp.ToString("dd.MM.yyyy HH:mm:ss"))
                    End If

                    'Änderung protokollieren
                    _strProtokoll.AppendLine("Änderung an: '" & _Feldbezeichnung & "'" _
                                                  & " - " _
                                                  & "Vorheriger Wert: " & sConvertToString(poRowOld.Item(i)))
                End If

            Next

            ' The separator closes a block only if at least one change was logged. With no
            ' differences the builder stays empty and psProtokoll is returned as it came in.
            If Not _bFirstChange Then
                _strProtokoll.AppendLine(_sProtokollSeparator)
            End If

        Catch ex As Exception
            ' After an error the lines built so far are still returned, because the Return comes
            ' after the Try block.
            MessageBox.Show("Fehler in frmPulverbuch20.CreateProtokoll(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return psProtokoll & _strProtokoll.ToString

    End Function

#End Region

#Region "Public Funktionen"

    ''' <summary>
    ''' The picker form's DialogResult is read after Adressauswahl returns. Only OK together with a
    ''' non-null address overwrites the transferor fields, so cancelling leaves the earlier entries
    ''' in place.
    ''' </summary>
    Private Function Eingangsadresse() As Boolean
        Try
            Dim _frmAdressauswahl As New frmAdressauswahl()
            Dim _objAdresse As clsAdresse = _frmAdressauswahl.Adressauswahl()

            If _frmAdressauswahl.DialogResult = Windows.Forms.DialogResult.OK Then
                If _objAdresse IsNot Nothing Then
                    cboUeberlasser_Anrede.Text = _objAdresse.Anrede
                    txtUeberlasser_Firma.Text = _objAdresse.Firmenname
                    txtUeberlasser_Vorname.Text = _objAdresse.Vorname
                    txtUeberlasser_Nachname.Text = _objAdresse.Nachname
                    txtUeberlasser_Strasse.Text = _objAdresse.Strasse
                    txtUeberlasser_PLZ.Text = _objAdresse.PLZ
                    txtUeberlasser_Ort.Text = _objAdresse.Ort
                    txtUeberlasser_Land.Text = _objAdresse.Land
                    ' Date.MinValue and Date.MaxValue are treated as "no date" and clear the
                    ' editor instead of showing a boundary date.
                    If _objAdresse.Geburtsdatum <> Date.MinValue AndAlso _objAdresse.Geburtsdatum <> Date.MaxValue Then
                        dteUeberlasser_Geburtsdatum.EditValue = _objAdresse.Geburtsdatum
                    Else
                        dteUeberlasser_Geburtsdatum.EditValue = Nothing
                    End If
                    txtUeberlasser_Geburtsort.Text = _objAdresse.Geburtsort
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.Eingangsadresse(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Works like Eingangsadresse but fills the buyer fields, then may pick a permission for the
    ''' same address Id.
    ''' </summary>
    Private Function Ausgangsadresse() As Boolean
        Try
            Dim _frmAdressauswahl As New frmAdressauswahl()
            Dim _objAdresse As clsAdresse = _frmAdressauswahl.Adressauswahl()

            If _frmAdressauswahl.DialogResult = Windows.Forms.DialogResult.OK Then
                If _objAdresse IsNot Nothing Then
                    cboErwerber_Anrede.Text = _objAdresse.Anrede
                    txtErwerber_Firma.Text = _objAdresse.Firmenname
                    txtErwerber_Vorname.Text = _objAdresse.Vorname
                    txtErwerber_Nachname.Text = _objAdresse.Nachname
                    txtErwerber_Strasse.Text = _objAdresse.Strasse
                    txtErwerber_PLZ.Text = _objAdresse.PLZ
                    txtErwerber_Ort.Text = _objAdresse.Ort
                    txtErwerber_Land.Text = _objAdresse.Land
                    If _objAdresse.Geburtsdatum <> Date.MinValue AndAlso _objAdresse.Geburtsdatum <> Date.MaxValue Then
                        dteErwerber_Geburtsdatum.EditValue = _objAdresse.Geburtsdatum
                    Else
                        dteErwerber_Geburtsdatum.EditValue = Nothing
                    End If
                    txtErwerber_Geburtsort.Text = _objAdresse.Geburtsort

                    'Gültige Berechtigung vorhanden?
                    If clsFunctions.CheckBerechtigungen(_objAdresse.Id) Then
                        ' The permission picker opens only when CheckBerechtigungen returns True
                        ' for the address Id. Otherwise the permission fields keep what they held,
                        ' even though the address was replaced.
                        Dim _frmBerechtigungsauswahl As New frmBerechtigungsauswahl(_objAdresse.Id)
                        Dim _objBerechtigung As clsBerechtigung = _frmBerechtigungsauswahl.Berechtigungsauswahl()

                        ' Cancelling the permission dialog keeps the new address but leaves the
                        ' permission fields unchanged.
                        If _frmBerechtigungsauswahl.DialogResult = Windows.Forms.DialogResult.OK Then
                            txtErwerber_EWB.Text = _objBerechtigung.EWB
                            txtErwerber_EWB_Nummer.Text = _objBerechtigung.EWBNummer
                            txtErwerber_EWB_Ausstellungsbehoerde.Text = _objBerechtigung.Ausstellungsbehoerde
                            ' The three permission dates follow the same MinValue/MaxValue rule as
                            ' the birth date, so unset dates clear their editors.
                            If _objBerechtigung.Ausstellungsdatum <> Date.MinValue AndAlso _objBerechtigung.Ausstellungsdatum <> Date.MaxValue Then
                                dteErwerber_EWB_Ausstellungsdatum.EditValue = _objBerechtigung.Ausstellungsdatum
                            Else
                                dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
                            End If
                            If _objBerechtigung.GueltigVon <> Date.MinValue AndAlso _objBerechtigung.GueltigVon <> Date.MaxValue Then
                                dteErwerber_EWB_GueltigVon.EditValue = _objBerechtigung.GueltigVon
                            Else
                                dteErwerber_EWB_GueltigVon.EditValue = Nothing
                            End If
                            If _objBerechtigung.GueltigBis <> Date.MinValue AndAlso _objBerechtigung.GueltigBis <> Date.MaxValue Then
                                dteErwerber_EWB_GueltigBis.EditValue = _objBerechtigung.GueltigBis
                            Else
                                dteErwerber_EWB_GueltigBis.EditValue = Nothing
                            End If
                        End If

                    End If

                End If
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.Ausgangsadresse(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Private Function Pulverbuchabschluss() As Boolean
        Try
            ' The book selected in lueBuch is the source of the transfer; its EditValue is turned
            ' into a string key.
            Dim _sVon As String = sConvertToString(lueBuch.EditValue)
            Dim _sNach As String = String.Empty

            'Quell- und Zielbuch ermitteln
            Dim _frmPulverbuchabschluss As New frmPulverbuchabschluss20()

            ' The dialog's Pulverbuchabschluss receives the source key and returns the chosen
            ' target key. Its DialogResult is checked afterwards, so a cancelled dialog does
            ' nothing here.
            _sNach = _frmPulverbuchabschluss.Pulverbuchabschluss(_sVon)

            If _frmPulverbuchabschluss.DialogResult = Windows.Forms.DialogResult.OK Then

                ' An OK result with an empty target counts as an invalid choice and is warned
                ' about, rather than passed on to Pulverbuchuebernahme.
                If _sNach <> String.Empty Then

                    'Pulverbuchübernahme durchführen
                    If Pulverbuchuebernahme(_sVon, _sNach) Then
                        ' On success this form is closed; if Pulverbuchuebernahme returns False,
                        ' an error is shown and the form stays open.
                        MessageBox.Show("Pulverbuch '" & _sVon & "' wurde erfolgreich in Pulverbuch '" & _sNach & "' übernommen!", "Übernahme erfolgreich durchgeführt!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    Else
                        MessageBox.Show("Fehler bei der Übernahme des Pulverbuchs!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    MessageBox.Show("Kein gültiges Pulverbuch zur Übernahme ausgewählt!", "Ungültige Auswahl/Eingabe!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If


            End If

        Catch ex As Exception
            ' Errors thrown by the dialog or by Pulverbuchuebernahme are caught here and reported,
            ' and the form stays open.
            MessageBox.Show("Fehler in frmPulverbuch20.Pulverbuchabschluss(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

#End Region


End Class
