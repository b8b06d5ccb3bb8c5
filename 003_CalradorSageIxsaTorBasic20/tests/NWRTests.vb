Imports System.Reflection
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport
Imports Calrador.Shared.Cryptv6

''' <summary>
''' NWR reporting from the weapons book through ConnectorNWR to the register stand-in (stubs/NWR), and the report
''' centre. Each test starts the program (trial, database update), imports the test catalogue (XWaffeKatalog/) as
''' "XWaffe Katalog Import" does and enters the NWR basics that the Grundlagen form saves.
''' </summary>
<Collection("Program")>
Public Class NWRTests
    Implements IClassFixture(Of NWRTests.Register)

    ''' <summary>The register stand-in (stubs/NWR) on a port of its own.</summary>
    Public Class Register
        Inherits StandIn
        ''' <summary>
        ''' Starts stubs/NWR with nwr.log in a fresh folder. Through IClassFixture xUnit makes one
        ''' Register for the class, so every test here reports to the same register process.
        ''' </summary>
        Public Sub New()
            MyBase.New("NWR", "nwr.log")
        End Sub
    End Class

    Private ReadOnly _oRegister As Register
    ''' <summary>Caption and text of each message box; every box is answered with Yes (or OK).</summary>
    Private ReadOnly _oBoxes As New List(Of String)
    ''' <summary>What a test does with a dialog of the given type when it opens.</summary>
    Private ReadOnly _oDialogs As New Dictionary(Of Type, Action(Of Form))

    ''' <summary>
    ''' xUnit makes a new class instance for each test, so _oBoxes and _oDialogs start empty each
    ''' time. The register comes from the shared fixture.
    ''' </summary>
    Public Sub New(oRegister As Register)
        _oRegister = oRegister
    End Sub

    ''' <summary>Starts frmMain, prepares the NWR basics and book psBuch, then runs pAction.</summary>
    Private Sub RunInProgram(psBuch As String, pAction As Action)
        ' With pbBestaetigen True, a box whose type is not in _oDialogs is accepted with OK or Yes
        ' instead of closed. The Rückabwicklung question relies on that. Every recorded box goes
        ' into _oBoxes, so pAction can wait on one while it runs.
        RunMain(Sub(oMain)
                    Vorbereiten(psBuch)
                    pAction()
                End Sub, _oDialogs, True, poBoxes:=_oBoxes)
    End Sub

    Private Sub Vorbereiten(psBuch As String)
        Dim sCs As String = Settings.Default.IxsatorConnectionString
        ' Each test imports the catalogue into the shared database; import returns True when it
        ' succeeds.
        Assert.True(New XWaffeKatalog(Path.Combine(StandIn.Root, "003_CalradorSageIxsaTorBasic20/tests/XWaffeKatalog")).import(sCs))
        ' What frmGrundlagen saves on its tab "Grundlagen NWR": the platform is the register's address.
        clsEVBEVIOGrundlagen.SetGrundlagen(31, "ANW-1")
        clsEVBEVIOGrundlagen.SetGrundlagen(32, "P2024-000000017-P")
        clsEVBEVIOGrundlagen.SetGrundlagen(33, "E2024-000000018-F")
        clsEVBEVIOGrundlagen.SetGrundlagen(36, "http://127.0.0.1:" & _oRegister.Port & "/")
        ' The value is encrypted with the string stored under key 31 as its key. The test that
        ' builds ConnectorNWR directly passes that same plain value to the connector.
        clsEVBEVIOGrundlagen.SetGrundlagen(37, New Crypt().Encryp("1234", "ANW-1"))
        ' Unlike NeuesBuch's fixed default date, this opening date is relative to today, so it
        ' always lies before entries made today.
        NeuesBuch(psBuch, "Waffenbuch", pdEroeffnung:=Date.Today.AddYears(-1))
    End Sub

    ''' <summary>The weapons book (F2) on psBuch with the entry psNr focused, on the NWR tab.</summary>
    Private Shared Function Waffenbuch(psBuch As String, psNr As String) As frmWaffenbuch
        Dim oFrm As frmWaffenbuch = OpenWaffenbuch(psBuch)
        ' psNr must be in the grid, because Zeile searches row by row until it finds it. With
        ' Nothing, no row is focused, which suits NeueWaffe's new entry.
        If psNr IsNot Nothing Then oFrm.GridView.FocusedRowHandle = Zeile(oFrm.GridView, "Waffennummer", psNr)
        oFrm.TabbedGroupWaffenbuch.SelectedTabPage = oFrm.tabNWRFunktionen
        Return oFrm
    End Function

    ''' <summary>Enters a weapon with its NWR data and its supplier, a company, in the weapons book.</summary>
    Private Shared Sub NeueWaffe(psBuch As String, psNr As String, Optional psKategorie As String = "B")
        ' Using disposes the weapons book after the save, so every helper call works in a window
        ' of its own.
        Using oFrm As frmWaffenbuch = Waffenbuch(psBuch, Nothing)
            oFrm.cmdNew.PerformClick()
            oFrm.txtWaffenbezeichnung.EditValue = "Pistole P1"
            oFrm.txtWaffennummer.EditValue = psNr
            ' These codes match the ones EingebautesTeil writes for parts. psKategorie replaces
            ' "B"; an empty one makes the register refuse the report for a missing
            ' waffe.kategorie, as the refused-report test asserts.
            oFrm.lueNWRHerstellerBezeichnung.EditValue = "1001"
            oFrm.txtNwrModellbezeichnung.EditValue = "P1"
            oFrm.lueNWRKaliber1.EditValue = "2001"
            oFrm.lueNWRWaffenkategorie.EditValue = psKategorie
            oFrm.lueNWRWaffentypAnlage1.EditValue = "10"
            oFrm.lueNWRWaffentypFeingliederung.EditValue = "100"
            oFrm.lueNWRWaffentechnischeAusfuehrung.EditValue = "1"
            oFrm.txtUeberlasser_Firma.EditValue = "Großhandel AG"
            oFrm.txtUeberlasser_Strasse.EditValue = "Am Markt 5"
            oFrm.txtUeberlasser_PLZ.EditValue = "12345"
            oFrm.txtUeberlasser_Ort.EditValue = "Musterstadt"
            oFrm.cmdSave.PerformClick()
        End Using
    End Sub

    ''' <summary>Clicks an NWR button of the weapons book; frmNWRMeldungErstellen is confirmed with psArt.</summary>
    Private Sub Melde(psBuch As String, psNr As String, pfButton As Func(Of frmWaffenbuch, Button), Optional psArt As String = Nothing)
        ' The action is set before the click, because the timer answers frmNWRMeldungErstellen as
        ' soon as the button opens it. It replaces any earlier entry for that type, so the latest
        ' call decides. Without psArt, whatever kind the dialog already holds is saved.
        _oDialogs(GetType(frmNWRMeldungErstellen)) = Sub(f)
                                                  Dim oDialog = CType(f, frmNWRMeldungErstellen)
                                                  If psArt IsNot Nothing Then oDialog.cboNWRArt.EditValue = psArt
                                                  oDialog.cmdSave.PerformClick()
                                              End Sub
        Using oFrm As frmWaffenbuch = Waffenbuch(psBuch, psNr)
            ' pfButton picks the button from the open window, so one helper serves Bestand,
            ' Erwerb, Umbau and Datenkorrektur.
            pfButton(oFrm).PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Opens the report centre (F6); its background thread fetches the status of the open reports and writes the ids
    ''' back. Waits until pfFertig holds, runs pPruefe on the centre and closes it.
    ''' </summary>
    Private Shared Sub Meldecenter(pfFertig As Func(Of frmNWRMeldeCenter, Boolean), Optional pPruefe As Action(Of frmNWRMeldeCenter) = Nothing)
        Using oFrm As New frmNWRMeldeCenter()
            ' Show and not ShowDialog keeps the test code running. WaitFor then pumps messages
            ' while it polls, so the centre's events keep being processed.
            oFrm.Show()
            ' WaitFor fails the test after 45 seconds if pfFertig never holds.
            WaitFor(Function() pfFertig(oFrm))
            If pPruefe IsNot Nothing Then pPruefe(oFrm)
            oFrm.Close()
        End Using
    End Sub

    Private Shared Function Eintrag(psNr As String) As DataRow
        ' Searches by number across all books. The numbers these tests use differ from one
        ' another, so Rows(0) is the weapon asked for.
        Return Tabelle("SELECT * FROM EVBEVIOWaHaWaffenbuch WHERE Waffennummer = '" & psNr & "'").Rows(0)
    End Function

    ''' <summary>
    ''' A part built into the weapon psNr, as "Waffenteil hinzufügen" leaves it in the book "Eingebaut", with the NWR
    ''' data the register needs for a part without an NWR id; a second calibre only where given.
    ''' </summary>
    Private Shared Sub EingebautesTeil(psBuch As String, psNr As String, psSeriennummer As String, Optional psKaliber2Code As String = Nothing, Optional psKaliber2Version As String = Nothing)
        ' The new Id is one above the highest Id in book Eingebaut, or 1 when that book is empty,
        ' because of ISNULL. WaBuch and LfdNr tie the part to the weapon's book and entry.
        ' Kaliber1 is fixed at 2001, version 2024-01-01. If(CObj(x), DBNull.Value) turns an
        ' omitted optional into DBNull for the parameter.
        Exec("INSERT INTO EVBEVIOWaHaWTBuch (WTBuch, Id, WaBuch, LfdNr, Bezeichnung, Seriennummer, NWRWesentlichesWaffenteilCode, NWRHerstellerbezeichnungCode," &
             " NWRKaliber1Code, NWRKaliber1Version, NWRKaliber2Code, NWRKaliber2Version, NWRwaffentypkategorieCode, NWRwaffentypAnlage1Code, NWRwaffentypFeingliederungCode, NWRwaffentechnischeAusfuehrungCode)" &
             " SELECT 'Eingebaut', ISNULL(MAX(Id), 0) + 1, @p0, @p1, 'Lauf', @p2, '1', '1001', '2001', '2024-01-01', @p3, @p4, 'B', '10', '100', '1' FROM EVBEVIOWaHaWTBuch WHERE WTBuch = 'Eingebaut'",
             psBuch, Eintrag(psNr)("LfdNr"), psSeriennummer, If(CObj(psKaliber2Code), DBNull.Value), If(CObj(psKaliber2Version), DBNull.Value))
    End Sub

    ''' <summary>
    ''' RunInProgram with the register (Grundlagen "Plattform") pointed at one that keeps the report it gets and refuses
    ''' it, so that no report is left open for the other tests; returns that report.
    ''' </summary>
    Private Function AbgelehnteMeldung(psBuch As String, pAction As Action) As String
        Dim sMeldung As String = Nothing
        ' An HttpListener on a fresh free port stands in for the register. BeginGetContext is
        ' called once, so only the first request pAction causes is kept and answered.
        Using oRegister As New System.Net.HttpListener()
            Dim nPort As Integer = StandIn.FreePort()
            oRegister.Prefixes.Add("http://127.0.0.1:" & nPort & "/")
            oRegister.Start()
            oRegister.BeginGetContext(Sub(r)
                                          Dim oAnfrage As System.Net.HttpListenerContext = oRegister.EndGetContext(r)
                                          ' The callback runs on a pool thread. sMeldung is read
                                          ' only after RunInProgram returns, and it stays Nothing
                                          ' if no request arrived before the listener was
                                          ' disposed.
                                          sMeldung = New StreamReader(oAnfrage.Request.InputStream).ReadToEnd()
                                          ' Statuscode 5 with this text is what the refused-report
                                          ' test finds stored for a refusal ("1 5 Meldung
                                          ' abgelehnt"). The report therefore ends refused and is
                                          ' not left open.
                                          Dim aAntwort As Byte() = Text.Encoding.UTF8.GetBytes("{""statuscode"":5,""statustext"":""Meldung abgelehnt""}")
                                          oAnfrage.Response.OutputStream.Write(aAntwort, 0, aAntwort.Length)
                                          oAnfrage.Response.Close()
                                      End Sub, Nothing)
            RunInProgram(psBuch,
                Sub()
                    ' Set after Vorbereiten, which pointed key 36 at the shared register, so this
                    ' run's reports reach the listener instead.
                    clsEVBEVIOGrundlagen.SetGrundlagen(36, "http://127.0.0.1:" & nPort & "/")
                    pAction()
                End Sub)
        End Using
        Return sMeldung
    End Function

    ''' <summary>The register's answers to the report, oldest first.</summary>
    Private Shared Function Antworten(pnMeldungID As Integer) As List(Of String)
        ' Each row is Meldungsart, Statuscode and Statustext joined by spaces. An accepted Erwerb,
        ' for example, gives "1 1 Meldung angenommen".
        Return Tabelle("SELECT Meldungsart, Statuscode, Statustext FROM SlOut WHERE MeldungID = " & pnMeldungID & " ORDER BY Aenderungsdatum").AsEnumerable().
            Select(Function(r) String.Join(" ", r.ItemArray)).ToList()
    End Function

    ''' <summary>A weapon reported as stock whose report the centre has fetched: it has its NWR id.</summary>
    Private Sub GemeldeteWaffe(psBuch As String, psNr As String)
        NeueWaffe(psBuch, psNr)
        Melde(psBuch, psNr, Function(f) f.cmdBestand)
        ' Done once the centre has written the register's weapon id into NWRWaffeID; a DBNull id
        ' prints as the empty string. Umbau, Datenkorrektur and Rückabwicklung start from such a
        ' weapon.
        Meldecenter(Function(c) Eintrag(psNr)("NWRWaffeID").ToString() <> String.Empty)
    End Sub

    <Fact>
    Public Sub Erwerb_IsReportedAndTheCentreShowsItWithTheRegistersId()
        ' Both lists are filled on the UI thread inside Meldecenter and asserted only after
        ' RunInProgram has returned.
        Dim oSlIn As New List(Of String)
        Dim oSlOut As New List(Of String)
        RunInProgram("NWR1",
            Sub()
                NeueWaffe("NWR1", "E-1")
                ' A kind of acquisition that needs a reason is refused by the dialog without one.
                _oDialogs(GetType(frmNWRMeldungErstellen)) = Sub(f)
                                                          Dim oDialog = CType(f, frmNWRMeldungErstellen)
                                                          oDialog.cboNWRArt.EditValue = "Erwerb mit Entfall der Anzeigepflicht"
                                                          oDialog.cmdSave.PerformClick()
                                                          ' The first save, without a reason, is refused with
                                                          ' a box recorded in _oBoxes. The dialog stays open,
                                                          ' so the second kind is saved in the same action.
                                                          oDialog.cboNWRArt.EditValue = "Erwerb von einem Waffenhändler"
                                                          oDialog.cmdSave.PerformClick()
                                                      End Sub
                Using oFrm As frmWaffenbuch = Waffenbuch("NWR1", "E-1")
                    oFrm.cmdHandelErwerb.PerformClick()
                End Using
                ' The entry carries the report id as soon as the report is sent, and the
                ' register's acceptance is already in SlOut before the centre opens.
                Dim nMeldungID As Integer = CInt(Eintrag("E-1")("NWRLetzteMeldungID"))
                Assert.Equal({"1 1 Meldung angenommen"}, Antworten(nMeldungID))
                ' Statuscode 4 is the processed answer that the centre's background round fetches.
                ' The wait holds only once exactly one such row exists for this report.
                Meldecenter(Function(c) CType(c.GridControlSLOut.DataSource, DataTable).Select("Statuscode = 4 AND MeldungID = " & nMeldungID).Length = 1,
                            Sub(oFrm)
                                ' The filter leaves only this report in SlIn, so row 0 is its
                                ' entry. The exact two-item assert on oSlOut requires the SlOut
                                ' grid to then show only this report's answers.
                                oFrm.GridViewSlIn.ActiveFilterString = "K_MeldungID = " & nMeldungID
                                oFrm.GridViewSlIn.FocusedRowHandle = 0
                                oSlIn.Add(oFrm.GridViewSlIn.GetDataRow(0)("Meldungsart").ToString() & " " & oFrm.GridViewSlIn.GetDataRow(0)("K_Seriennummer").ToString())
                                Dim nRow As Integer = 0
                                ' IsDataRow is False past the last row, which ends the loop.
                                While oFrm.GridViewSlOut.IsDataRow(nRow)
                                    oSlOut.Add(oFrm.GridViewSlOut.GetDataRow(nRow)("MeldungsartText").ToString() & " " & oFrm.GridViewSlOut.GetDataRow(nRow)("Statustext").ToString())
                                    nRow += 1
                                End While
                            End Sub)
            End Sub)

        Assert.Contains("NWR-Meldung: Bei Erwerb mit Entfall der Anzeigenpflicht muss ein Grund mit angegeben werden", _oBoxes)
        Assert.Equal({"Erwerb E-1"}, oSlIn)
        Assert.Equal({"Erwerb Meldung angenommen", "Erwerb Verarbeitet"}, oSlOut)
        Assert.True(clsFunctions.CheckNWRId(Eintrag("E-1")("NWRWaffeID").ToString()))
    End Sub

    <Fact>
    Public Sub ReportsTheRegisterRefusesOrDoesNotGet_AreShownAndLeaveTheBookUnreported()
        RunInProgram("NWR2",
            Sub()
                ' An empty category leads to the first refusal box asserted below, for
                ' waffe.kategorie with error 1001.
                NeueWaffe("NWR2", "K-1", String.Empty)
                Melde("NWR2", "K-1", Function(f) f.cmdHandelErwerb, "Erwerb von einem Waffenhändler")
                ' A register that cannot be reached.
                clsEVBEVIOGrundlagen.SetGrundlagen(36, "http://127.0.0.1:1/")
                ' Nothing listens on port 1 here. This report therefore fails to reach the
                ' register and is stored as "9 5 Meldung nicht übermittelt".
                NeueWaffe("NWR2", "K-2")
                Melde("NWR2", "K-2", Function(f) f.cmdBestand)
            End Sub)

        ' Other boxes of the run are filtered out. One refusal box per weapon is expected, in the
        ' order the reports were sent.
        Dim oBoxes As List(Of String) = _oBoxes.Where(Function(b) b.StartsWith("NWR-Meldung")).ToList()
        Assert.Equal(2, oBoxes.Count)
        Assert.Matches("^NWR-Meldung: Die Meldung \d+ wurde vom NWR nicht angenommen:\r?\nPflichtangaben fehlen: waffe.kategorie \(Fehler 1001\)$", oBoxes(0))
        Assert.Matches("^NWR-Meldung: Die Meldung \d+ wurde vom NWR nicht angenommen:\r?\n.+", oBoxes(1))
        For Each sNr As String In {"K-1", "K-2"}
            ' A refused or untransmitted report leaves NWRLetzteMeldungID empty on the entry.
            Assert.Equal(String.Empty, Eintrag(sNr)("NWRLetzteMeldungID").ToString())
        Next
        ' The book entry does not carry these report ids, so they are found through SlIn by serial
        ' number.
        Assert.Equal({"1 5 Meldung abgelehnt"}, Antworten(CInt(Tabelle("SELECT K_MeldungID FROM SlIn WHERE K_Seriennummer = 'K-1'").Rows(0)(0))))
        Assert.Equal({"9 5 Meldung nicht übermittelt"}, Antworten(CInt(Tabelle("SELECT K_MeldungID FROM SlIn WHERE K_Seriennummer = 'K-2'").Rows(0)(0))))
    End Sub

    <Fact>
    Public Sub Umbau_ReachesTheRegisterAndChangesTheBook()
        RunInProgram("NWR3",
            Sub()
                ' Umbau needs a weapon that already has its NWR id, and GemeldeteWaffe waits for
                ' that.
                GemeldeteWaffe("NWR3", "U-1")
                _oDialogs(GetType(frmNWRUmbauMeldung)) = Sub(f)
                                                      Dim oDialog = CType(f, frmNWRUmbauMeldung)
                                                      ' New calibre 2002 and a new model name. After the
                                                      ' processed answer the book carries both, as the
                                                      ' assert after the run checks.
                                                      oDialog.lueNWRKaliber1Neu.EditValue = "2002"
                                                      oDialog.txtNWRModellbezeichnungNeu.EditValue = "P1 umgebaut"
                                                      oDialog.cmdOK.PerformClick()
                                                  End Sub
                Melde("NWR3", "U-1", Function(f) f.cmdWerkstattUmbau)
                Dim nMeldungID As Integer = CInt(Eintrag("U-1")("NWRLetzteMeldungID"))
                ' Two answers, accepted (1) and processed (4), mean the centre has fetched the
                ' conversion and written it back.
                Meldecenter(Function(c) Antworten(nMeldungID).Count = 2)
            End Sub)

        Dim oEintrag As DataRow = Eintrag("U-1")
        ' Code, calibre name and model are joined with spaces. ".22 l.r." is the name the entry
        ' holds for code 2002.
        Assert.Equal("2002 .22 l.r. P1 umgebaut", oEintrag("NWRKaliber1Code").ToString() & " " & oEintrag("NWRKaliber1").ToString() & " " & oEintrag("NWRModellbezeichnung").ToString())
        Assert.Equal({"14 1 Meldung angenommen", "14 4 Verarbeitet"}, Antworten(CInt(oEintrag("NWRLetzteMeldungID"))))
    End Sub

    <Fact>
    Public Sub Datenkorrektur_ReachesTheRegisterAndChangesTheBook()
        RunInProgram("NWR4",
            Sub()
                GemeldeteWaffe("NWR4", "D-1")
                _oDialogs(GetType(frmNWRDatenKorrektur)) = Sub(f)
                                                        Dim oDialog = CType(f, frmNWRDatenKorrektur)
                                                        ' The correction changes the serial number, so the
                                                        ' entry is looked up as D-2 from here on.
                                                        oDialog.txtSeriennrNeu.EditValue = "D-2"
                                                        oDialog.cmdOK.PerformClick()
                                                    End Sub
                Melde("NWR4", "D-1", Function(f) f.cmdDatenKorrektur)
                Dim nMeldungID As Integer = CInt(Eintrag("D-2")("NWRLetzteMeldungID"))
                Meldecenter(Function(c) Antworten(nMeldungID).Count = 2)
            End Sub)

        Assert.Equal({"20 1 Meldung angenommen", "20 4 Verarbeitet"}, Antworten(CInt(Eintrag("D-2")("NWRLetzteMeldungID"))))
        ' The correction report in SlIn, kind 20, already carries the new number.
        Assert.Equal("D-2", Tabelle("SELECT K_Seriennummer FROM SlIn WHERE K_Meldungsart = '20' AND K_MeldungID = " & CInt(Eintrag("D-2")("NWRLetzteMeldungID"))).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Rueckabwicklung_ReachesTheRegisterAndRemovesTheIdFromTheBook()
        Dim nMeldungID As Integer
        RunInProgram("NWR5",
            Sub()
                GemeldeteWaffe("NWR5", "R-1")
                nMeldungID = CInt(Eintrag("R-1")("NWRLetzteMeldungID"))
                ' The centre is opened here and not through Meldecenter, because the reversal has
                ' to be clicked before the wait. The Yes to its question comes from pbBestaetigen.
                Using oFrm As New frmNWRMeldeCenter()
                    oFrm.Show()
                    ' The filter and focus select the weapon's Bestand report as the one to
                    ' reverse.
                    oFrm.GridViewSlIn.ActiveFilterString = "K_MeldungID = " & nMeldungID
                    oFrm.GridViewSlIn.FocusedRowHandle = 0
                    oFrm.cmdRueckabwicklung.PerformClick()
                    ' The reversal is complete once the centre has cleared the weapon's NWR id.
                    WaitFor(Function() Eintrag("R-1")("NWRWaffeID").ToString() = String.Empty)
                    oFrm.Close()
                End Using
            End Sub)

        ' The reversal report points back to the reversed report through K_RecursiveMeldungID.
        Dim oRueckabwicklung As DataRow = Tabelle("SELECT * FROM SlIn WHERE K_RecursiveMeldungID = " & nMeldungID).Rows(0)
        Assert.Equal({"19 1 Meldung angenommen", "19 4 Verarbeitet"}, Antworten(CInt(oRueckabwicklung("K_MeldungID"))))
        Assert.Contains("Rückabwicklung: Wollen Sie diese Meldung wirklich Rückabwickeln?", _oBoxes)
    End Sub

    <Fact>
    Public Sub Protokoll_PrintsTheReportsWithTheirAnswers()
        Dim oTexte As New List(Of String)
        RunInProgram("NWR6",
            Sub()
                NeueWaffe("NWR6", "P-1")
                Melde("NWR6", "P-1", Function(f) f.cmdBestand)
                _oDialogs(GetType(frmNWRMeldeProtokollFilter)) = Sub(f)
                                                              Dim oFilter = CType(f, frmNWRMeldeProtokollFilter)
                                                              ' Kind 9 is the kind that K-2's Bestand report got
                                                              ' in the refused-report test. Only Bestand reports
                                                              ' are therefore expected in the print.
                                                              oFilter.lueNWRMeldearten.EditValue = "9"
                                                              oFilter.btnOk.PerformClick()
                                                          End Sub
                ' The plain-document preview is a non-public DevExpress type, found by name in the
                ' grid's assembly. Its private _doc field holds the pages; Pages and Text are
                ' late-bound. Each item's text is collected in page order before the preview is
                ' closed.
                _oDialogs(GetType(DevExpress.XtraGrid.GridControl).Assembly.GetType("DevExpress.XtraPrinting.PlainDocument+PreviewForm")) = Sub(f)
                                               Dim oDocument As Object = f.GetType().GetField("_doc", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                                               For Each oSeite As IEnumerable In oDocument.Pages
                                                   For Each oItem As Object In oSeite
                                                       oTexte.Add(oItem.Text)
                                                   Next
                                               Next
                                               f.Close()
                                           End Sub
                ' Printed once the centre's background round is done: that round shares the program's database connection.
                Dim nMeldungID As Integer = CInt(Eintrag("P-1")("NWRLetzteMeldungID"))
                Meldecenter(Function(c) CType(c.GridControlSLOut.DataSource, DataTable).Select("Statuscode = 4 AND MeldungID = " & nMeldungID).Length = 1,
                            Sub(oFrm) oFrm.cmdProtokollDrucken.PerformClick())
            End Sub)

        ' The item just before P-1 must be its kind, Bestand, and "Meldung angenommen" must come
        ' somewhere after it. No Erwerb may appear, although the shared database can hold Erwerb
        ' reports from other tests.
        Dim nZeile As Integer = oTexte.IndexOf("P-1")
        Assert.Equal({"Bestand", "P-1"}, oTexte.Skip(nZeile - 1).Take(2))
        Assert.Contains("Meldung angenommen", oTexte.Skip(nZeile))
        Assert.DoesNotContain("Erwerb", oTexte)
    End Sub

    <Fact>
    Public Sub ErwerbOfAPartWithoutReportingDuty_SendsTheChosenReason()
        Dim sMeldung As String = AbgelehnteMeldung("NWR7",
            Sub()
                ' Adds reason code 3, named Erbschaft, so that the dialog can offer it. The final
                ' assert checks that the code, not the name, is sent.
                Exec("INSERT INTO XWaffeKatalog (xw_ShortName, xw_Version, xw_Code, xw_CodeName) VALUES ('grundentfallanzeigepflichterwerb', '1', '3', 'Erbschaft')")
                ' Parts book NWRT7 is made next to NWR7, which RunInProgram has already made as a
                ' weapons book.
                NeuesBuch("NWRT7", "Waffenteilebuch")
                _oDialogs(GetType(frmNWRMeldungErstellen)) = Sub(f)
                                                          Dim oDialog = CType(f, frmNWRMeldungErstellen)
                                                          oDialog.cboNWRArt.EditValue = "Erwerb mit Entfall der Anzeigepflicht"
                                                          oDialog.cboNWRGrund.EditValue = "Erbschaft"
                                                          oDialog.cmdSave.PerformClick()
                                                      End Sub
                Using oFrm As New frmWaffenteilebuch()
                    oFrm.Show()
                    Application.DoEvents()
                    oFrm.lueBuch.EditValue = "NWRT7"
                    oFrm.cmdNeu.PerformClick()
                    oFrm.txtBezeichnung.Text = "Lauf"
                    oFrm.txtSeriennummer.Text = "L-7"
                    oFrm.dteEingangsdatum.EditValue = Date.Today
                    oFrm.txtUeberlasser_Firma.Text = "Jagd Huber"
                    oFrm.cmdSpeichern.PerformClick()
                    ' The saved part is focused by serial number. The NWR tab is then shown and
                    ' Erwerb clicked, and the dialog's reason comes from the entry set above.
                    oFrm.GridViewWTBuch.FocusedRowHandle = Zeile(oFrm.GridViewWTBuch, "Seriennummer", "L-7")
                    oFrm.TabbedGroupWTBuch.SelectedTabPage = oFrm.tabNWRMeldung
                    oFrm.cmdHandelErwerb.PerformClick()
                End Using
            End Sub)

        Assert.Contains("""grundEntfallAnzeigepflicht"":""3""", sMeldung)
    End Sub

    <Fact>
    Public Sub AnswersToReportsThatNoBookEntryCarries_AreMarkedDoneAndLeaveTheOtherWeaponsPartsAlone()
        RunInProgram("NWR8",
            Sub()
                NeueWaffe("NWR8", "O-1")
                EingebautesTeil("NWR8", "O-1", "OL-1")
                Melde("NWR8", "O-1", Function(f) f.cmdBestand)
                ' The register's answer is fetched as the centre's status round fetches it, and waits to be written back.
                Dim oNWR As New Global.Calrador.Sage.IxsaTor.ConnectorNWR.ConnectorNWR("http://127.0.0.1:" & _oRegister.Port & "/", "1234", Settings.Default.IxsatorConnectionString)
                ' These are the same values Vorbereiten stored under keys 31, 33 and 32.
                oNWR.AktivierenNWR_IDs("ANW-1", "E2024-000000018-F", "P2024-000000017-P")
                Assert.True(oNWR.PruefeAlleOffeneMeldungen())
                ' After it come answers to reports that no book entry carries as its last one: a weapon with a part, a
                ' part with its code and the after-report of a part, whose report (in SlIn) holds the highest id, so
                ' that the reports of later tests get ids of their own.
                Dim fAntwort = Sub(pnMeldungID As Integer, psMeldungsart As String, psWaffeID As String, psTeilID As String, psTeilCode As String)
                                   ' Each answer is processed (4) and not yet written back
                                   ' (Bearbeitet 0). A missing weapon id or part code goes in as
                                   ' DBNull.
                                   Exec("INSERT INTO SlOut (MeldungID, Meldungsart, Statuscode, Statustext, Ergebnisdatum, Aenderungsdatum, WaffeID, Waffenteil1ID, Waffenteil1TeilCode, Bearbeitet)" &
                                        " VALUES (@p0, @p1, 4, 'Verarbeitet', @p2, @p2, @p3, @p4, @p5, 0)",
                                        pnMeldungID, psMeldungsart, Date.Now, If(CObj(psWaffeID), DBNull.Value), psTeilID, If(CObj(psTeilCode), DBNull.Value))
                               End Sub
                ' Ids above 990000 are set apart for these three answers, and the assert after the
                ' run selects them by that range.
                fAntwort(990001, "9", "W2025-000000901-X", "T2025-000000902-X", Nothing)
                fAntwort(990002, "10", Nothing, "T2025-000000903-X", "1")
                ' Only 990003 gets an SlIn row, because it is the after-report. Its id is also the
                ' highest in SlIn.
                Exec("INSERT INTO SlIn (Erstellungszeitpunkt, K_MeldungID, K_Meldungsart) VALUES (@p0, 990003, '23')", Date.Now)
                fAntwort(990003, "23", Nothing, "T2025-000000904-X", Nothing)
                ' The centre writes the answers back as it opens.
                Meldecenter(Function(c) _oBoxes.Contains("Prüfung Rückschreiben: Die Meldungen wurden zurückgeschrieben."))
            End Sub)

        Assert.Empty(_oBoxes.Where(Function(b) b.StartsWith("Fehler")))
        ' All three answers end with Bearbeitet -1, although no book entry carries any of them as
        ' its last report.
        Assert.Equal({"990001|-1", "990002|-1", "990003|-1"}, Zeilen("SELECT MeldungID, Bearbeitet FROM SlOut WHERE MeldungID > 990000 ORDER BY MeldungID"))
        ' The weapon and its part keep the ids the register gave them.
        Dim oAntwort As DataRow = Tabelle("SELECT WaffeID, Waffenteil1ID FROM SlOut WHERE Statuscode = 4 AND MeldungID = " & CInt(Eintrag("O-1")("NWRLetzteMeldungID"))).Rows(0)
        ' Writing back the three extra answers must not touch O-1 or its part OL-1. Both still
        ' hold the ids from the register's processed answer to O-1's own report.
        Assert.Equal(oAntwort("WaffeID") & " " & oAntwort("Waffenteil1ID"),
                     Eintrag("O-1")("NWRWaffeID") & " " & Tabelle("SELECT NWRWaffenteilID FROM EVBEVIOWaHaWTBuch WHERE Seriennummer = 'OL-1'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub BestandOfAWeaponWithAPartOfTwoCalibres_SendsTheVersionOfEachCalibre()
        Dim sMeldung As String = AbgelehnteMeldung("NWR9",
            Sub()
                NeueWaffe("NWR9", "V-1")
                ' A second calibre with its own version. The first calibre is fixed by
                ' EingebautesTeil at 2001, version 2024-01-01.
                EingebautesTeil("NWR9", "V-1", "VL-1", "2002", "2023-01-01")
                Melde("NWR9", "V-1", Function(f) f.cmdBestand)
            End Sub)

        ' The refused report's JSON lists the parts under waffe.waffenteilen. VL-1 is the only
        ' part, so it is element 0.
        Dim oTeil As Newtonsoft.Json.Linq.JToken = Newtonsoft.Json.Linq.JObject.Parse(sMeldung)("waffe")("waffenteilen")(0)
        Assert.Equal("VL-1 2001 2024-01-01 2002 2023-01-01",
                     String.Join(" ", {"serialNr", "kaliber1Code", "kaliber1CodeVer", "kaliber2Code", "kaliber2CodeVer"}.Select(Function(s) oTeil(s).ToString())))
    End Sub

    <Fact>
    Public Sub AnswersForWeaponsWithSixParts_FillTheFirstFivePartsAndAreMarkedDone()
        RunInProgram("NWR10",
            Sub()
                ' A weapon's answer and the answer to an after-report (in SlIn), each with the five part ids an answer
                ' holds, for weapons with six parts.
                Exec("INSERT INTO SlIn (Erstellungszeitpunkt, K_MeldungID, K_Meldungsart) VALUES (@p0, 980102, '23')", Date.Now)
                ' S-1 gets a weapon answer of kind 1 with a weapon id. S-2 gets none and is
                ' answered with kind 23, the after-report whose SlIn row is inserted just above.
                For Each oAntwort As Tuple(Of Integer, String, String) In {Tuple.Create(980101, "S-1", "W2025-000000911-X"), Tuple.Create(980102, "S-2", CStr(Nothing))}
                    Dim sNr As String = oAntwort.Item2
                    NeueWaffe("NWR10", sNr)
                    ' Six parts per weapon, one more than the five part-id columns an answer
                    ' holds.
                    For i As Integer = 1 To 6
                        EingebautesTeil("NWR10", sNr, sNr & "/" & i)
                    Next
                    ' The entry is pointed at the inserted answer's id, so the write-back takes
                    ' that answer as the entry's last report.
                    Exec("UPDATE EVBEVIOWaHaWaffenbuch SET NWRLetzteMeldungID = @p0 WHERE Waffennummer = @p1", oAntwort.Item1, sNr)
                    Exec("INSERT INTO SlOut (MeldungID, Meldungsart, Statuscode, Statustext, Ergebnisdatum, Aenderungsdatum, WaffeID, Waffenteil1ID, Waffenteil2ID, Waffenteil3ID, Waffenteil4ID, Waffenteil5ID, Bearbeitet)" &
                         " VALUES (@p0, @p1, 4, 'Verarbeitet', @p2, @p2, @p3, @p4, @p5, @p6, @p7, @p8, 0)",
                         oAntwort.Item1, If(oAntwort.Item3 Is Nothing, "23", "1"), Date.Now, If(CObj(oAntwort.Item3), DBNull.Value), sNr & "-T1", sNr & "-T2", sNr & "-T3", sNr & "-T4", sNr & "-T5")
                Next
                Meldecenter(Function(c) _oBoxes.Contains("Prüfung Rückschreiben: Die Meldungen wurden zurückgeschrieben."))
            End Sub)

        Assert.Empty(_oBoxes.Where(Function(b) b.StartsWith("Fehler")))
        Assert.Equal({"980101|-1", "980102|-1"}, Zeilen("SELECT MeldungID, Bearbeitet FROM SlOut WHERE MeldungID IN (980101, 980102) ORDER BY MeldungID"))
        ' The five ids go to parts /1 to /5, and /6 stays without one; its DBNull prints as empty.
        Assert.Equal({"S-1/1|S-1-T1", "S-1/2|S-1-T2", "S-1/3|S-1-T3", "S-1/4|S-1-T4", "S-1/5|S-1-T5", "S-1/6|",
                      "S-2/1|S-2-T1", "S-2/2|S-2-T2", "S-2/3|S-2-T3", "S-2/4|S-2-T4", "S-2/5|S-2-T5", "S-2/6|"},
                     Zeilen("SELECT Seriennummer, NWRWaffenteilID FROM EVBEVIOWaHaWTBuch WHERE WaBuch = 'NWR10' ORDER BY Seriennummer"))
    End Sub

End Class
