' Wires the main window's events to the program's actions. The constructor forces TLS 1.2 and
' starts SignalR. Load applies the saved skin. Shown runs the startup sequence: splash pause,
' license check, storing the resulting NWR flag, database update, optional automatic backup and
' menu adjustments. Ribbon items, tab-menu items, buttons and the F1–F6 keys each call an Open… or
' action method of frmMain, so several entry points share one method. Every handler catches its
' own exceptions and shows them in a message box naming the handler, so an error ends only that
' handler. FormClosing releases the hub connection opened at construction.
Imports System.Data.SqlClient
Imports System.Deployment.Application
Imports System.IO
Imports System.Security.Cryptography
Imports Calrador.Tools.AES
Imports ExtendedProperty

Imports System.Net

Imports Microsoft.AspNet.SignalR.Client
Imports DevExpress.XtraSplashScreen

Imports Calrador.Xml.Functions
Imports Calrador.Common.Functions
Imports ISS.Tools.LicenseManager.Functions

Partial Friend Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' The protocol is set for the whole process and before StartSignalR is called, so any
        ' connection that call or later web requests open uses TLS 1.2.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
        ' The connection is kept in _oHubConnection, which frmMain_FormClosing disposes. No Try
        ' block surrounds this call, so an exception here escapes the constructor.
        StartSignalR()
    End Sub

#Region " Allgemeine Events "

    ''' <summary>
    ''' Initiales Laden.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' An empty DevExpress_Style setting keeps the default skin, so the first start works
            ' without a stored style.
            picMain.Focus()
            ' Skin laden
            If My.Settings.DevExpress_Style <> String.Empty Then DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(My.Settings.DevExpress_Style)
        Catch ex As Exception
            ' This message pattern repeats in every handler: the text names the failing method,
            ' and the exception is consumed so the window stays open.
            MessageBox.Show("Fehler in frmMain.frmMain_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Anzeigen.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' The steps run in order in one Try block. An exception at any point skips all later
        ' steps, including the database update and backup.
        Try
            ' Ladehinweis anzeigen
            SplashScreenManager.ShowForm(GetType(SplashScreen1))

            ' Sleep 3s
            System.Threading.Thread.Sleep(3000)

            ' Ladehinweis schließen
            SplashScreenManager.CloseForm()

            ' Lizenzprüfung durchführen
            Dim dDateNow As Date = Date.Now
            ' CDate throws if the stored setting is not a parseable date. The catch below then
            ' reports it, and the rest of startup is skipped.
            Dim dDateStored As Date = CDate(My.Settings.LICENSE_Datestring)

            ' Collects the NWR license state from whichever branch runs and is persisted after the
            ' branches.
            Dim bNWR_Lizenz As Boolean = False

            ' Example: a stored date 31 days back gives TotalDays of about 31, so the full check
            ' runs. At exactly 30 days or less, the local key-file path below is used instead.
            If (dDateNow - dDateStored).TotalDays > 30 Then
                ' End terminates the process at once, so no further startup step or FormClosing
                ' handler runs. When the check passes, this branch leaves the window title
                ' unchanged.
                If Not Lizenzpruefung_IxsaTor(bNWR_Lizenz) Then
                    ' Unberechtigter Zugriff!
                    End
                End If
            Else
                ' The key file is looked up only in the application directory.
                If File.Exists(My.Application.Info.DirectoryPath & "\Ixsator_Key.txt") Then
                    ' Starts at 0, so if the check call leaves it untouched it counts as an
                    ' invalid license.
                    Dim iDaysRemaining As Integer = 0
                    ' Vollversion + Testversion
                    clsFunctions.CheckLicense_IxsaTorBasic(Application.ExecutablePath, iDaysRemaining, bNWR_Lizenz)

                    ' The day count selects the case. 0 ends the program, 1000 marks the full
                    ' version, and any other value is shown as remaining days. For example, 12
                    ' gives the title "… 12 Tage verbleiben".
                    If iDaysRemaining = 0 Then
                        MessageBox.Show("Ungültige Lizenzdatei!", "Lizenzprüfung", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End
                    ElseIf iDaysRemaining = 1000 Then
                        Me.Text = "Hauptmenü - CALRADOR IxsaTor Basic (Vollversion)"
                    Else
                        Me.Text = "Hauptmenü - CALRADOR IxsaTor Basic (erw. Testversion: " & iDaysRemaining.ToString & " Tage verbleiben)"
                    End If
                Else
                    ' Nur Testversion
                    Me.Text = "Hauptmenü - CALRADOR IxsaTor Basic (30 Tage-Testversion)"
                    ' Without a key file the NWR flag is switched on for the 30-day trial.
                    bNWR_Lizenz = True
                End If
            End If

            ' The flag is stored and saved before the database steps, so it is persisted even if
            ' UpdateDatabase or a later call throws.
            My.Settings.NWR_LizenzAktiv = bNWR_Lizenz
            My.Settings.Save()

            ' Datenbank auf den letzten Stand updaten
            UpdateDatabase()

            ' Ggf. die NWR Lizenz dekativieren
            SetNWRDisabled()

            ' The value is converted to a string. Only a non-empty result triggers
            ' AutoBackupDatabase. The menu adjustment after this block runs in both cases.
            Dim sAutoBackupPath As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(23))
            If sAutoBackupPath <> String.Empty Then
                ' Automatisches Datenbank-Backup durchführen
                AutoBackupDatabase()
            End If

            ' Setzt den Button Sage 50 abruf unsichtbar
            SetSage50Invisible()

        Catch ex As Exception
            ' Reached for license-date, database, backup or menu errors alike. Everything after
            ' the failing step in frmMain_Shown is skipped.
            MessageBox.Show("Fehler in frmMain.frmMain_Shown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Abfangen von Tastendruecken.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub frmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' The function keys reach the same methods as the buttons. F4 opens OpenPulverbuch20 like
        ' cmdPulverbuch, not the historic powder book.
        Try
            ' Keys other than F1 to F6 fall through without any action.
            Select Case e.KeyCode
                Case Keys.F1
                    OpenBuchverwaltung()
                Case Keys.F2
                    OpenWaffenbuch()
                Case Keys.F3
                    OpenMunitionsbuch()
                Case Keys.F4
                    OpenPulverbuch20()
                Case Keys.F5
                    OpenTeileverwaltung()
                Case Keys.F6
                    OpenNWRMeldecenter()
            End Select
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.frmMain_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Beim Schliessen die SignalR-Verbindung beenden.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' Clearing the field after Dispose makes a second pass through this handler skip the
        ' dispose.
        Try
            If _oHubConnection IsNot Nothing Then
                _oHubConnection.Dispose()
                _oHubConnection = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.frmMain_FormClosing(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Lizenzierung durchführen.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemLizenzFreischalten_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLizenzFreischalten.ItemClick
        ' License activation is left entirely to LizenzFreischalten. This handler only reports its
        ' errors.
        Try
            LizenzFreischalten()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemLizenzFreischalten_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Info-Fenster anzeigen.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemInfo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemInfo.ItemClick
        Try
            OpenInfo()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemInfo_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fenster schliessen.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemEnde_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEnde.ItemClick
        ' Close raises FormClosing, which disposes the hub connection.
        Try
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemEnde_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Öffnet das Fenster "Grundlagen".
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemGrundlagen_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGrundlagen.ItemClick
        Try
            OpenGrundlagen()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemGrundlagen_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Öffnet das Fenster "Behördenstamm".
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemBehoerdenstamm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBehoerdenstamm.ItemClick
        Try
            OpenBehoerdenstamm()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemBehoerdenstamm_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Öffnet das Fenster "Adressstamm".
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemAdressstamm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemAdressstamm.ItemClick
        Try
            OpenAdressstamm()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemAdressstamm_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Führt das Backup der Datenbank aus.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemSicherung_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSicherung.ItemClick
        Try
            BackupDatabase()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemSicherung_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Führt die Wiederherstellung der Datenbank aus.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemRuecksicherung_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRuecksicherung.ItemClick
        Try
            RestoreDatabase()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemRuecksicherung_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Calls DeleteBuchdaten directly, so any confirmation before deleting rests with that method.
    ''' </summary>
    Private Sub BarButtonItemBuecherLoeschen_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemBuecherLoeschen.ItemClick
        Try
            DeleteBuchdaten()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemBuecherLoeschen_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the older powder book via OpenPulverbuch. The Pulverbuch button and F4 use
    ''' OpenPulverbuch20 instead.
    ''' </summary>
    Private Sub BarButtonItemPulverbuchHistorisch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPulverbuchHistorisch.ItemClick
        Try
            OpenPulverbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemPulverbuchHistorisch_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Öffnet einen Link zu den Youtube-Videolisten.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemVideos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVideos.ItemClick
        Try
            ' Process.Start with a web address hands it to the system's default handler. If none
            ' is registered, the exception is reported below.
            System.Diagnostics.Process.Start("https://www.youtube.com/channel/example-channel/videos")
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemVideos_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " Sage50 Events "

    ''' <summary>
    ''' Sage50 Abruf des Menüpunkts,
    ''' </summary>
    Private Sub MenuBarSubItemS50Abruf_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles MenuBarSubItemS50Abruf.ItemClick
        ' Startup may hide this menu entry through SetSage50Invisible, so this handler runs only
        ' while it is visible.
        Try
            AbrufSage50()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.MenuBarSubItemS50Abruf_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " TabMenü-Leiste Events "

#Region " TabMenü - Grunddaten "

    ''' <summary>
    ''' Öffnet das Darstellungs-Dialog.
    ''' </summary>
    Private Sub BarButtonItemDarstellung_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDarstellung.ItemClick
        Try
            ' The skin saved in My.Settings.DevExpress_Style is read back in frmMain_Load.
            OpenDarstellung()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemDarstellung_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region " TabMenü - Information "

    ''' <summary>
    ''' Öffnet den Blog im Default-Browser.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemLinkBlog_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemLinkBlog.ItemClick
        Try
            ' Opens in the default browser through the shell, like the video link.
            Process.Start("https://vendor.example/blog")
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemLinkBlog_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Öffnet das Ticket-Formular.
    ''' </summary>
    ''' <param name="sender">Calling Object.</param>
    ''' <param name="e">Event Arguments.</param>
    Private Sub BarButtonItemTicket_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTicket.ItemClick
        Try
            ' The ticket form is opened by OpenTicketForm; this handler adds only error reporting.
            OpenTicketForm()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemTicket_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub BarButtonItemDownloadTV_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDownloadTV.ItemClick
        ' Starts the download of the remote support tool through the default browser. Nothing is
        ' saved or run by the program itself.
        Try
            System.Diagnostics.Process.Start("https://download.vendor.example/TeamViewer_QuickSupport_14.exe")
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.BarButtonItemDownloadTV_ItemClick(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#End Region

#Region " Eigene Methoden "

#Region " Hilfsfunktionen "

    ''' <summary>
    ''' Öffnet das Formular "Buchverwaltung".
    ''' </summary>
    Private Sub cmdBuchverwaltung_Click(sender As Object, e As EventArgs) Handles cmdBuchverwaltung.Click

        ' These button handlers mirror the F1–F6 keys one to one, so changing an Open… method
        ' affects both entry points.
        Try
            OpenBuchverwaltung()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.cmdBuchverwaltung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Öffnet das Formular "Waffenbuch".
    ''' </summary>
    Private Sub cmdWaffenbuch_Click(sender As Object, e As EventArgs) Handles cmdWaffenbuch.Click

        Try
            OpenWaffenbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.cmdWaffenbuch_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Öffnet das Formular "Munitionsbuch".
    ''' </summary>
    Private Sub Munitionsbuch_Click(sender As Object, e As EventArgs) Handles Munitionsbuch.Click

        Try
            OpenMunitionsbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.Munitionsbuch_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Öffnet das Formular "Pulverbuch".
    ''' </summary>
    Private Sub cmdPulverbuch_Click(sender As Object, e As EventArgs) Handles cmdPulverbuch.Click

        Try
            OpenPulverbuch20()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.cmdPulverbuch_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Öffnet das Formular "Teileverwaltung".
    ''' </summary>
    Private Sub cmdTeileverwaltung_Click(sender As Object, e As EventArgs) Handles cmdTeileverwaltung.Click

        Try
            ' Same method as the F5 key.
            OpenTeileverwaltung()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.cmdTeileverwaltung_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Öffnet das Formular "NWR-Meldecenter".
    ''' </summary>
    Private Sub cmdNWRMeldecenter_Click(sender As Object, e As EventArgs) Handles cmdNWRMeldecenter.Click

        Try
            ' Same method as the F6 key.
            OpenNWRMeldecenter()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.cmdNWRMeldecenter_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#End Region

End Class
