''' <summary>
''' These tests cover four things in the main window: backup and restore, the automatic backup at
''' start, the info and appearance dialogs, and the licence key dialog. Each test runs the program
''' through RunMain, which answers prompts through pbBestaetigen and file choosers through psDatei.
''' RunMain returns the shown box texts in order. Afterwards the test checks the database or the
''' files directly. The Collection attribute groups this class with the other "Program" classes, so
''' xUnit does not run them in parallel against the shared database.
''' </summary>
<Collection("Program")>
Public Class SicherungTests

    <Fact>
    Public Sub BackupThenRestore_BringsBackTheDatabaseOfTheBackup()
        ' The GUID makes the file name unique, so a file left over from another run cannot satisfy
        ' File.Exists at the end.
        Dim sDatei As String = Path.Combine(Path.GetTempPath(), "sicherung-" & Guid.NewGuid().ToString("N") & ".bak")
        Dim oBoxes = RunMain(
            Sub(oMain)
                Using oFrm As New frmBuchverwaltung()
                    NeuesBuch("SIB1", "Waffenbuch", oFrm)
                    ' The backup is taken after SIB1 exists and before SIB2 is created, so a
                    ' correct restore must keep SIB1 and drop SIB2.
                    oMain.BarButtonItemSicherung.PerformClick()
                    NeuesBuch("SIB2", "Waffenbuch", oFrm)
                End Using
                ' The same psDatei answers both the save chooser and the open chooser, so the
                ' restore reads the file the backup just wrote.
                oMain.BarButtonItemRuecksicherung.PerformClick()
            End Sub, pbBestaetigen:=True, psDatei:=sDatei)

        ' Each chooser appears by its caption, followed by its completion message, which gives
        ' four entries in all.
        Assert.Equal({"Speicherort für Sicherung auswählen...", "Vorgang abgeschlossen!: Datenbanksicherung durchgeführt!",
                      "Datei zur Rücksicherung auswählen...", "Vorgang abgeschlossen!: Datenbankrücksicherung durchgeführt. Programm wird nun beendet. Bitte das Programm neustarten."}, oBoxes)
        Assert.True(File.Exists(sDatei))
        ' Buecher() is read after RunMain has returned, so it shows the database state that the
        ' restore left.
        Assert.Contains("SIB1 Waffenbuch False", Buecher())
        Assert.DoesNotContain("SIB2 Waffenbuch False", Buecher())
    End Sub

    <Fact>
    Public Sub RestoreOfAFileThatIsNoBackup_ShowsTheErrorAndKeepsTheDatabase()
        Dim sDatei As String = Path.Combine(Path.GetTempPath(), "keine-sicherung-" & Guid.NewGuid().ToString("N") & ".bak")
        ' Plain text is not a backup set, so the restore fails in SQL Server's media check, and
        ' the expected prefix is that error.
        File.WriteAllText(sDatei, "keine Sicherung")
        Dim oBoxes = RunMain(
            Sub(oMain)
                NeuesBuch("SIR1", "Munitionsbuch")
                oMain.BarButtonItemRuecksicherung.PerformClick()
            End Sub, pbBestaetigen:=True, psDatei:=sDatei)

        ' There are two entries: the file chooser and the error box, with no completion message
        ' after them.
        Assert.Equal(2, oBoxes.Count)
        Assert.StartsWith("Fehler: Fehler in frmMain.RestoreDatabase(): The media family on device", oBoxes(1))
        ' SIR1 was created before the failed restore and is still present, so the failure left the
        ' database unchanged.
        Assert.Contains("SIR1 Munitionsbuch False", Buecher())
    End Sub

    <Fact>
    Public Sub AutoBackupAtStart_WritesIntoTheFolderOfGrundlagen23_AndAMissingFolderOnlyShowsTheError()
        Dim sOrdner As String = Path.Combine(Path.GetTempPath(), "autosicherung-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sOrdner)
        Dim sTitel As String = Nothing
        Try
            ' A fresh, existing folder is set as setting 23, and starting once must write exactly
            ' one file matching the backup pattern.
            clsEVBEVIOGrundlagen.SetGrundlagen(23, sOrdner)
            ' A start with a successful backup shows no box at all.
            Assert.Empty(RunMain(Sub(oMain) sTitel = oMain.Text, pbBestaetigen:=True))
            Assert.Single(Directory.GetFiles(sOrdner, "SICHERUNG_IXSATORBASIC_*.bak"))

            ' A subfolder that was never created makes SQL Server fail to open the backup device.
            clsEVBEVIOGrundlagen.SetGrundlagen(23, Path.Combine(sOrdner, "fehlt"))
            Dim oBoxes = RunMain(Sub(oMain) sTitel = oMain.Text, pbBestaetigen:=True)
            Assert.StartsWith("Fehler: Fehler in frmMain.AutoBackupDatabase(): Cannot open backup device", Assert.Single(oBoxes))
            ' The main window still comes up with the trial title after the error, so the start
            ' goes on.
            Assert.Equal(TrialTitle, sTitel)
        Finally
            ' Setting 23 is reset in Finally even when an assertion fails, so this test's folder
            ' does not stay configured for later tests.
            clsEVBEVIOGrundlagen.SetGrundlagen(23, String.Empty)
        End Try
    End Sub

    <Fact>
    Public Sub InfoShowsTheVersion_AndTheChosenAppearanceIsAppliedAndKept()
        ' The dialog stores the chosen skin in the user settings, so the previous style is kept
        ' here and written back in Finally.
        Dim sVorher As String = Settings.Default.DevExpress_Style
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmDarstellung), Sub(f)
                                          Dim oDarstellung = CType(f, frmDarstellung)
                                          ' This handler runs when frmDarstellung opens modally:
                                          ' it picks "Blue" and confirms.
                                          oDarstellung.lstSkins.SelectedItem = "Blue"
                                          oDarstellung.cmdOK.PerformClick()
                                      End Sub}}
        Dim sSkin As String = Nothing
        Try
            Dim oBoxes = RunMain(
                Sub(oMain)
                    oMain.BarButtonItemInfo.PerformClick()
                    oMain.BarButtonItemDarstellung.PerformClick()
                    sSkin = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName
                End Sub, oDialogs, True)

            ' Only the info box is listed, because dialogs answered through oDialogs add no entry.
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
                                         ' The third part has only four characters, and the first
                                         ' OK leaves lblInvalid empty. Only after the part is made
                                         ' five long is the key checked and refused.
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
        Dim oBoxes = RunMain(
            Sub(oMain)
                oMain.BarButtonItemLizenzFreischalten.PerformClick()
                sTitel = oMain.Text
            End Sub, oDialogs, True)

        ' The handled licence dialog adds no entry, and no other box appears.
        Assert.Empty(oBoxes)
        Assert.Equal({"", "Ungültiger Schlüssel"}, oMeldungen)
        Assert.Equal(TrialTitle, sTitel)
        ' A refused key must leave no key file beside the executable.
        Assert.False(File.Exists(Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "IxsaTor_Key.txt")))
    End Sub

End Class
