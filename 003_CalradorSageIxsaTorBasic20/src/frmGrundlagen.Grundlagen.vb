' Backs a settings form: LoadGrundlagen copies numbered entries from clsEVBEVIOGrundlagen into the
' form's controls, and SaveGrundlagen writes them back under the same numbers, so each control is
' tied to one fixed key, such as 15 for the S50 password. Two secrets and an optional control-lock
' password are stored encrypted through Crypt, keyed either by another field's text or by a fixed
' literal, so load order and save pairing matter. Further handlers start catalogue and matrix
' imports, keep the weapon-details grid filtered by group and saved after each edit, check NWR ids
' when their fields lose focus, and create an upper-case GUID code when the app switch is turned
' on. Every routine catches its own exceptions and shows them in a message box instead of passing
' them on.
Imports Calrador.Shared.Cryptv6

Imports Calrador.Common.Functions.cBasics
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport

Partial Friend Class frmGrundlagen
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Lets the user pick a folder, imports the catalogue from it into the database named by the
    ''' IxsatorConnectionString setting, then reloads catalogue data. Returns True only when a
    ''' folder was chosen and the import reported success; a cancelled dialog leaves sFolder empty,
    ''' skips the import and yields False without a message.
    ''' </summary>
    Private Function XWaffeNeuLaden() As Boolean
        Try
            Dim oFolderDlg As New FolderBrowserDialog()
            Dim sFolder As String = String.Empty
            Dim Result As Boolean = False

            If oFolderDlg.ShowDialog() = DialogResult.OK Then
                sFolder = oFolderDlg.SelectedPath
            End If

            ' An empty path means the dialog was cancelled, so no XWaffeKatalog is built and
            ' Result stays False.
            If sFolder <> String.Empty Then
                Dim KatalogImport As New XWaffeKatalog(sFolder)
                Result = KatalogImport.import(My.Settings.IxsatorConnectionString)
            End If

            'Daten neu einlesen, bzw. im Hauptmodul neu einlesen
            GetDataXWaffeKatalog()
            GetXWaffeKatalog()

            ' The two reload calls above run in every path that reaches them, whether the import
            ' ran, failed or was skipped; only success gets a message box here.
            If Result Then
                MessageBox.Show("Der X-Waffe Katalog wurde erfolgreich eingelesen", "Erfolg", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Return Result
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.XWaffeNeuLaden(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills the form from stored settings: text keys pass through sConvertToString, and flag keys
    ''' pass through nConvertToInteger and are then tested directly as Booleans. Flags are only
    ''' switched on here; a stored 0 leaves a checkbox as it already was.
    ''' </summary>
    Private Function LoadGrundlagen() As Boolean
        Try
            Dim oCrypt As New Crypt

            txtBehoerdenmeldung_Firma.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(1))
            txtBehoerdenmeldung_Strasse.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(2))
            txtBehoerdenmeldung_PLZ.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(3))
            txtBehoerdenmeldung_Ort.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(4))
            txtBehoerdenmeldung_Land.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(5))
            cboBehoerdenmeldung_Meldungstyp.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(6))
            cboBehoerdenmeldung_Sonderlayout.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(8))
            txtSiteCode.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(9))
            ' SaveGrundlagen writes flags as "-1" or "0"; VB treats any nonzero Integer as True,
            ' so "-1" becomes -1 and checks the box.
            If (nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(7))) Then
                chkBehoerdenmeldung_AndruckWBKEintragung.Checked = True
            End If

            txtS50Server.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(11))
            txtS50Port.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(12))
            txtS50Database.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(13))
            txtS50User.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(14))
            ' Decrypted with the user name as key, so txtS50User must be filled on the line
            ' before. SaveGrundlagen encrypts with the user text current at save time, and key 14
            ' is saved alongside it.
            txtS50Pass.Text = oCrypt.Decryp(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(15)), txtS50User.Text)
            txtMaxBelId.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(16))
            If (nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(17))) Then
                chkS50MySQL.Checked = True
            End If
            If (nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(18))) Then
                chkAdressSync.Checked = True
            End If

            '180425, neu
            txtVDB_Mitgliedsnummer.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(21))
            txtVDB_APIKey.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(22))

            txtDBAutoSicherung.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(23))
            txtNWRAnwenderkennung.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(31))
            txtNWRPersonenId.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(32))
            txtNWRErlaubnisId.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(33))
            txtNWRAusfuhrerlaubnisId.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(34))
            txtNWREinfuhrerlaubnisId.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(35))
            txtNWRZertifikat.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(36))
            ' Same scheme as the S50 password: the PIN is keyed by the NWR user identifier, which
            ' is loaded a few lines above and must be set before this call.
            txtNWRPin.Text = oCrypt.Decryp(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(37)), txtNWRAnwenderkennung.Text)

            If (nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(41))) Then
                chkSignalRAktiv.Checked = True
            End If

            ' Must come after the key 41 checkbox. Checking chkSignalRAktiv raises CheckedChanged,
            ' which writes a fresh GUID into txtBarCode, and this line then puts the stored value
            ' back. ToUpper matches the upper-case form that GetNewQRCode produces.
            txtBarCode.Text = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(42)).ToUpper()

            oCrypt = Nothing
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.LoadGrundlagen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Writes every control back under the numeric keys that LoadGrundlagen reads, each with a
    ''' German label as the third argument. nIntBoolean is reused for every flag and reassigned
    ''' before each write, turning a checkbox into "-1" when checked or "0" when not.
    ''' </summary>
    Private Function SaveGrundlagen() As Boolean

        Dim nIntBoolean As Integer = 0

        Try
            Dim oCrypt As New Crypt

            clsEVBEVIOGrundlagen.SetGrundlagen(1, txtBehoerdenmeldung_Firma.Text, "Behördenmeldung Firma", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(2, txtBehoerdenmeldung_Strasse.Text, "Behördenmeldung Strasse", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(3, txtBehoerdenmeldung_PLZ.Text, "Behördenmeldung PLZ", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(4, txtBehoerdenmeldung_Ort.Text, "Behördenmeldung Ort", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(5, txtBehoerdenmeldung_Land.Text, "Behördenmeldung Land", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(6, cboBehoerdenmeldung_Meldungstyp.Text, "Behördenmeldung Meldungstyp", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(8, cboBehoerdenmeldung_Sonderlayout.Text, "Behördenmeldung Sonderlayout", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(9, txtSiteCode.Text, "SiteCode", "")
            ' Key 7 is written after keys 8 and 9. Order here does not follow the numbering; only
            ' the key number links a value to its field.
            If (chkBehoerdenmeldung_AndruckWBKEintragung.Checked) Then
                nIntBoolean = -1
            Else
                nIntBoolean = 0
            End If
            clsEVBEVIOGrundlagen.SetGrundlagen(7, nIntBoolean.ToString, "Behördenmeldung Andruck WBK Eintragung", "")

            clsEVBEVIOGrundlagen.SetGrundlagen(11, txtS50Server.Text, "Sage50 Server", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(12, txtS50Port.Text, "Sage50 Port", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(13, txtS50Database.Text, "Sage50 Datenbank", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(14, txtS50User.Text, "Sage50 Benutzer", "")
            ' Encrypted with the current user text so that LoadGrundlagen can decrypt it with the
            ' user name saved at key 14.
            clsEVBEVIOGrundlagen.SetGrundlagen(15, oCrypt.Encryp(txtS50Pass.Text, txtS50User.Text), "Sage50 Passwort", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(16, txtMaxBelId.Text, "Sage50 Max BelId", "")

            If (chkS50MySQL.Checked) Then
                nIntBoolean = -1
            Else
                nIntBoolean = 0
            End If
            clsEVBEVIOGrundlagen.SetGrundlagen(17, nIntBoolean.ToString, "Sage50 MySQL", "")

            If (chkAdressSync.Checked) Then
                nIntBoolean = -1
            Else
                nIntBoolean = 0
            End If
            clsEVBEVIOGrundlagen.SetGrundlagen(18, nIntBoolean.ToString, "Adress Sync", "")

            clsEVBEVIOGrundlagen.SetGrundlagen(21, txtVDB_Mitgliedsnummer.Text, "VDB Mitgliedsnummer", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(22, txtVDB_APIKey.Text, "VDB API Key", "")

            clsEVBEVIOGrundlagen.SetGrundlagen(23, txtDBAutoSicherung.Text, "Pfad für Auto Backup", "")

            ' Key 24 holds the control-lock password, encrypted with a fixed literal key instead
            ' of a field value, so it does not depend on any other setting.
            Dim CurrentPassword As String = oCrypt.Decryp(sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(24, String.Empty)), "IxsatorBasic")
            ' Key 24 is rewritten in only two cases. Case one: no old password typed, none stored,
            ' and a non-empty new one typed twice identically. Case two: the typed old password
            ' equals the stored one and both new entries match. Any other combination, such as a
            ' mistyped confirmation, leaves key 24 unchanged without a message.
            If txtPasswortAlt.Text = String.Empty Then
                If CurrentPassword = String.Empty Then
                    If txtPasswortNeu1.Text <> String.Empty Then
                        If txtPasswortNeu1.Text = txtPasswortNeu2.Text Then
                            clsEVBEVIOGrundlagen.SetGrundlagen(24, oCrypt.Encryp(txtPasswortNeu1.Text, "IxsatorBasic"), "Passwort zur Sicherung der Steuerelemente", "")
                        End If
                    End If
                End If
            Else
                If txtPasswortAlt.Text = CurrentPassword Then
                    If txtPasswortNeu1.Text = txtPasswortNeu2.Text Then
                        clsEVBEVIOGrundlagen.SetGrundlagen(24, oCrypt.Encryp(txtPasswortNeu1.Text, "IxsatorBasic"), "Passwort zur Sicherung der Steuerelemente", "")
                    End If
                End If
            End If

            clsEVBEVIOGrundlagen.SetGrundlagen(31, txtNWRAnwenderkennung.Text, "NWR Anwenderkennung", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(32, txtNWRPersonenId.Text, "NWR Personen-Id", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(33, txtNWRErlaubnisId.Text, "NWR Erlaubnis-Id", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(34, txtNWRAusfuhrerlaubnisId.Text, "NWR Ausfuhrerlaubnis-Id", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(35, txtNWREinfuhrerlaubnisId.Text, "NWR Einfuhrerlaubnis-Id", "")
            clsEVBEVIOGrundlagen.SetGrundlagen(36, txtNWRZertifikat.Text, "NWR Zertifikatsdatei", "")
            ' Keyed by the NWR user identifier, matching the way LoadGrundlagen decrypts it with
            ' the identifier saved at key 31.
            clsEVBEVIOGrundlagen.SetGrundlagen(37, oCrypt.Encryp(txtNWRPin.Text, txtNWRAnwenderkennung.Text), "NWR Zertifikat Pin", "")
            If (chkSignalRAktiv.Checked) Then
                nIntBoolean = -1
            Else
                nIntBoolean = 0
            End If
            clsEVBEVIOGrundlagen.SetGrundlagen(41, nIntBoolean.ToString, "Mobile App Aktiv", "")
            ' Stores txtBarCode exactly as shown; it is upper case when it came from GetNewQRCode.
            clsEVBEVIOGrundlagen.SetGrundlagen(42, txtBarCode.Text, "SageID", "")

            oCrypt = Nothing
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.SaveGrundlagen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Creates a new identifier only while the app switch is on; switching it off leaves the
    ''' previous code in txtBarCode. Guid.ToString gives 36 characters in 8-4-4-4-12 hyphen groups,
    ''' here upper-cased.
    ''' </summary>
    Private Function GetNewQRCode() As Boolean
        Try
            If chkSignalRAktiv.Checked Then
                Dim myUUID As New Guid
                myUUID = Guid.NewGuid()
                txtBarCode.Text = myUUID.ToString.ToUpper()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.GetNewQRCode(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Asks for one .xlsx file and hands its path to MatrixImport. The XWaffeKatalog is built with
    ''' an empty folder argument because the file path is passed separately. A cancelled dialog
    ''' returns False without a message.
    ''' </summary>
    Private Function ImportXWaffeMatrix() As Boolean
        Try
            Dim ImportResult As Boolean = False
            Dim dlg As New OpenFileDialog()
            Dim FileName As String = String.Empty

            ' CheckFileExists makes the dialog refuse names of files that do not exist, so
            ' FileName is either empty or an existing file.
            dlg.AddExtension = True
            dlg.DefaultExt = ".xlsx"
            dlg.CheckFileExists = True
            dlg.Multiselect = False
            dlg.Filter = "Excel-Dateien (*.xlsx)|*.xlsx"
            dlg.Title = "Importdatei auswählen..."
            dlg.InitialDirectory = "C:\"
            If dlg.ShowDialog() = DialogResult.OK Then
                FileName = dlg.FileName
            End If

            If FileName <> String.Empty Then
                Dim KatalogImport As New XWaffeKatalog("")
                ImportResult = KatalogImport.MatrixImport(My.Settings.IxsatorConnectionString, FileName)
            End If

            If ImportResult Then
                MessageBox.Show("Die X-Waffe Matrix wurde erfolgreich eingelesen", "Erfolg", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Return ImportResult
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.ImportXWaffeMatrix(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

#Region "New Waffenangaben Verwaltung"
    ''' <summary>
    ''' Delete acts only when the focused handle is a data row, so group rows are not removed.
    ''' UpdateDataWaffendetails then saves the deletion at once.
    ''' </summary>
    Private Sub GridControlWaffendetails_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControlWaffendetails.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Delete
                    If GridViewWaffendetails.IsDataRow(GridViewWaffendetails.FocusedRowHandle) Then
                        GridViewWaffendetails.DeleteRow(GridViewWaffendetails.FocusedRowHandle)
                        Call UpdateDataWaffendetails()
                    End If
            End Select

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.GridViewWaffendetails_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A new row gets the group currently chosen in cboGruppe, the same value
    ''' cboGruppe_EditValueChanged uses to filter the grid, so added rows belong to the group being
    ''' shown.
    ''' </summary>
    Private Sub GridViewWaffendetails_InitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridViewWaffendetails.InitNewRow
        Try
            With GridViewWaffendetails
                .SetRowCellValue(e.RowHandle, gcGruppe, sConvertToString((cboGruppe.EditValue)))
            End With
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.GridViewWaffendetails_InitNewRow(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves after each committed row edit; together with the Delete handler, this keeps stored
    ''' details in step with the grid.
    ''' </summary>
    Private Sub GridViewWaffendetails_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridViewWaffendetails.RowUpdated
        Try
            UpdateDataWaffendetails()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.GridViewWaffendetails_RowUpdated(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each change of the group selection refilters the details grid; InitNewRow reads the same
    ''' EditValue for new rows.
    ''' </summary>
    Private Sub cboGruppe_EditValueChanged(sender As Object, e As EventArgs) Handles cboGruppe.EditValueChanged
        Try
            SetFilterWaffendetails(sConvertToString(cboGruppe.EditValue))
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.cboGruppe_EditValueChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Refilters the catalogue view by the chosen short name, converted to a string first.
    ''' </summary>
    Private Sub cboXWaffeShortName_EditValueChanged(sender As Object, e As EventArgs) Handles cboXWaffeShortName.EditValueChanged
        Try
            SetFilterXWaffeKatalog(sConvertToString(cboXWaffeShortName.EditValue))
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.cboXWaffeShortName_EditValueChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        Try
            GetFolderDBAuto()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.btnLoad_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnNWRGetZert_Click(sender As Object, e As EventArgs) Handles btnNWRGetZert.Click
        Try
            GetZertifikatDatei()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.btnNWRGetZert_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs StartIdPruefung when the field loses focus, and a False result puts focus back into the
    ''' field. The three handlers below repeat this pattern for the other NWR ids.
    ''' </summary>
    Private Sub txtNWRPersonenId_Leave(sender As Object, e As EventArgs) Handles txtNWRPersonenId.Leave
        Try
            If Not StartIdPruefung(txtNWRPersonenId.Text) Then
                txtNWRPersonenId.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRPersonenId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtNWRErlaubnisId_Leave(sender As Object, e As EventArgs) Handles txtNWRErlaubnisId.Leave
        Try
            If Not StartIdPruefung(txtNWRErlaubnisId.Text) Then
                txtNWRErlaubnisId.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRErlaubnisId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtNWRAusfuhrerlaubnisId_Leave(sender As Object, e As EventArgs) Handles txtNWRAusfuhrerlaubnisId.Leave
        Try
            If Not StartIdPruefung(txtNWRAusfuhrerlaubnisId.Text) Then
                txtNWRAusfuhrerlaubnisId.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRAusfuhrerlaubnisId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtNWREinfuhrerlaubnisId_Leave(sender As Object, e As EventArgs) Handles txtNWREinfuhrerlaubnisId.Leave
        Try
            If Not StartIdPruefung(txtNWREinfuhrerlaubnisId.Text) Then
                txtNWREinfuhrerlaubnisId.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWREinfuhrerlaubnisId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnLizenzAktivierung_Click(sender As Object, e As EventArgs) Handles btnLizenzaktivierung.Click
        Try
            LizenzaktivierungNWR()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.btnLizenzAktivierung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result is discarded; XWaffeNeuLaden shows its own success and error messages.
    ''' </summary>
    Private Sub cmdReloadXWaffe_Click(sender As Object, e As EventArgs) Handles cmdReloadXWaffe.Click
        Try
            XWaffeNeuLaden()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.cmdReloadXWaffe_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Also fires while LoadGrundlagen checks this box, which is why key 42 is loaded after key 41.
    ''' A new code is created first, then ShowOrHideAppFields adjusts the app-related fields.
    ''' </summary>
    Private Sub chkSignalRAktiv_CheckedChanged(sender As Object, e As EventArgs) Handles chkSignalRAktiv.CheckedChanged
        Try
            GetNewQRCode()
            ShowOrHideAppFields()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.chkSignalRAktiv_CheckedChanged(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Like the reload button, this ignores the returned result, because ImportXWaffeMatrix reports
    ''' success or failure itself.
    ''' </summary>
    Private Sub cmdImportMatrix_Click(sender As Object, e As EventArgs) Handles cmdImportMatrix.Click
        Try
            ImportXWaffeMatrix()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.cmdImportMatrix_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
