' Fills a correction form that shows every value of a weapon record twice, in an "Alt" control and
' a "Neu" control, both starting from the same data in _oKorrektur.origWaffe.
' GetDataNWRWaffentypFeingliederung reads catalog rows from XWaffeKatalog into one DataTable and
' binds it to both fine-classification lookups. InitForm then selects lookup rows by matching
' codes against the xw_Code column, so those lookups need their data sources bound before it runs.
' A record with a manufacturer code fills the form from the weapon itself. Otherwise the form
' switches to part mode and uses the first entry of waffenteilen, and
' SetWesentlichesWaffenteilUnsichtbar applies the same test to hide the essential-part rows.
Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmNWRDatenKorrektur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Consts"


#End Region

#Region "Private Fields"

#End Region

#Region "Private Definitions of Methods/Functions"
    ''' <summary>
    ''' Opens a connection, replaces any previously loaded fine-classification table with fresh
    ''' catalog rows, and binds that table to the Alt and Neu lookups. Every failure, whether from
    ''' the connection, the query or the binding, ends in the catch block as a message box, so no
    ''' exception reaches the caller.
    ''' </summary>
    Private Function GetDataNWRWaffentypFeingliederung() As Boolean
        Try
            Dim sSQL As String = String.Empty
            ' When bSQLConnect fails, the thrown SQLConnectionFailedException lands in the catch
            ' block below. The Finally block still calls bSQLDisconnect on that path.
            If bSQLConnect() Then
                ' Clear empties the old table object before the reference is dropped. Any control
                ' still bound to it shows no rows until the new table is assigned below.
                If Not _dtbNWRWaffentypFeingliederung Is Nothing Then
                    _dtbNWRWaffentypFeingliederung.Clear()
                    _dtbNWRWaffentypFeingliederung = Nothing
                End If

                '++ regiert zurzeit auf sql-statement vom Waffenteilebuch
                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " & "FROM XWaffeKatalog " &
                       "WHERE xw_ShortName IN ('waffentypfeingliederung', 'WaffentypFeingliederungCode') " &
                       "ORDER BY xw_Code "
                ' The query returns catalog entries stored under either of two short names,
                ' ordered by xw_Code. GetDataTable names the result "NWRWaffentypFeingliederung",
                ' and a Nothing result is treated as a read failure in the Else branch.
                _dtbNWRWaffentypFeingliederung = SQLData.GetDataTable(sSQL, "NWRWaffentypFeingliederung")
                If Not _dtbNWRWaffentypFeingliederung Is Nothing Then
                    ' Alt and Neu share one DataTable instance. Each shows xw_CodeName and stores
                    ' xw_Code, the column InitForm searches when it preselects a row.
                    lueNWRwaffentypFeingliederungAlt.Properties.DataSource = _dtbNWRWaffentypFeingliederung
                    lueNWRwaffentypFeingliederungAlt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypFeingliederungAlt.Properties.ValueMember = "xw_Code"

                    lueNWRwaffentypFeingliederungNeu.Properties.DataSource = _dtbNWRWaffentypFeingliederung
                    lueNWRwaffentypFeingliederungNeu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypFeingliederungNeu.Properties.ValueMember = "xw_Code"
                Else
                    ' The message carries the full SQL text after two line breaks, so the failing
                    ' statement is visible in the message box.
                    Throw (New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & sSQL))
                End If
            Else
                Throw (New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!"))
            End If
        Catch ex As Exception
            ' The exception is reported here and not rethrown, so a failed load leaves the lookups
            ' with whatever data source they had before, or none after a cleared reload.
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffentypFeingliederung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally block runs on every path, including the one where the connection was
            ' never opened.
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Hides the essential-part rows when the record carries a manufacturer code, using the same
    ''' condition as InitForm's weapon branch, so these rows appear only in part mode. When the
    ''' condition is false, visibility is left as it was, so the method only ever hides the rows.
    ''' </summary>
    Private Function SetWesentlichesWaffenteilUnsichtbar() As Boolean
        Try
            ' The Is Nothing test runs first; AndAlso then skips the string comparison for a null
            ' code, and an empty code also fails the condition.
            If Not _oKorrektur.origWaffe.herstellerBezCode Is Nothing AndAlso _oKorrektur.origWaffe.herstellerBezCode <> String.Empty Then
                ' LayoutVisibility.Never removes the layout items from view. Each call sets both
                ' the Alt and the Neu item, so the pair stays consistent.
                lciNWRWesentlichesWTAlt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciNWRWesentlichesWTNeu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Catch ex As Exception
            ' Any exception, for example a null origWaffe, is shown in a message box and swallowed
            ' here.
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.SetWesentlichesWaffenteilUnsichtbar(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Copies the original record into every Alt/Neu control pair, so both columns start identical
    ''' and any difference comes from later editing. It returns True when filling finishes and False
    ''' after an exception has been shown. The weapon branch and the part branch fill the same
    ''' controls from different sources.
    ''' </summary>
    Private Function InitForm() As Boolean
        Try
            ' A non-empty manufacturer code selects the weapon branch, which reads fields straight
            ' from origWaffe. Nothing or an empty string selects the part branch below.
            If Not _oKorrektur.origWaffe.herstellerBezCode Is Nothing AndAlso _oKorrektur.origWaffe.herstellerBezCode <> String.Empty Then      '++  Waffentyp "Anlage 2", "Handschußwaffen"
                ' Plain text editors receive values directly; only the lookup editors go through a
                ' row search.
                txtNWRIdAlt.EditValue = _oKorrektur.origWaffe.waffeNWR_ID
                txtNWRIdNeu.EditValue = _oKorrektur.origWaffe.waffeNWR_ID

                txtSeriennrAlt.EditValue = _oKorrektur.origWaffe.serialNr
                txtSeriennrNeu.EditValue = _oKorrektur.origWaffe.serialNr

                If _oKorrektur.origWaffe.herstellerBezCode <> String.Empty Then
                    ' GetDataSourceRowIndex finds the data-source row whose xw_Code equals the
                    ' code, and ItemIndex selects that row. When no row matches, the index is -1
                    ' and the lookup has no selection.
                    Me.lueNWRHerstellerbezAlt.ItemIndex = Me.lueNWRHerstellerbezAlt.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.herstellerBezCode)
                    Me.lueNWRHerstellerbezNeu.ItemIndex = Me.lueNWRHerstellerbezNeu.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.herstellerBezCode)
                Else
                    lueNWRHerstellerbezAlt.EditValue = String.Empty
                    lueNWRHerstellerbezNeu.EditValue = String.Empty
                End If
                ' The free-text manufacturer name is copied whether or not a manufacturer code was
                ' matched above.
                txtNWRHerstellerbezTextAlt.EditValue = _oKorrektur.origWaffe.herstellerBezText
                txtNWRHerstellerbezTextNeu.EditValue = _oKorrektur.origWaffe.herstellerBezText

                txtNWRModellbezeichnungAlt.EditValue = _oKorrektur.origWaffe.modelBez
                txtNWRModellbezeichnungNeu.EditValue = _oKorrektur.origWaffe.modelBez

                ' The four calibre slots are handled independently. A Nothing code compares equal
                ' to String.Empty in Visual Basic, so a missing calibre takes the Else branch and
                ' blanks both editors. For example, kaliber1Code "X" with kaliber2Code Nothing
                ' selects the matching row in slot 1 and clears slot 2.
                If _oKorrektur.origWaffe.kaliber1Code <> String.Empty Then
                    Me.lueNWRKaliber1Alt.ItemIndex = Me.lueNWRKaliber1Alt.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kaliber1Code)
                    Me.lueNWRKaliber1Neu.ItemIndex = Me.lueNWRKaliber1Neu.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kaliber1Code)
                Else
                    lueNWRKaliber1Alt.EditValue = String.Empty
                    lueNWRKaliber1Neu.EditValue = String.Empty
                End If
                If _oKorrektur.origWaffe.kaliber2Code <> String.Empty Then
                    Me.lueNWRKaliber2Alt.ItemIndex = Me.lueNWRKaliber2Alt.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kaliber2Code)
                    Me.lueNWRKaliber2Neu.ItemIndex = Me.lueNWRKaliber2Neu.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kaliber2Code)
                Else
                    lueNWRKaliber2Alt.EditValue = String.Empty
                    lueNWRKaliber2Neu.EditValue = String.Empty
                End If
                If _oKorrektur.origWaffe.kaliber3Code <> String.Empty Then
                    Me.lueNWRKaliber3Alt.ItemIndex = Me.lueNWRKaliber3Alt.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kaliber3Code)
                    Me.lueNWRKaliber3Neu.ItemIndex = Me.lueNWRKaliber3Neu.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kaliber3Code)
                Else
                    lueNWRKaliber3Alt.EditValue = String.Empty
                    lueNWRKaliber3Neu.EditValue = String.Empty
                End If
                If _oKorrektur.origWaffe.kaliber4Code <> String.Empty Then
                    Me.lueNWRKaliber4Alt.ItemIndex = Me.lueNWRKaliber4Alt.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kaliber4Code)
                    Me.lueNWRKaliber4Neu.ItemIndex = Me.lueNWRKaliber4Neu.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kaliber4Code)
                Else
                    lueNWRKaliber4Alt.EditValue = String.Empty
                    lueNWRKaliber4Neu.EditValue = String.Empty
                End If

                ' Each remaining classification follows the same pattern: select by xw_Code if a
                ' code is set, otherwise clear both Alt and Neu.
                If _oKorrektur.origWaffe.technischeAusfuehrung <> String.Empty Then
                    Me.lueNWRwaffentechnischeAusfuehrungAlt.ItemIndex = Me.lueNWRwaffentechnischeAusfuehrungAlt.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.technischeAusfuehrung)
                    Me.lueNWRwaffentechnischeAusfuehrungNeu.ItemIndex = Me.lueNWRwaffentechnischeAusfuehrungNeu.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.technischeAusfuehrung)
                Else
                    lueNWRwaffentechnischeAusfuehrungAlt.EditValue = String.Empty
                    lueNWRwaffentechnischeAusfuehrungNeu.EditValue = String.Empty
                End If
                ' This lookup can only find a row if GetDataNWRWaffentypFeingliederung has already
                ' bound its table; otherwise the search has nothing to match against.
                If _oKorrektur.origWaffe.feingliederung <> String.Empty Then
                    Me.lueNWRwaffentypFeingliederungAlt.ItemIndex = Me.lueNWRwaffentypFeingliederungAlt.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.feingliederung)
                    Me.lueNWRwaffentypFeingliederungNeu.ItemIndex = Me.lueNWRwaffentypFeingliederungNeu.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.feingliederung)
                Else
                    lueNWRwaffentypFeingliederungAlt.EditValue = String.Empty
                    lueNWRwaffentypFeingliederungNeu.EditValue = String.Empty
                End If

                If _oKorrektur.origWaffe.anlage1 <> String.Empty Then
                    Me.lueNWRwaffentypAnlage1Alt.ItemIndex = Me.lueNWRwaffentypAnlage1Alt.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.anlage1)
                    Me.lueNWRwaffentypAnlage1Neu.ItemIndex = Me.lueNWRwaffentypAnlage1Neu.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.anlage1)
                Else
                    lueNWRwaffentypAnlage1Alt.EditValue = String.Empty
                    lueNWRwaffentypAnlage1Neu.EditValue = String.Empty
                End If

                ' The category pair is the last one filled in the weapon branch; after it, control
                ' jumps to Return True.
                If _oKorrektur.origWaffe.kategorie <> String.Empty Then
                    Me.lueNWRwaffenkategorieAlt.ItemIndex = Me.lueNWRwaffenkategorieAlt.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kategorie)
                    Me.lueNWRwaffenkategorieNeu.ItemIndex = Me.lueNWRwaffenkategorieNeu.Properties.GetDataSourceRowIndex("xw_Code", _oKorrektur.origWaffe.kategorie)
                Else
                    lueNWRwaffenkategorieAlt.EditValue = String.Empty
                    lueNWRwaffenkategorieNeu.EditValue = String.Empty
                End If
            Else

                ' _bTeil is set before the count check, so part mode is recorded even when
                ' waffenteilen is empty and no control gets filled.
                _bTeil = True
                '++ es wird hier ein Waffenteil korrigiert, damit bereits alle verbauten Waffenteile eingeschlossen sind, werden hier auch die Waffenteil-Daten zur Verfügung gestellt

                If _oKorrektur.origWaffe.waffenteilen.Count > 0 Then
                    ' Only the first entry of waffenteilen is read; further entries do not affect
                    ' the form.
                    Dim oWaffenteil As Waffenteil
                    oWaffenteil = _oKorrektur.origWaffe.waffenteilen(0)

                    ' The part's own NWR ID and serial number replace the weapon-level values used
                    ' in the other branch.
                    txtNWRIdAlt.EditValue = oWaffenteil.waffeteilNWR_ID
                    txtNWRIdNeu.EditValue = oWaffenteil.waffeteilNWR_ID

                    txtSeriennrAlt.EditValue = oWaffenteil.serialNr
                    txtSeriennrNeu.EditValue = oWaffenteil.serialNr

                    ' The essential-part lookup is filled only here. In the weapon branch
                    ' SetWesentlichesWaffenteilUnsichtbar hides its rows instead.
                    If oWaffenteil.wesentlichesWT <> String.Empty Then
                        Me.lueNWRWesentlichesWTAlt.ItemIndex = Me.lueNWRWesentlichesWTAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.wesentlichesWT)
                        Me.lueNWRWesentlichesWTNeu.ItemIndex = Me.lueNWRWesentlichesWTNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.wesentlichesWT)
                    Else
                        lueNWRWesentlichesWTAlt.EditValue = String.Empty
                        lueNWRWesentlichesWTNeu.EditValue = String.Empty
                    End If

                    ' Unlike the weapon branch, a part may have an empty manufacturer code here,
                    ' in which case both manufacturer lookups are cleared.
                    If oWaffenteil.herstellerBezCode <> String.Empty Then
                        Me.lueNWRHerstellerbezAlt.ItemIndex = Me.lueNWRHerstellerbezAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.herstellerBezCode)
                        Me.lueNWRHerstellerbezNeu.ItemIndex = Me.lueNWRHerstellerbezNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.herstellerBezCode)
                    Else
                        lueNWRHerstellerbezAlt.EditValue = String.Empty
                        lueNWRHerstellerbezNeu.EditValue = String.Empty
                    End If
                    txtNWRHerstellerbezTextAlt.EditValue = oWaffenteil.herstellerBezText
                    txtNWRHerstellerbezTextNeu.EditValue = oWaffenteil.herstellerBezText

                    txtNWRModellbezeichnungAlt.EditValue = oWaffenteil.modelBez
                    txtNWRModellbezeichnungNeu.EditValue = oWaffenteil.modelBez

                    ' Calibres, technical execution, fine classification, Anlage 1 and category
                    ' repeat the weapon-branch rules, reading from the part instead of from
                    ' origWaffe.
                    If oWaffenteil.kaliber1Code <> String.Empty Then
                        Me.lueNWRKaliber1Alt.ItemIndex = Me.lueNWRKaliber1Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber1Code)
                        Me.lueNWRKaliber1Neu.ItemIndex = Me.lueNWRKaliber1Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber1Code)
                    Else
                        lueNWRKaliber1Alt.EditValue = String.Empty
                        lueNWRKaliber1Neu.EditValue = String.Empty
                    End If
                    If oWaffenteil.kaliber2Code <> String.Empty Then
                        Me.lueNWRKaliber2Alt.ItemIndex = Me.lueNWRKaliber2Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber2Code)
                        Me.lueNWRKaliber2Neu.ItemIndex = Me.lueNWRKaliber2Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber2Code)
                    Else
                        lueNWRKaliber2Alt.EditValue = String.Empty
                        lueNWRKaliber2Neu.EditValue = String.Empty
                    End If
                    If oWaffenteil.kaliber3Code <> String.Empty Then
                        Me.lueNWRKaliber3Alt.ItemIndex = Me.lueNWRKaliber3Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber3Code)
                        Me.lueNWRKaliber3Neu.ItemIndex = Me.lueNWRKaliber3Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber3Code)
                    Else
                        lueNWRKaliber3Alt.EditValue = String.Empty
                        lueNWRKaliber3Neu.EditValue = String.Empty
                    End If
                    If oWaffenteil.kaliber4Code <> String.Empty Then
                        Me.lueNWRKaliber4Alt.ItemIndex = Me.lueNWRKaliber4Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber4Code)
                        Me.lueNWRKaliber4Neu.ItemIndex = Me.lueNWRKaliber4Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kaliber4Code)
                    Else
                        lueNWRKaliber4Alt.EditValue = String.Empty
                        lueNWRKaliber4Neu.EditValue = String.Empty
                    End If

                    If oWaffenteil.technischeAusfuehrung <> String.Empty Then
                        Me.lueNWRwaffentechnischeAusfuehrungAlt.ItemIndex = Me.lueNWRwaffentechnischeAusfuehrungAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.technischeAusfuehrung)
                        Me.lueNWRwaffentechnischeAusfuehrungNeu.ItemIndex = Me.lueNWRwaffentechnischeAusfuehrungNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.technischeAusfuehrung)
                    Else
                        lueNWRwaffentechnischeAusfuehrungAlt.EditValue = String.Empty
                        lueNWRwaffentechnischeAusfuehrungNeu.EditValue = String.Empty
                    End If
                    ' As in the weapon branch, this match depends on the fine-classification table
                    ' already being bound.
                    If oWaffenteil.feingliederung <> String.Empty Then
                        Me.lueNWRwaffentypFeingliederungAlt.ItemIndex = Me.lueNWRwaffentypFeingliederungAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.feingliederung)
                        Me.lueNWRwaffentypFeingliederungNeu.ItemIndex = Me.lueNWRwaffentypFeingliederungNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.feingliederung)
                    Else
                        lueNWRwaffentypFeingliederungAlt.EditValue = String.Empty
                        lueNWRwaffentypFeingliederungNeu.EditValue = String.Empty
                    End If

                    If oWaffenteil.anlage1 <> String.Empty Then
                        Me.lueNWRwaffentypAnlage1Alt.ItemIndex = Me.lueNWRwaffentypAnlage1Alt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.anlage1)
                        Me.lueNWRwaffentypAnlage1Neu.ItemIndex = Me.lueNWRwaffentypAnlage1Neu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.anlage1)
                    Else
                        lueNWRwaffentypAnlage1Alt.EditValue = String.Empty
                        lueNWRwaffentypAnlage1Neu.EditValue = String.Empty
                    End If

                    ' The category is the final field copied for a part; an empty list skips this
                    ' entire block.
                    If oWaffenteil.kategorie <> String.Empty Then
                        Me.lueNWRwaffenkategorieAlt.ItemIndex = Me.lueNWRwaffenkategorieAlt.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kategorie)
                        Me.lueNWRwaffenkategorieNeu.ItemIndex = Me.lueNWRwaffenkategorieNeu.Properties.GetDataSourceRowIndex("xw_Code", oWaffenteil.kategorie)
                    Else
                        lueNWRwaffenkategorieAlt.EditValue = String.Empty
                        lueNWRwaffenkategorieNeu.EditValue = String.Empty
                    End If
                End If

            End If

            ' True is returned for both branches, including part mode with an empty list where the
            ' controls were left untouched.
            Return True
        Catch ex As Exception
            ' Filling stops at the first exception, so controls set before it keep their values
            ' while the rest stay as they were. The caller sees False.
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.InitForm(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

#End Region

End Class
