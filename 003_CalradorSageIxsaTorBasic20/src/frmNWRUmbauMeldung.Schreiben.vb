' Turns the edited "Neu" fields of the conversion form into a new Objects.Waffe and attaches it to
' the Umbau object that callers exchange through the Umbau property. Save reads the text boxes
' directly. It resolves each lookup edit to the xw_Code, and for some also the xw_Version, of the
' row at the control's ItemIndex in the matching DataTable. The _bTeil flag decides whether the
' data describes the whole weapon or a single Waffenteil. Umbau must be set, with its orgWaffe,
' before Save runs, because the action date is copied from it.
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Common.Functions

Partial Public Class frmNWRUmbauMeldung
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Eigene Methoden "

#Region " Schreiben "
    ''' <summary>
    ''' Returns True once _oUmbau.umbauWaffe has been replaced by the newly built object, and False
    ''' after any exception, which is shown in a message box. On failure umbauWaffe keeps its
    ''' previous value, because that assignment is the last step inside the Try.
    ''' </summary>
    Private Function Save() As Boolean

        Try
            ' A fresh object is built on every call, so fields whose lookup is empty stay at the
            ' new object's defaults instead of keeping values from an earlier save.
            Dim oNWRWaffe As New Objects.Waffe
            If Not _bTeil Then
                oNWRWaffe.meldungID = 0
                ' Report type and action date are taken from the original weapon, not from any
                ' control on the form.
                oNWRWaffe.meldungsart = _oUmbau.orgWaffe.meldungsart
                oNWRWaffe.waffeNWR_ID = cBasics.sConvertToString(txtNWRIdNeu.EditValue)
                oNWRWaffe.istUmgebauteWaffe = True
                oNWRWaffe.aktionsdatum = _oUmbau.orgWaffe.aktionsdatum
                oNWRWaffe.serialNr = cBasics.sConvertToString(txtSeriennrNeu.EditValue)
                ' A lookup is resolved only when its EditValue converts to a non-empty string; the
                ' row is then picked by ItemIndex, so the DataTable's row order must match the
                ' control's item order. For example, ItemIndex 3 reads row 3 of
                ' _dtbNWRHerstellerbezeichnung, while an ItemIndex of -1 with a non-empty value
                ' makes Rows(-1) throw, and the Catch turns that into a False result.
                If cBasics.sConvertToString(lueNWRHerstellerbezNeu.EditValue) <> String.Empty Then
                    oNWRWaffe.herstellerBezCode = cBasics.sConvertToString(_dtbNWRHerstellerbezeichnung.Rows(lueNWRHerstellerbezNeu.ItemIndex).Item("xw_Code"))
                    oNWRWaffe.herstellerBezCodeVer = cBasics.sConvertToString(_dtbNWRHerstellerbezeichnung.Rows(lueNWRHerstellerbezNeu.ItemIndex).Item("xw_Version"))
                End If
                oNWRWaffe.herstellerBezText = cBasics.sConvertToString(txtNWRHerstellerbezTextNeu.EditValue)
                oNWRWaffe.modelBez = cBasics.sConvertToString(txtNWRModellbezeichnungNeu.EditValue)
                ' All four caliber slots read from the same _dtbNWRKaliber table, each using its
                ' own control's ItemIndex.
                If cBasics.sConvertToString(lueNWRKaliber1Neu.EditValue) <> String.Empty Then
                    oNWRWaffe.kaliber1Code = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber1Neu.ItemIndex).Item("xw_Code"))
                    oNWRWaffe.kaliber1CodeVer = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber1Neu.ItemIndex).Item("xw_Version"))
                End If
                If cBasics.sConvertToString(lueNWRKaliber2Neu.EditValue) <> String.Empty Then
                    oNWRWaffe.kaliber2Code = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber2Neu.ItemIndex).Item("xw_Code"))
                    oNWRWaffe.kaliber2CodeVer = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber2Neu.ItemIndex).Item("xw_Version"))
                End If
                If cBasics.sConvertToString(lueNWRKaliber3Neu.EditValue) <> String.Empty Then
                    oNWRWaffe.kaliber3Code = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber3Neu.ItemIndex).Item("xw_Code"))
                    oNWRWaffe.kaliber3CodeVer = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber3Neu.ItemIndex).Item("xw_Version"))
                End If
                If cBasics.sConvertToString(lueNWRKaliber4Neu.EditValue) <> String.Empty Then
                    oNWRWaffe.kaliber4Code = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber4Neu.ItemIndex).Item("xw_Code"))
                    oNWRWaffe.kaliber4CodeVer = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber4Neu.ItemIndex).Item("xw_Version"))
                End If
                ' Technical design, fine classification, annex type and category store only
                ' xw_Code; unlike manufacturer and calibers, no version is copied.
                If cBasics.sConvertToString(lueNWRwaffentechnischeAusfuehrungNeu.EditValue) <> String.Empty Then
                    oNWRWaffe.technischeAusfuehrung = cBasics.sConvertToString(_dtbNWRWaffentechnischeAusfuehrung.Rows(lueNWRwaffentechnischeAusfuehrungNeu.ItemIndex).Item("xw_Code"))
                End If
                If cBasics.sConvertToString(lueNWRwaffentypFeingliederungNeu.EditValue) <> String.Empty Then
                    oNWRWaffe.feingliederung = cBasics.sConvertToString(_dtbNWRWaffentypFeingliederung.Rows(lueNWRwaffentypFeingliederungNeu.ItemIndex).Item("xw_Code"))
                End If
                If cBasics.sConvertToString(lueNWRwaffentypAnlage1Neu.EditValue) <> String.Empty Then
                    oNWRWaffe.anlage1 = cBasics.sConvertToString(_dtbNWRWaffentyp.Rows(lueNWRwaffentypAnlage1Neu.ItemIndex).Item("xw_Code"))
                End If
                If cBasics.sConvertToString(lueNWRwaffenkategorieNeu.EditValue) <> String.Empty Then
                    oNWRWaffe.kategorie = cBasics.sConvertToString(_dtbNWRWaffenkategorie.Rows(lueNWRwaffenkategorieNeu.ItemIndex).Item("xw_Code"))
                End If

                ' Only the whole-weapon branch sets inBesitz.
                oNWRWaffe.inBesitz = True
            Else
                ' In part mode the outer Waffe carries only the action date and the conversion
                ' flag, while id, serial number and descriptive codes go onto one Waffenteil in a
                ' newly created waffenteilen list.
                oNWRWaffe.waffenteilen = New List(Of Objects.Waffenteil)
                Dim oWaffenteil As New Objects.Waffenteil
                oWaffenteil.waffeteilNWR_ID = cBasics.sConvertToString(txtNWRIdNeu.EditValue)
                oNWRWaffe.aktionsdatum = _oUmbau.orgWaffe.aktionsdatum
                oNWRWaffe.istUmgebauteWaffe = True
                oWaffenteil.serialNr = cBasics.sConvertToString(txtSeriennrNeu.EditValue)
                ' lueNWRWesentlichesWTNeu is read only in this branch; the remaining lookups
                ' repeat the weapon branch but write to oWaffenteil.
                If cBasics.sConvertToString(lueNWRWesentlichesWTNeu.EditValue) <> String.Empty Then
                    oWaffenteil.wesentlichesWT = cBasics.sConvertToString(_dtbNWRWesentlichesWaffenteil.Rows(lueNWRWesentlichesWTNeu.ItemIndex).Item("xw_Code"))
                End If
                If cBasics.sConvertToString(lueNWRHerstellerbezNeu.EditValue) <> String.Empty Then
                    oWaffenteil.herstellerBezCode = cBasics.sConvertToString(_dtbNWRHerstellerbezeichnung.Rows(lueNWRHerstellerbezNeu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.herstellerBezCodeVer = cBasics.sConvertToString(_dtbNWRHerstellerbezeichnung.Rows(lueNWRHerstellerbezNeu.ItemIndex).Item("xw_Version"))
                End If
                oWaffenteil.herstellerBezText = cBasics.sConvertToString(txtNWRHerstellerbezTextNeu.EditValue)
                oWaffenteil.modelBez = cBasics.sConvertToString(txtNWRModellbezeichnungNeu.EditValue)
                If cBasics.sConvertToString(lueNWRKaliber1Neu.EditValue) <> String.Empty Then
                    oWaffenteil.kaliber1Code = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber1Neu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.kaliber1CodeVer = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber1Neu.ItemIndex).Item("xw_Version"))
                End If
                If cBasics.sConvertToString(lueNWRKaliber2Neu.EditValue) <> String.Empty Then
                    oWaffenteil.kaliber2Code = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber2Neu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.kaliber2CodeVer = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber2Neu.ItemIndex).Item("xw_Version"))
                End If
                If cBasics.sConvertToString(lueNWRKaliber3Neu.EditValue) <> String.Empty Then
                    oWaffenteil.kaliber3Code = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber3Neu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.kaliber3CodeVer = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber3Neu.ItemIndex).Item("xw_Version"))
                End If
                If cBasics.sConvertToString(lueNWRKaliber4Neu.EditValue) <> String.Empty Then
                    oWaffenteil.kaliber4Code = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber4Neu.ItemIndex).Item("xw_Code"))
                    oWaffenteil.kaliber4CodeVer = cBasics.sConvertToString(_dtbNWRKaliber.Rows(lueNWRKaliber4Neu.ItemIndex).Item("xw_Version"))
                End If
                If cBasics.sConvertToString(lueNWRwaffentechnischeAusfuehrungNeu.EditValue) <> String.Empty Then
                    oWaffenteil.technischeAusfuehrung = cBasics.sConvertToString(_dtbNWRWaffentechnischeAusfuehrung.Rows(lueNWRwaffentechnischeAusfuehrungNeu.ItemIndex).Item("xw_Code"))
                End If
                If cBasics.sConvertToString(lueNWRwaffentypFeingliederungNeu.EditValue) <> String.Empty Then
                    oWaffenteil.feingliederung = cBasics.sConvertToString(_dtbNWRWaffentypFeingliederung.Rows(lueNWRwaffentypFeingliederungNeu.ItemIndex).Item("xw_Code"))
                End If
                If cBasics.sConvertToString(lueNWRwaffentypAnlage1Neu.EditValue) <> String.Empty Then
                    oWaffenteil.anlage1 = cBasics.sConvertToString(_dtbNWRWaffentyp.Rows(lueNWRwaffentypAnlage1Neu.ItemIndex).Item("xw_Code"))
                End If
                If cBasics.sConvertToString(lueNWRwaffenkategorieNeu.EditValue) <> String.Empty Then
                    oWaffenteil.kategorie = cBasics.sConvertToString(_dtbNWRWaffenkategorie.Rows(lueNWRwaffenkategorieNeu.ItemIndex).Item("xw_Code"))
                End If

                ' One part is added per save, so after a successful part-mode save the list holds
                ' exactly one entry.
                oNWRWaffe.waffenteilen.Add(oWaffenteil)
            End If

            _oUmbau.umbauWaffe = oNWRWaffe
            Save = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.Save(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Save = False
        End Try
    End Function

#End Region

#Region " Überprüfungen "
    ''' <summary>
    ''' Returns True for a non-empty id that CheckNWRId accepts, and False with a message for one it
    ''' rejects. An empty id reaches Exit Function with no result assigned, so it silently returns
    ''' the Boolean default False; an exception also ends in False after its message.
    ''' </summary>
    Private Function StartIdPruefung(ByVal psId As String) As Boolean

        Try
            If psId <> String.Empty Then
                If Not clsFunctions.CheckNWRId(psId) Then
                    MessageBox.Show("Die eingetragene Id ist nicht korrekt!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
                Return True
            End If
            Exit Function
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.StartIdPruefung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

#End Region

#End Region

#Region " Properties "

    ''' <summary>
    ''' Callers set this before Save so that _oUmbau.orgWaffe is available, and read it afterwards
    ''' to obtain the umbauWaffe that Save filled in.
    ''' </summary>
    Public Property Umbau() As Objects.Umbau
        Get
            Return _oUmbau
        End Get
        Set(ByVal Value As Objects.Umbau)
            _oUmbau = Value
        End Set
    End Property

#End Region

End Class
