''' <summary>
''' The program's outside services, each against its stand-in from stubs/ (started on a free port through its
''' start.sh): Sage 50 fetch, sync back end, VDB upload, support ticket.
''' </summary>
<Collection("Program")>
Public Class ServicesTests

    ''' <summary>Two weapons received from a company (document 1) and one of them delivered (document 2) in the Sage 50 stand-in, and its settings.</summary>
    Private Shared Sub Sage50Belege(oSage As StandIn)
        ' Connects to the MySQL server that the StandIn started on its port. All three remaining
        ' arguments are the same string.
        Dim oMySQL As New clsMySQLData("127.0.0.1", oSage.Port.ToString(), "sage50", "sage50", "sage50")
        ' Fld01 holds the birthplace, Fld05 the date the permit is valid from.
        Exec(oMySQL.Command, "INSERT INTO sg_adressen (SG_Adressen_PK, Anrede, Titel, Name, Vorname, LastUpdated, Fld01, Fld05) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p11, @p12), (@p6, @p7, NULL, @p8, @p9, @p10, NULL, NULL)",
             1, "Firma", "Waffen Groß GmbH", "Groß", "Waffen", #3/1/2024#, 2, "Herr", "Muster", "Max", #3/5/2024#, "Suhl", "01.03.2020")
        ' A single article R8. Both book filters in these tests select positions by this ARTNR.
        Exec(oMySQL.Command, "INSERT INTO sg_auf_artikel (ARTNR, artbeschreibung, Hersteller, FLD01) VALUES (@p0, @p1, @p2, @p3)", "R8", "Blaser R8", "Blaser", "Repetierer")
        ' Document 1 belongs to address 1 (the company) and document 2 to address 2 (the person),
        ' five days apart.
        Exec(oMySQL.Command, "INSERT INTO sg_auf_fschrift (SG_AUF_FSCHRIFT_PK, ERFART, Datum, SG_ADRESSEN_FK) VALUES (@p0, @p1, @p2, @p3), (@p4, @p5, @p6, @p7)", 1, "19WR", #3/1/2024#, 1, 2, "03LI", #3/5/2024#, 2)
        ' Position 10 on document 1 carries 2 of R8, and position 20 on document 2 carries 1.
        Exec(oMySQL.Command, "INSERT INTO sg_auf_fpos (SG_AUF_FPOS_PK, SG_AUF_FSCHRIFT_1_FK, ARTNR, Menge) VALUES (@p0, @p1, @p2, @p3), (@p4, @p5, @p6, @p7)", 10, 1, "R8", 2, 20, 2, "R8", 1)
        ' SN-1 and SN-2 hang on position 10 through the second key. SN-1 hangs again on position
        ' 20 through the first key, so the delivery names the same weapon SN-1 that came in with
        ' the receipt.
        Exec(oMySQL.Command, "INSERT INTO sg_auf_snr (SG_AUF_FPOS_1_FK, SG_AUF_FPOS_2_FK, SNR) VALUES (NULL, @p0, @p1), (NULL, @p2, @p3), (@p4, NULL, @p5)", 10, "SN-1", 10, "SN-2", 20, "SN-1")
        ' The connection is closed before the program opens its own.
        oMySQL.CloseDatabaseConnection()
        ' The Sage 50 tab of the settings dialog, as frmGrundlagen saves it.
        For Each oSetting As KeyValuePair(Of Integer, String) In New Dictionary(Of Integer, String) From {
                {11, "127.0.0.1"}, {12, oSage.Port.ToString()}, {13, "sage50"}, {14, "sage50"},
                {15, New Global.Calrador.Shared.Cryptv6.Crypt().Encryp("sage50", "sage50")}, {16, "0"}, {17, "-1"}, {18, "-1"}}
            ' Each pair is stored by the same call the settings dialog uses. Key 15 holds the
            ' password only in its encrypted form.
            clsEVBEVIOGrundlagen.SetGrundlagen(oSetting.Key, oSetting.Value)
        Next
        Settings.Default.S50_Server = "127.0.0.1" ' shows the menu item Sage 50 Abruf
    End Sub

    ''' <summary>An open weapons book that the Sage 50 fetch fills through the filter psS50Where.</summary>
    Private Shared Sub Sage50Buch(psBuch As String, psS50Where As String)
        ' S50Where filters the document positions for this book. Abgeschlossen False keeps the
        ' book open, so the fetch may fill it.
        Exec("INSERT INTO EVBEVIOWaHaBuecher (Buch, Bezeichnung, Buchart, Abgeschlossen, S50Where) VALUES (@p0, @p1, @p2, @p3, @p4)", psBuch, "Sage 50", "Waffenbuch", False, psS50Where)
    End Sub

    <Fact>
    Public Sub Sage50Fetch_TakesReceiptsAndDeliveriesIntoTheBook_AndReadsEachDocumentOnce()
        Using oSage As New StandIn("Sage50")
            Sage50Belege(oSage)

            Dim oBoxes As List(Of String) = RunMain(
                Sub(oMain)
                    ' The book is created inside the running program. The menu item is then
                    ' clicked twice, so the second fetch must add nothing new.
                    Sage50Buch("S50", "Pos.ARTNR = 'R8'")
                    oMain.MenuBarSubItemS50Abruf.PerformClick()
                    oMain.MenuBarSubItemS50Abruf.PerformClick()
                End Sub)

            Assert.Equal({"Fertig: Alle Belege wurden abgerufen.", "Fertig: Alle Belege wurden abgerufen."}, oBoxes)
            Dim oRows = Tabelle("SELECT Buch, LfdNr, Waffennummer, Waffenhersteller, Ueberlasser_Firma, Erwerber_Nachname, Ueberlasser_Geburtsort FROM EVBEVIOWaHaWaffenbuch ORDER BY LfdNr").AsEnumerable()
            ' Skip(1) drops the Buch column. SN-1 gets the buyer from document 2 because that
            ' delivery matched the received SN-1, while SN-2 stays in stock with no buyer. Both
            ' rows take the birthplace from Fld01 of address 1.
            Assert.Equal({"1|SN-1|Blaser|Waffen Groß GmbH|Muster|Suhl", "2|SN-2|Blaser|Waffen Groß GmbH||Suhl"},
                         oRows.Where(Function(r) CStr(r("Buch")) = "S50").Select(Function(r) String.Join("|", r.ItemArray.Skip(1))))
            ' Setting 16 goes from the seeded "0" to "2", the higher of the two document keys.
            ' Setting 19 is no longer empty after the fetch.
            Assert.Equal("2", CStr(clsEVBEVIOGrundlagen.GetGrundlagen(16)))
            Assert.NotEqual(String.Empty, CStr(clsEVBEVIOGrundlagen.GetGrundlagen(19)))
        End Using
    End Sub

    <Fact>
    Public Sub Sage50FetchThatFailsInALaterBook_TakesNothing_AndTheNextFetchTakesEachDocumentOnce()
        Using oSage As New StandIn("Sage50")
            Sage50Belege(oSage)
            Dim oBoxes As List(Of String) = RunMain(
                Sub(oMain)
                    ' The second book's filter has a typo in its column name.
                    Sage50Buch("S51", "Pos.ARTNR = 'R8'")
                    Sage50Buch("S52", "Pos.ARTNUMMER = 'R8'")
                    ' The first fetch runs S51 and then fails on S52's filter.
                    oMain.MenuBarSubItemS50Abruf.PerformClick()
                    ' Corrects S52's filter so the second fetch can run through both books.
                    Exec("UPDATE EVBEVIOWaHaBuecher SET S50Where = @p0 WHERE Buch = @p1", "Pos.ARTNR = 'R8'", "S52")
                    oMain.MenuBarSubItemS50Abruf.PerformClick()
                End Sub)

            Assert.Equal(2, oBoxes.Count)
            Assert.StartsWith("Fehler: Fehler in frmMain.AbrufSage50(): ", oBoxes(0))
            Assert.Equal("Fertig: Alle Belege wurden abgerufen.", oBoxes(1))
            ' After the second fetch each book holds exactly SN-1 and SN-2 once. The failed first
            ' fetch therefore kept no rows in S51 and did not move past the documents.
            Assert.Equal({"S51|1|SN-1", "S51|2|SN-2", "S52|1|SN-1", "S52|2|SN-2"},
                         Zeilen("SELECT Buch, LfdNr, Waffennummer FROM EVBEVIOWaHaWaffenbuch WHERE Buch IN ('S51', 'S52') ORDER BY Buch, LfdNr"))
        End Using
    End Sub

    <Fact>
    Public Sub Sync_HubReceivesTheWeaponsInStockAndTheAddresses()
        ' The hub appends each call it receives as one JSON line to calls.jsonl in its folder.
        Using oHub As New StandIn("SyncHub", "calls.jsonl")
            Dim sCalls As String = Path.Combine(oHub.Folder, "calls.jsonl")
            Settings.Default("SYNC_Server") = "http://127.0.0.1:" & oHub.Port & "/"
            ' A weapon in stock, an address and the sync switched on in one session reach the back end at the next start.
            Assert.Empty(RunMain(
                Sub(oMain)
                    ' Everything here happens in the first session. The sync only runs at the next
                    ' start, so this run must show no boxes.
                    Exec("INSERT INTO EVBEVIOWaHaBuecher (Buch, Buchart, Abgeschlossen) VALUES (@p0, @p1, @p2)", "SYNC", "Waffenbuch", False)
                    Exec("INSERT INTO EVBEVIOWaHaWaffenbuch (Buch, LfdNr, Waffennummer, Eingangsdatum) VALUES (@p0, @p1, @p2, @p3)", "SYNC", 1, "SYNC-1", #3/1/2024#)
                    Exec("INSERT INTO EVBEVIOWaHaAdressstamm (Vorname, Nachname) VALUES (@p0, @p1)", "Susi", "Sync")
                    ' This value is expected back as SageId in the calls sent to the hub.
                    clsEVBEVIOGrundlagen.SetGrundlagen(42, "SAGE-42")
                    ' Setting 41 at "1" switches the sync on. The Finally resets it to "0" so
                    ' later tests start with it off.
                    clsEVBEVIOGrundlagen.SetGrundlagen(41, "1")
                End Sub))
            Try
                ' The second start waits until at least two calls are logged, one for each method
                ' checked below.
                Assert.Empty(RunMain(Sub(oMain) WaitFor(Function() File.Exists(sCalls) AndAlso File.ReadAllLines(sCalls).Length >= 2)))
            Finally
                clsEVBEVIOGrundlagen.SetGrundlagen(41, "0")
            End Try

            Dim aCalls() As String = File.ReadAllLines(sCalls)
            Assert.Contains(aCalls, Function(s) s.Contains("""SageId"":""SAGE-42""") AndAlso s.Contains("""Method"":""SendWaffen""") AndAlso s.Contains("""Waffennummer"":""SYNC-1"""))
            Assert.Contains(aCalls, Function(s) s.Contains("""Method"":""SendAdressen""") AndAlso s.Contains("""Nachname"":""Sync"""))
        End Using
    End Sub

    <Fact>
    Public Sub Sync_UnreachableHub_EndsInTheProgramsErrorBoxWithoutHoldingUpTheStart()
        ' Nothing listens on a freshly found free port, so the hub cannot be reached.
        Settings.Default("SYNC_Server") = "http://127.0.0.1:" & StandIn.FreePort() & "/"
        clsEVBEVIOGrundlagen.SetGrundlagen(41, "1")
        Try
            Dim oBoxes As New List(Of String)
            ' The wait runs inside the already started main form, so the error box has to arrive
            ' while the form is running rather than blocking its start.
            RunMain(Sub(oMain) WaitFor(Function() oBoxes.Count > 0), poBoxes:=oBoxes)
            Assert.StartsWith("Fehler: Fehler in frmMain.StartSignalR(): ", Assert.Single(oBoxes))
        Finally
            clsEVBEVIOGrundlagen.SetGrundlagen(41, "0")
        End Try
    End Sub

    <Fact>
    Public Sub Vdb_ZipWithListAndPictureArrivesOnTheFtpServer()
        Using oFtp As New StandIn("FTP")
            ' The upload is aimed at the upload folder of the FTP StandIn, using an anonymous
            ' login with an empty password.
            Settings.Default.VDB_FTPServer = "ftp://127.0.0.1:" & oFtp.Port & "/upload"
            Settings.Default.VDB_FTPUsername = "anonymous"
            Settings.Default.VDB_FTPPasswort = String.Empty
            ' Setting 21 names both the zip and the list inside it. Setting 22 appears as Password
            ' in the list's header line.
            clsEVBEVIOGrundlagen.SetGrundlagen(21, "4711")
            clsEVBEVIOGrundlagen.SetGrundlagen(22, "KEY-1")
            ' Book VDB with LfdNr 3 shows up as "VDB/3" in the list row.
            Exec("INSERT INTO EVBEVIOWaHaWaffenbuch (Buch, LfdNr, Waffennummer, Waffenart, Waffenhersteller, Waffenfabrikat, Waffenkaliber, Zustand) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                 "VDB", 3, "VDB-1", "Repetierer", "Sauer", "S404", ".308 Win", "neu")
            ' The entry as frmWaffenbuch hands it over (its grid's row of the book table).
            Dim oRow As DataRow = Tabelle("SELECT * FROM EVBEVIOWaHaWaffenbuch").AsEnumerable().Single(Function(r) CStr(r("Waffennummer")) = "VDB-1")
            Dim sPicture As String = Path.Combine(oFtp.Folder, "waffe.jpg")
            ' The picture only has to exist, so its content is plain text.
            File.WriteAllText(sPicture, "picture")

            ' psDatei is the file the form receives when cmdBildAdd asks for a picture.
            Dim oBoxes As List(Of String) = RunForm(Function() New frmVDBSchnittstelle(oRow),
                                                    Sub(oForm)
                                                        oForm.cmdBildAdd.PerformClick()
                                                        oForm.cmdOK.PerformClick()
                                                    End Sub, psDatei:=sPicture)

            Assert.Equal({"VDB Schnittstelle: Upload erfolgreich!"}, oBoxes)
            ' The archive lands under upload/ in the server's folder, named after setting 21.
            Using oZip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(Path.Combine(oFtp.Folder, "upload", "4711.zip"))
                ' The picture is stored in the zip under the fixed name Picture0001.jpg, not its
                ' own file name.
                Assert.Equal({"4711.csv", "Picture0001.jpg"}, oZip.EntryFileNames.OrderBy(Function(s) s))
                Dim oList As New MemoryStream()
                oZip("4711.csv").Extract(oList)
                ' Splitting on both line ends and dropping empties leaves the header line and one
                ' line per entry.
                Dim aLines() As String = System.Text.Encoding.UTF8.GetString(oList.ToArray()).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Assert.EndsWith("Password: KEY-1, Creator: CALRADOR_IxsaTor_Basic, Replaceflag: 0", aLines(0))
                ' Fields are separated by semicolons, and text fields are quoted. The row carries
                ' the picture name between the type and the calibre, and it ends its known part
                ' with book/LfdNr.
                Assert.StartsWith("""Sauer"";""S404"";0;""Repetierer"";"""";""Picture0001.jpg"";"".308 Win"";""neu"";0;1;"""";"""";0;""VDB/3"";", aLines(1))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Ticket_MailArrivesWithTheScreenshot()
        Using oMail As New StandIn("Mail")
            ' Points the ticket mail at the mail StandIn's SMTP port.
            Settings.Default("TICKET_SMTPServer") = "127.0.0.1"
            Settings.Default("TICKET_SMTPPort") = oMail.Port
            Dim sShot As String = Path.Combine(oMail.Folder, "ticket.png")
            File.WriteAllText(sShot, "screenshot")

            Dim oBoxes As List(Of String) = RunForm(Function() New frmTicketErstellen,
                                                    Sub(oForm)
                                                        oForm.txtFirmenname.Text = "Waffen Huber"
                                                        oForm.txtAnsprechpartner.Text = "Hans Huber"
                                                        oForm.txtMail.Text = "hans@huber.example"
                                                        oForm.txtNachricht.Text = "Der Abruf bricht ab."
                                                        ' btnLoad takes the screenshot path passed as
                                                        ' psDatei.
                                                        oForm.btnLoad.PerformClick()
                                                        oForm.btnOk.PerformClick()
                                                    End Sub, psDatei:=sShot)

            ' A successful send shows no box at all.
            Assert.Empty(oBoxes)
            ' The mail server writes each message as an .eml file in its folder, and exactly one
            ' must be there.
            Dim sMail As String = File.ReadAllText(Assert.Single(Directory.GetFiles(oMail.Folder, "*.eml")))
            Assert.Contains("Subject: Supportticket IxsatorBasic", sMail)
            Assert.Contains("Firma: Waffen Huber<br>Ansprechpartner: Hans Huber<br>E-Mail: hans@huber.example", sMail)
            ' Compared case-insensitively because the header's casing may differ.
            Assert.Contains("content-disposition: attachment; filename=" & Path.GetFileName(sShot), sMail, StringComparison.OrdinalIgnoreCase)
            ' The attachment must carry the screenshot's bytes in Base64.
            Assert.Contains(Convert.ToBase64String(File.ReadAllBytes(sShot)), sMail)
        End Using
    End Sub

    <Fact>
    Public Sub Ticket_MissingFields_ShowTheProgramsMessageAndSendNothing()
        Dim oBoxes As List(Of String) = RunForm(Function() New frmTicketErstellen,
                                                Sub(oForm)
                                                    oForm.txtFirmenname.Text = "Waffen Huber"
                                                    ' Only the company is filled in. btnLoad is never
                                                    ' clicked, so the screenshot is missing too.
                                                    oForm.btnOk.PerformClick()
                                                End Sub)

        ' Every empty field is listed in the form's order. TrimEnd removes any line break after
        ' the last item.
        Assert.Equal("Fehler: Es wurden einige Felder nicht ausgefüllt." & vbNewLine & "Bitte alle Felder ausfüllen!" & vbNewLine &
                     "- Ansprechpartner" & vbNewLine & "- E-Mail" & vbNewLine & "- Nachrichtentext" & vbNewLine & "- Screenshot", Assert.Single(oBoxes).TrimEnd())
    End Sub

End Class
