' Builds the corrected weapon record for an NWR correction from the form's new-value fields and
' stores it on the shared Korrektur object; it also checks an entered NWR ID. Save reads the
' original record from _oKorrektur, so the Korrektur property must be assigned before Save runs,
' and the result lands in _oKorrektur.korrekturWaffe, where callers read it back through the same
' property. _bTeil decides whether the input describes a whole weapon or a single weapon part
' wrapped in an otherwise sparse Waffe. Each filled lookup field is turned into code values by
' taking the row at the lookup's ItemIndex from its matching DataTable.
Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects
Imports Calrador.Common.Functions

Partial Public Class frmNWRDatenKorrektur
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once the built Waffe has been placed on _oKorrektur. Any exception, such as an
    ''' unassigned Korrektur or a lookup index outside its table, shows an error box and returns
    ''' False, and korrekturWaffe keeps its earlier value.
    ''' </summary>
    Private Function Save() As Boolean

        Try
            Dim oNeueWaffe As New Waffe


            ' Whole-weapon path: the corrected record gets meldungID 0, keeps the original's
            ' meldungsart and aktionsdatum, and starts with an empty parts list.
            If Not _bTeil Then
                oNeueWaffe.meldungID = 0
                oNeueWaffe.meldungsart = _oKorrektur.origWaffe.meldungsart
                ' The NWR ID and serial number are copied from the text fields as typed; Save
                ' itself does not call StartIdPruefung.
                oNeueWaffe.waffeNWR_ID = sConvertToString(txtNWRIdNeu.EditValue)
                oNeueWaffe.istUmgebauteWaffe = True
                oNeueWaffe.waffenteilen = New List(Of Waffenteil)
                oNeueWaffe.aktionsdatum = _oKorrektur.origWaffe.aktionsdatum
                oNeueWaffe.serialNr = sConvertToString(txtSeriennrNeu.EditValue)

                'Hersteller-Code auslesen
                If sConvertToString(lueNWRHerstellerbezNeu.EditValue) <> String.Empty Then
                    ' The table row is picked by the lookup's ItemIndex, so the lookup's list
                    ' order must match the row order of _dtbNWRHerstellerbezeichnung. xw_Code and
                    ' xw_Version are read from that row. An empty lookup leaves both fields
                    ' unassigned.
                    oNeueWaffe.herstellerBezCode = sConvertToString(_dtbNWRHerstellerbezeichnung.Rows(lueNWRHerstellerbezNeu.ItemIndex).Item("xw_Code"))
                    oNeueWaffe.herstellerBezCodeVer = sConvertToString(_dtbNWRHerstellerbezeichnung.Rows(lueNWRHerstellerbezNeu.ItemIndex).Item("xw_Version"))
                End If

                ' The free-text manufacturer name and the model name are always copied, even when
                ' the manufacturer lookup is empty.
                oNeueWaffe.herstellerBezText = sConvertToString(txtNWRHerstellerbezTextNeu.EditValue)
                oNeueWaffe.modelBez = sConvertToString(txtNWRModellbezeichnungNeu.EditValue)

                'Kaliber-Codes auslesen
                If sConvertToString(lueNWRKaliber1Neu.EditValue) <> String.Empty Then
                    ' The four caliber slots are filled independently from the same _dtbNWRKaliber
                    ' table. Slot 3 can therefore be set while slot 2 stays unassigned, and each
                    ' slot stores a code and its version.
                    oNeueWaffe.kaliber1Code = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber1Neu.ItemIndex).Item("xw_Code"))
                    oNeueWaffe.kaliber1CodeVer = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber1Neu.ItemIndex).Item("xw_Version"))
                End If
                If sConvertToString(lueNWRKaliber2Neu.EditValue) <> String.Empty Then
                    oNeueWaffe.kaliber2Code = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber2Neu.ItemIndex).Item("xw_Code"))
                    oNeueWaffe.kaliber2CodeVer = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber2Neu.ItemIndex).Item("xw_Version"))
                End If
                If sConvertToString(lueNWRKaliber3Neu.EditValue) <> String.Empty Then
                    oNeueWaffe.kaliber3Code = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber3Neu.ItemIndex).Item("xw_Code"))
                    oNeueWaffe.kaliber3CodeVer = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber3Neu.ItemIndex).Item("xw_Version"))
                End If
                If sConvertToString(lueNWRKaliber4Neu.EditValue) <> String.Empty Then
                    oNeueWaffe.kaliber4Code = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber4Neu.ItemIndex).Item("xw_Code"))
                    oNeueWaffe.kaliber4CodeVer = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber4Neu.ItemIndex).Item("xw_Version"))
                End If

                'technische Ausfuehrung auslesen
                If sConvertToString(lueNWRwaffentechnischeAusfuehrungNeu.EditValue) <> String.Empty Then
                    ' For this classification and the three type fields below, only xw_Code is
                    ' read; no version is stored for them.
                    oNeueWaffe.technischeAusfuehrung = sConvertToString(_dtbNWRWaffentechnischeAusfuehrung.Rows(lueNWRwaffentechnischeAusfuehrungNeu.ItemIndex).Item("xw_Code"))
                End If

                'Waffentyp Feingliederung auslesen
                If sConvertToString(lueNWRwaffentypFeingliederungNeu.EditValue) <> String.Empty Then
                    oNeueWaffe.feingliederung = sConvertToString(_dtbNWRWaffentypFeingliederung.Rows(lueNWRwaffentypFeingliederungNeu.ItemIndex).Item("xw_Code"))
                End If

                'Waffentyp Anlage1 auslesen
                If sConvertToString(lueNWRwaffentypAnlage1Neu.EditValue) <> String.Empty Then
                    oNeueWaffe.anlage1 = sConvertToString(_dtbNWRWaffentyp.Rows(lueNWRwaffentypAnlage1Neu.ItemIndex).Item("xw_Code"))
                End If


                'Waffenkategorie auslesen
                If sConvertToString(lueNWRwaffenkategorieNeu.EditValue) <> String.Empty Then
                    oNeueWaffe.kategorie = sConvertToString(_dtbNWRWaffenkategorie.Rows(lueNWRwaffenkategorieNeu.ItemIndex).Item("xw_Code"))
                End If

                ' inBesitz is set only in the whole-weapon path; the part path does not touch it.
                oNeueWaffe.inBesitz = True
            Else
                'Waffenteil erstellen
                oNeueWaffe.waffenteilen = New List(Of Waffenteil)
                ' Part path: the returned Waffe only carries aktionsdatum and istUmgebauteWaffe
                ' itself, plus a waffenteilen list holding exactly this one part. Its meldungID,
                ' meldungsart, NWR ID and serial number are not assigned here.
                Dim oWaffenteil As New Waffenteil
                ' In this path, the new NWR ID and serial number belong to the part, not to the
                ' wrapping weapon.
                oWaffenteil.waffeteilNWR_ID = sConvertToString(txtNWRIdNeu.EditValue)
                oNeueWaffe.aktionsdatum = _oKorrektur.origWaffe.aktionsdatum
                oNeueWaffe.istUmgebauteWaffe = True

                oWaffenteil.serialNr = sConvertToString(txtSeriennrNeu.EditValue)

                'Wesentliches Waffenteil auslesen
                If sConvertToString(lueNWRWesentlichesWTNeu.EditValue) <> String.Empty Then
                    ' The essential-part code exists only in the part path and is read from
                    ' xw_Code of the row at the lookup's ItemIndex.
                    oWaffenteil.wesentlichesWT = sConvertToString(_dtbNWRWesentlichesWaffenteil.Rows(lueNWRWesentlichesWTNeu.ItemIndex).Item("xw_Code"))
                End If
                'Hersteller-Code auslesen
                If sConvertToString(lueNWRHerstellerbezNeu.EditValue) <> String.Empty Then
                    ' The manufacturer, caliber and type fields are read into the part the same
                    ' way they are read into the weapon in the whole-weapon path.
                    oWaffenteil.herstellerBezCode = sConvertToString(_dtbNWRHerstellerbezeichnung.Rows(lueNWRHerstellerbezNeu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.herstellerBezCodeVer = sConvertToString(_dtbNWRHerstellerbezeichnung.Rows(lueNWRHerstellerbezNeu.ItemIndex).Item("xw_Version"))
                End If
                oWaffenteil.herstellerBezText = sConvertToString(txtNWRHerstellerbezTextNeu.EditValue)
                oWaffenteil.modelBez = sConvertToString(txtNWRModellbezeichnungNeu.EditValue)

                'Kaliber-Codes auslesen
                If sConvertToString(lueNWRKaliber1Neu.EditValue) <> String.Empty Then
                    oWaffenteil.kaliber1Code = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber1Neu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.kaliber1CodeVer = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber1Neu.ItemIndex).Item("xw_Version"))
                End If
                If sConvertToString(lueNWRKaliber2Neu.EditValue) <> String.Empty Then
                    oWaffenteil.kaliber2Code = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber2Neu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.kaliber2CodeVer = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber2Neu.ItemIndex).Item("xw_Version"))
                End If
                If sConvertToString(lueNWRKaliber3Neu.EditValue) <> String.Empty Then
                    oWaffenteil.kaliber3Code = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber3Neu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.kaliber3CodeVer = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber3Neu.ItemIndex).Item("xw_Version"))
                End If
                If sConvertToString(lueNWRKaliber4Neu.EditValue) <> String.Empty Then
                    oWaffenteil.kaliber4Code = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber4Neu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.kaliber4CodeVer = sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber4Neu.ItemIndex).Item("xw_Version"))
                End If

                'technische Ausfuehrung auslesen
                If sConvertToString(lueNWRwaffentechnischeAusfuehrungNeu.EditValue) <> String.Empty Then
                    oWaffenteil.technischeAusfuehrung = sConvertToString(_dtbNWRWaffentechnischeAusfuehrung.Rows(lueNWRwaffentechnischeAusfuehrungNeu.ItemIndex).Item("xw_Code"))
                End If

                'Waffentyp Feingliederung auslesen
                If sConvertToString(lueNWRwaffentypFeingliederungNeu.EditValue) <> String.Empty Then
                    oWaffenteil.feingliederung = sConvertToString(_dtbNWRWaffentypFeingliederung.Rows(lueNWRwaffentypFeingliederungNeu.ItemIndex).Item("xw_Code"))
                End If

                'Waffentyp Anlage1 auslesen
                If sConvertToString(lueNWRwaffentypAnlage1Neu.EditValue) <> String.Empty Then
                    oWaffenteil.anlage1 = sConvertToString(_dtbNWRWaffentyp.Rows(lueNWRwaffentypAnlage1Neu.ItemIndex).Item("xw_Code"))
                End If

                'Waffenkategorie auslesen
                If sConvertToString(lueNWRwaffenkategorieNeu.EditValue) <> String.Empty Then
                    oWaffenteil.kategorie = sConvertToString(_dtbNWRWaffenkategorie.Rows(lueNWRwaffenkategorieNeu.ItemIndex).Item("xw_Code"))
                End If

                'Waffenteil hinzufuegen
                oNeueWaffe.waffenteilen.Add(oWaffenteil)
            End If

            'Waffe in die Korrektur stecken
            _oKorrektur.korrekturWaffe = oNeueWaffe

            ' Reached only after korrekturWaffe has been replaced, so True means the correction
            ' now holds the new record.
            Return True
        Catch ex As Exception
            ' The exception is reported to the user and not rethrown; the caller sees only the
            ' False result.
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.Save(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Checks a non-empty ID with clsFunctions.CheckNWRId. On a failed check it shows an error box
    ''' and returns False; on a passed check it returns True. Exceptions from the check are reported
    ''' in a message box.
    ''' </summary>
    Private Function StartIdPruefung(ByVal psId As String) As Boolean

        Try
            If psId <> String.Empty Then
                If Not clsFunctions.CheckNWRId(psId) Then
                    MessageBox.Show("Die eingetragene Id ist nicht korrekt!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    Return True
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.StartIdPruefung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Gives callers access to the correction being edited. Save reads origWaffe from this object
    ''' and writes korrekturWaffe back onto the same instance, so it has to be assigned before Save
    ''' runs.
    ''' </summary>
    Public Property Korrektur() As Korrektur
        Get
            Return _oKorrektur
        End Get
        Set(ByVal value As Korrektur)
            _oKorrektur = value
        End Set
    End Property

End Class
