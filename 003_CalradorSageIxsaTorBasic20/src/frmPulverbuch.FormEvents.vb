' Reads the powder books of type 'Pulverbuch 1.0' from the database into a lookup and reacts to
' the user's selections. Loading the form fills the lookup and selects its first item, which fires
' the book-change handler. That handler reads the Abgeschlossen flag of the chosen book, loads the
' book, switches the GUI between open and closed mode, and clears the entry fields. Focusing a
' grid data row clears the fields and then loads that entry, while the New button only clears
' them. The handlers share _dtbPulverbuecher, _bAbgeschlossen, _bNew and _oRow, and each one shows
' its own errors in a message box.
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports DevExpress.XtraPdfViewer
Imports Calrador.Sage.IxsaTor.Basic20.clsFunctions
Imports Calrador.Sage.IxsaTor.Basic20.Print.clsPrintPdf
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.Pdf
Imports DevExpress.XtraLayout.Utils
Imports Calrador.Sage.IxsaTor.Basic20.Print
Imports DevExpress.XtraPrinting

Partial Friend Class frmPulverbuch
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Form-Events"

    Private Sub frmPulverbuch_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try
            Cursor.Current = Cursors.WaitCursor

            ' An error here has already been shown by GetDataPulverbuecher, so loading stops
            ' without selecting a book.
            If Not GetDataPulverbuecher() Then Exit Sub

            ' Index 0 is the newest book, because the query sorts by Eroeffnungsdatum descending;
            ' setting it raises lueBuch_EditValueChanged, which loads that book.
            lueBuch.ItemIndex = 0


        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.frmPulverbuch_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor.Current = Cursors.Default
        End Try


    End Sub

#Region "Form-Controls-Events"

    Private Sub lueBuch_EditValueChanged(sender As Object, e As System.EventArgs) Handles lueBuch.EditValueChanged

        Try

            ' ItemIndex is used directly as the row number in _dtbPulverbuecher, which works
            ' because that table is the lookup's data source in the same order.
            _bAbgeschlossen = _dtbPulverbuecher.Rows(lueBuch.ItemIndex).Item("Abgeschlossen")

            ' If the book cannot be loaded, the tab group and options keep their previous
            ' visibility and state.
            If Not LoadPulverbuch() Then Exit Sub

            Me.TabbedGroupPulverbuch.Visibility = LayoutVisibility.Always
            Me.ddbOptions.Enabled = True

            If _bAbgeschlossen = False Then
                SetGUIOpen()
            Else
                SetGUIClosed()
            End If

            ' Focusing the auto-filter row leaves no data row focused, so
            ' GridView_FocusedRowChanged loads no entry and InitForm leaves the form ready for a
            ' new entry.
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle

            InitForm()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.lueBuch_EditValueChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdNew_Click(sender As System.Object, e As System.EventArgs) Handles cmdNew.Click

        Try

            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            InitForm()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.cmdNew_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click

        Try

            SaveEntry()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.cmdSave_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    Private Sub cmdAdresse_Click(sender As System.Object, e As System.EventArgs) Handles cmdAdresse.Click

        Try

            Adresse()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.cmdAdresse_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged

        Try

            ' Only real data rows load an entry; the auto-filter row and other non-data handles
            ' are ignored, so focusing them does not clear the form.
            If GridView.IsDataRow(e.FocusedRowHandle) = True Then

                ' InitForm runs first so that _bNew and _oRow are reset and no field keeps a value
                ' from the previously shown entry before LoadEntry runs.
                InitForm()
                LoadEntry()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.GridView_FocusedRowChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

    Private Function InitForm() As Boolean

        Try

            ' _bNew = True together with _oRow = Nothing marks the form as holding a new, unsaved
            ' entry.
            _bNew = True
            _oRow = Nothing


            txtLfdNr.EditValue = "(neu)"
            Me.cboBuchungsart.SelectedIndex = 1
            txtPulverbezeichnung.EditValue = String.Empty
            ceBuchungsmenge.EditValue = Nothing
            dteBuchungsdatum.EditValue = Nothing
            txtBuchungsbemerkung.EditValue = String.Empty
            cboAnrede.EditValue = String.Empty
            txtVorname.EditValue = String.Empty
            txtNachname.EditValue = String.Empty
            txtGeburtsort.EditValue = String.Empty
            dteGeburtsdatum.EditValue = Nothing
            txtStrasse.EditValue = String.Empty
            txtPLZ.EditValue = String.Empty
            txtOrt.EditValue = String.Empty
            txtLand.EditValue = String.Empty
            txtEWB.EditValue = String.Empty
            txtEWB_Nummer.EditValue = String.Empty
            dteEWB_GueltigVon.EditValue = Nothing
            dteEWB_GueltigBis.EditValue = Nothing
            txtEWB_Ausstellungsbehoerde.EditValue = String.Empty
            dteEWB_Ausstellungsdatum.EditValue = Nothing
            txtEWB_LfdNr.EditValue = String.Empty
            ' The "(neu)" texts stand in for the running number and timestamps until an entry
            ' exists.
            txtErstelltAm.EditValue = "(neu)"
            txtGeaendertAm.EditValue = "(neu)"
            txtProtokoll.EditValue = String.Empty


            TabbedGroupPulverbuch.SelectedTabPageIndex = 0

            cboBuchungsart.Focus()


        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.InitForm(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Returns True only when the book table was read and bound to the lookup; any failure is shown
    ''' in a message box and the function returns its default False.
    ''' </summary>
    Private Function GetDataPulverbuecher() As Boolean

        Try

            Dim SQL As String = String.Empty

            ' SQL bauen 
            If clsFunctions.bSQLConnect = True Then

                ' The old table is cleared and released before reloading, so repeated calls do not
                ' keep stale rows bound to the lookup.
                If _dtbPulverbuecher IsNot Nothing Then
                    _dtbPulverbuecher.Clear()
                    _dtbPulverbuecher = Nothing
                End If

                SQL = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buchart = 'Pulverbuch 1.0' ORDER BY Eroeffnungsdatum DESC "
                _dtbPulverbuecher = clsFunctions.SQLData.GetDataTable(SQL, "EVBEVIOWaHaBuecher")

                If _dtbPulverbuecher IsNot Nothing Then
                    lueBuch.Properties.DataSource = _dtbPulverbuecher
                    lueBuch.Properties.DisplayMember = "Bezeichnung"
                    lueBuch.Properties.ValueMember = "Buch"
                    Return True

                Else
                    ' A Nothing result is turned into an exception so that the Catch shows the
                    ' failing SQL text.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbCrLf & vbCrLf & SQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.GetDataPulverbuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The Finally block disconnects on every path, including the successful Return and a
            ' failed connection.
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

End Class
