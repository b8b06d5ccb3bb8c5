Imports System.ComponentModel
Imports System.Runtime.InteropServices

Namespace CsWinFormsBlackApp

    Friend NotInheritable Class Program

        Private Sub New()
        End Sub

        ''' <summary>
        ''' The main entry point for the application.
        ''' </summary>
        <STAThread>
        Public Shared Sub Main()
            Application.EnableVisualStyles()
            ' Must run before the first window is created, or the call fails.
            Application.SetCompatibleTextRenderingDefault(False)

            ' To enable the Bonus Skins in the application, the BonusSkins.Register method must be called.
            DevExpress.UserSkins.BonusSkins.Register()
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle("DevExpress Style")

            'Steuerung der starten Oberfläche innerhalb des Clients
            'Die Einstellung als Applicationstetting zwingt den standard-Designer diese bei jedem Build allerdings stets neu einzustellen...
            'Fehler daher besser in programmlogik abfangen.
            If My.Settings.LICENSE_Datestring = String.Empty Then
                ' The license date is set only on the first run, when it is still empty, in the
                ' form dd.MM.yyyy.
                My.Settings.LICENSE_Datestring = Date.Now.ToString("dd.MM.yyyy")
            End If
            ' Saving makes that first date persist, so later starts keep it.
            My.Settings.Save()

            Application.Run(New frmMain())
        End Sub
    End Class
End Namespace
