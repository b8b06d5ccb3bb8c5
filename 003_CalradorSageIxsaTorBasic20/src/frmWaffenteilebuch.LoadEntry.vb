' Fills the Waffenteilebuch edit form from the row currently focused in GridViewWTBuch. LoadEntry
' reads each column of that DataRow, through sConvertToString or IsDate, and writes it into the
' matching text, date, check or lookup control. It then narrows GridViewWaffenteile to rows whose
' LfdNr equals the entry's Id. It also sets state shared across the partial class: _oRow keeps the
' loaded row, _bNew is cleared, and _bNWRNeu records whether all three weapon-type codes were
' empty. Lookups are positioned by searching their data source for the stored code, so those data
' sources must already hold the matching rows when this runs.
Imports Calrador.Common.Functions.cBasics

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Vars"

#End Region

#Region "Controls"

#End Region

#Region "Private Functions"

    ''' <summary>
    ''' Returns True only when a data row was focused and every assignment succeeded. It returns
    ''' False after an error, and also when the focused handle is not a data row, because a VB
    ''' Function that falls off its end yields its default value.
    ''' </summary>
    Private Function LoadEntry() As Boolean
        Try
            ' Group rows and the new-item row report False here, so in that case no control or
            ' field is touched and the form keeps its previous contents.
            If (GridViewWTBuch.IsDataRow(GridViewWTBuch.FocusedRowHandle)) Then

                ' From here on the form edits an existing grid row rather than a new entry.
                _bNew = False

                ' The row reference is kept in the field so that code outside this method can
                ' reach the same DataRow after LoadEntry returns.
                _oRow = _
                    GridViewWTBuch.GetDataRow(GridViewWTBuch.FocusedRowHandle)

                ' All three weapon-type codes must be empty for _bNWRNeu to become True. A single
                ' non-empty code takes the Else branch.
                If (sConvertToString(_oRow.Item("NWRwaffentypFeingliederungCode")) _
                        = String.Empty AndAlso sConvertToString(_oRow.Item("NWRwaffentypAnlage1Code")) _
                        = String.Empty AndAlso sConvertToString(_oRow.Item("NWRwaffentypkategorieCode")) = String.Empty) Then
                    _bNWRNeu = True
                Else
                    _bNWRNeu = False
                    ' These three calls run before the type lookups further down are positioned by
                    ' row index. Anything they do to those lookups therefore happens first. They
                    ' run only when at least one type code is present.
                    GetDataNWRWaffenkategorie("")
                    GetDataNWRWaffentypAnlage1("")
                    GetDataNWRWaffentypFeingliederung("")
                End If

                ' Every plain text field below goes through sConvertToString, and its result is
                ' assigned directly, so a column that yields an empty string simply blanks the
                ' control.
                txtId.EditValue = sConvertToString(_oRow.Item("Id"))
                txtBezeichnung.Text = sConvertToString(_oRow.Item("Bezeichnung"))
                txtSeriennummer.Text = sConvertToString(_oRow.Item("Seriennummer"))

                txtNWRWaffenteilID.Text = sConvertToString(_oRow.Item("NWRWaffenteilID"))
                txtNWRHerstellerbezeichnungText.Text =
                    sConvertToString(_oRow.Item("NWRHerstellerbezeichnungText"))
                txtNWRModellbezeichnung.Text = sConvertToString(_oRow.Item("NWRModellbezeichnung"))

                ' Each code lookup follows the same pattern. A non-empty code is searched in the
                ' lookup's data source column xw_Code, and the found row position becomes
                ' ItemIndex. GetDataSourceRowIndex gives -1 when no row matches, which leaves the
                ' lookup with no selection. An empty code clears EditValue instead of searching.
                If (sConvertToString(_oRow.Item("NWRWesentlichesWaffenteilCode")) <> String.Empty) Then
                    lueNWRWesentlichesWaffenteil.ItemIndex =
                        lueNWRWesentlichesWaffenteil.Properties.GetDataSourceRowIndex("xw_Code",
                                                                                      sConvertToString(
                                                                                          _oRow.Item(
                                                                                              "NWRWesentlichesWaffenteilCode")))
                Else
                    ' The empty string is assigned as the edit value rather than Nothing, so the
                    ' lookup shows no selection.
                    lueNWRWesentlichesWaffenteil.EditValue = String.Empty
                End If

                If (sConvertToString(_oRow.Item("NWRHerstellerbezeichnungCode")) <> String.Empty) Then
                    lueNWRHerstellerbezeichnung.ItemIndex =
                        lueNWRHerstellerbezeichnung.Properties.GetDataSourceRowIndex("xw_Code",
                                                                                     sConvertToString(
                                                                                         _oRow.Item(
                                                                                             "NWRHerstellerbezeichnungCode")))
                Else
                    lueNWRHerstellerbezeichnung.EditValue = String.Empty
                End If

                ' The four calibre lookups are filled independently. A row with only
                ' NWRKaliber1Code set selects the first lookup and clears the other three.
                If (sConvertToString(_oRow.Item("NWRKaliber1Code")) <> String.Empty) Then
                    lueNWRKaliber1.ItemIndex =
                        lueNWRKaliber1.Properties.GetDataSourceRowIndex("xw_Code",
                                                                        sConvertToString(
                                                                            _oRow.Item("NWRKaliber1Code")))
                Else
                    lueNWRKaliber1.EditValue = String.Empty
                End If

                If (sConvertToString(_oRow.Item("NWRKaliber2Code")) <> String.Empty) Then
                    lueNWRKaliber2.ItemIndex =
                        lueNWRKaliber2.Properties.GetDataSourceRowIndex("xw_Code",
                                                                        sConvertToString(
                                                                            _oRow.Item("NWRKaliber2Code")))
                Else
                    lueNWRKaliber2.EditValue = String.Empty
                End If

                If (sConvertToString(_oRow.Item("NWRKaliber3Code")) <> String.Empty) Then
                    lueNWRKaliber3.ItemIndex =
                        lueNWRKaliber3.Properties.GetDataSourceRowIndex("xw_Code",
                                                                        sConvertToString(
                                                                            _oRow.Item("NWRKaliber3Code")))
                Else
                    lueNWRKaliber3.EditValue = String.Empty
                End If

                If (sConvertToString(_oRow.Item("NWRKaliber4Code")) <> String.Empty) Then
                    lueNWRKaliber4.ItemIndex =
                        lueNWRKaliber4.Properties.GetDataSourceRowIndex("xw_Code",
                                                                        sConvertToString(
                                                                            _oRow.Item("NWRKaliber4Code")))
                Else
                    lueNWRKaliber4.EditValue = String.Empty
                End If

                ' The same search-by-xw_Code pattern is used for the technical design lookup and
                ' for the three weapon-type lookups that follow.
                If (sConvertToString(_oRow.Item("NWRwaffentechnischeAusfuehrungCode")) <>
                    String.Empty) Then
                    lueNWRwaffentechnischeAusfuehrung.ItemIndex =
                        lueNWRwaffentechnischeAusfuehrung.Properties.GetDataSourceRowIndex("xw_Code",
                                                                                           sConvertToString(
                                                                                               _oRow.Item(
                                                                                                   "NWRwaffentechnischeAusfuehrungCode")))
                Else
                    lueNWRwaffentechnischeAusfuehrung.EditValue = String.Empty
                End If

                ' This lookup and the next two use the same three columns that decided _bNWRNeu
                ' above. When _bNWRNeu is True, all three take their Else branches and are
                ' cleared.
                If (sConvertToString(_oRow.Item("NWRwaffentypFeingliederungCode")) <> String.Empty) Then
                    lueNWRwaffentypFeingliederung.ItemIndex =
                        lueNWRwaffentypFeingliederung.Properties.GetDataSourceRowIndex("xw_Code",
                                                                                       sConvertToString(
                                                                                           _oRow.Item(
                                                                                               "NWRwaffentypFeingliederungCode")))
                Else
                    lueNWRwaffentypFeingliederung.EditValue = String.Empty
                End If

                If (sConvertToString(_oRow.Item("NWRwaffentypAnlage1Code")) <> String.Empty) Then
                    lueNWRwaffentypAnlage1.ItemIndex =
                        lueNWRwaffentypAnlage1.Properties.GetDataSourceRowIndex("xw_Code",
                                                                                sConvertToString(
                                                                                    _oRow.Item(
                                                                                        "NWRwaffentypAnlage1Code")))
                Else
                    lueNWRwaffentypAnlage1.EditValue = String.Empty
                End If

                If (sConvertToString(_oRow.Item("NWRwaffentypkategorieCode")) <> String.Empty) Then
                    lueNWRwaffentypkategorie.ItemIndex =
                        lueNWRwaffentypkategorie.Properties.GetDataSourceRowIndex("xw_Code",
                                                                                  sConvertToString(_oRow.Item(
                                                                                      "NWRwaffentypkategorieCode")))
                Else
                    lueNWRwaffentypkategorie.EditValue = String.Empty
                End If

                txtBemerkung.Text = sConvertToString(_oRow.Item("Bemerkung"))
                txtMeldebehoerde.Text = sConvertToString(_oRow.Item("Meldebehoerde"))

                ' Creation and change timestamps are turned into text with
                ' day.month.four-digit-year and 24-hour time with seconds, so the editor receives
                ' a string. The other date fields below receive the raw column value instead.
                If (IsDate(_oRow.Item("ErstelltAm"))) Then
                    dteErstelltAm.EditValue = CDate(_oRow.Item("ErstelltAm")) _
                        .ToString("dd.MM.yyyy HH:mm:ss")
                Else
                    ' IsDate returns False for DBNull and for values that cannot be read as a
                    ' date. In either case the editor is emptied rather than left showing the
                    ' previous entry's date.
                    dteErstelltAm.EditValue = Nothing
                End If

                If (IsDate(_oRow.Item("GeaendertAm"))) Then
                    dteGeaendertAm.EditValue = CDate(_oRow.Item("GeaendertAm")) _
                        .ToString("dd.MM.yyyy HH:mm:ss")
                Else
                    dteGeaendertAm.EditValue = Nothing
                End If

                txtNWRImportJahr.Text = sConvertToString(_oRow.Item("NWRImportJahr"))
                txtNWRHstJahr.Text = sConvertToString(_oRow.Item("NWRHerstellungsJahr"))

                ' The receipt date is passed through unchanged once IsDate accepts it, so the
                ' editor gets the column's own value with its time part.
                If (IsDate(_oRow.Item("Eingangsdatum"))) Then
                    dteEingangsdatum.EditValue = _oRow.Item("Eingangsdatum")
                Else
                    dteEingangsdatum.EditValue = Nothing
                End If

                txtEingangsbemerkung.Text = sConvertToString(_oRow.Item("Eingangsbemerkung"))

                ' The salutation combo is set through Text, so a stored value that is not among
                ' its items still appears as typed text.
                cboUeberlasser_Anrede.Text = sConvertToString(_oRow.Item("Ueberlasser_Anrede"))
                txtUeberlasser_Firma.Text = sConvertToString(_oRow.Item("Ueberlasser_Firma"))
                txtUeberlasser_Vorname.Text = sConvertToString(_oRow.Item("Ueberlasser_Vorname"))
                txtUeberlasser_Nachname.Text = sConvertToString(_oRow.Item("Ueberlasser_Nachname"))
                txtUeberlasser_Geburtsort.Text = sConvertToString(_oRow.Item("Ueberlasser_Geburtsort"))

                If IsDate(_oRow.Item("Ueberlasser_Geburtsdatum")) Then
                    dteUeberlasser_Geburtsdatum.EditValue = _oRow.Item("Ueberlasser_Geburtsdatum")
                Else
                    dteUeberlasser_Geburtsdatum.EditValue = Nothing
                End If

                txtUeberlasser_Strasse.Text = sConvertToString(_oRow.Item("Ueberlasser_Strasse"))
                txtUeberlasser_Postfach.Text = sConvertToString(_oRow.Item("Ueberlasser_Postfach"))
                txtUeberlasser_PLZ.Text = sConvertToString(_oRow.Item("Ueberlasser_PLZ"))
                txtUeberlasser_Ort.Text = sConvertToString(_oRow.Item("Ueberlasser_Ort"))
                txtUeberlasser_Land.Text = sConvertToString(_oRow.Item("Ueberlasser_Land"))

                ' The country lookups are searched in the column StaatCode, not xw_Code, because
                ' their data source uses a different key column.
                If (sConvertToString(_oRow.Item("Ueberlasser_NWRStaatCode")) <> String.Empty) Then
                    lueUeberlasser_NWRStaatCode.ItemIndex =
                        lueUeberlasser_NWRStaatCode.Properties.GetDataSourceRowIndex("StaatCode",
                                                                                     sConvertToString(
                                                                                         _oRow.Item(
                                                                                             "Ueberlasser_NWRStaatCode")))
                Else
                    lueUeberlasser_NWRStaatCode.EditValue = String.Empty
                End If

                txtUeberlasser_NWRPersonID.Text = sConvertToString(_oRow.Item("Ueberlasser_NWRPersonID"))
                txtUeberlasser_NWRErlaubnisID.Text =
                    sConvertToString(_oRow.Item("Ueberlasser_NWRErlaubnisID"))

                ' The raw column value is assigned with no conversion or IsDate-style guard, so a
                ' DBNull in the row goes straight to the check edit.
                chkUeberlasser_NWRInBesitz.EditValue = _oRow.Item("Ueberlasser_NWRInBesitz")

                ' The dispatch date follows the same rule as the receipt date: the raw value if
                ' IsDate accepts it, otherwise Nothing.
                If (IsDate(_oRow.Item("Ausgangsdatum"))) Then
                    dteAusgangsdatum.EditValue = _oRow.Item("Ausgangsdatum")
                Else
                    dteAusgangsdatum.EditValue = Nothing
                End If

                txtAusgangsbemerkung.Text = sConvertToString(_oRow.Item("Ausgangsbemerkung"))

                cboErwerber_Anrede.Text = sConvertToString(_oRow.Item("Erwerber_Anrede"))
                txtErwerber_Firma.Text = sConvertToString(_oRow.Item("Erwerber_Firma"))
                txtErwerber_Vorname.Text = sConvertToString(_oRow.Item("Erwerber_Vorname"))
                txtErwerber_Nachname.Text = sConvertToString(_oRow.Item("Erwerber_Nachname"))
                txtErwerber_Geburtsort.Text = sConvertToString(_oRow.Item("Erwerber_Geburtsort"))

                If IsDate(_oRow.Item("Erwerber_Geburtsdatum")) Then
                    dteErwerber_Geburtsdatum.EditValue = _oRow.Item("Erwerber_Geburtsdatum")
                Else
                    dteErwerber_Geburtsdatum.EditValue = Nothing
                End If

                txtErwerber_Strasse.Text = sConvertToString(_oRow.Item("Erwerber_Strasse"))
                txtErwerber_Postfach.Text = sConvertToString(_oRow.Item("Erwerber_Postfach"))
                txtErwerber_PLZ.Text = sConvertToString(_oRow.Item("Erwerber_PLZ"))
                txtErwerber_Ort.Text = sConvertToString(_oRow.Item("Erwerber_Ort"))
                txtErwerber_Land.Text = sConvertToString(_oRow.Item("Erwerber_Land"))

                ' This is the acquirer's counterpart of the transferor country lookup, searched in
                ' StaatCode in the same way.
                If (sConvertToString(_oRow.Item("Erwerber_NWRStaatCode")) <> String.Empty) Then
                    lueErwerber_NWRStaatCode.ItemIndex =
                        lueErwerber_NWRStaatCode.Properties.GetDataSourceRowIndex("StaatCode",
                                                                                  sConvertToString(_oRow.Item(
                                                                                      "Erwerber_NWRStaatCode")))
                Else
                    lueErwerber_NWRStaatCode.EditValue = String.Empty
                End If

                txtErwerber_EWB.Text = sConvertToString(_oRow.Item("Erwerber_EWB"))
                txtErwerber_EWB_Nummer.Text = sConvertToString(_oRow.Item("Erwerber_EWB_Nummer"))
                txtErwerber_EWB_LfdNr.Text = sConvertToString(_oRow.Item("Erwerber_EWB_LfdNr"))
                txtErwerber_EWB_Ausstellungsbehoerde.Text =
                    sConvertToString(_oRow.Item("Erwerber_EWB_Ausstellungsbehoerde"))

                ' Issue date, valid-from and valid-to are each checked on their own, so a row may
                ' fill any subset of these three editors.
                If (IsDate(_oRow.Item("Erwerber_EWB_Ausstellungsdatum"))) Then
                    dteErwerber_EWB_Ausstellungsdatum.EditValue =
                        _oRow.Item("Erwerber_EWB_Ausstellungsdatum")
                Else
                    dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
                End If

                If (IsDate(_oRow.Item("Erwerber_EWB_GueltigVon"))) Then
                    dteErwerber_EWB_GueltigVon.EditValue = _oRow.Item("Erwerber_EWB_GueltigVon")
                Else
                    dteErwerber_EWB_GueltigVon.EditValue = Nothing
                End If

                If (IsDate(_oRow.Item("Erwerber_EWB_GueltigBis"))) Then
                    dteErwerber_EWB_GueltigBis.EditValue =
                        _oRow.Item("Erwerber_EWB_GueltigBis")
                Else
                    dteErwerber_EWB_GueltigBis.EditValue = Nothing
                End If

                txtErwerber_NWRPersonID.Text = sConvertToString(_oRow.Item("Erwerber_NWRPersonID"))
                txtErwerber_NWRErlaubnisID.Text = sConvertToString(_oRow.Item("Erwerber_NWRErlaubnisID"))

                ' The protocol is set through EditValue rather than Text, again after conversion
                ' to a string.
                txtProtokoll.EditValue = sConvertToString(_oRow.Item("Protokoll"))

                ' Filters the parts grid to rows of this entry. For example, an Id of 42 yields
                ' the filter LfdNr = '42', a string comparison against the LfdNr column. This runs
                ' last, so it is skipped when any earlier step throws.
                GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & sConvertToString(_oRow.Item("Id")) &
                                                         "'"
                Return True
            End If
        Catch ex As Exception
            ' Any exception is reported in a message box and turns into False. Controls assigned
            ' before the failing step keep their new values, and _bNew and _oRow stay as they were
            ' already set.
            MessageBox.Show("Fehler in frmWaffenteilebuch.LoadEntry(): " & ex.Message, "Fehler",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

#End Region

End Class
