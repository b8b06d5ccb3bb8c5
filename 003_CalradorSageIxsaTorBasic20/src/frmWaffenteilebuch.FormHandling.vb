' Handles the form's lifecycle and control events. On load it fills the book list and the lookup
' sources, restores the grid layout, and reselects the book that was open before. On close it
' saves both the layout and that book. Choosing a book in lueBuch reads its closed flag and
' opening date from _dtbWaffenteilebuecher, reloads the book and switches the GUI between open and
' closed modes. Focus changes in the book grid reload the entry and lock or unlock the NWR
' functions. Every handler catches its own exceptions and shows them in a message box instead of
' letting them propagate.
Imports Calrador.Common.Functions
Imports Calrador.Common.Types
Imports Calrador.Sage.IxsaTor.Basic20.cIxsaTorData
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"
    Private _bNew As Boolean = True
    Private _bNWRNeu As Boolean = True
    Private _sProtokollSeparator As String = New String("-"c, 50)
    Private _sWaffenteilebuch As String = String.Empty
    ''' <summary>
    ''' Set only in lueBuch_EditValueChanged from the selected book's Abgeschlossen column; it
    ''' decides between SetGUIOpen and SetGUIClosed.
    ''' </summary>
    Private _bAbgeschlossen As Boolean = False

#End Region

#Region "Form Handling"
    ''' <summary>
    ''' Besides building the designer controls, this sets ServicePointManager.SecurityProtocol to
    ''' TLS 1.2 only. That property is static, so it applies to every later
    ''' ServicePointManager-based connection in the process, not just this form's.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        System.Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
    End Sub

    Private Sub frmWaffenteilebuch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The order matters. Setting lueBuch.ItemIndex changes its edit value, which raises
        ' lueBuch_EditValueChanged. That handler indexes _dtbWaffenteilebuecher by ItemIndex, so
        ' the books must be loaded by GetDataWaffenteilebuecher before the index is set.
        Try
            ' The Finally block restores the default cursor even when a load step throws, so the
            ' wait cursor never stays on after an error.
            Cursor.Current = Cursors.WaitCursor

            GetDataWaffenteilebuecher()
            GetDataNWRWesentlichesWaffenteil()
            GetDataNWRHerstellerBezeichnung()
            GetDataNWRKaliber()
            GetDataNWRWaffentechnischeAusfuehrung()
            GetDataNWRWaffenkategorie("")
            GetDataNWRWaffentypAnlage1("")
            GetDataNWRWaffentypFeingliederung("")
            GetDataNWRStaatCodes()

            ' The layout is restored after the data sources are filled.
            LoadGridLayout()
            CheckNWRVisible()

            'set current Buch after restart
            lueBuch.ItemIndex = GetOpenWTBuch()
            ' InitForm runs last, after the book selection has already driven LoadWTBuch and the
            ' GUI mode.
            InitForm()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.frmWaffenteilebuch_Load(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try


    End Sub


    ''' <summary>
    ''' Saves the grid layout and the currently open book so the next load can reselect it. A
    ''' failure here is only reported; it does not affect the close.
    ''' </summary>
    Private Sub frmWaffenteilebuch_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            SaveGridLayout()
            SaveOpenWTBuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.frmWaffenteilebuch_FormClosed(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region   'Form Handling
#Region "Ereignisse"
    ''' <summary>
    ''' The three Leave handlers pass to CheckMatrix as many levels as belong to the field being
    ''' left, in the order Feingliederung, Anlage1, kategorie. Leaving Feingliederung checks it
    ''' alone, with the other two arguments empty.
    ''' </summary>
    Private Sub lueNWRwaffentypFeingliederung_Leave(sender As Object, e As EventArgs) Handles lueNWRwaffentypFeingliederung.Leave
        Try
            CheckMatrix(sConvertToString(lueNWRwaffentypFeingliederung.EditValue), String.Empty, String.Empty)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRwaffentypFeingliederung_Leave(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checks Feingliederung together with Anlage1; the third argument stays empty.
    ''' </summary>
    Private Sub lueNWRwaffentypAnlage1_Leave(sender As Object, e As EventArgs) Handles lueNWRwaffentypAnlage1.Leave
        Try
            CheckMatrix(sConvertToString(lueNWRwaffentypFeingliederung.EditValue), sConvertToString(lueNWRwaffentypAnlage1.EditValue), String.Empty)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRwaffentypAnlage1_Leave(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checks all three type levels together, using their current values.
    ''' </summary>
    Private Sub lueNWRwaffentypkategorie_Leave(sender As Object, e As EventArgs) Handles lueNWRwaffentypkategorie.Leave
        Try
            CheckMatrix(sConvertToString(lueNWRwaffentypFeingliederung.EditValue), sConvertToString(lueNWRwaffentypAnlage1.EditValue), sConvertToString(lueNWRwaffentypkategorie.EditValue))
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRwaffentypkategorie_Leave(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Delete clears the lookup by setting its edit value to an empty string rather than
    ''' Nothing. The handlers below apply the same rule to the other NWR lookups.
    ''' </summary>
    Private Sub lueNWRWesentlichesWaffenteil_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRWesentlichesWaffenteil.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRWesentlichesWaffenteil.EditValue = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRWesentlichesWaffenteil_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lueNWRHerstellerbezeichnung_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRHerstellerbezeichnung.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRHerstellerbezeichnung.EditValue = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRHerstellerbezeichnung_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lueNWRwaffentypFeingliederung_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRwaffentypFeingliederung.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRwaffentypFeingliederung.EditValue = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRwaffentypFeingliederung_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lueNWRwaffentypAnlage1_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRwaffentypAnlage1.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRwaffentypAnlage1.EditValue = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRwaffentypAnlage1_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lueNWRwaffentypkategorie_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRwaffentypkategorie.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRwaffentypkategorie.EditValue = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRwaffentypkategorie_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Delete clears this lookup to an empty string, like the other lookups.
    ''' </summary>
    Private Sub lueNWRwaffentechnischeAusfuehrung_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRwaffentechnischeAusfuehrung.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRwaffentechnischeAusfuehrung.EditValue = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRwaffentechnischeAusfuehrung_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the four calibre lookups is cleared separately by Delete, in the same way.
    ''' </summary>
    Private Sub lueNWRKaliber1_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRKaliber1.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRKaliber1.EditValue = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRKaliber1_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lueNWRKaliber2_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRKaliber2.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRKaliber2.EditValue = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRKaliber2_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lueNWRKaliber3_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRKaliber3.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRKaliber3.EditValue = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRKaliber3_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub lueNWRKaliber4_KeyDown(sender As Object, e As KeyEventArgs) Handles lueNWRKaliber4.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                lueNWRKaliber4.EditValue = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueNWRKaliber4_KeyDown(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only real data rows are handled, so a focus move to a non-data row, such as a group row,
    ''' changes nothing. InitForm resets the fields before LoadEntry fills them. The NWR functions
    ''' are then locked while NWRPruefeInMeldeprozess reports true and unlocked otherwise.
    ''' </summary>
    Private Sub GridViewWTBuch_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridViewWTBuch.FocusedRowChanged
        Try
            If GridViewWTBuch.IsDataRow(e.FocusedRowHandle) Then

                InitForm()
                LoadEntry()

                If NWRPruefeInMeldeprozess() Then
                    NWRFunktionenSperren()
                Else
                    NWRFunktionenEntsperren()
                End If
            End If


        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GridViewWTBuch_FocusedRowChanged(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Reloads the sub-part data on every focus change, without the data-row check used by the book
    ''' grid.
    ''' </summary>
    Private Sub GridViewWaffenteile_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridViewWaffenteile.FocusedRowChanged
        Try
            LoadSubWaffenteil()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GridViewWaffenteile_FocusedRowChanged(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The lookup's ItemIndex is used directly as a row index into _dtbWaffenteilebuecher, so the
    ''' lookup rows must stay in the same order as the table rows. For example, ItemIndex 2 reads
    ''' the third table row. If nothing is selected (ItemIndex -1), or a column holds DBNull, the
    ''' conversion throws and the message box reports it.
    ''' </summary>
    Private Sub lueBuch_EditValueChanged(sender As Object, e As EventArgs) Handles lueBuch.EditValueChanged
        Try
            _bAbgeschlossen = CBool(_dtbWaffenteilebuecher.Rows(lueBuch.ItemIndex).Item("Abgeschlossen"))
            _dtEroeffnungsdatum = CDate(_dtbWaffenteilebuecher.Rows(lueBuch.ItemIndex).Item("Eroeffnungsdatum"))

            ' The book and its sub-data are loaded before the tab group becomes visible and the
            ' options menu is enabled.
            LoadWTBuch()
            LoadSubWTBuch()

            TabbedGroupWTBuch.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ddbOptions.Enabled = True

            ' An open book gets the editable GUI, and a closed book gets the read-only mode from
            ' SetGUIClosed.
            If _bAbgeschlossen = False Then
                SetGUIOpen()

            Else
                SetGUIClosed()

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.lueBuch_EditValueChanged(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region 'Ereignisse
End Class
