' Holds three routines of the weapons-book form: checking an entry before it is saved, building
' the change log for an edited entry, and closing one weapons book by carrying it over into
' another. ValidateEntry checks fields one at a time and stops at the first failure, showing the
' user the tab and control to fix. CreateProtokoll compares an old and a new row column by column
' and appends German change lines to an existing log text. Waffenbuchabschluss asks a closing
' dialog for the target book and then runs the carry-over.
Imports Calrador.Common.Functions.cBasics
Imports Calrador.Sage.IxsaTor.Basic20.Classes.clsTableAdapterBuilder

Partial Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region " private classes/objects/members "

    ' datasources for the current form

#End Region


#Region " Klasse = Functions and routines "

#Region "# Buchabhängig Übernahme und Kopie"

#Region "# Funktionen"

#Region "  ********* Routinen "
    ''' <summary>
    ''' Returns True only when all checks pass. On the first failing check it shows a message,
    ''' switches to that field's tab, focuses the control and returns False. An exception also gives
    ''' False, so a failed validation never lets the save go ahead.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try
            ' general validation of the current entry itself before save
            ' situation 1: no waffenbezeichnung?
            If txtWaffenbezeichnung.Text = String.Empty Then
                MessageBox.Show("Register: 'Waffendaten' - Bitte geben Sie eine Waffenbezeichnung ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' switch to the regarding tab
                TabbedGroupWaffenbuch.SelectedTabPage = tabWaffendaten

                ' setting the focus to the regarding input control
                txtWaffenbezeichnung.Focus()

                ' The condition just tested was true, so this expression is always False here.
                Return Not (txtWaffenbezeichnung.Text = String.Empty)
            End If
            ' situation 2: no waffennummer?
            If txtWaffennummer.Text = String.Empty Then
                MessageBox.Show("Register: 'Waffendaten' - Bitte geben Sie eine Waffennummer ein!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' switch to the regarding tab
                TabbedGroupWaffenbuch.SelectedTabPage = tabWaffendaten

                ' setting the focus to the regarding input control
                txtWaffennummer.Focus()

                Return Not (txtWaffennummer.Text = String.Empty)
            End If
            ' situation 4: ausgangsdatum < waffenbuch eröffnungsdatum?
            If IsDate(dteAusgangsdatum.EditValue) AndAlso CDate(dteAusgangsdatum.EditValue) < _dtEroeffnungsdatum Then
                MessageBox.Show("Register: 'Ausgangsdaten' - Das Ausgangsdatum darf nicht vor dem Eröffnungsdatum des Waffenbuchs liegen!", "Eingabeprüfung", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' switch to the regarding tab
                TabbedGroupWaffenbuch.SelectedTabPage = tabAusgangsdaten

                ' setting the focus to the regarding input control
                dteAusgangsdatum.Focus()

                ' Like the earlier returns, this is False because the condition above held.
                Return Not (CDate(dteAusgangsdatum.EditValue) < _dtEroeffnungsdatum)
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.ValidateEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns psProtokoll with this edit's lines appended, or psProtokoll unchanged when nothing
    ''' qualifies. Both rows are read by the column index of _atbWaffenbuch.Table, so they must
    ''' share that table's column order.
    ''' </summary>
    Private Function CreateProtokoll(ByVal psProtokoll As String, ByVal poRowOld As DataRow, ByVal poRowNew As DataRow, ByVal pdtTimestamp As Date) As String
        Dim oSB As New System.Text.StringBuilder
        Dim bIsFirst As Boolean = True

        Try
            ' Columns with no display label go to Case Else and are skipped. Only the fields
            ' listed below are logged, under their readable German label.
            For iCount As Integer = 0 To _atbWaffenbuch.Table.Columns.Count - 1
                ' get db column name
                Dim sDBColName As String = _atbWaffenbuch.Table.Columns(iCount).ColumnName
                Dim sNewColName As String = String.Empty
                Select Case sDBColName
                    Case "Waffenbezeichnung" : sNewColName = "Waffenbezeichnung"
                    Case "Waffennummer" : sNewColName = "Waffennummer"
                    Case "Waffenart" : sNewColName = "Waffenart"
                    Case "Waffenhersteller" : sNewColName = "Hersteller"
                    Case "Waffenfabrikat" : sNewColName = "Fabrikat"
                    Case "Waffenkaliber" : sNewColName = "Kaliber"
                    Case "Eingangsdatum" : sNewColName = "Eingangsdatum"
                    Case "Ausgangsdatum" : sNewColName = "Ausgangsdatum"
                    Case "Ueberlasser_Anrede" : sNewColName = "Überlasser - Anrede"
                    Case "Ueberlasser_Firma" : sNewColName = "Überlasser - Firma"
                    Case "Ueberlasser_Vorname" : sNewColName = "Überlasser - Vorname"
                    Case "Ueberlasser_Nachname" : sNewColName = "Überlasser - Nachname"
                    Case "Ueberlasser_Geburtsdatum" : sNewColName = "Überlasser - Geburtsdatum"
                    Case "Ueberlasser_Geburtsort" : sNewColName = "Überlasser - Geburtsort"
                    Case "Ueberlasser_Postfach" : sNewColName = "Überlasser - Postfach"
                    Case "Ueberlasser_Strasse" : sNewColName = "Überlasser - Straße"
                    Case "Ueberlasser_PLZ" : sNewColName = "Überlasser - PLZ"
                    Case "Ueberlasser_Ort" : sNewColName = "Überlasser - Ort"
                    Case "Ueberlasser_Land" : sNewColName = "Überlasser - Land"

                    Case "Erwerber_Anrede" : sNewColName = "Erwerber - Anrede"
                    Case "Erwerber_Firma" : sNewColName = "Erwerber - Firma"
                    Case "Erwerber_Vorname" : sNewColName = "Erwerber - Vorname"
                    Case "Erwerber_Nachname" : sNewColName = "Erwerber - Nachname"
                    Case "Erwerber_Geburtsdatum" : sNewColName = "Erwerber - Geburtsdatum"
                    Case "Erwerber_Geburtsort" : sNewColName = "Erwerber - Geburtsort"
                    Case "Erwerber_Postfach" : sNewColName = "Erwerber - Postfach"
                    Case "Erwerber_Strasse" : sNewColName = "Erwerber - Straße"
                    Case "Erwerber_PLZ" : sNewColName = "Erwerber - PLZ"
                    Case "Erwerber_Ort" : sNewColName = "Erwerber - Ort"
                    Case "Erwerber_Land" : sNewColName = "Erwerber - Land"
                    Case "Erwerber_EWB" : sNewColName = "Erwerbsberechtigung"
                    Case "Erwerber_EWB_Nummer" : sNewColName = "Berechtigungsnummer"
                    Case "Erwerber_EWB_GueltigVon" : sNewColName = "Erwerbsberechtigung - gültig von"
                    Case "Erwerber_EWB_GueltigBis" : sNewColName = "Erwerbsberechtigung - gültig bis"
                    Case "Erwerber_EWB_Ausstellungsbehoerde" : sNewColName = "Erwerbsberechtigung - Ausstellungsbehörde"
                    Case "Erwerber_EWB_Ausstellungsdatum" : sNewColName = "Erwerbsberechtigung - Ausstellungsdatum"
                    Case "Erwerber_EWB_LfdNr" : sNewColName = "Erwerbsberechtigung - Laufende Nr."

                    Case "Beschossen" : sNewColName = "Beschossen"
                    Case "Beschussamt" : sNewColName = "Beschussamt"
                    Case "Beschussdatum" : sNewColName = "Beschussdatum"
                    Case "Kategorie" : sNewColName = "Kategorie"

                    Case Else : Continue For
                End Select

                ' A line is written only when the value changed and the old value was not empty,
                ' so filling a blank field for the first time leaves no entry. Example: a
                ' Waffenkaliber of "9mm" changed to ".45" adds "Änderung an: 'Kaliber' -
                ' Vorheriger Wert: 9mm".
                If Not sConvertToString(poRowNew(iCount)) = sConvertToString(poRowOld(iCount)) AndAlso Not sConvertToString(poRowOld(iCount)) = String.Empty Then
                    ' has the value changed?
                    If bIsFirst Then
                        bIsFirst = False
                        oSB.AppendLine("Protokoll vom: " & pdtTimestamp.ToString("dd.MM.yyyy HH:mm:ss"))
                    End If
                    oSB.AppendLine("Änderung an: '" & sNewColName & "' - Vorheriger Wert: " & sConvertToString(poRowOld(iCount)))
                End If
            Next
            ' The separator closes the block only when at least one change line was written,
            ' keeping successive blocks apart in the accumulated log.
            If Not bIsFirst Then
                oSB.AppendLine(_sProtokollSeparator)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.CreateProtokoll(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' After an exception, any lines built before the failure are still appended, because the
        ' return follows the Try block.
        Return psProtokoll & oSB.ToString
    End Function

    ''' <summary>
    ''' Returns True only after a successful carry-over, in which case the form is also closed.
    ''' Cancelling the dialog, choosing no target, a failed carry-over or an exception all return
    ''' False.
    ''' </summary>
    Private Function Waffenbuchabschluss() As Boolean
        Try
            ' The currently selected book in lueBuch is the source of the carry-over.
            Dim sVonWaffenbuch As String = sConvertToString(lueBuch.EditValue)
            Dim sZuWaffenbuch As String = String.Empty
            ' get target waffenbuch/mode
            Using oFrmAbschluss As New frmWaffenbuchabschluss()

                ' The dialog's DialogResult is checked after this call, so an empty or unused
                ' return value is ignored unless the user confirmed with OK.
                sZuWaffenbuch = oFrmAbschluss.Waffenbuchabschluss(sVonWaffenbuch)

                If oFrmAbschluss.DialogResult = DialogResult.OK Then
                    ' check if a valid buch is choosen
                    If Not sZuWaffenbuch = String.Empty Then
                        If Waffenbuchuebernahme(sVonWaffenbuch, sZuWaffenbuch) Then
                            MessageBox.Show("Waffenbuch '" & sVonWaffenbuch & "' wurde erfolgreich in Waffenbuch '" & sZuWaffenbuch & "' übernommen!", "Übernahme erfolgreich durchgeführt!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' The form is closed before returning, because the selected book has
                            ' now been carried into another one.
                            Me.Close()
                            Return True
                        Else
                            MessageBox.Show("Fehler bei der Übernahme des Waffenbuchs!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        MessageBox.Show("Kein gültiges Waffenbuch zur Übernahme ausgewählt!", "Ungültige Auswahl/Eingabe!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Waffenbuchabschluss(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return False
    End Function

#End Region
#End Region

#End Region

#End Region

End Class
