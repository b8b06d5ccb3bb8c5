' Loads and saves this settings form. On load it fills the short-name combo and two grids from the
' database. It then fills the input fields either through LoadGrundlagen or from My.Settings, and
' finally sets which NWR fields are editable and which app fields are shown. On close it writes
' the fields back to My.Settings and calls SaveGrundlagen. Each loading method opens a connection
' through clsFunctions, drops its previous table, binds the new one to a grid or combo, and every
' database method disconnects in its Finally block. Errors are caught inside each method and shown
' in a message box, so a failing step does not stop the steps after it.
Option Explicit On
Option Strict On

Imports Calrador.Common.Functions.cBasics

Partial Friend Class frmGrundlagen
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Events"

    Private Sub frmGrundlagen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The catalog data is read before the input fields are filled, so the combo items and
        ' grids exist when saved values are put into the controls.
        Try
            ' Daten einlesen
            GetDataXWaffeKatalog()
            GetWaffendetails()
            GetXWaffeKatalog()

            ' Only one source fills the fields: LoadGrundlagen when CheckGrundlagen returns True,
            ' otherwise LoadSettings reads the values from My.Settings.
            If clsEVBEVIOGrundlagen.CheckGrundlagen Then
                LoadGrundlagen()
            Else
                LoadSettings()
            End If

            ' These two run after the fields are filled, so they act on the loaded license setting
            ' and on the loaded state of chkSignalRAktiv.
            LockNWRFields()
            ShowOrHideAppFields()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.frmGrundlagen_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frmGrundlagen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' SaveSettings catches its own exceptions, so a failure there shows a message and
        ' SaveGrundlagen still runs. SaveSettings is called on every close, even when the form was
        ' filled through LoadGrundlagen.
        Try
            SaveSettings()
            SaveGrundlagen()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.frmGrundlagen_FormClosed(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Funktionen"

    ''' <summary>
    ''' Reloads the EVBEVIOWaHaWaffendetails table, sorted by group and then name, into
    ''' _atbWaffendetails and binds it to GridControlWaffendetails. UpdateDataWaffendetails later
    ''' writes changes back through this same object. The Boolean result is never set, so it stays
    ''' False.
    ''' </summary>
    Private Function GetWaffendetails() As Boolean

        Try
            Dim lsSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then

                ' Tabelle einlesen
                If _atbWaffendetails IsNot Nothing Then
                    _atbWaffendetails.Table.Clear()
                    _atbWaffendetails = Nothing
                End If

                lsSQL = "SELECT * FROM EVBEVIOWaHaWaffendetails ORDER BY Gruppe ASC, Bezeichnung ASC "
                _atbWaffendetails = clsFunctions.SQLData.GetAdapterTableBuilder(lsSQL, "EVBEVIOWaHaWaffendetails")
                If _atbWaffendetails IsNot Nothing Then
                    GridControlWaffendetails.DataSource = _atbWaffendetails.Table
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffendetails'!" & vbNewLine & vbNewLine & lsSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.GetWaffenbuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on success, on a thrown exception and also when the connect attempt failed.
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Reloads the full XWaffeKatalog table into _atbXWaffeKatalog, sorted by short name and then
    ''' code, and binds it to GridControlXWaffeKatalog.
    ''' </summary>
    Private Function GetXWaffeKatalog() As Boolean

        Try
            Dim lsSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then

                ' Tabelle einlesen
                If _atbXWaffeKatalog IsNot Nothing Then
                    _atbXWaffeKatalog.Table.Clear()
                    _atbXWaffeKatalog = Nothing
                End If

                lsSQL = "SELECT * FROM XWaffeKatalog ORDER BY xw_ShortName ASC, xw_Code ASC "
                _atbXWaffeKatalog = clsFunctions.SQLData.GetAdapterTableBuilder(lsSQL, "XWaffeKatalog")
                If _atbXWaffeKatalog IsNot Nothing Then
                    GridControlXWaffeKatalog.DataSource = _atbXWaffeKatalog.Table
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & lsSQL)
                End If

                ' The start filter matches only rows whose xw_ShortName is an empty string, so the
                ' grid shows little or nothing until SetFilterXWaffeKatalog sets a real short
                ' name.
                GridViewXWaffeKatalog.ActiveFilterString = "xw_ShortName = ''"

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.GetXWaffeKatalog(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Fills cboXWaffeShortName with each distinct xw_ShortName from XWaffeKatalog, in sorted
    ''' order. These are the values offered for filtering the catalog grid.
    ''' </summary>
    Private Function GetDataXWaffeKatalog() As Boolean

        Try
            Dim lsSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then

                ' Tabelle einlesen
                If _dtbXWaffeKatalogAuswahl IsNot Nothing Then
                    _dtbXWaffeKatalogAuswahl.Clear()
                    _dtbXWaffeKatalogAuswahl = Nothing
                End If

                lsSQL = "SELECT DISTINCT xw_ShortName FROM XWaffeKatalog ORDER BY xw_ShortName "
                _dtbXWaffeKatalogAuswahl = clsFunctions.SQLData.GetDataTable(lsSQL, "XWaffeKatalogAuswahl")
                If _dtbXWaffeKatalogAuswahl IsNot Nothing Then

                    ' Names are appended to the combo's existing items, and the list is not
                    ' cleared here, so each further call adds the same names again. Each value
                    ' passes through sConvertToString from the imported cBasics before it is
                    ' added.
                    For Each loRow As DataRow In _dtbXWaffeKatalogAuswahl.Rows
                        cboXWaffeShortName.Properties.Items.Add(sConvertToString(loRow("xw_ShortName")))
                    Next

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffendetails'!" & vbNewLine & vbNewLine & lsSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetDataWaffenarten(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Limits the details grid to one group. Single quotes are doubled so the value stays inside
    ''' the quoted filter literal. For example, the group O'Neil becomes the filter Gruppe =
    ''' 'O''Neil'.
    ''' </summary>
    Private Function SetFilterWaffendetails(ByVal psGruppe As String) As Boolean

        Try

            GridViewWaffendetails.ActiveFilterString = "Gruppe = '" & Replace(psGruppe, "'", "''") & "'"

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.SetWaffendetailsFilter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Uses the same quoting as SetFilterWaffendetails, but applies it to xw_ShortName in the
    ''' catalog grid and replaces the empty-name start filter set by GetXWaffeKatalog.
    ''' </summary>
    Private Function SetFilterXWaffeKatalog(ByVal psShortName As String) As Boolean

        Try

            GridViewXWaffeKatalog.ActiveFilterString = "xw_ShortName = '" & Replace(psShortName, "'", "''") & "'"

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.SetWaffendetailsFilter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Writes the pending grid edits held in _atbWaffendetails back to the database.
    ''' GetWaffendetails must have run first so that the field is set.
    ''' </summary>
    Private Function UpdateDataWaffendetails() As Boolean

        Try

            If clsFunctions.bSQLConnect Then
                clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbWaffendetails)
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.UpdateDataWaffendetails(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Copies the stored user settings into the tab controls. SaveSettings writes the same fields
    ''' back, plus the password.
    ''' </summary>
    Private Function LoadSettings() As Boolean

        Try

            ' Tab 1
            txtBehoerdenmeldung_Firma.Text = My.Settings.MELDUNG_Firma
            txtBehoerdenmeldung_Strasse.Text = My.Settings.MELDUNG_Strasse
            txtBehoerdenmeldung_PLZ.Text = My.Settings.MELDUNG_PLZ
            txtBehoerdenmeldung_Ort.Text = My.Settings.MELDUNG_Ort
            txtBehoerdenmeldung_Land.Text = My.Settings.MELDUNG_Land
            cboBehoerdenmeldung_Meldungstyp.Text = My.Settings.MELDUNG_Typ

            cboBehoerdenmeldung_Sonderlayout.Text = My.Settings.MELDUNG_Sonderlayout
            chkBehoerdenmeldung_AndruckWBKEintragung.Checked = My.Settings.MELDUNG_AndruckWBKEintragung

            ' Tab S50 Connection
            txtS50Server.Text = My.Settings.S50_Server
            txtS50Port.Text = My.Settings.S50_Port
            txtS50Database.Text = My.Settings.S50_Datenbank
            txtS50User.Text = My.Settings.S50_Benutzer
            txtS50Pass.Text = My.Settings.S50_Passwort
            txtMaxBelId.Text = My.Settings.MaxBelId
            chkS50MySQL.Checked = My.Settings.S50_MySQL

            ' Tab VDB
            txtVDB_Mitgliedsnummer.Text = My.Settings.VDB_Mitgliedsnummer
            txtVDB_APIKey.Text = My.Settings.VDB_APIKey

            ' Tab Datensicherung
            txtDBAutoSicherung.Text = My.Settings.DBAutoBackup

            ' Tab NWR
            txtNWRAnwenderkennung.Text = My.Settings.NWR_Anwenderkennung
            txtNWRPersonenId.Text = My.Settings.NWR_PersonenId
            txtNWRErlaubnisId.Text = My.Settings.NWR_ErlaubnisId
            txtNWRAusfuhrerlaubnisId.Text = My.Settings.NWR_AusfuhrerlaubnisId
            txtNWREinfuhrerlaubnisId.Text = My.Settings.NWR_EinfuhrerlaubnisId
            txtNWRZertifikat.Text = My.Settings.NWR_Zertifikatsdatei
            txtNWRPin.Text = My.Settings.NWR_PIN

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.LoadSettings(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Copies every tab's control values into My.Settings and persists them with My.Settings.Save
    ''' at the end. If an assignment throws first, Save is skipped and nothing from this call is
    ''' persisted.
    ''' </summary>
    Private Function SaveSettings() As Boolean

        Try

            ' Tab 1
            My.Settings.MELDUNG_Firma = txtBehoerdenmeldung_Firma.Text
            My.Settings.MELDUNG_Strasse = txtBehoerdenmeldung_Strasse.Text
            My.Settings.MELDUNG_PLZ = txtBehoerdenmeldung_PLZ.Text
            My.Settings.MELDUNG_Ort = txtBehoerdenmeldung_Ort.Text
            My.Settings.MELDUNG_Land = txtBehoerdenmeldung_Land.Text
            My.Settings.MELDUNG_Typ = cboBehoerdenmeldung_Meldungstyp.Text
            My.Settings.MELDUNG_AndruckWBKEintragung = chkBehoerdenmeldung_AndruckWBKEintragung.Checked

            My.Settings.MELDUNG_Sonderlayout = cboBehoerdenmeldung_Sonderlayout.Text

            My.Settings.VDB_Mitgliedsnummer = txtVDB_Mitgliedsnummer.Text
            My.Settings.VDB_APIKey = txtVDB_APIKey.Text

            ' There are two ways to change the password. With the old-password box empty, a
            ' password is set only if none is stored yet and both new boxes hold the same
            ' non-empty text. With the old password entered correctly, the first new value
            ' replaces it whenever both new boxes match, even if they are empty. For example,
            ' stored "abc", old "abc" and both new boxes empty gives an empty stored password. Any
            ' other combination leaves it unchanged without a message.
            If txtPasswortAlt.Text = String.Empty Then
                If My.Settings.Passwort = String.Empty AndAlso txtPasswortNeu1.Text <> String.Empty AndAlso txtPasswortNeu1.Text = txtPasswortNeu2.Text Then
                    My.Settings.Passwort = txtPasswortNeu1.Text
                End If
            ElseIf txtPasswortAlt.Text = My.Settings.Passwort AndAlso txtPasswortNeu1.Text = txtPasswortNeu2.Text Then
                My.Settings.Passwort = txtPasswortNeu1.Text
            End If

            ' Tab S50 Connection
            My.Settings.S50_Server = txtS50Server.Text
            My.Settings.S50_Port = txtS50Port.Text
            My.Settings.S50_Datenbank = txtS50Database.Text
            My.Settings.S50_Benutzer = txtS50User.Text
            My.Settings.S50_Passwort = txtS50Pass.Text
            My.Settings.MaxBelId = txtMaxBelId.Text
            My.Settings.S50_MySQL = chkS50MySQL.Checked

            ' Tab Datensicherung
            My.Settings.DBAutoBackup = txtDBAutoSicherung.Text

            ' Tab NWR
            My.Settings.NWR_Anwenderkennung = txtNWRAnwenderkennung.Text
            My.Settings.NWR_PersonenId = txtNWRPersonenId.Text
            My.Settings.NWR_ErlaubnisId = txtNWRErlaubnisId.Text
            My.Settings.NWR_AusfuhrerlaubnisId = txtNWRAusfuhrerlaubnisId.Text
            My.Settings.NWR_EinfuhrerlaubnisId = txtNWREinfuhrerlaubnisId.Text
            My.Settings.NWR_Zertifikatsdatei = txtNWRZertifikat.Text
            My.Settings.NWR_PIN = txtNWRPin.Text

            My.Settings.Save()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.SaveSettings(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Puts the chosen folder into txtDBAutoSicherung only when the user confirms with OK.
    ''' Cancelling keeps the old text and still returns True. Only an exception returns False.
    ''' </summary>
    Private Function GetFolderDBAuto() As Boolean

        Try
            Dim loFileDialog As New FolderBrowserDialog

            If loFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                txtDBAutoSicherung.Text = loFileDialog.SelectedPath

            End If

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.GetFolderDBAuto(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Works like GetFolderDBAuto, but picks a single file for txtNWRZertifikat.
    ''' </summary>
    Private Function GetZertifikatDatei() As Boolean

        Try
            Dim loFileDialog As New OpenFileDialog

            If loFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                txtNWRZertifikat.Text = loFileDialog.FileName

            End If

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.GetFolderDBAuto(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Checks a non-empty id with clsFunctions.CheckNWRId and reports an invalid one. An empty id
    ''' skips the check and shows no message, and because no Return runs on that path, it returns
    ''' False, just as it does after a caught exception.
    ''' </summary>
    Private Function StartIdPruefung(ByVal psId As String) As Boolean

        Try
            Dim lbIdOK As Boolean

            If Not psId = String.Empty Then

                lbIdOK = clsFunctions.CheckNWRId(psId)

                If Not lbIdOK Then
                    MessageBox.Show("Die eingetragene Id ist nicht korrekt!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    Return True
                End If

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.StartIdPruefung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Switches the NWR tab according to My.Settings.NWR_LizenzAktiv. The activation button is
    ''' enabled only while the license is inactive, and the NWR inputs only while it is active.
    ''' Disabled fields keep their text, so SaveSettings still stores it.
    ''' </summary>
    Private Function LockNWRFields() As Boolean

        Try

            ' Tab NWR - Nur aktivieren, wenn eine Lizenz für NWR aktiv ist
            If Not My.Settings.NWR_LizenzAktiv Then
                lblLizenzAktiv.Text = "Die Lizenz für NWR ist nicht aktiviert."
                btnLizenzaktivierung.Enabled = True
                txtNWRAnwenderkennung.Enabled = False
                txtNWRPersonenId.Enabled = False
                txtNWRErlaubnisId.Enabled = False
                txtNWRAusfuhrerlaubnisId.Enabled = False
                txtNWREinfuhrerlaubnisId.Enabled = False
                txtNWRZertifikat.Enabled = False
                txtNWRPin.Enabled = False
            Else
                lblLizenzAktiv.Text = "Die Lizenz für NWR ist aktiviert."
                btnLizenzaktivierung.Enabled = False
                txtNWRAnwenderkennung.Enabled = True
                txtNWRPersonenId.Enabled = True
                txtNWRErlaubnisId.Enabled = True
                txtNWRAusfuhrerlaubnisId.Enabled = True
                txtNWREinfuhrerlaubnisId.Enabled = True
                txtNWRZertifikat.Enabled = True
                txtNWRPin.Enabled = True
            End If


        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.LockNWRFields(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Shows LayoutControlItem42 and LayoutControlItem43 only while chkSignalRAktiv is checked.
    ''' Hidden items keep their values.
    ''' </summary>
    Private Function ShowOrHideAppFields() As Boolean

        Try

            If chkSignalRAktiv.Checked Then
                LayoutControlItem42.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem43.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                LayoutControlItem42.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItem43.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.ShowOrHideAppFields(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Opens frmSysLicense modally and returns True only when it closes with OK.
    ''' </summary>
    Private Function LizenzaktivierungNWR() As Boolean

        Try
            Dim loSysLicense As New frmSysLicense

            ' LockNWRFields runs on both paths, so the NWR tab reflects whatever NWR_LizenzAktiv
            ' holds after the dialog, whether it was confirmed or cancelled.
            If loSysLicense.ShowDialog <> Windows.Forms.DialogResult.OK Then
                LockNWRFields()
                Return False
            End If

            LockNWRFields()

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.LizenzaktivierungNWR(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

#End Region

End Class
