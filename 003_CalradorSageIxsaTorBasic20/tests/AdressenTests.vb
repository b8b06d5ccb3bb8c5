Imports DevExpress.XtraGrid

<Collection("Program")>
Public Class AdressenTests

    ''' <summary>
    ''' Enters an authority in the authority register and an address with two permits in the address
    ''' register. It then opens a new weapons book entry and picks all three through their selection
    ''' dialogs, and checks that the entry's fields show what was entered.
    ''' </summary>
    <Fact>
    Public Sub AuthorityAddressAndPermits_AreEnteredAndPickedInTheWeaponsBook()
        ' Collects the fields of the book entry after both picks, in the same order as the final
        ' assertion.
        Dim oGewaehlt As New List(Of String)
        ' Each handler scripts one dialog, chosen by its form type, and closes or confirms it so
        ' the run can go on.
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmBehoerdenstamm), Sub(f)
                                             Dim oFrm = CType(f, frmBehoerdenstamm)
                                             ' The values go into the grid's new-item row, which
                                             ' is only appended once the grid loses focus.
                                             oFrm.GridView.FocusedRowHandle = GridControl.NewItemRowHandle
                                             oFrm.GridView.SetRowCellValue(GridControl.NewItemRowHandle, oFrm.gcBundesland, "Bayern")
                                             oFrm.GridView.SetRowCellValue(GridControl.NewItemRowHandle, oFrm.gcBezeichnung, "Landratsamt Passau")
                                             oFrm.GridView.SetRowCellValue(GridControl.NewItemRowHandle, oFrm.gcPLZ, "94032")
                                             oFrm.GridView.SetRowCellValue(GridControl.NewItemRowHandle, oFrm.gcOrt, "Passau")
                                             ' Moving focus to the import button and letting
                                             ' DoEvents run commits the new-item row before the
                                             ' form closes. Without this, the authority would
                                             ' never reach the table queried further down.
                                             oFrm.cmdImport.Focus()
                                             Application.DoEvents()
                                             oFrm.Close()
                                         End Sub},
            {GetType(frmAdressstamm), Sub(f)
                                          Dim oFrm = CType(f, frmAdressstamm)
                                          ' Clears the form so the following fields make a new
                                          ' address instead of changing the focused one.
                                          oFrm.cmdNeu.PerformClick()
                                          oFrm.txtFirmenname.Text = "Gruber Jagdwaffen"
                                          oFrm.txtNachname.Text = "Huber"
                                          oFrm.txtOrt.Text = "Linz"
                                          oFrm.lueNWRStaatCode.EditValue = "151"
                                          oFrm.cmdSpeichern.PerformClick()
                                          ' The emptied form takes a second new address.
                                          oFrm.txtNachname.Text = "Moser"
                                          ' Only the surname changed, so the query on that surname
                                          ' must find exactly one row: the second save adds one
                                          ' record and does not copy it.
                                          oFrm.cmdSpeichern.PerformClick()
                                          ' The stored address is loaded again and gets two permits.
                                          oFrm.GridView.FocusedRowHandle = Zeile(oFrm.GridView, "Firmenname", "Gruber Jagdwaffen")
                                          oFrm.TabbedControlGroup1.SelectedTabPage = oFrm.tabWaffenberechtigungen
                                          ' Each string holds the permit type and its number,
                                          ' split at the pipe. Saved in this order, they get
                                          ' running numbers 1 and 2, which the permit query
                                          ' expects.
                                          For Each sEWB As String In {"WBK gelb|12/24", "WBK grün|77/25"}
                                              ' A new permit is started on every pass, so the
                                              ' second permit does not overwrite the first.
                                              oFrm.cmdBerNeu.PerformClick()
                                              oFrm.txtBerBerechtigung.Text = sEWB.Split("|"c)(0)
                                              oFrm.txtBerNummer.Text = sEWB.Split("|"c)(1)
                                              oFrm.txtBerAusstellungsbehoerde.Text = "BH Linz"
                                              oFrm.dteBerGueltigVon.EditValue = New Date(2025, 2, 1)
                                              oFrm.cmdBerSpeichern.PerformClick()
                                          Next
                                          oFrm.Close()
                                      End Sub},
            {GetType(frmBehoerdenauswahl), Sub(f)
                                               Dim oFrm = CType(f, frmBehoerdenauswahl)
                                               oFrm.GridView.FocusedRowHandle = Zeile(oFrm.GridView, "Bezeichnung", "Landratsamt Passau")
                                               oFrm.cmdOK.PerformClick()
                                           End Sub},
            {GetType(frmAdressauswahl), Sub(f)
                                            Dim oFrm = CType(f, frmAdressauswahl)
                                            oFrm.GridView.FocusedRowHandle = Zeile(oFrm.GridView, "Firmenname", "Gruber Jagdwaffen")
                                            oFrm.cmdOK.PerformClick()
                                        End Sub},
            {GetType(frmBerechtigungsauswahl), Sub(f)
                                                   Dim oFrm = CType(f, frmBerechtigungsauswahl)
                                                   ' Handle 1 is the second permit, which is why the
                                                   ' entry ends up with the second permit type and
                                                   ' number.
                                                   oFrm.GridView.FocusedRowHandle = 1
                                                   oFrm.cmdOk.PerformClick()
                                               End Sub}}
        ' The book is given as name and kind joined by a pipe. The first action clicks through the
        ' main window and the second drives the weapons book form.
        Dim oBoxes = RunBuch(Of frmWaffenbuch)({"ADR1|Waffenbuch"},
            Sub(oMain)
                ' Both registers are filled before the weapons book opens, because its pickers can
                ' only offer records that are already stored.
                oMain.BarButtonItemBehoerdenstamm.PerformClick()
                oMain.BarButtonItemAdressstamm.PerformClick()
                oMain.cmdWaffenbuch.PerformClick()
            End Sub,
            Sub(oFrm)
                oFrm.lueBuch.EditValue = "ADR1"
                oFrm.cmdNew.PerformClick()
                ' The authority picker and the address picker sit on different tabs, and each tab
                ' is selected before its button is clicked.
                oFrm.TabbedGroupWaffenbuch.SelectedTabPage = oFrm.tabZusatzdaten
                oFrm.cmdBehoerdenauswahl.PerformClick()
                oFrm.TabbedGroupWaffenbuch.SelectedTabPage = oFrm.tabAusgangsdaten
                oFrm.cmdAusgangsadresse.PerformClick()
                ' The authority field can hold several lines, and only the text before the first
                ' carriage return is compared. The validity start is formatted as day.month.year
                ' to match the expected text.
                oGewaehlt.AddRange({oFrm.txtMeldebehoerde.Text.Split(ControlChars.Cr)(0), oFrm.txtErwerber_Firma.Text, CStr(oFrm.lueErwerber_NWRStaatCode.EditValue),
                                    oFrm.txtErwerber_EWB.Text, oFrm.txtErwerber_EWB_Nummer.Text, CDate(oFrm.dteErwerber_EWB_GueltigVon.EditValue).ToString("dd.MM.yyyy")})
            End Sub, oDialogs)

        ' The whole flow must run without a single message box.
        Assert.Empty(oBoxes)
        Assert.Equal({"Moser"}, Zeilen("SELECT Nachname FROM EVBEVIOWaHaAdressstamm WHERE Nachname = 'Moser'"))
        Assert.Equal({"Bayern|Landratsamt Passau|94032|Passau"}, Zeilen("SELECT Bundesland, Bezeichnung, PLZ, Ort FROM EVBEVIOWaHaBehoerdenstamm WHERE Ort = 'Passau'"))
        Assert.Equal({"1|WBK gelb|12/24", "2|WBK grün|77/25"}, Zeilen("SELECT b.LfdNr, b.EWB, b.EWBNummer FROM EVBEVIOWaHaBerechtigungen b JOIN EVBEVIOWaHaAdressstamm a ON a.ID = b.AdressId WHERE a.Firmenname = 'Gruber Jagdwaffen' ORDER BY b.LfdNr"))
        ' Expected order: authority, company, state code, permit type, permit number, validity
        ' start.
        Assert.Equal({"Landratsamt Passau", "Gruber Jagdwaffen", "151", "WBK grün", "77/25", "01.02.2025"}, oGewaehlt)
    End Sub

    ''' <summary>
    ''' Saves one address from the ammunition book entry form three times with different permit
    ''' numbers, the last one repeated. The register must keep a single address with two numbered
    ''' permits, and a later pick must fill a new entry with the first permit.
    ''' </summary>
    <Fact>
    Public Sub AddressOfTheAmmunitionBook_IsStoredOnceWithANumberedPermitPerPermitNumber()
        Dim oGewaehlt As New List(Of String)
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmAdressauswahl), Sub(f)
                                            Dim oFrm = CType(f, frmAdressauswahl)
                                            oFrm.GridView.FocusedRowHandle = Zeile(oFrm.GridView, "Nachname", "Tell")
                                            oFrm.cmdOK.PerformClick()
                                        End Sub},
            {GetType(frmBerechtigungsauswahl), Sub(f)
                                                   Dim oFrm = CType(f, frmBerechtigungsauswahl)
                                                   ' Handle 0 is the first permit, so the entry gets
                                                   ' the first number.
                                                   oFrm.GridView.FocusedRowHandle = 0
                                                   oFrm.cmdOk.PerformClick()
                                               End Sub}}
        Dim oBoxes = RunBuch(Of frmMunitionsbuch)({"ADR2|Munitionsbuch"}, Sub(oMain) oMain.Munitionsbuch.PerformClick(),
            Sub(oFrm)
                oFrm.lueBuch.EditValue = "ADR2"
                oFrm.cmdNew.PerformClick()
                oFrm.TabbedGroupMunitionsbuch.SelectedTabPage = oFrm.tabBuchungsdaten
                oFrm.txtFirmenname.Text = "Schützenverein Tell"
                oFrm.txtVorname.Text = "Wilhelm"
                oFrm.txtNachname.Text = "Tell"
                oFrm.txtOrt.Text = "Altdorf"
                oFrm.txtEWB.Text = "Munitionserwerbsschein"
                ' All three saves report success, yet the repeated number must not add a third
                ' permit row.
                For Each sNummer As String In {"M-1", "M-2", "M-2"}
                    oFrm.txtEWB_Nummer.Text = sNummer
                    oFrm.cmdAdresseSpeichern.PerformClick()
                Next
                ' A birth date that the database cannot hold: only the error of the address save is shown.
                oFrm.dteGeburtsdatum.EditValue = New Date(1500, 1, 1)
                ' This fourth save produces the fourth and last message, the error checked further
                ' down.
                oFrm.cmdAdresseSpeichern.PerformClick()
                oFrm.dteGeburtsdatum.EditValue = Nothing
                ' A new entry takes the address and its first permit from the register.
                oFrm.cmdNew.PerformClick()
                oFrm.TabbedGroupMunitionsbuch.SelectedTabPage = oFrm.tabBuchungsdaten
                oFrm.cmdAdresse.PerformClick()
                oGewaehlt.AddRange({oFrm.txtNachname.Text, oFrm.txtOrt.Text, oFrm.txtEWB.Text, oFrm.txtEWB_Nummer.Text})
            End Sub, oDialogs)

        ' Messages come back as caption and text. The first three are the success message, and
        ' Single after Skip(3) also proves there are exactly four.
        Assert.Equal(Enumerable.Repeat("Adresse Speichern: Adresse und Berechtigung wurden gespeichert", 3), oBoxes.Take(3))
        Assert.StartsWith("Fehler: Fehler in clsAdresspeicherung.SaveAdresse(): ", oBoxes.Skip(3).Single())
        Assert.Equal({"1|Munitionserwerbsschein|M-1", "2|Munitionserwerbsschein|M-2"}, Zeilen("SELECT b.LfdNr, b.EWB, b.EWBNummer FROM EVBEVIOWaHaBerechtigungen b JOIN EVBEVIOWaHaAdressstamm a ON a.ID = b.AdressId WHERE a.Nachname = 'Tell' ORDER BY b.LfdNr"))
        Assert.Equal({"Tell", "Altdorf", "Munitionserwerbsschein", "M-1"}, oGewaehlt)
    End Sub

    ''' <summary>
    ''' Saving a permit on a freshly cleared address form, where no address is stored, must show the
    ''' program's own message and store no permit row.
    ''' </summary>
    <Fact>
    Public Sub PermitWithoutAnAddress_ShowsTheProgramsMessageAndIsNotStored()
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmAdressstamm), Sub(f)
                                          Dim oFrm = CType(f, frmAdressstamm)
                                          oFrm.cmdNeu.PerformClick()
                                          oFrm.TabbedControlGroup1.SelectedTabPage = oFrm.tabWaffenberechtigungen
                                          oFrm.txtBerBerechtigung.Text = "WBK rot"
                                          oFrm.cmdBerSpeichern.PerformClick()
                                          oFrm.Close()
                                      End Sub}}
        Dim oBoxes = RunMain(Sub(oMain) oMain.BarButtonItemAdressstamm.PerformClick(), oDialogs)

        Assert.Equal({"Fehler: Für eine neue oder aktualisierte Berechtigung muss eine Adresse vorhanden sein!"}, oBoxes)
        Assert.Empty(Zeilen("SELECT ID FROM EVBEVIOWaHaBerechtigungen WHERE EWB = 'WBK rot'"))
    End Sub

    ''' <summary>
    ''' A permit whose validity start the database rejects gives exactly one error. Saving the same
    ''' entry again with a valid date must store it once.
    ''' </summary>
    <Fact>
    Public Sub PermitThatTheDatabaseRejects_IsStoredOnceItsDateIsCorrected()
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmAdressstamm), Sub(f)
                                          Dim oFrm = CType(f, frmAdressstamm)
                                          oFrm.cmdNeu.PerformClick()
                                          oFrm.txtNachname.Text = "Brandl"
                                          oFrm.cmdSpeichern.PerformClick()
                                          oFrm.GridView.FocusedRowHandle = Zeile(oFrm.GridView, "Nachname", "Brandl")
                                          oFrm.TabbedControlGroup1.SelectedTabPage = oFrm.tabWaffenberechtigungen
                                          oFrm.cmdBerNeu.PerformClick()
                                          oFrm.txtBerBerechtigung.Text = "WBK gelb"
                                          ' A year far outside what the database accepts makes the
                                          ' first save fail.
                                          oFrm.dteBerGueltigVon.EditValue = New Date(1500, 2, 1)
                                          oFrm.cmdBerSpeichern.PerformClick()
                                          oFrm.dteBerGueltigVon.EditValue = New Date(2025, 2, 1)
                                          oFrm.cmdBerSpeichern.PerformClick()
                                          oFrm.Close()
                                      End Sub}}
        Dim oBoxes = RunMain(Sub(oMain) oMain.BarButtonItemAdressstamm.PerformClick(), oDialogs)

        Assert.StartsWith("Fehler: Fehler in frmAdressstamm.SaveEntryBerechtigungen(): ", Assert.Single(oBoxes))
        ' A single row with running number 1 shows that the failed save neither left a row behind
        ' nor used up a number.
        Assert.Equal({"1|WBK gelb|01.02.2025"}, Zeilen("SELECT b.LfdNr, b.EWB, b.GueltigVon FROM EVBEVIOWaHaBerechtigungen b JOIN EVBEVIOWaHaAdressstamm a ON a.ID = b.AdressId WHERE a.Nachname = 'Brandl'"))
    End Sub

    ''' <summary>
    ''' An authority import whose file has a short line must fail as a whole, leaving the table
    ''' exactly as the snapshot taken before.
    ''' </summary>
    <Fact>
    Public Sub AuthorityImportWithATooShortLine_ShowsTheErrorAndKeepsTheOldRecords()
        ' Seeds a known row so the snapshot cannot be empty and its last row can be checked.
        Exec("INSERT INTO EVBEVIOWaHaBehoerdenstamm (Bundesland, Bezeichnung, PLZ, Ort) VALUES (@p0, @p1, @p2, @p3)", "Bayern", "Landratsamt Straubing", "94315", "Straubing")
        Dim sSQL As String = "SELECT ID, Bundesland, Bezeichnung, PLZ, Ort FROM EVBEVIOWaHaBehoerdenstamm ORDER BY ID"
        Dim oVorher As List(Of String) = Zeilen(sSQL)
        ' The second data line has three fields instead of ten.
        Dim sDatei As String = Path.Combine(Path.GetTempPath(), "behoerden-" & Guid.NewGuid().ToString("N") & ".csv")
        ' The header and the first data line have ten pipe-separated fields, so only the last line
        ' is malformed.
        File.WriteAllLines(sDatei, {"Bundesland|Bezeichnung|Strasse|PLZ|Ort|Telefon|Fax|Email|Zustaendig|Anmerkung",
                                    "Bayern|Landratsamt Importiert|Hauptstr. 1|94000|Neustadt|||||",
                                    "Bayern|Landratsamt Kurz|94001"})
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmBehoerdenstamm), Sub(f)
                                             CType(f, frmBehoerdenstamm).cmdImport.PerformClick()
                                             f.Close()
                                         End Sub}}
        ' The named arguments pass the confirmation choice and the import file to the run.
        Dim oBoxes = RunMain(Sub(oMain) oMain.BarButtonItemBehoerdenstamm.PerformClick(), oDialogs, pbBestaetigen:=True, psDatei:=sDatei)

        ' Three messages are expected, and only the third, the import error, is checked.
        Assert.Equal(3, oBoxes.Count)
        Assert.StartsWith("Fehler: Fehler in frmBehoerdenstamm.ImportBehoerden(2): ", oBoxes(2))
        ' The seeded row is the last one in ID order, which proves the snapshot holds it.
        Assert.Contains("|Bayern|Landratsamt Straubing|94315|Straubing", oVorher.Last())
        ' Equality with the snapshot means the valid first data line was not kept either.
        Assert.Equal(oVorher, Zeilen(sSQL))
    End Sub

End Class
