Imports DevExpress.Data.Filtering
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraReports.UI
Imports Calrador.Common.Constants
Imports Calrador.Common.Functions
Imports Calrador.Common.Functions.cBasics
Imports Calrador.Common.Objects
Imports Calrador.Common.Objects.Classes
Imports Calrador.Sage.IxsaTor.Basic20.cECalrador
Imports Calrador.Sage.IxsaTor.Basic20.cGlobalFomular
Imports Calrador.Sage.IxsaTor.Basic20.Controls
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport
Imports Microsoft.AspNet.SignalR.Client
Imports MySql.Data.MySqlClient

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Form-Functions"

    ''' <summary>
    ''' Copies the row focused in GridView into the form's editors, one control per column, and then
    ''' limits the parts grid to that row's parts. Besides filling the controls, it sets three
    ''' pieces of form state that other code in the class can read: _oRow holds the loaded DataRow,
    ''' _bNew is cleared, and _bNWRNeu records whether any of the three NWR type codes is filled.
    ''' Plain text goes through sConvertToString, dates pass an IsDate check, flag columns go
    ''' through a sign test, and NWR code columns select a lookup row by its xw_Code. The three NWR
    ''' list loads run before those lookups are positioned, and the parts filter is applied last,
    ''' after every editor has been set.
    ''' </summary>
    Private Function LoadEntry() As Boolean
        ' Everything sits in one Try, so a failing column access or editor assignment ends the
        ' load at that point, and the Finally block does nothing.
        Try
            ' With no data row focused (empty grid or a group row), nothing is touched, so the
            ' fields and the parts filter keep showing the previous entry.
            If GridView.IsDataRow(GridView.FocusedRowHandle) Then
                ' Marks the loaded values as belonging to an existing row, which is kept in _oRow.
                _bNew = False
                ' Read once from the focused handle, and every column below is read from this same
                ' DataRow rather than through the grid.
                _oRow = GridView.GetDataRow(GridView.FocusedRowHandle)

                ' Prüfen ob auch ein nwr-Datensatz vorhanden ist
                If (sConvertToString(_oRow("NWRwaffentypFeingliederungCode")) = String.Empty AndAlso sConvertToString(_oRow("NWRwaffentypAnlage1Code")) = String.Empty AndAlso sConvertToString(_oRow("NWRwaffenkategorieCode")) = String.Empty) Then
                    ' When all three codes are empty, the lookups at the end of this method only
                    ' take their clearing branches, so the three GetData calls are skipped.
                    _bNWRNeu = True
                Else
                    ' Any single non-empty code is enough to take this branch; for example, a row
                    ' with only NWRwaffenkategorieCode set still counts as having an NWR record
                    ' and runs all three loads.
                    _bNWRNeu = False
                    ' Each load is called with an empty string and runs before the kategorie,
                    ' Anlage1 and Feingliederung lookups further down search their data sources,
                    ' so those searches see whatever these calls have put in place.
                    GetDataNWRWaffenkategorie("")
                    GetDataNWRWaffentypAnlage1("")
                    GetDataNWRWaffentypFeingliederung("")
                End If
                ' Assigned raw rather than through sConvertToString, so the editor receives the
                ' column value in its own type; the same column is read again as text for the
                ' parts filter at the end.
                txtLfdNr.EditValue = _oRow("LfdNr")
                txtWaffenbezeichnung.EditValue = sConvertToString(_oRow("Waffenbezeichnung"))
                txtWaffennummer.EditValue = sConvertToString(_oRow("Waffennummer"))
                ' These six combo boxes are filled through Text, whereas the Anrede boxes further
                ' down take EditValue.
                cboWaffenart.Text = sConvertToString(_oRow("Waffenart"))
                cboWaffenhersteller.Text = sConvertToString(_oRow("Waffenhersteller"))
                cboWaffenfabrikat.Text = sConvertToString(_oRow("Waffenfabrikat"))
                cboWaffenkaliber.Text = sConvertToString(_oRow("Waffenkaliber"))
                cboZustand.Text = sConvertToString(_oRow("Zustand"))
                cboKategorie.Text = sConvertToString(_oRow("Kategorie"))

                ' Only negative values count as set: -1 checks the box, while 0 or 1 leaves it
                ' unchecked.
                If nConvertToInteger(_oRow("DifferenzbestKz")) < 0 Then
                    chkDifferenzbestKz.Checked = True
                Else
                    chkDifferenzbestKz.Checked = False
                End If
                txtWaffenzusaetze.EditValue = sConvertToString(_oRow("Waffenzusaetze"))
                txtWaffenbemerkung.EditValue = sConvertToString(_oRow("Waffenbemerkung"))
                txtMemo.EditValue = sConvertToString(_oRow("Memo"))

                ' Same rule as DifferenzbestKz: only a negative stored value counts as set.
                If nConvertToInteger(_oRow("Beschossen")) < 0 Then
                    chkBeschossen.Checked = True
                Else
                    chkBeschossen.Checked = False
                End If
                txtBeschussamt.EditValue = sConvertToString(_oRow("Beschussamt"))

                ' Every field is assigned on every load, including the clearing branches, so no
                ' value from the previously shown row can remain. A DBNull or unparsable date
                ' becomes Nothing.
                If IsDate(_oRow("Beschussdatum")) = True Then
                    dteBeschussdatum.EditValue = _oRow("Beschussdatum")
                Else
                    dteBeschussdatum.EditValue = Nothing
                End If

                If IsDate(_oRow("Eingangsdatum")) = True Then
                    dteEingangsdatum.EditValue = _oRow("Eingangsdatum")
                Else
                    dteEingangsdatum.EditValue = Nothing
                End If
                txtEingangsbemerkung.EditValue = sConvertToString(_oRow("Eingangsbemerkung"))

                ' Start of the Ueberlasser block; the Erwerber block below repeats its layout
                ' field for field, including the date checks and the country lookup rule.
                cboUeberlasser_Anrede.EditValue = sConvertToString(_oRow("Ueberlasser_Anrede"))
                txtUeberlasser_Firma.EditValue = sConvertToString(_oRow("Ueberlasser_Firma"))
                txtUeberlasser_Vorname.EditValue = sConvertToString(_oRow("Ueberlasser_Vorname"))
                txtUeberlasser_Nachname.EditValue = sConvertToString(_oRow("Ueberlasser_Nachname"))
                txtUeberlasser_Geburtsort.EditValue = sConvertToString(_oRow("Ueberlasser_Geburtsort"))

                If IsDate(_oRow("Ueberlasser_Geburtsdatum")) = True Then
                    dteUeberlasser_Geburtsdatum.EditValue = _oRow("Ueberlasser_Geburtsdatum")
                Else
                    dteUeberlasser_Geburtsdatum.EditValue = Nothing
                End If
                txtUeberlasser_Postfach.EditValue = sConvertToString(_oRow("Ueberlasser_Postfach"))
                txtUeberlasser_Strasse.EditValue = sConvertToString(_oRow("Ueberlasser_Strasse"))
                txtUeberlasser_PLZ.EditValue = sConvertToString(_oRow("Ueberlasser_PLZ"))
                txtUeberlasser_Ort.EditValue = sConvertToString(_oRow("Ueberlasser_Ort"))
                txtUeberlasser_Land.EditValue = sConvertToString(_oRow("Ueberlasser_Land"))

                ' The branch tests only the code column; the stored country name is used just for
                ' the displayed text and is ignored when the code is empty.
                If sConvertToString(_oRow("Ueberlasser_NWRStaatCode")) <> String.Empty Then
                    lueUeberlasser_NWRStaatCode.EditValue = sConvertToString(_oRow("Ueberlasser_NWRStaatCode"))
                    ' Text is written after EditValue so the box shows the stored country name for
                    ' this code.
                    lueUeberlasser_NWRStaatCode.Text = sConvertToString(_oRow("Ueberlasser_NWRStaat"))
                Else
                    ' The lookup is cleared with an empty string, not Nothing, in every lookup's
                    ' empty branch.
                    lueUeberlasser_NWRStaatCode.EditValue = String.Empty
                End If
                ' The NWR person and permission IDs go into Text rather than EditValue, as do the
                ' other NWR identifiers further down.
                txtUeberlasser_NWRPersonID.Text = sConvertToString(_oRow("Ueberlasser_NWRPersonID"))
                txtUeberlasser_NWRErlaubnisID.Text = sConvertToString(_oRow("Ueberlasser_NWRErlaubnisID"))

                ' Passed through unconverted and without the sign test used for DifferenzbestKz
                ' and Beschossen, so the check editor's own value mapping decides its state,
                ' including what it shows for DBNull.
                chkUeberlasser_NWRInBesitz.EditValue = _oRow("Ueberlasser_NWRInBesitz")

                If IsDate(_oRow("Ausgangsdatum")) = True Then
                    dteAusgangsdatum.EditValue = _oRow("Ausgangsdatum")
                Else
                    dteAusgangsdatum.EditValue = Nothing
                End If
                txtAusgangsbemerkung.EditValue = sConvertToString(_oRow("Ausgangsbemerkung"))

                ' Erwerber block, following the same rules as the Ueberlasser block above.
                cboErwerber_Anrede.EditValue = sConvertToString(_oRow("Erwerber_Anrede"))
                txtErwerber_Firma.EditValue = sConvertToString(_oRow("Erwerber_Firma"))
                txtErwerber_Vorname.EditValue = sConvertToString(_oRow("Erwerber_Vorname"))
                txtErwerber_Nachname.EditValue = sConvertToString(_oRow("Erwerber_Nachname"))
                txtErwerber_Geburtsort.EditValue = sConvertToString(_oRow("Erwerber_Geburtsort"))

                If IsDate(_oRow("Erwerber_Geburtsdatum")) = True Then
                    dteErwerber_Geburtsdatum.EditValue = _oRow("Erwerber_Geburtsdatum")
                Else
                    dteErwerber_Geburtsdatum.EditValue = Nothing
                End If
                txtErwerber_Postfach.EditValue = sConvertToString(_oRow("Erwerber_Postfach"))
                txtErwerber_Strasse.EditValue = sConvertToString(_oRow("Erwerber_Strasse"))
                txtErwerber_PLZ.EditValue = sConvertToString(_oRow("Erwerber_PLZ"))
                txtErwerber_Ort.EditValue = sConvertToString(_oRow("Erwerber_Ort"))
                txtErwerber_Land.EditValue = sConvertToString(_oRow("Erwerber_Land"))

                ' Same code-then-name rule as the Ueberlasser country lookup.
                If sConvertToString(_oRow("Erwerber_NWRStaatCode")) <> String.Empty Then
                    lueErwerber_NWRStaatCode.EditValue = sConvertToString(_oRow("Erwerber_NWRStaatCode"))
                    lueErwerber_NWRStaatCode.Text = sConvertToString(_oRow("Erwerber_NWRStaat"))
                Else
                    lueErwerber_NWRStaatCode.EditValue = String.Empty
                End If

                txtErwerber_EWB.EditValue = sConvertToString(_oRow("Erwerber_EWB"))
                txtErwerber_EWB_Nummer.EditValue = sConvertToString(_oRow("Erwerber_EWB_Nummer"))

                ' The valid-from and valid-to dates are loaded independently, and each one that
                ' fails IsDate is cleared on its own, so one can be set while the other is empty.
                If IsDate(_oRow("Erwerber_EWB_GueltigVon")) = True Then
                    dteErwerber_EWB_GueltigVon.EditValue = _oRow("Erwerber_EWB_GueltigVon")
                Else
                    dteErwerber_EWB_GueltigVon.EditValue = Nothing
                End If
                If IsDate(_oRow("Erwerber_EWB_GueltigBis")) = True Then
                    dteErwerber_EWB_GueltigBis.EditValue = _oRow("Erwerber_EWB_GueltigBis")
                Else
                    dteErwerber_EWB_GueltigBis.EditValue = Nothing
                End If

                txtErwerber_EWB_Ausstellungsbehoerde.EditValue = sConvertToString(_oRow("Erwerber_EWB_Ausstellungsbehoerde"))
                ' Read into Text, unlike the surrounding EWB fields, which use EditValue.
                txtErwerber_EWB_LfdNr.Text = sConvertToString(_oRow("Erwerber_EWB_LfdNr"))
                If IsDate(_oRow("Erwerber_EWB_Ausstellungsdatum")) = True Then
                    dteErwerber_EWB_Ausstellungsdatum.EditValue = _oRow("Erwerber_EWB_Ausstellungsdatum")
                Else
                    dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
                End If
                txtErwerber_NWRPersonID.Text = sConvertToString(_oRow("Erwerber_NWRPersonID"))
                txtErwerber_NWRErlaubnisID.Text = sConvertToString(_oRow("Erwerber_NWRErlaubnisID"))

                If IsDate(_oRow("ErstelltAm")) = True Then
                    ' Stored as formatted text, so this box holds a string rather than a date.
                    ' Anything reading it back has to parse the same pattern.
                    txtErstelltAm.EditValue = CDate(_oRow("ErstelltAm")).ToString("dd.MM.yyyy HH:mm:ss")
                Else
                    txtErstelltAm.EditValue = Nothing
                End If
                If IsDate(_oRow("GeaendertAm")) = True Then
                    ' Same pattern as ErstelltAm: day, month and four-digit year separated by
                    ' dots, then 24-hour time with seconds, so a change at two in the afternoon
                    ' shows the hour as 14.
                    txtGeaendertAm.EditValue = CDate(_oRow("GeaendertAm")).ToString("dd.MM.yyyy HH:mm:ss")
                Else
                    txtGeaendertAm.EditValue = Nothing
                End If

                ' Meldebehoerde is written through Text while Protokoll uses EditValue; both
                ' receive the converted string.
                txtMeldebehoerde.Text = sConvertToString(_oRow("Meldebehoerde"))
                txtProtokoll.EditValue = sConvertToString(_oRow("Protokoll"))

                ' The NWR weapon ID is only displayed; it plays no part in the _bNWRNeu decision
                ' above, which looks only at the three type codes.
                txtNWRWaffeId.Text = sConvertToString(_oRow("NWRWaffeId"))

                ' NWR code columns select by position rather than by EditValue; for example, a
                ' stored code that matches the xw_Code of the third row in the lookup's data
                ' source gives index 2.
                If sConvertToString(_oRow("NWRHerstellerbezeichnungCode")) <> String.Empty Then
                    ' Selects by position in the lookup's data source, matched on xw_Code. If the
                    ' code is not in the list the index is -1, which leaves the box with no
                    ' selection instead of raising.
                    lueNWRHerstellerBezeichnung.ItemIndex = lueNWRHerstellerBezeichnung.Properties.GetDataSourceRowIndex("xw_Code", sConvertToString(_oRow("NWRHerstellerbezeichnungCode")))
                Else
                    lueNWRHerstellerBezeichnung.EditValue = String.Empty
                End If
                ' The free-text Herstellerbezeichnung is loaded whichever branch ran above, so it
                ' can appear next to an empty lookup.
                txtNWRHerstellerbezeichnungText.Text = sConvertToString(_oRow("NWRHerstellerbezeichnungText"))

                ' The four Kaliber lookups are handled one by one; a row with codes in 1 and 3 but
                ' not in 2 or 4 selects boxes 1 and 3 and clears boxes 2 and 4.
                If sConvertToString(_oRow("NWRKaliber1Code")) <> String.Empty Then
                    lueNWRKaliber1.ItemIndex = lueNWRKaliber1.Properties.GetDataSourceRowIndex("xw_Code", sConvertToString(_oRow("NWRKaliber1Code")))
                Else
                    lueNWRKaliber1.EditValue = String.Empty
                End If
                If sConvertToString(_oRow("NWRKaliber2Code")) <> String.Empty Then
                    lueNWRKaliber2.ItemIndex = lueNWRKaliber2.Properties.GetDataSourceRowIndex("xw_Code", sConvertToString(_oRow("NWRKaliber2Code")))
                Else
                    lueNWRKaliber2.EditValue = String.Empty
                End If
                If sConvertToString(_oRow("NWRKaliber3Code")) <> String.Empty Then
                    lueNWRKaliber3.ItemIndex = lueNWRKaliber3.Properties.GetDataSourceRowIndex("xw_Code", sConvertToString(_oRow("NWRKaliber3Code")))
                Else
                    lueNWRKaliber3.EditValue = String.Empty
                End If
                If sConvertToString(_oRow("NWRKaliber4Code")) <> String.Empty Then
                    lueNWRKaliber4.ItemIndex = lueNWRKaliber4.Properties.GetDataSourceRowIndex("xw_Code", sConvertToString(_oRow("NWRKaliber4Code")))
                Else
                    lueNWRKaliber4.EditValue = String.Empty
                End If

                txtNwrModellbezeichnung.Text = sConvertToString(_oRow("NWRModellbezeichnung"))

                ' The technical-design lookup follows the same select-or-clear rule but has no
                ' list load at the top of the method.
                If sConvertToString(_oRow("NWRwaffentechnischeAusfuehrungCode")) <> String.Empty Then
                    lueNWRWaffentechnischeAusfuehrung.ItemIndex = lueNWRWaffentechnischeAusfuehrung.Properties.GetDataSourceRowIndex("xw_Code", sConvertToString(_oRow("NWRwaffentechnischeAusfuehrungCode")))
                Else
                    lueNWRWaffentechnischeAusfuehrung.EditValue = String.Empty
                End If

                ' The kategorie, Anlage1 and Feingliederung lookups are positioned in that order,
                ' each from its own code column, with no check that the three codes fit together.
                If sConvertToString(_oRow("NWRwaffenkategorieCode")) <> String.Empty Then
                    lueNWRWaffenkategorie.ItemIndex = lueNWRWaffenkategorie.Properties.GetDataSourceRowIndex("xw_Code", sConvertToString(_oRow("NWRwaffenkategorieCode")))
                Else
                    lueNWRWaffenkategorie.EditValue = String.Empty
                End If

                If sConvertToString(_oRow("NWRwaffentypAnlage1Code")) <> String.Empty Then
                    lueNWRWaffentypAnlage1.ItemIndex = lueNWRWaffentypAnlage1.Properties.GetDataSourceRowIndex("xw_Code", sConvertToString(_oRow("NWRwaffentypAnlage1Code")))
                Else
                    lueNWRWaffentypAnlage1.EditValue = String.Empty
                End If

                If sConvertToString(_oRow("NWRwaffentypFeingliederungCode")) <> String.Empty Then
                    lueNWRWaffentypFeingliederung.ItemIndex = lueNWRWaffentypFeingliederung.Properties.GetDataSourceRowIndex("xw_Code", sConvertToString(_oRow("NWRwaffentypFeingliederungCode")))
                Else
                    lueNWRWaffentypFeingliederung.EditValue = String.Empty
                End If

                ' Both years are shown as text, so the editors receive whatever string
                ' sConvertToString yields for the column; the column NWRHerstellungsJahr feeds
                ' txtNWRHstJahr.
                txtNWRImportJahr.Text = sConvertToString(_oRow("NWRImportJahr"))
                txtNWRHstJahr.Text = sConvertToString(_oRow("NWRHerstellungsJahr"))

                ' Limits the parts grid to this entry's parts. LfdNr is compared as a quoted
                ' string, so parts match on its text form.
                GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & sConvertToString(_oRow("LfdNr")) & "'"

            End If
        Catch ex As System.Exception
            ' Errors are shown and swallowed. Fields assigned before the failing one already hold
            ' the new row's values, while the rest still hold the previous row's.
            MessageBox.Show("Fehler in frmWaffenbuch.LoadEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Function

#End Region


End Class
