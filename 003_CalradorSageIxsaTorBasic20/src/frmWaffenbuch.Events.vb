' Event handlers for a DevExpress form that keeps a register of weapon entries, split into
' separate books. On load it fills every lookup source, restores the grid layout and reselects the
' last open book; selecting a book then loads its entries, shows the tab group and switches the
' GUI between open and closed mode from the book's "Abgeschlossen" flag. Focusing a data row in
' the main grid resets the form, loads that entry and locks or unlocks the NWR functions. Buttons,
' field exits and Delete keys hand their work to helper methods in the other parts of the class.
' Every handler catches its own exceptions and shows them in a message box named after the
' handler.
Imports Calrador.Common.Functions

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    Private _bNew As Boolean = True
    Private _bNWRNeu As Boolean = True
    Private _sWaffenbuch As String = String.Empty
    ''' <summary>
    ''' Copied from the "Abgeschlossen" column of the selected book row in lueBuch_EditValueChanged;
    ''' it decides there whether SetGUIOpen or SetGUIClosed runs.
    ''' </summary>
    Private _bAbgeschlossen As Boolean = False
    ''' <summary>
    ''' A line of 50 '-' characters, built once when the form is created.
    ''' </summary>
    Private _sProtokollSeparator As String = New String("-"c, 50)

    ''' <summary>
    ''' ServicePointManager.SecurityProtocol is a static, process-wide setting, so this assignment
    ''' applies to every later connection made through ServicePointManager in the process, not only
    ''' to this form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        'Changed the security protocol when this form initializes
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
    End Sub
    ''' <summary>
    ''' The order matters: all lookup tables are filled first, then the grid layout is restored, and
    ''' lueBuch is reselected last. Setting ItemIndex changes the editor's value, which raises
    ''' lueBuch_EditValueChanged when the value differs, and that handler reads _dtbWaffenbuecher
    ''' and loads entries.
    ''' </summary>
    Private Sub frmWaffenbuch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Set before the data calls so the wait cursor shows while they run; the Finally block
            ' puts it back even when a call throws.
            Cursor.Current = Cursors.WaitCursor

            'Daten holen
            GetDataWaffenbuecher()
            GetDataWaffenarten()
            GetDataWaffenhersteller()
            GetDataWaffenfabrikate()
            GetDataWaffenkaliber()
            GetDataZustand()
            GetDataNWRHerstellerBezeichnung()
            GetDataNWRKaliber()

            GetDataNWRWaffentechnischeAusfuehrung()
            ' These three NWR lookups are called with an empty string argument at startup.
            GetDataNWRWaffenkategorie("")
            GetDataNWRWaffentypAnlage1("")
            GetDataNWRWaffentypFeingliederung("")
            GetDataNWRStaatCodes()

            'Grid Layout laden
            LoadGridLayout()
            ' Runs after LoadGridLayout, so its result is applied to the restored layout.
            CheckNWRVisible()

            'Offenes Waffenbuch holen
            lueBuch.ItemIndex = GetOpenWaBu()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.frmWaffenbuch_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Both saves share one Try block, so if SaveGridLayout throws, SaveOpenWaBu is skipped and the
    ''' open book is not stored for the next start.
    ''' </summary>
    Private Sub frmWaffenbuch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            'Layout vom Grid speichern
            SaveGridLayout()
            'Offenes Waffenbuch speichern
            SaveOpenWaBu()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.frmWaffenbuch_FormClosed(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the book row by lueBuch.ItemIndex, so row order in _dtbWaffenbuecher must match the
    ''' order of the lookup items. If nothing is selected, ItemIndex is -1 and Rows(-1) throws,
    ''' which ends in the error message box below. The same happens when the flag or date column
    ''' holds DBNull, because CBool and CDate cannot convert it.
    ''' </summary>
    Private Sub lueBuch_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueBuch.EditValueChanged
        Try
            'Ist das Waffenbuch abgeschlossen?
            _bAbgeschlossen = CBool(_dtbWaffenbuecher.Rows(lueBuch.ItemIndex).Item("Abgeschlossen"))
            'Eröffnungsdatum
            _dtEroeffnungsdatum = CDate(_dtbWaffenbuecher.Rows(lueBuch.ItemIndex).Item("Eroeffnungsdatum"))

            'Alle Waffen und Actions anzeigen
            LoadWaffenbuch()
            ' Both the weapons and the weapon-parts lists are reloaded for the new book before the
            ' GUI mode is set.
            LoadWTBuch()

            ' The tab group and the options dropdown are only revealed and enabled here, that is,
            ' once a book has been selected.
            TabbedGroupWaffenbuch.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ddbOptions.Enabled = True

            'GUI anpassen
            If _bAbgeschlossen = False Then
                'Waffenbuch nicht abgeschlossen
                SetGUIOpen()
            Else
                'Waffenbuch ist abgeschlossen
                SetGUIClosed()
            End If

            'Damit lastRow-Event ausgelöst wird und LoadEntry() aufgerufen wird
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            ' GridView_FocusedRowChanged only acts on data rows, so parking both grids on the
            ' auto-filter row leaves the form blank here. The next click on a real row then counts
            ' as a change and loads that row.
            GridViewWaffenteile.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle

            'Werte initialisieren
            InitForm()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueBuch_EditValueChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Starts a blank entry: the grid is parked on the filter row so no row stays selected, the
    ''' form is reset, and the NWR functions are unlocked without the reporting-process check used
    ''' for existing rows.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Try
            'Damit lastRow-Event ausgelöst wird und LoadEntry() aufgerufen wird
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle

            ' Initialisiere das Form
            InitForm()

            NWRFunktionenEntsperren()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdNew_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' This and the following button handlers only delegate to one helper each; any exception from
    ''' the helper is shown and the form stays open.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            SaveEntry()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdSave_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub cmdBehoerdenauswahl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBehoerdenauswahl.Click
        Try
            Behoerdenauswahl()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdBehoerdenauswahl_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub cmdEingangsadresse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEingangsadresse.Click
        Try
            Eingangsadresse()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdEingangsadresse_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub cmdAusgangsadresse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAusgangsadresse.Click
        Try
            Ausgangsadresse()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdAusgangsadresse_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' When StartIdPruefung returns False, focus is sent back to the field, so the user stays on an
    ''' ID that did not pass the check. The same pattern repeats below for the transferor and
    ''' acquirer person IDs and permit IDs.
    ''' </summary>
    Private Sub txtNWRWaffeId_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNWRWaffeId.Leave
        Try
            If StartIdPruefung(txtNWRWaffeId.Text) = False Then
                txtNWRWaffeId.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.txtNWRWaffeId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub txtUeberlasser_NWRPersonID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUeberlasser_NWRPersonID.Leave
        Try
            If StartIdPruefung(txtUeberlasser_NWRPersonID.Text) = False Then
                txtUeberlasser_NWRPersonID.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.txtUeberlasser_NWRPersonID_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub txtErwerber_NWRPersonID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtErwerber_NWRPersonID.Leave
        Try
            If StartIdPruefung(txtErwerber_NWRPersonID.Text) = False Then
                txtErwerber_NWRPersonID.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.txtErwerber_NWRPersonID_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Same check as the other ID fields, applied to the transferor's permit ID.
    ''' </summary>
    Private Sub txtUeberlasser_NWRErlaubnisID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUeberlasser_NWRErlaubnisID.Leave
        Try
            If StartIdPruefung(txtUeberlasser_NWRErlaubnisID.Text) = False Then
                txtUeberlasser_NWRErlaubnisID.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.txtUeberlasser_NWRErlaubnisID_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Same check for the acquirer's permit ID; a False result returns focus to this field.
    ''' </summary>
    Private Sub txtErwerber_NWRErlaubnisID_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtErwerber_NWRErlaubnisID.Leave
        Try
            If StartIdPruefung(txtErwerber_NWRErlaubnisID.Text) = False Then
                txtErwerber_NWRErlaubnisID.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.txtErwerber_NWRErlaubnisID_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Like the other button handlers, this one only delegates; an exception from
    ''' AusgangsadresseSpeichern is reported and nothing else happens.
    ''' </summary>
    Private Sub cmdAusgangsadresseSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAusgangsadresseSpeichern.Click
        Try
            AusgangsadresseSpeichern()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdAusgangsadresseSpeichern_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub cmdEingangsadresseSpeichern_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEingangsadresseSpeichern.Click
        Try
            EingangsadresseSpeichern()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.cmdEingangsadresseSpeichern_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' CheckMatrix takes three levels; each of the three lookups passes the levels up to its own
    ''' and String.Empty for the rest. Leaving this editor sends only its own value, while leaving
    ''' the Anlage1 editor adds Anlage1 and leaving the category editor sends all three.
    ''' </summary>
    Private Sub lueNWRWaffentypFeingliederung_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueNWRWaffentypFeingliederung.Leave
        Try
            CheckMatrix(sConvertToString(lueNWRWaffentypFeingliederung.EditValue), String.Empty, String.Empty)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRWaffentypFeingliederung_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Second level: the fine-grained type plus the Anlage1 type, with the category left empty.
    ''' </summary>
    Private Sub lueNWRWaffentypAnlage1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueNWRWaffentypAnlage1.Leave
        Try
            CheckMatrix(sConvertToString(lueNWRWaffentypFeingliederung.EditValue), sConvertToString(lueNWRWaffentypAnlage1.EditValue), String.Empty)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRWaffentypAnlage1_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Third level: all three current values are checked together.
    ''' </summary>
    Private Sub lueNWRWaffenkategorie_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lueNWRWaffenkategorie.Leave
        Try
            CheckMatrix(sConvertToString(lueNWRWaffentypFeingliederung.EditValue), sConvertToString(lueNWRWaffentypAnlage1.EditValue), sConvertToString(lueNWRWaffenkategorie.EditValue))
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRWaffenkategorie_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Pressing Delete clears the editor by setting EditValue to String.Empty rather than Nothing.
    ''' Any other key is left to the editor. The same handler shape is repeated for each NWR lookup
    ''' below.
    ''' </summary>
    Private Sub lueNWRHerstellerBezeichnung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueNWRHerstellerBezeichnung.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRHerstellerBezeichnung.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRHerstellerBezeichnung_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub lueNWRWaffentypFeingliederung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueNWRWaffentypFeingliederung.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRWaffentypFeingliederung.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRWaffentypFeingliederung_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub lueNWRWaffentypAnlage1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueNWRWaffentypAnlage1.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRWaffentypAnlage1.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRWaffentypAnlage1_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub lueNWRWaffenkategorie_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueNWRWaffenkategorie.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRWaffenkategorie.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRWaffenkategorie_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub lueNWRWaffentechnischeAusfuehrung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueNWRWaffentechnischeAusfuehrung.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRWaffentechnischeAusfuehrung.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRWaffentechnischeAusfuehrung_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The four calibre editors each clear themselves the same way; each has its own handler.
    ''' </summary>
    Private Sub lueNWRKaliber1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueNWRKaliber1.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRKaliber1.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRKaliber1_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub lueNWRKaliber2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueNWRKaliber2.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRKaliber2.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRKaliber2_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub lueNWRKaliber3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueNWRKaliber3.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRKaliber3.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRKaliber3_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub lueNWRKaliber4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lueNWRKaliber4.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRKaliber4.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.lueNWRKaliber4_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' IsDataRow is false for the auto-filter row and group rows, so focusing those does nothing.
    ''' On a data row the form is reset first so fields not filled by LoadEntry do not keep values
    ''' from the previous entry.
    ''' </summary>
    Private Sub GridView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        Try
            If GridView.IsDataRow(e.FocusedRowHandle) Then
                'Zurücksetzen
                InitForm()

                'Eintrag rausholen und laden
                LoadEntry()

                ' Decided per loaded entry: an entry for which NWRPruefeInMeldeprozess returns
                ' True gets its NWR functions locked, and any other entry unlocks them.
                If NWRPruefeInMeldeprozess() = True Then
                    NWRFunktionenSperren()
                Else
                    NWRFunktionenEntsperren()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GridView_FocusedRowChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the main grid, this handler has no IsDataRow check, so LoadWaffenteil also runs when
    ''' focus moves to the auto-filter row, as it does in lueBuch_EditValueChanged.
    ''' </summary>
    Private Sub GridViewWaffenteile_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridViewWaffenteile.FocusedRowChanged
        Try
            LoadWaffenteil()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GridViewWaffenteile_FocusedRowChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
