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

        For Each sName As String In {"IxsatorConnectionString", "DB_Constring"}
            Settings.Default(sName) = Regex.Replace(CStr(Settings.Default(sName)), "127\.0\.0\.1,\d+", "127.0.0.1," & nPort)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _oServer.Kill()
    End Sub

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
