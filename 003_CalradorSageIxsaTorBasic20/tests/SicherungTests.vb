Imports System.Globalization
Imports System.Reflection

''' <summary>
''' Runs the program's main window as ProgramFixture.RunMain does, and pAction once it is shown. A modal window whose
''' type is in poDialogs gets its action; every other modal window is recorded with its text and answered with its
''' accept button (OK, Yes, a file dialog's Save/Open with psDatei as its file name), or closed when it has none.
''' </summary>
Friend Module Programmlauf

    Friend Function Run(pAction As Action(Of frmMain), Optional psDatei As String = Nothing, Optional poDialogs As Dictionary(Of Type, Action(Of Form)) = Nothing) As List(Of String)
        Dim oBoxes As New List(Of String)
        Dim oError As Exception = Nothing
        Dim oUi As New Thread(
            Sub()
                Settings.Default.LICENSE_Datestring = Date.Now.ToString("dd.MM.yyyy")
                Using oTimer As New Windows.Forms.Timer With {.Interval = 200}
                    AddHandler oTimer.Tick, Sub() Beantworten(oBoxes, psDatei, poDialogs)
                    oTimer.Start()
                    Dim oMain As New frmMain()
                    AddHandler oMain.Shown, Sub()
                                                Try
                                                    pAction(oMain)
                                                Catch ex As Exception
                                                    oError = ex
                                                End Try
                                                If Not oMain.IsDisposed Then oMain.Close()
                                            End Sub
                    Application.Run(oMain)
                End Using
            End Sub) With {.CurrentCulture = New CultureInfo("de-DE")}
        oUi.SetApartmentState(ApartmentState.STA)
        oUi.Start()
        Assert.True(oUi.Join(TimeSpan.FromMinutes(3)), "the program did not finish")
        If oError IsNot Nothing Then Throw New Exception("error on the UI thread", oError)
        Return oBoxes
    End Function

    Private Sub Beantworten(oBoxes As List(Of String), psDatei As String, poDialogs As Dictionary(Of Type, Action(Of Form)))
        For Each oForm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
            If poDialogs IsNot Nothing AndAlso poDialogs.ContainsKey(oForm.GetType()) Then
                poDialogs(oForm.GetType())(oForm)
                Continue For
            End If
            Dim oText As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            oBoxes.Add(oForm.Text & If(oText Is Nothing, String.Empty, ": " & CStr(oText.GetValue(oForm))))
            Dim oDateiname As ComboBox = oForm.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
            If oDateiname IsNot Nothing Then oDateiname.Text = psDatei
            If TypeOf oForm.AcceptButton Is Button Then CType(oForm.AcceptButton, Button).PerformClick() Else oForm.Close()
        Next
    End Sub

    ''' <summary>A book made through the book management, as the user makes one.</summary>
    Friend Sub NeuesBuch(oFrm As frmBuchverwaltung, psBuch As String, psBuchart As String)
        oFrm.cmdNew.PerformClick()
        oFrm.txtBuch.EditValue = psBuch
        oFrm.txtBezeichnung.EditValue = psBuchart & " " & psBuch
        oFrm.cboBuchart.EditValue = psBuchart
        oFrm.cmdSave.PerformClick()
    End Sub

    Friend Function Buecher() As List(Of String)
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        Dim oTable As DataTable = oSQLData.GetDataTable("SELECT Buch, Buchart, Abgeschlossen FROM EVBEVIOWaHaBuecher ORDER BY Buch", "Buecher")
        oSQLData.CloseDatabaseConnection()
        Return oTable.AsEnumerable().Select(Function(r) r("Buch").ToString() & " " & r("Buchart").ToString() & " " & r("Abgeschlossen").ToString()).ToList()
    End Function

End Module

<Collection("Program")>
Public Class SicherungTests

    Private Const TrialTitle As String = "Hauptmenü - CALRADOR IxsaTor Basic (30 Tage-Testversion)"

    <Fact>
    Public Sub BackupThenRestore_BringsBackTheDatabaseOfTheBackup()
        Dim sDatei As String = Path.Combine(Path.GetTempPath(), "sicherung-" & Guid.NewGuid().ToString("N") & ".bak")
        Dim oBoxes = Programmlauf.Run(
            Sub(oMain)
                Using oFrm As New frmBuchverwaltung()
                    oFrm.Show()
                    Application.DoEvents()
                    NeuesBuch(oFrm, "SIB1", "Waffenbuch")
                    oMain.BarButtonItemSicherung.PerformClick()
                    NeuesBuch(oFrm, "SIB2", "Waffenbuch")
                End Using
                oMain.BarButtonItemRuecksicherung.PerformClick()
            End Sub, sDatei)

        Assert.Equal({"Speicherort für Sicherung auswählen...", "Vorgang abgeschlossen!: Datenbanksicherung durchgeführt!",
                      "Datei zur Rücksicherung auswählen...", "Vorgang abgeschlossen!: Datenbankrücksicherung durchgeführt. Programm wird nun beendet. Bitte das Programm neustarten."}, oBoxes)
        Assert.True(File.Exists(sDatei))
        Assert.Contains("SIB1 Waffenbuch False", Buecher())
        Assert.DoesNotContain("SIB2 Waffenbuch False", Buecher())
    End Sub

    <Fact>
    Public Sub RestoreOfAFileThatIsNoBackup_ShowsTheErrorAndKeepsTheDatabase()
        Dim sDatei As String = Path.Combine(Path.GetTempPath(), "keine-sicherung-" & Guid.NewGuid().ToString("N") & ".bak")
        File.WriteAllText(sDatei, "keine Sicherung")
        Dim oBoxes = Programmlauf.Run(
            Sub(oMain)
                Using oFrm As New frmBuchverwaltung()
                    oFrm.Show()
                    Application.DoEvents()
                    NeuesBuch(oFrm, "SIR1", "Munitionsbuch")
                End Using
                oMain.BarButtonItemRuecksicherung.PerformClick()
            End Sub, sDatei)

        Assert.Equal(2, oBoxes.Count)
        Assert.StartsWith("Fehler: Fehler in frmMain.RestoreDatabase(): The media family on device", oBoxes(1))
        Assert.Contains("SIR1 Munitionsbuch False", Buecher())
    End Sub

    <Fact>
    Public Sub AutoBackupAtStart_WritesIntoTheFolderOfGrundlagen23_AndAMissingFolderOnlyShowsTheError()
        Dim sOrdner As String = Path.Combine(Path.GetTempPath(), "autosicherung-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sOrdner)
        Dim sTitel As String = Nothing
        Try
            clsEVBEVIOGrundlagen.SetGrundlagen(23, sOrdner)
            Assert.Empty(Programmlauf.Run(Sub(oMain) sTitel = oMain.Text))
            Assert.Single(Directory.GetFiles(sOrdner, "SICHERUNG_IXSATORBASIC_*.bak"))

            clsEVBEVIOGrundlagen.SetGrundlagen(23, Path.Combine(sOrdner, "fehlt"))
            Dim oBoxes = Programmlauf.Run(Sub(oMain) sTitel = oMain.Text)
            Assert.StartsWith("Fehler: Fehler in frmMain.AutoBackupDatabase(): Cannot open backup device", Assert.Single(oBoxes))
            Assert.Equal(TrialTitle, sTitel)
        Finally
            clsEVBEVIOGrundlagen.SetGrundlagen(23, String.Empty)
        End Try
    End Sub

    <Fact>
    Public Sub InfoShowsTheVersion_AndTheChosenAppearanceIsAppliedAndKept()
        Dim sVorher As String = Settings.Default.DevExpress_Style
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmDarstellung), Sub(f)
                                          Dim oDarstellung = CType(f, frmDarstellung)
                                          oDarstellung.lstSkins.SelectedItem = "Blue"
                                          oDarstellung.cmdOK.PerformClick()
                                      End Sub}}
        Dim sSkin As String = Nothing
        Try
            Dim oBoxes = Programmlauf.Run(
                Sub(oMain)
                    oMain.BarButtonItemInfo.PerformClick()
                    oMain.BarButtonItemDarstellung.PerformClick()
                    sSkin = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName
                End Sub, poDialogs:=oDialogs)

            Assert.Equal({"Info - CALRADOR IxsaTor Basic - Version 3.13.2"}, oBoxes)
            Assert.Equal("Blue", sSkin)
            Assert.Equal("Blue", Settings.Default.DevExpress_Style)
        Finally
            Settings.Default.DevExpress_Style = sVorher
            Settings.Default.Save()
        End Try
    End Sub

    <Fact>
    Public Sub LicenceKey_IsCheckedForFourPartsAndRefused_NoKeyFileIsWritten()
        Dim oMeldungen As New List(Of String)
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmSysLicense), Sub(f)
                                         Dim oLizenz = CType(f, frmSysLicense)
                                         oLizenz.txtLicKey1.Text = "ABCDE"
                                         oLizenz.txtLicKey2.Text = "FGHIJ"
                                         oLizenz.txtLicKey3.Text = "KLMN"
                                         oLizenz.txtLicKey4.Text = "PQRST"
                                         oLizenz.cmdOK.PerformClick()
                                         oMeldungen.Add(oLizenz.lblInvalid.Text)
                                         oLizenz.txtLicKey3.Text = "KLMNO"
                                         oLizenz.cmdOK.PerformClick()
                                         oMeldungen.Add(oLizenz.lblInvalid.Text)
                                         oLizenz.cmdCancel.PerformClick()
                                     End Sub}}
        Dim sTitel As String = Nothing
        Dim oBoxes = Programmlauf.Run(
            Sub(oMain)
                oMain.BarButtonItemLizenzFreischalten.PerformClick()
                sTitel = oMain.Text
            End Sub, poDialogs:=oDialogs)

        Assert.Empty(oBoxes)
        Assert.Equal({"", "Ungültiger Schlüssel"}, oMeldungen)
        Assert.Equal(TrialTitle, sTitel)
        Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "IxsaTor_Key.txt")))
    End Sub

End Class
