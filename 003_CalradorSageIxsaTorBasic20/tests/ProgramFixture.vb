Imports System.Configuration
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer/start.sh) on a free port with a new database file, points the
''' program's connection strings at it and stops it at the end.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Private ReadOnly _oServer As Process

    Public Sub New()
        Dim oListener As New TcpListener(IPAddress.Loopback, 0)
        oListener.Start()
        Dim nPort As Integer = CType(oListener.LocalEndpoint, IPEndPoint).Port
        oListener.Stop()

        Dim sRoot As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(sRoot, "stubs/SqlServer/start.sh"))
            sRoot = Path.GetDirectoryName(sRoot.TrimEnd("/"c))
        Loop
        Dim sDatabase As String = Path.Combine(Path.GetTempPath(), "ixsator-test-" & Guid.NewGuid().ToString("N") & ".db")
        Dim oStart As New ProcessStartInfo("bash", String.Format("""{0}"" {1} ""{2}""", Path.Combine(sRoot, "stubs/SqlServer/start.sh"), nPort, sDatabase)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using oScript As Process = Process.Start(oStart)
            _oServer = Process.GetProcessById(CInt(oScript.StandardOutput.ReadToEnd().Trim()))
        End Using

        ' The program reads its state codes beside the running executable, which here is the test host.
        Dim sStaatCodes As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "StaatCodes", "Tabelle_Staat.xml")
        If Not File.Exists(sStaatCodes) Then
            Directory.CreateDirectory(Path.GetDirectoryName(sStaatCodes))
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "StaatCodes", "Tabelle_Staat.xml"), sStaatCodes)
        End If

        ' Mono's settings read the test host's config, not this assembly's copy of App.config: take them from here.
        Dim oConfig As SettingElementCollection = CType(ConfigurationManager.GetSection("applicationSettings/" & GetType(Settings).FullName), ClientSettingsSection).Settings
        For Each sName As String In {"IxsatorConnectionString", "DB_Constring"}
            Settings.Default(sName) = Regex.Replace(oConfig.Get(sName).Value.ValueXml.InnerText, "127\.0\.0\.1,\d+", "127.0.0.1," & nPort)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _oServer.Kill()
    End Sub

    ''' <summary>
    ''' Starts frmMain as Program.Main does on a first start (today's licence date, no key file), on a UI thread of
    ''' its own in the German culture; once frmMain_Shown is done, runs oAfterShown and closes the window. Returns
    ''' the caption and text of each modal window that came up: a timer closes them, so that none blocks the test.
    ''' </summary>
    Friend Shared Function RunMain(oAfterShown As Action(Of frmMain)) As List(Of String)
        Dim oModal As New List(Of String)
        Dim oUi As New Thread(
            Sub()
                Settings.Default.LICENSE_Datestring = Date.Now.ToString("dd.MM.yyyy")
                Settings.Default.Save()
                Using oTimer As New Windows.Forms.Timer With {.Interval = 200}
                    AddHandler oTimer.Tick, Sub() CloseModalWindows(oModal)
                    oTimer.Start()
                    Dim oMain As New frmMain()
                    ' Added after frmMain's own handler, so it runs once frmMain_Shown is done.
                    AddHandler oMain.Shown, Sub()
                                                oAfterShown(oMain)
                                                oMain.Close()
                                            End Sub
                    Application.Run(oMain)
                End Using
            End Sub) With {.CurrentCulture = New CultureInfo("de-DE")}
        oUi.SetApartmentState(ApartmentState.STA)
        oUi.Start()
        Assert.True(oUi.Join(TimeSpan.FromMinutes(2)), "frmMain did not close")
        Return oModal
    End Function

    ''' <summary>
    ''' Closes every modal window (message boxes, dialogs) and records its caption and text; a test's timer calls
    ''' it, so that an error box fails the test instead of blocking it.
    ''' </summary>
    Public Shared Sub CloseModalWindows(oRecorded As List(Of String))
        For Each oForm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
            Dim oText As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            oRecorded.Add(oForm.Text & If(oText Is Nothing, String.Empty, ": " & CStr(oText.GetValue(oForm))))
            oForm.Close()
        Next
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
