''' <summary>
''' The powder book 2.0 as frmMain opens it (F4) and the historical powder book (menu "Pulverbuch 1.0").
''' </summary>
<Collection("Program")>
Public Class PulverbuchTests

    ''' <summary>
    ''' Books one receipt on the book already chosen in lueBuch: cmdNew starts a new entry, the
    ''' fields a receipt needs are filled and cmdSave stores it. Fields set and saved afterwards on
    ''' the same form change this entry until cmdNew is clicked again, which the closing test relies
    ''' on.
    ''' </summary>
    Private Shared Sub Eingang(poFrm As frmPulverbuch20, psCode As String)
        poFrm.cmdNew.PerformClick()
        poFrm.txtPulverbezeichnung.EditValue = "Vihtavuori N340"
        poFrm.txtPulvercode.EditValue = psCode
        poFrm.txtGewicht.EditValue = 0.5D
        poFrm.dteEingangsdatum.EditValue = Date.Today
        poFrm.txtUeberlasser_Firma.EditValue = "Pulverhandel GmbH"
        poFrm.cmdSave.PerformClick()
    End Sub

    <Fact>
    Public Sub Pulverbuch20_ReceiptsSaleStatisticsPrintsAndClosingCarriesTheOpenEntry()
        ' oBoxes receives the shown messages as "title: text" in the order they appeared, and the
        ' first assertion compares them in that order.
        Dim oBoxes = RunBuch(Of frmPulverbuch20)({"PU1|Pulverbuch", "PU2|Pulverbuch"}, Sub(m) m.cmdPulverbuch.PerformClick(),
            Sub(f)
                f.lueBuch.EditValue = "PU1"
                Eingang(f, "VV-1")
                Eingang(f, "VV-2")
                ' VV-1 is sold.
                f.GridView.FocusedRowHandle = 0
                ' A sale date, buyer and permit number saved on the focused row turn that receipt
                ' into a sale. No new entry is added, which is why the statistic below counts 2
                ' receipts, 1 sale and only 1 unit left.
                f.dteAusgangsdatum.EditValue = Date.Today
                f.txtErwerber_Nachname.EditValue = "Maier"
                f.txtErwerber_EWB_Nummer.EditValue = "77/26"
                f.cmdSave.PerformClick()
                f.BarButtonItemPrintPulververkauf.PerformClick()
                f.BarButtonItemPrintPulverbuch.PerformClick()
                f.BarButtonItemStatistik.PerformClick()
                ' Opens the closing dialog, which the handler in the dictionary answers by
                ' choosing the target book and confirming.
                f.BarButtonItemPulverbuchabschluss.PerformClick()
            End Sub,
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmPulverbuchabschluss20), Sub(d)
                                                                                                   ' PU2 is the book that takes over whatever is still
                                                                                                   ' open in PU1.
                                                                                                   CType(d, frmPulverbuchabschluss20).lueBuch.EditValue = "PU2"
                                                                                                   CType(d, frmPulverbuchabschluss20).cmdOK.PerformClick()
                                                                                               End Sub}})

        ' Both receipts also count for the current month because Eingang dates them Date.Today: 2
        ' receipts minus 1 sale leaves 1 unit in the book.
        Assert.Equal({"Druckvorschau - rptPulververkauf", "Druckvorschau - rptPulverbuch20",
                      "Statistik: Gesamteingänge in diesem Buch: 2" & vbCrLf & "Gesamtausgänge in diesem Buch: 1" & vbCrLf & vbCrLf &
                      "Gesamteingänge in diesem Monat: 2" & vbCrLf & "Gesamtausgänge in diesem Monat: 1" & vbCrLf & vbCrLf & "Pulvereinheiten insgesamt im Buch: 1",
                      "Übernahme erfolgreich durchgeführt!: Pulverbuch 'PU1' wurde erfolgreich in Pulverbuch 'PU2' übernommen!"}, oBoxes)
        ' PU1 keeps both entries. Only the unsold VV-2 is copied, and in PU2 it starts again at
        ' LfdNr 1 with no buyer. The sold VV-1 is not carried over.
        Assert.Equal({"PU1|1|VV-1|Maier", "PU1|2|VV-2|", "PU2|1|VV-2|"},
                     Zeilen("SELECT Buch, LfdNr, Pulvercode, Erwerber_Nachname FROM EVBEVIOWaHaPulverbuch20 WHERE Buch IN ('PU1', 'PU2') ORDER BY Buch, LfdNr"))
        ' Closing marks the source book closed and leaves the target open for new entries.
        Assert.Equal({"PU1|True", "PU2|False"}, Zeilen("SELECT Buch, Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buch IN ('PU1', 'PU2') ORDER BY Buch"))
    End Sub

    <Fact>
    Public Sub Pulverbuch20_ClosingCarriesTypeFormAndBirthplace()
        ' Checks that the carry-over copies type, form and the transferor's birthplace as well as
        ' the code.
        RunBuch(Of frmPulverbuch20)({"PU4|Pulverbuch", "PU5|Pulverbuch"}, Sub(m) m.cmdPulverbuch.PerformClick(),
            Sub(f)
                f.lueBuch.EditValue = "PU4"
                Eingang(f, "VV-3")
                ' These fields are saved after Eingang's own save, so they update the VV-3 entry
                ' rather than adding one.
                f.txtPulvertyp.EditValue = "Nitro"
                f.txtPulverform.EditValue = "Röhrchen"
                f.txtUeberlasser_Geburtsort.EditValue = "Ulm"
                f.cmdSave.PerformClick()
                f.BarButtonItemPulverbuchabschluss.PerformClick()
            End Sub,
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmPulverbuchabschluss20), Sub(d)
                                                                                                   CType(d, frmPulverbuchabschluss20).lueBuch.EditValue = "PU5"
                                                                                                   CType(d, frmPulverbuchabschluss20).cmdOK.PerformClick()
                                                                                               End Sub}})

        ' Exactly one row arrives in PU5, with all four fields as they were saved in PU4.
        Assert.Equal({"VV-3|Nitro|Röhrchen|Ulm"}, Zeilen("SELECT Pulvercode, Pulvertyp, Pulverform, Ueberlasser_Geburtsort FROM EVBEVIOWaHaPulverbuch20 WHERE Buch = 'PU5'"))
    End Sub

    <Fact>
    Public Sub Pulverbuch20_MissingCodeOrSaleBeforeTheOpeningDate_IsRefused()
        Dim oBoxes = RunBuch(Of frmPulverbuch20)({"PU3|Pulverbuch"}, Sub(m) m.cmdPulverbuch.PerformClick(),
            Sub(f)
                f.lueBuch.EditValue = "PU3"
                f.txtPulverbezeichnung.EditValue = "Vihtavuori N340"
                ' The first save has a name but no code, so the Pulverdaten check refuses it.
                f.cmdSave.PerformClick()
                f.txtPulvercode.EditValue = "VV-9"
                ' The code is now present, but the sale date is expected to lie before PU3's
                ' opening date, so this save is refused by the Ausgangsdaten check instead.
                f.dteAusgangsdatum.EditValue = New Date(2025, 12, 31)
                f.cmdSave.PerformClick()
            End Sub)

        Assert.Equal({"Eingabeprüfung: Register: 'Pulverdaten' - Bitte geben Sie einen Pulvercode ein!",
                      "Eingabeprüfung: Register: 'Ausgangsdaten' - Das Ausgangsdatum darf nicht vor dem Eröffnungsdatum des Pulverbuchs liegen!"}, oBoxes)
        ' Neither refused save may leave a row in the book.
        Assert.Empty(Zeilen("SELECT LfdNr FROM EVBEVIOWaHaPulverbuch20 WHERE Buch = 'PU3'"))
    End Sub

    <Fact>
    Public Sub HistoricalPulverbuch_ReceiptSalePrintAndClose()
        ' A book of the historical powder book, as the database update leaves it from before version 2.0.
        Exec("INSERT INTO EVBEVIOWaHaBuecher (Buch, Bezeichnung, Buchart, Eroeffnungsdatum, Abgeschlossen) VALUES (@p0, @p0, @p1, @p2, 0)", "PU10", "Pulverbuch 1.0", New Date(2010, 1, 1))
        ' The historical book is inserted directly with its own Buchart and an opening date of
        ' 2010-01-01. That is why RunBuch gets no books to seed, and the form opens from its own
        ' menu item.
        Dim oBoxes = RunBuch(Of frmPulverbuch)({}, Sub(m) m.BarButtonItemPulverbuchHistorisch.PerformClick(),
            Sub(f)
                f.lueBuch.EditValue = "PU10"
                f.cboBuchungsart.EditValue = "Eingang"
                f.txtPulverbezeichnung.EditValue = "Rottweil P805"
                f.ceBuchungsmenge.EditValue = 5D
                ' This first save has no booking date and is refused. Once the date is set, the
                ' second save stores the receipt as LfdNr 1.
                f.cmdSave.PerformClick()
                f.dteBuchungsdatum.EditValue = New Date(2012, 5, 2)
                f.cmdSave.PerformClick()
                ' cmdNew starts the second entry, a sale of 1 out of the 5 received.
                f.cmdNew.PerformClick()
                f.cboBuchungsart.EditValue = "Ausgang"
                f.txtPulverbezeichnung.EditValue = "Rottweil P805"
                f.ceBuchungsmenge.EditValue = 1D
                f.dteBuchungsdatum.EditValue = New Date(2012, 6, 2)
                f.txtNachname.EditValue = "Maier"
                f.txtGeburtsort.EditValue = "Ulm"
                f.txtStrasse.EditValue = "Hauptstraße 1"
                f.cmdSave.PerformClick()
                f.BarButtonItemPrintEntry.PerformClick()
                ' The closing dialog's handler confirms without choosing a target, so the book is
                ' closed outright.
                f.BarButtonItemPulverbuchabschluss.PerformClick()
            End Sub,
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmPulverbuchabschluss), Sub(d) CType(d, frmPulverbuchabschluss).cmdOK.PerformClick()}})

        Assert.Equal({"Eingabeprüfung: Register: 'Pulverdaten' - Bitte geben Sie ein Buchungsdatum ein!",
                      "Druckvorschau - rptPulverbuch",
                      "Buchabschluss erfolgreich durchgeführt!: Pulverbuch 'PU10 wurde erfolgreich abgeschlossen!"}, oBoxes)
        ' Quantities come back with four decimals. The receipt has no birthplace or street, while
        ' the sale carries the buyer's.
        Assert.Equal({"1|Eingang|5.0000||", "2|Ausgang|1.0000|Ulm|Hauptstraße 1"},
                     Zeilen("SELECT LfdNr, Buchungsart, Buchungsmenge, Geburtsort, Straße FROM EVBEVIOWaHaPulverbuch WHERE Buch = 'PU10' ORDER BY LfdNr"))
        ' The book is marked closed after the confirmation.
        Assert.Equal({"True"}, Zeilen("SELECT Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buch = 'PU10'"))
    End Sub

End Class
