' Fills the form's paired "Alt" and "Neu" controls from the record held in _oUmbau.orgWaffe, so
' both columns start with identical values. A non-empty herstellerBezCode on that record selects
' the weapon path. Otherwise the form switches to part mode through _bTeil and reads the first
' entry of waffenteilen instead. Text edits receive values directly, while each lookup edit is
' positioned on the row whose xw_Code column matches the stored code, or cleared when the code is
' empty. Both populated paths end by filtering GridViewWaffenteile to the current _nLfdNr, and the
' Boolean result tells the caller whether initialisation finished without an exception.
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects

Partial Public Class frmNWRUmbauMeldung
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once the controls have been populated, or False after showing the error text
    ''' when anything throws. Controls set before the failure keep their values, since nothing here
    ''' resets them.
    ''' </summary>
    Private Function InitForm() As Boolean
        Try
            'Waffe oder Waffenteil?
            If Not _oUmbau.orgWaffe.herstellerBezCode Is Nothing AndAlso _oUmbau.orgWaffe.herstellerBezCode <> String.Empty Then    'Waffe
                ' Each value is written to both the Alt and the Neu control, so the Neu side
                ' starts equal to the original record.
                txtNWRIdAlt.EditValue = _oUmbau.orgWaffe.waffeNWR_ID
                txtNWRIdNeu.EditValue = _oUmbau.orgWaffe.waffeNWR_ID
                txtSeriennrAlt.EditValue = _oUmbau.orgWaffe.serialNr
                txtSeriennrNeu.EditValue = _oUmbau.orgWaffe.serialNr
                If _oUmbau.orgWaffe.herstellerBezCode <> String.Empty Then
                    ' GetDataSourceRowIndex searches the lookup's data source for the row whose
                    ' xw_Code equals the code and returns its index, which becomes the selected
                    ' item. For a code that is not in the list it returns -1, which leaves nothing
                    ' selected.
                    lueNWRHerstellerbezAlt.ItemIndex = lueNWRHerstellerbezAlt.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.herstellerBezCode)
                    lueNWRHerstellerbezNeu.ItemIndex = lueNWRHerstellerbezNeu.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.herstellerBezCode)
                Else
                    ' Setting EditValue to an empty string leaves the lookup without a selected
                    ' code.
                    lueNWRHerstellerbezAlt.EditValue = String.Empty
                    lueNWRHerstellerbezNeu.EditValue = String.Empty
                End If
                ' herstellerBezText and modelBez are copied unchanged, with no lookup, so Nothing
                ' or empty values pass straight into the text edits.
                txtNWRHerstellerbezTextAlt.EditValue = _oUmbau.orgWaffe.herstellerBezText
                txtNWRHerstellerbezTextNeu.EditValue = _oUmbau.orgWaffe.herstellerBezText
                txtNWRModellbezeichnungAlt.EditValue = _oUmbau.orgWaffe.modelBez
                txtNWRModellbezeichnungNeu.EditValue = _oUmbau.orgWaffe.modelBez
                ' In VB, comparing a String with String.Empty using <> treats Nothing as equal to
                ' "", so a Nothing code takes the Else branch instead of throwing. The four
                ' calibre slots are handled independently. For example, codes in slots 1 and 2
                ' with empty slots 3 and 4 select two rows and clear two lookups.
                If _oUmbau.orgWaffe.kaliber1Code <> String.Empty Then
                    lueNWRKaliber1Alt.ItemIndex = lueNWRKaliber1Alt.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kaliber1Code)
                    lueNWRKaliber1Neu.ItemIndex = lueNWRKaliber1Neu.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kaliber1Code)
                Else
                    lueNWRKaliber1Alt.EditValue = String.Empty
                    lueNWRKaliber1Neu.EditValue = String.Empty
                End If
                If _oUmbau.orgWaffe.kaliber2Code <> String.Empty Then
                    lueNWRKaliber2Alt.ItemIndex = lueNWRKaliber2Alt.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kaliber2Code)
                    lueNWRKaliber2Neu.ItemIndex = lueNWRKaliber2Neu.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kaliber2Code)
                Else
                    lueNWRKaliber2Alt.EditValue = String.Empty
                    lueNWRKaliber2Neu.EditValue = String.Empty
                End If
                If _oUmbau.orgWaffe.kaliber3Code <> String.Empty Then
                    lueNWRKaliber3Alt.ItemIndex = lueNWRKaliber3Alt.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kaliber3Code)
                    lueNWRKaliber3Neu.ItemIndex = lueNWRKaliber3Neu.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kaliber3Code)
                Else
                    lueNWRKaliber3Alt.EditValue = String.Empty
                    lueNWRKaliber3Neu.EditValue = String.Empty
                End If
                If _oUmbau.orgWaffe.kaliber4Code <> String.Empty Then
                    lueNWRKaliber4Alt.ItemIndex = lueNWRKaliber4Alt.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kaliber4Code)
                    lueNWRKaliber4Neu.ItemIndex = lueNWRKaliber4Neu.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kaliber4Code)
                Else
                    lueNWRKaliber4Alt.EditValue = String.Empty
                    lueNWRKaliber4Neu.EditValue = String.Empty
                End If
                ' technischeAusfuehrung, feingliederung, anlage1 and kategorie follow the same
                ' rule as the calibres. A stored code selects its matching xw_Code row in both
                ' lookups, and an empty or Nothing code clears both.
                If _oUmbau.orgWaffe.technischeAusfuehrung <> String.Empty Then
                    lueNWRwaffentechnischeAusfuehrungAlt.ItemIndex = lueNWRwaffentechnischeAusfuehrungAlt.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.technischeAusfuehrung)
                    lueNWRwaffentechnischeAusfuehrungNeu.ItemIndex = lueNWRwaffentechnischeAusfuehrungNeu.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.technischeAusfuehrung)
                Else
                    lueNWRwaffentechnischeAusfuehrungAlt.EditValue = String.Empty
                    lueNWRwaffentechnischeAusfuehrungNeu.EditValue = String.Empty
                End If
                If _oUmbau.orgWaffe.feingliederung <> String.Empty Then
                    lueNWRwaffentypFeingliederungAlt.ItemIndex = lueNWRwaffentypFeingliederungAlt.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.feingliederung)
                    lueNWRwaffentypFeingliederungNeu.ItemIndex = lueNWRwaffentypFeingliederungNeu.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.feingliederung)
                Else
                    lueNWRwaffentypFeingliederungAlt.EditValue = String.Empty
                    lueNWRwaffentypFeingliederungNeu.EditValue = String.Empty
                End If
                If _oUmbau.orgWaffe.anlage1 <> String.Empty Then
                    lueNWRwaffentypAnlage1Alt.ItemIndex = lueNWRwaffentypAnlage1Alt.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.anlage1)
                    lueNWRwaffentypAnlage1Neu.ItemIndex = lueNWRwaffentypAnlage1Neu.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.anlage1)
                Else
                    lueNWRwaffentypAnlage1Alt.EditValue = String.Empty
                    lueNWRwaffentypAnlage1Neu.EditValue = String.Empty
                End If
                If _oUmbau.orgWaffe.kategorie <> String.Empty Then
                    lueNWRwaffenkategorieAlt.ItemIndex = lueNWRwaffenkategorieAlt.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kategorie)
                    lueNWRwaffenkategorieNeu.ItemIndex = lueNWRwaffenkategorieNeu.Properties.GetDataSourceRowIndex("xw_Code", _oUmbau.orgWaffe.kategorie)
                Else
                    lueNWRwaffenkategorieAlt.EditValue = String.Empty
                    lueNWRwaffenkategorieNeu.EditValue = String.Empty
                End If
                ' Restricts the parts grid to rows whose LfdNr matches _nLfdNr. The number is
                ' converted to text and wrapped in single quotes, so a converted value of 7 gives
                ' the filter LfdNr = '7'.
                GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & cBasics.sConvertToString(_nLfdNr) & "'"
            Else
                ' Part mode is flagged before the count check, so _bTeil is True even when the
                ' record carries no parts at all.
                _bTeil = True
                ' With an empty waffenteilen list no control is filled and no grid filter is set,
                ' yet the function still returns True.
                If _oUmbau.orgWaffe.waffenteilen.Count > 0 Then
                    ' Only the first element of waffenteilen is shown; any further entries are not
                    ' read here.
                    Dim oWaffenteil As Waffenteil = _oUmbau.orgWaffe.waffenteilen.Item(0)
                    txtNWRIdAlt.EditValue = oWaffenteil.waffeteilNWR_ID
                    txtNWRIdNeu.EditValue = oWaffenteil.waffeteilNWR_ID
                    txtSeriennrAlt.EditValue = oWaffenteil.serialNr
                    txtSeriennrNeu.EditValue = oWaffenteil.serialNr
                    ' The wesentlichesWT lookups are filled only on this path, and the weapon path
                    ' leaves lueNWRWesentlichesWTAlt and lueNWRWesentlichesWTNeu untouched.
                    If oWaffenteil.wesentlichesWT <> String.Empty Then
                        lueNWRWesentlichesWTAlt.ItemIndex = lueNWRWesentlichesWTAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.wesentlichesWT)
                        lueNWRWesentlichesWTNeu.ItemIndex = lueNWRWesentlichesWTNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.wesentlichesWT)
                    Else
                        lueNWRWesentlichesWTAlt.EditValue = String.Empty
                        lueNWRWesentlichesWTNeu.EditValue = String.Empty
                    End If
                    ' The part's own herstellerBezCode is independent of the record's empty code
                    ' that led into this branch. That is why both outcomes are possible here: a
                    ' matching row is selected, or both lookups are cleared.
                    If oWaffenteil.herstellerBezCode <> String.Empty Then
                        lueNWRHerstellerbezAlt.ItemIndex = lueNWRHerstellerbezAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.herstellerBezCode)
                        lueNWRHerstellerbezNeu.ItemIndex = lueNWRHerstellerbezNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.herstellerBezCode)
                    Else
                        lueNWRHerstellerbezAlt.EditValue = String.Empty
                        lueNWRHerstellerbezNeu.EditValue = String.Empty
                    End If
                    ' As on the weapon path, the text fields are copied straight across without
                    ' any lookup.
                    txtNWRHerstellerbezTextAlt.EditValue = oWaffenteil.herstellerBezText
                    txtNWRHerstellerbezTextNeu.EditValue = oWaffenteil.herstellerBezText
                    txtNWRModellbezeichnungAlt.EditValue = oWaffenteil.modelBez
                    txtNWRModellbezeichnungNeu.EditValue = oWaffenteil.modelBez
                    ' The calibre, technischeAusfuehrung, feingliederung, anlage1 and kategorie
                    ' lookups below use the same controls as the weapon path. Only the source
                    ' object changes, from orgWaffe to the first waffenteil.
                    If oWaffenteil.kaliber1Code <> String.Empty Then
                        lueNWRKaliber1Alt.ItemIndex = lueNWRKaliber1Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber1Code)
                        lueNWRKaliber1Neu.ItemIndex = lueNWRKaliber1Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber1Code)
                    Else
                        lueNWRKaliber1Alt.EditValue = String.Empty
                        lueNWRKaliber1Neu.EditValue = String.Empty
                    End If
                    If oWaffenteil.kaliber2Code <> String.Empty Then
                        lueNWRKaliber2Alt.ItemIndex = lueNWRKaliber2Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber2Code)
                        lueNWRKaliber2Neu.ItemIndex = lueNWRKaliber2Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber2Code)
                    Else
                        lueNWRKaliber2Alt.EditValue = String.Empty
                        lueNWRKaliber2Neu.EditValue = String.Empty
                    End If
                    If oWaffenteil.kaliber3Code <> String.Empty Then
                        lueNWRKaliber3Alt.ItemIndex = lueNWRKaliber3Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber3Code)
                        lueNWRKaliber3Neu.ItemIndex = lueNWRKaliber3Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber3Code)
                    Else
                        lueNWRKaliber3Alt.EditValue = String.Empty
                        lueNWRKaliber3Neu.EditValue = String.Empty
                    End If
                    If oWaffenteil.kaliber4Code <> String.Empty Then
                        lueNWRKaliber4Alt.ItemIndex = lueNWRKaliber4Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber4Code)
                        lueNWRKaliber4Neu.ItemIndex = lueNWRKaliber4Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber4Code)
                    Else
                        lueNWRKaliber4Alt.EditValue = String.Empty
                        lueNWRKaliber4Neu.EditValue = String.Empty
                    End If
                    If oWaffenteil.technischeAusfuehrung <> String.Empty Then
                        lueNWRwaffentechnischeAusfuehrungAlt.ItemIndex = lueNWRwaffentechnischeAusfuehrungAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.technischeAusfuehrung)
                        lueNWRwaffentechnischeAusfuehrungNeu.ItemIndex = lueNWRwaffentechnischeAusfuehrungNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.technischeAusfuehrung)
                    Else
                        lueNWRwaffentechnischeAusfuehrungAlt.EditValue = String.Empty
                        lueNWRwaffentechnischeAusfuehrungNeu.EditValue = String.Empty
                    End If
                    If oWaffenteil.feingliederung <> String.Empty Then
                        lueNWRwaffentypFeingliederungAlt.ItemIndex = lueNWRwaffentypFeingliederungAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.feingliederung)
                        lueNWRwaffentypFeingliederungNeu.ItemIndex = lueNWRwaffentypFeingliederungNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.feingliederung)
                    Else
                        lueNWRwaffentypFeingliederungAlt.EditValue = String.Empty
                        lueNWRwaffentypFeingliederungNeu.EditValue = String.Empty
                    End If
                    If oWaffenteil.anlage1 <> String.Empty Then
                        lueNWRwaffentypAnlage1Alt.ItemIndex = lueNWRwaffentypAnlage1Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.anlage1)
                        lueNWRwaffentypAnlage1Neu.ItemIndex = lueNWRwaffentypAnlage1Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.anlage1)
                    Else
                        lueNWRwaffentypAnlage1Alt.EditValue = String.Empty
                        lueNWRwaffentypAnlage1Neu.EditValue = String.Empty
                    End If
                    If oWaffenteil.kategorie <> String.Empty Then
                        lueNWRwaffenkategorieAlt.ItemIndex = lueNWRwaffenkategorieAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kategorie)
                        lueNWRwaffenkategorieNeu.ItemIndex = lueNWRwaffenkategorieNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kategorie)
                    Else
                        lueNWRwaffenkategorieAlt.EditValue = String.Empty
                        lueNWRwaffenkategorieNeu.EditValue = String.Empty
                    End If
                    ' Applies the same LfdNr filter as the weapon path, but only when a part was
                    ' actually loaded.
                    GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & cBasics.sConvertToString(_nLfdNr) & "'"
                End If
            End If
            ' Reached on every path that did not throw, including part mode with an empty parts
            ' list.
            Return True
        Catch ex As Exception
            ' Any exception ends here, for instance a NullReferenceException when _oUmbau,
            ' orgWaffe or waffenteilen is Nothing. The message shows the method name and the
            ' exception text, and the caller then receives False.
            Windows.Forms.MessageBox.Show("Fehler in frmNWRUmbauMeldung.InitForm(): " & ex.Message, "Fehler", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
End Class
