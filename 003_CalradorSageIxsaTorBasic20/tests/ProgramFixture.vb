Imports System.Configuration
Imports System.Data.Common
Imports System.Globalization
Imports System.Reflection
Imports System.Text.RegularExpressions

''' <summary>
''' Starts the SQL Server stand-in with a new database, points the program's connection strings at it and stops it at
''' the end. The program's user settings start from their defaults, as on a fresh machine.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Private ReadOnly _oServer As New StandIn("SqlServer", "Ixsator.db")

    Public Sub New()
        ' What the program saved in an earlier run (a password, a server) must not change this one; Mono's
        ' Settings.Reset keeps it.
        For Each oProperty As SettingsProperty In Settings.Default.Properties
            Settings.Default(oProperty.Name) = New SettingsPropertyValue(oProperty).PropertyValue
        Next

        ' The program reads its state codes and import templates beside the running executable, which here is the SDK's
        ' test host.
        Dim sStaatCodes As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "StaatCodes")
        Directory.CreateDirectory(sStaatCodes)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "StaatCodes", "Tabelle_Staat.xml"), Path.Combine(sStaatCodes, "Tabelle_Staat.xml"), True)
        Dim sVorlagen As String = Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "Vorlagen")).FullName
        For Each sVorlage As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Vorlagen"))
            File.Copy(sVorlage, Path.Combine(sVorlagen, Path.GetFileName(sVorlage)), True)
        Next

        ' Mono's settings read the test host's config, not this assembly's copy of App.config: take them from here.
        Dim oConfig As SettingElementCollection = CType(ConfigurationManager.GetSection("applicationSettings/" & GetType(Settings).FullName), ClientSettingsSection).Settings
        For Each sName As String In {"IxsatorConnectionString", "DB_Constring"}
            Settings.Default(sName) = Regex.Replace(oConfig.Get(sName).Value.ValueXml.InnerText, "127\.0\.0\.1,\d+", "127.0.0.1," & _oServer.Port)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _oServer.Dispose()
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class

''' <summary>
''' A stand-in from stubs/ started through its start.sh on a free port, with a new folder (or the file psDatei in it)
''' as second argument. The script prints the pid, which is killed at the end; the folder is removed.
''' </summary>
Public Class StandIn
    Implements IDisposable

    ''' <summary>The repository, above the test's output folder.</summary>
    Friend Shared ReadOnly Root As String = FindRoot()
    Friend ReadOnly Port As Integer = FreePort()
    Friend ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))).FullName
    Private ReadOnly _oProcess As Process

    Public Sub New(psName As String, Optional psDatei As String = Nothing)
        Dim oStart As New ProcessStartInfo("bash", String.Format("""{0}"" {1} ""{2}""", Path.Combine(Root, "stubs", psName, "start.sh"), Port, Path.Combine(Folder, If(psDatei, String.Empty)))) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using oScript As Process = Process.Start(oStart)
            _oProcess = Process.GetProcessById(CInt(oScript.StandardOutput.ReadToEnd().Trim()))
        End Using
    End Sub

    Private Shared Function FindRoot() As String
        FindRoot = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(FindRoot, "stubs"))
            FindRoot = Path.GetDirectoryName(FindRoot.TrimEnd("/"c))
        Loop
    End Function

    Friend Shared Function FreePort() As Integer
        Dim oListener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        oListener.Start()
        FreePort = CType(oListener.LocalEndpoint, System.Net.IPEndPoint).Port
        oListener.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _oProcess.Kill()
        _oProcess.WaitForExit(10000)
        Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' The program as the tests run it: its windows on a UI thread with their modal windows answered, and the book
''' management, grids and database as the tests use them.
''' </summary>
Friend Module Programm

    Friend Const TrialTitle As String = "Hauptmenü - CALRADOR IxsaTor Basic (30 Tage-Testversion)"

    ''' <summary>
    ''' Starts frmMain as Program.Main does on a first start (today's licence date, no key file) and runs pAction once
    ''' frmMain_Shown is done (its handler is added after frmMain's own); the rest as RunForm.
    ''' </summary>
    Friend Function RunMain(pAction As Action(Of frmMain), Optional poDialogs As Dictionary(Of Type, Action(Of Form)) = Nothing, Optional pbBestaetigen As Boolean = False, Optional psDatei As String = Nothing, Optional poBoxes As List(Of String) = Nothing) As List(Of String)
        Return RunForm(Function()
                           Settings.Default.LICENSE_Datestring = Date.Now.ToString("dd.MM.yyyy")
                           Return New frmMain()
                       End Function, pAction, poDialogs, pbBestaetigen, psDatei, poBoxes)
    End Function

    ''' <summary>
    ''' Shows the window that pNew makes on a UI thread of its own in the German culture, runs pAction once it is shown
    ''' and closes it. Meanwhile a timer answers each modal window once, from the message loop (Mono's timer does not
    ''' tick while its Tick handler runs, so a dialog answered inside it could not have its own dialogs answered): a
    ''' window whose type is in poDialogs gets its action; a file dialog gets psDatei, where given, as its file name and
    ''' is accepted a second later (Mono's dialog fills its list first); every other window is recorded as "caption:
    ''' text" and closed, or with pbBestaetigen accepted (OK, Yes), which records file dialogs too. Returns what was
    ''' recorded (into poBoxes, where given, so that pAction can watch it).
    ''' </summary>
    Friend Function RunForm(Of T As Form)(pNew As Func(Of T), pAction As Action(Of T), Optional poDialogs As Dictionary(Of Type, Action(Of Form)) = Nothing, Optional pbBestaetigen As Boolean = False, Optional psDatei As String = Nothing, Optional poBoxes As List(Of String) = Nothing) As List(Of String)
        Dim oBoxes As List(Of String) = If(poBoxes, New List(Of String))
        Dim oTicks As New Dictionary(Of Form, Integer)
        Dim oError As Exception = Nothing
        Dim oUi As New Thread(
            Sub()
                ' Mono's WindowsFormsSynchronizationContext posts every Await continuation to one control, made on the
                ' first UI thread of the process; the program has one UI thread, the tests one per window.
                Call New WindowsFormsSynchronizationContext().Dispose()
                Dim oInvoke As New Control()
                oInvoke.CreateControl()
                GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, oInvoke)
                Using oTimer As New Windows.Forms.Timer With {.Interval = 200}
                    AddHandler oTimer.Tick,
                        Sub()
                            ' Only this thread's windows: a window left open by a run that hung is no part of this one.
                            Dim oModal As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible AndAlso Not f.InvokeRequired).ToList()
                            ' A window that is shown again is answered again.
                            For Each oForm As Form In oTicks.Keys.Except(oModal).ToList()
                                oTicks.Remove(oForm)
                            Next
                            For Each oForm As Form In oModal
                                oTicks(oForm) = If(oTicks.ContainsKey(oForm), oTicks(oForm), 0) + 1
                                Dim oDatei As ComboBox = If(psDatei Is Nothing, Nothing, FileNameBox(oForm))
                                If poDialogs IsNot Nothing AndAlso poDialogs.ContainsKey(oForm.GetType()) Then
                                    If oTicks(oForm) = 1 Then oForm.BeginInvoke(Sub()
                                                                                    Try
                                                                                        poDialogs(oForm.GetType())(oForm)
                                                                                    Catch ex As Exception
                                                                                        oError = ex
                                                                                        oForm.Close()
                                                                                    End Try
                                                                                End Sub)
                                ElseIf oTicks(oForm) = 5 AndAlso oDatei IsNot Nothing Then
                                    oForm.BeginInvoke(Sub() oForm.AcceptButton.PerformClick())
                                ElseIf oTicks(oForm) = 1 Then
                                    Dim oText As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                    If pbBestaetigen OrElse oDatei Is Nothing Then oBoxes.Add(oForm.Text & If(oText Is Nothing, String.Empty, ": " & CStr(oText.GetValue(oForm))))
                                    If oDatei IsNot Nothing Then
                                        oDatei.Text = psDatei
                                    ElseIf pbBestaetigen AndAlso oForm.AcceptButton IsNot Nothing Then
                                        oForm.BeginInvoke(Sub() oForm.AcceptButton.PerformClick())
                                    Else
                                        oForm.BeginInvoke(Sub() oForm.Close())
                                    End If
                                End If
                            Next
                        End Sub
                    oTimer.Start()
                    Dim oWindow As T = pNew()
                    AddHandler oWindow.Shown, Sub()
                                                  Try
                                                      pAction(oWindow)
                                                  Catch ex As Exception
                                                      oError = ex
                                                  End Try
                                                  If Not oWindow.IsDisposed Then oWindow.Close()
                                              End Sub
                    Application.Run(oWindow)
                End Using
            End Sub) With {.CurrentCulture = New CultureInfo("de-DE"), .IsBackground = True}
        oUi.SetApartmentState(ApartmentState.STA)
        oUi.Start()
        Assert.True(oUi.Join(TimeSpan.FromMinutes(3)), "the window did not close: " & String.Join(vbLf, oBoxes))
        If oError IsNot Nothing Then Throw New Exception("error on the UI thread: " & String.Join(vbLf, oBoxes), oError)
        Return oBoxes
    End Function

    Private Function FileNameBox(oParent As Control) As ComboBox
        For Each oChild As Control In oParent.Controls
            If oChild.GetType() Is GetType(ComboBox) AndAlso CType(oChild, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then Return CType(oChild, ComboBox)
            Dim oBox As ComboBox = FileNameBox(oChild)
            If oBox IsNot Nothing Then Return oBox
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' RunMain on the book window T as pOpen opens it from frmMain, once the books psBuecher ("Buch|Buchart") are
    ''' made: pAction runs on the window, which is closed then.
    ''' </summary>
    Friend Function RunBuch(Of T As Form)(psBuecher As String(), pOpen As Action(Of frmMain), pAction As Action(Of T), Optional poDialogs As Dictionary(Of Type, Action(Of Form)) = Nothing) As List(Of String)
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form))(If(poDialogs, New Dictionary(Of Type, Action(Of Form))))
        oDialogs(GetType(T)) = Sub(f)
                                   pAction(CType(f, T))
                                   f.Close()
                               End Sub
        Return RunMain(Sub(oMain)
                           For Each sBuch As String In psBuecher
                               NeuesBuch(sBuch.Split("|"c)(0), sBuch.Split("|"c)(1))
                           Next
                           pOpen(oMain)
                       End Sub, oDialogs)
    End Function

    ''' <summary>A book made in the book management as the user makes one: in poFrm, or in a window of its own.</summary>
    Friend Sub NeuesBuch(psBuch As String, psBuchart As String, Optional poFrm As frmBuchverwaltung = Nothing, Optional pdEroeffnung As Date = #1/1/2026#)
        Dim oFrm As frmBuchverwaltung = If(poFrm, New frmBuchverwaltung())
        oFrm.Show()
        Application.DoEvents()
        oFrm.cmdNew.PerformClick()
        oFrm.txtBuch.EditValue = psBuch
        oFrm.txtBezeichnung.EditValue = psBuchart & " " & psBuch
        oFrm.cboBuchart.EditValue = psBuchart
        oFrm.dteEroeffnungsdatum.EditValue = pdEroeffnung
        oFrm.cmdSave.PerformClick()
        If poFrm Is Nothing Then oFrm.Dispose()
    End Sub

    ''' <summary>The weapons book as frmMain opens it (F2), on the book psBuch.</summary>
    Friend Function OpenWaffenbuch(psBuch As String) As frmWaffenbuch
        Dim oFrm As New frmWaffenbuch()
        oFrm.Show()
        Application.DoEvents()
        oFrm.lueBuch.EditValue = psBuch
        Return oFrm
    End Function

    ''' <summary>The row of the grid whose column psSpalte holds oWert.</summary>
    Friend Function Zeile(poView As DevExpress.XtraGrid.Views.Grid.GridView, psSpalte As String, oWert As Object) As Integer
        Zeile = 0
        Do Until poView.GetDataRow(Zeile)(psSpalte).ToString() = oWert.ToString()
            Zeile += 1
        Loop
    End Function

    ''' <summary>Keeps the UI thread pumping until pfFertig holds (at most 45 s).</summary>
    Friend Sub WaitFor(pfFertig As Func(Of Boolean))
        Dim dEnde As Date = Date.Now.AddSeconds(45)
        Do Until pfFertig() OrElse Date.Now > dEnde
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
        Assert.True(pfFertig(), "waited in vain")
    End Sub

    Friend Function Tabelle(psSQL As String) As DataTable
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        Tabelle = oSQLData.GetDataTable(psSQL, "Tabelle")
        oSQLData.CloseDatabaseConnection()
    End Function

    ''' <summary>The rows of psSQL, each as its values (dates as dd.MM.yyyy) joined by psTrenner.</summary>
    Friend Function Zeilen(psSQL As String, Optional psTrenner As String = "|") As List(Of String)
        Return Tabelle(psSQL).AsEnumerable().Select(Function(r) String.Join(psTrenner, r.ItemArray.Select(Function(o) If(TypeOf o Is Date, CDate(o).ToString("dd.MM.yyyy"), Convert.ToString(o, CultureInfo.InvariantCulture))))).ToList()
    End Function

    Friend Function Buecher() As List(Of String)
        Return Zeilen("SELECT Buch, Buchart, Abgeschlossen FROM EVBEVIOWaHaBuecher ORDER BY Buch", " ")
    End Function

    ''' <summary>Runs psSQL with aWerte as @p0, @p1, ... on oCommand.</summary>
    Friend Sub Exec(oCommand As DbCommand, psSQL As String, ParamArray aWerte() As Object)
        oCommand.CommandText = psSQL
        oCommand.Parameters.Clear()
        For i As Integer = 0 To aWerte.Length - 1
            Dim oParameter As DbParameter = oCommand.CreateParameter()
            oParameter.ParameterName = "@p" & i
            oParameter.Value = aWerte(i)
            oCommand.Parameters.Add(oParameter)
        Next
        oCommand.ExecuteNonQuery()
    End Sub

    ''' <summary>Runs psSQL with aWerte as @p0, @p1, ... on the program's database.</summary>
    Friend Sub Exec(psSQL As String, ParamArray aWerte() As Object)
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        Exec(oSQLData.Command, psSQL, aWerte)
        oSQLData.CloseDatabaseConnection()
    End Sub

End Module
