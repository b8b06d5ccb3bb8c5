Imports System.Globalization

''' <summary>
''' The program's outside services, each against its stand-in from stubs/ (started on a free port through its
''' start.sh): Sage 50 fetch, sync back end, VDB upload, support ticket.
''' </summary>
<Collection("Program")>
Public Class ServicesTests

    <Fact>
    Public Sub Sage50Fetch_TakesReceiptsAndDeliveriesIntoTheBook_AndReadsEachDocumentOnce()
        Using oSage As New StandIn("Sage50")
            Dim oMySQL As New clsMySQLData("127.0.0.1", oSage.Port.ToString(), "sage50", "sage50", "sage50")
            Exec(oMySQL.Command, "INSERT INTO sg_adressen (SG_Adressen_PK, Anrede, Titel, Name, Vorname, LastUpdated) VALUES (@p0, @p1, @p2, @p3, @p4, @p5), (@p6, @p7, NULL, @p8, @p9, @p10)",
                 1, "Firma", "Waffen Groß GmbH", "Groß", "Waffen", #3/1/2024#, 2, "Herr", "Muster", "Max", #3/5/2024#)
            Exec(oMySQL.Command, "INSERT INTO sg_auf_artikel (ARTNR, artbeschreibung, Hersteller, FLD01) VALUES (@p0, @p1, @p2, @p3)", "R8", "Blaser R8", "Blaser", "Repetierer")
            Exec(oMySQL.Command, "INSERT INTO sg_auf_fschrift (SG_AUF_FSCHRIFT_PK, ERFART, Datum, SG_ADRESSEN_FK) VALUES (@p0, @p1, @p2, @p3), (@p4, @p5, @p6, @p7)", 1, "19WR", #3/1/2024#, 1, 2, "03LI", #3/5/2024#, 2)
            Exec(oMySQL.Command, "INSERT INTO sg_auf_fpos (SG_AUF_FPOS_PK, SG_AUF_FSCHRIFT_1_FK, ARTNR, Menge) VALUES (@p0, @p1, @p2, @p3), (@p4, @p5, @p6, @p7)", 10, 1, "R8", 2, 20, 2, "R8", 1)
            Exec(oMySQL.Command, "INSERT INTO sg_auf_snr (SG_AUF_FPOS_1_FK, SG_AUF_FPOS_2_FK, SNR) VALUES (NULL, @p0, @p1), (NULL, @p2, @p3), (@p4, NULL, @p5)", 10, "SN-1", 10, "SN-2", 20, "SN-1")
            oMySQL.CloseDatabaseConnection()
            ' The Sage 50 tab of the settings dialog, as frmGrundlagen saves it.
            For Each oSetting As KeyValuePair(Of Integer, String) In New Dictionary(Of Integer, String) From {
                    {11, "127.0.0.1"}, {12, oSage.Port.ToString()}, {13, "sage50"}, {14, "sage50"},
                    {15, New Global.Calrador.Shared.Cryptv6.Crypt().Encryp("sage50", "sage50")}, {16, "0"}, {17, "-1"}, {18, "-1"}}
                clsEVBEVIOGrundlagen.SetGrundlagen(oSetting.Key, oSetting.Value)
            Next
            Settings.Default.S50_Server = "127.0.0.1" ' shows the menu item Sage 50 Abruf

            Dim oBoxes As List(Of String) = ProgramFixture.RunMain(
                Sub(oMain)
                    Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
                    Exec(oSQLData.Command, "INSERT INTO EVBEVIOWaHaBuecher (Buch, Bezeichnung, Buchart, Abgeschlossen, S50Where) VALUES (@p0, @p1, @p2, @p3, @p4)", "S50", "Sage 50", "Waffenbuch", False, "Pos.ARTNR = 'R8'")
                    oSQLData.CloseDatabaseConnection()
                    oMain.MenuBarSubItemS50Abruf.PerformClick()
                    oMain.MenuBarSubItemS50Abruf.PerformClick()
                End Sub)

            Assert.Equal({"Fertig: Alle Belege wurden abgerufen.", "Fertig: Alle Belege wurden abgerufen."}, oBoxes)
            Dim oBook As New clsSQLData(Settings.Default.IxsatorConnectionString)
            Dim oRows = oBook.GetDataTable("SELECT Buch, LfdNr, Waffennummer, Waffenhersteller, Ueberlasser_Firma, Erwerber_Nachname FROM EVBEVIOWaHaWaffenbuch ORDER BY LfdNr", "Buch").AsEnumerable()
            oBook.CloseDatabaseConnection()
            Assert.Equal({"1|SN-1|Blaser|Waffen Groß GmbH|Muster", "2|SN-2|Blaser|Waffen Groß GmbH|"},
                         oRows.Where(Function(r) CStr(r("Buch")) = "S50").Select(Function(r) String.Join("|", r.ItemArray.Skip(1))))
            Assert.Equal("2", CStr(clsEVBEVIOGrundlagen.GetGrundlagen(16)))
            Assert.NotEqual(String.Empty, CStr(clsEVBEVIOGrundlagen.GetGrundlagen(19)))
        End Using
    End Sub

    <Fact>
    Public Sub Sync_HubReceivesTheWeaponsInStockAndTheAddresses()
        Dim sCalls As String = Path.Combine(Path.GetTempPath(), "synchub-" & Guid.NewGuid().ToString("N") & ".jsonl")
        Using oHub As New StandIn("SyncHub", sCalls)
            Settings.Default("SYNC_Server") = "http://127.0.0.1:" & oHub.Port & "/"
            ' A weapon in stock, an address and the sync switched on in one session reach the back end at the next start.
            Assert.Empty(ProgramFixture.RunMain(
                Sub(oMain)
                    Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
                    Exec(oSQLData.Command, "INSERT INTO EVBEVIOWaHaBuecher (Buch, Buchart, Abgeschlossen) VALUES (@p0, @p1, @p2)", "SYNC", "Waffenbuch", False)
                    Exec(oSQLData.Command, "INSERT INTO EVBEVIOWaHaWaffenbuch (Buch, LfdNr, Waffennummer, Eingangsdatum) VALUES (@p0, @p1, @p2, @p3)", "SYNC", 1, "SYNC-1", #3/1/2024#)
                    Exec(oSQLData.Command, "INSERT INTO EVBEVIOWaHaAdressstamm (Vorname, Nachname) VALUES (@p0, @p1)", "Susi", "Sync")
                    oSQLData.CloseDatabaseConnection()
                    clsEVBEVIOGrundlagen.SetGrundlagen(42, "SAGE-42")
                    clsEVBEVIOGrundlagen.SetGrundlagen(41, "1")
                End Sub))
            Try
                Assert.Empty(ProgramFixture.RunMain(Sub(oMain) WaitFor(Function() File.Exists(sCalls) AndAlso File.ReadAllLines(sCalls).Length >= 2)))
            Finally
                clsEVBEVIOGrundlagen.SetGrundlagen(41, "0")
            End Try

            Dim aCalls() As String = File.ReadAllLines(sCalls)
            Assert.Contains(aCalls, Function(s) s.Contains("""SageId"":""SAGE-42""") AndAlso s.Contains("""Method"":""SendWaffen""") AndAlso s.Contains("""Waffennummer"":""SYNC-1"""))
            Assert.Contains(aCalls, Function(s) s.Contains("""Method"":""SendAdressen""") AndAlso s.Contains("""Nachname"":""Sync"""))
            File.Delete(sCalls)
        End Using
    End Sub

    <Fact>
    Public Sub Sync_UnreachableHub_EndsInTheProgramsErrorBoxWithoutHoldingUpTheStart()
        Settings.Default("SYNC_Server") = "http://127.0.0.1:" & StandIn.FreePort() & "/"
        clsEVBEVIOGrundlagen.SetGrundlagen(41, "1")
        Try
            Dim oBoxes As List(Of String) = RunUi(
                Function(oBoxesSoFar)
                    Settings.Default.LICENSE_Datestring = Date.Now.ToString("dd.MM.yyyy")
                    Dim oMain As New frmMain()
                    AddHandler oMain.Shown, Sub()
                                                WaitFor(Function() oBoxesSoFar.Count > 0)
                                                oMain.Close()
                                            End Sub
                    Return oMain
                End Function)
            Assert.StartsWith("Fehler: Fehler in frmMain.StartSignalR(): ", Assert.Single(oBoxes))
        Finally
            clsEVBEVIOGrundlagen.SetGrundlagen(41, "0")
        End Try
    End Sub

    <Fact>
    Public Sub Vdb_ZipWithListAndPictureArrivesOnTheFtpServer()
        Using oFtp As New StandIn("FTP")
            Settings.Default.VDB_FTPServer = "ftp://127.0.0.1:" & oFtp.Port & "/upload"
            Settings.Default.VDB_FTPUsername = "anonymous"
            Settings.Default.VDB_FTPPasswort = String.Empty
            clsEVBEVIOGrundlagen.SetGrundlagen(21, "4711")
            clsEVBEVIOGrundlagen.SetGrundlagen(22, "KEY-1")
            Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
            Exec(oSQLData.Command, "INSERT INTO EVBEVIOWaHaWaffenbuch (Buch, LfdNr, Waffennummer, Waffenart, Waffenhersteller, Waffenfabrikat, Waffenkaliber, Zustand) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                 "VDB", 3, "VDB-1", "Repetierer", "Sauer", "S404", ".308 Win", "neu")
            ' The entry as frmWaffenbuch hands it over (its grid's row of the book table).
            Dim oRow As DataRow = oSQLData.GetDataTable("SELECT * FROM EVBEVIOWaHaWaffenbuch", "Waffenbuch").AsEnumerable().Single(Function(r) CStr(r("Waffennummer")) = "VDB-1")
            oSQLData.CloseDatabaseConnection()
            Dim sPicture As String = Path.Combine(oFtp.Folder, "waffe.jpg")
            File.WriteAllText(sPicture, "picture")

            Dim oBoxes As List(Of String) = RunUi(
                Function(oBoxesSoFar)
                    Dim oForm As New frmVDBSchnittstelle(oRow)
                    AddHandler oForm.Shown, Sub()
                                                oForm.cmdBildAdd.PerformClick()
                                                oForm.cmdOK.PerformClick()
                                                If Not oForm.IsDisposed Then oForm.Close()
                                            End Sub
                    Return oForm
                End Function, sPicture)

            Assert.Equal({"VDB Schnittstelle: Upload erfolgreich!"}, oBoxes)
            Using oZip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(Path.Combine(oFtp.Folder, "upload", "4711.zip"))
                Assert.Equal({"4711.csv", "Picture0001.jpg"}, oZip.EntryFileNames.OrderBy(Function(s) s))
                Dim oList As New MemoryStream()
                oZip("4711.csv").Extract(oList)
                Dim aLines() As String = System.Text.Encoding.UTF8.GetString(oList.ToArray()).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Assert.EndsWith("Password: KEY-1, Creator: CALRADOR_IxsaTor_Basic, Replaceflag: 0", aLines(0))
                Assert.StartsWith("""Sauer"";""S404"";0;""Repetierer"";"""";""Picture0001.jpg"";"".308 Win"";""neu"";0;1;"""";"""";0;""VDB/3"";", aLines(1))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Ticket_MailArrivesWithTheScreenshot()
        Using oMail As New StandIn("Mail")
            Settings.Default("TICKET_SMTPServer") = "127.0.0.1"
            Settings.Default("TICKET_SMTPPort") = oMail.Port
            Dim sShot As String = Path.Combine(Path.GetTempPath(), "ticket-" & Guid.NewGuid().ToString("N") & ".png")
            File.WriteAllText(sShot, "screenshot")

            Dim oBoxes As List(Of String) = RunUi(
                Function(oBoxesSoFar)
                    Dim oForm As New frmTicketErstellen
                    AddHandler oForm.Shown, Sub()
                                                oForm.txtFirmenname.Text = "Waffen Huber"
                                                oForm.txtAnsprechpartner.Text = "Hans Huber"
                                                oForm.txtMail.Text = "hans@huber.example"
                                                oForm.txtNachricht.Text = "Der Abruf bricht ab."
                                                oForm.btnLoad.PerformClick()
                                                oForm.btnOk.PerformClick()
                                                If Not oForm.IsDisposed Then oForm.Close()
                                            End Sub
                    Return oForm
                End Function, sShot)

            Assert.Empty(oBoxes)
            Dim sMail As String = File.ReadAllText(Assert.Single(Directory.GetFiles(oMail.Folder, "*.eml")))
            Assert.Contains("Subject: Supportticket IxsatorBasic", sMail)
            Assert.Contains("Firma: Waffen Huber<br>Ansprechpartner: Hans Huber<br>E-Mail: hans@huber.example", sMail)
            Assert.Contains("content-disposition: attachment; filename=" & Path.GetFileName(sShot), sMail, StringComparison.OrdinalIgnoreCase)
            Assert.Contains(Convert.ToBase64String(File.ReadAllBytes(sShot)), sMail)
            File.Delete(sShot)
        End Using
    End Sub

    <Fact>
    Public Sub Ticket_MissingFields_ShowTheProgramsMessageAndSendNothing()
        Dim oBoxes As List(Of String) = RunUi(
            Function(oBoxesSoFar)
                Dim oForm As New frmTicketErstellen
                AddHandler oForm.Shown, Sub()
                                            oForm.txtFirmenname.Text = "Waffen Huber"
                                            oForm.btnOk.PerformClick()
                                            oForm.Close()
                                        End Sub
                Return oForm
            End Function)

        Assert.Equal("Fehler: Es wurden einige Felder nicht ausgefüllt." & vbNewLine & "Bitte alle Felder ausfüllen!" & vbNewLine &
                     "- Ansprechpartner" & vbNewLine & "- E-Mail" & vbNewLine & "- Nachrichtentext" & vbNewLine & "- Screenshot", Assert.Single(oBoxes).TrimEnd())
    End Sub

    ''' <summary>
    ''' Runs the form that makeForm creates on a UI thread of its own, like ProgramFixture.RunMain, and returns the
    ''' message boxes shown meanwhile (makeForm gets that list as it fills). A file dialog gets sPickFile typed into
    ''' its file name box and is confirmed some ticks later (Mono's dialog blocks in Open while it draws thumbnails).
    ''' </summary>
    Private Shared Function RunUi(makeForm As Func(Of List(Of String), Form), Optional sPickFile As String = Nothing) As List(Of String)
        Dim oBoxes As New List(Of String)
        Dim oUi As New Thread(
            Sub()
                ' Mono's WindowsFormsSynchronizationContext posts every Await continuation to one control, made on the
                ' first UI thread of the process (by its static constructor, which New runs first); the program has one
                ' UI thread, the tests one per window.
                Call New WindowsFormsSynchronizationContext().Dispose()
                Dim oInvoke As New Control()
                oInvoke.CreateControl()
                GetType(WindowsFormsSynchronizationContext).GetField("invoke_control", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Static).SetValue(Nothing, oInvoke)
                Using oTimer As New Windows.Forms.Timer With {.Interval = 200}
                    Dim nTicks As Integer = 0
                    AddHandler oTimer.Tick, Sub()
                                                Dim oDialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso FileNameBox(f) IsNot Nothing)
                                                If oDialog Is Nothing Then
                                                    nTicks = 0
                                                    ProgramFixture.CloseModalWindows(oBoxes)
                                                Else
                                                    nTicks += 1
                                                    If nTicks = 1 Then FileNameBox(oDialog).Text = sPickFile
                                                    If nTicks = 5 Then oDialog.AcceptButton.PerformClick()
                                                End If
                                            End Sub
                    oTimer.Start()
                    Application.Run(makeForm(oBoxes))
                End Using
            End Sub) With {.CurrentCulture = New CultureInfo("de-DE")}
        oUi.SetApartmentState(ApartmentState.STA)
        oUi.Start()
        Assert.True(oUi.Join(TimeSpan.FromMinutes(2)), "the window did not close")
        Return oBoxes
    End Function

    Private Shared Function FileNameBox(oParent As Control) As ComboBox
        For Each oChild As Control In oParent.Controls
            If oChild.GetType() Is GetType(ComboBox) AndAlso CType(oChild, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then Return CType(oChild, ComboBox)
            Dim oBox As ComboBox = FileNameBox(oChild)
            If oBox IsNot Nothing Then Return oBox
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Keeps the UI thread pumping until bDone holds (at most 30 s).
    ''' </summary>
    Private Shared Sub WaitFor(bDone As Func(Of Boolean))
        Dim oUntil As Date = Date.Now.AddSeconds(30)
        Do Until bDone() OrElse Date.Now > oUntil
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
    End Sub

    Private Shared Sub Exec(oCommand As System.Data.Common.DbCommand, sSQL As String, ParamArray aValues() As Object)
        oCommand.CommandText = sSQL
        oCommand.Parameters.Clear()
        For i As Integer = 0 To aValues.Length - 1
            Dim oParameter As System.Data.Common.DbParameter = oCommand.CreateParameter()
            oParameter.ParameterName = "@p" & i
            oParameter.Value = aValues(i)
            oCommand.Parameters.Add(oParameter)
        Next
        oCommand.ExecuteNonQuery()
    End Sub

End Class

''' <summary>
''' One stand-in from stubs/ started through its start.sh on a free port, with a new folder (or the given target) as
''' second argument; the script prints the pid, which is killed at the end.
''' </summary>
Friend Class StandIn
    Implements IDisposable

    Friend ReadOnly Port As Integer = FreePort()
    Friend ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "standin-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _oProcess As Process

    Friend Sub New(sName As String, Optional sTarget As String = Nothing)
        Dim sRoot As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(sRoot, "stubs", sName, "start.sh"))
            sRoot = Path.GetDirectoryName(sRoot.TrimEnd("/"c))
        Loop
        Dim oStart As New ProcessStartInfo("bash", String.Format("""{0}"" {1} ""{2}""", Path.Combine(sRoot, "stubs", sName, "start.sh"), Port, If(sTarget, Folder))) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using oScript As Process = Process.Start(oStart)
            _oProcess = Process.GetProcessById(CInt(oScript.StandardOutput.ReadToEnd().Trim()))
        End Using
    End Sub

    Friend Shared Function FreePort() As Integer
        Dim oListener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        oListener.Start()
        FreePort = CType(oListener.LocalEndpoint, System.Net.IPEndPoint).Port
        oListener.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _oProcess.Kill()
        _oProcess.WaitForExit(10000)
        If Directory.Exists(Folder) Then Directory.Delete(Folder, True)
    End Sub
End Class
