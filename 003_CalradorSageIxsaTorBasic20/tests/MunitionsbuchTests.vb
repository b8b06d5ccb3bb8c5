''' <summary>
''' The ammunition book as frmMain opens it (F3), on books made in the book management.
''' </summary>
<Collection("Program")>
Public Class MunitionsbuchTests

    ''' <summary>
    ''' Makes one booking through the form's own New and Save buttons. Designation, date and
    ''' birthplace are fixed, so the rows differ only in kind, quantity and surname, which are what
    ''' the asserts compare.
    ''' </summary>
    Private Shared Sub Buchung(poFrm As frmMunitionsbuch, psArt As String, pnMenge As Decimal, psNachname As String)
        poFrm.cmdNew.PerformClick()
        poFrm.cboBuchungsart.EditValue = psArt
        poFrm.txtMunitionsbezeichnung.EditValue = "9 mm Luger"
        poFrm.ceBuchungsmenge.EditValue = pnMenge
        poFrm.dteBuchungsdatum.EditValue = New Date(2026, 3, 2)
        poFrm.txtNachname.EditValue = psNachname
        poFrm.txtGeburtsort.EditValue = "Ulm"
        poFrm.cmdSave.PerformClick()
    End Sub

    <Fact>
    Public Sub ReceiptSaleEditPrintAndClose()
        ' Book MU1 is made before the form opens. The closing dialog is confirmed with OK, and
        ' every other box is recorded and closed, so oBoxes ends with just the preview caption and
        ' the closing message.
        Dim oBoxes = RunBuch(Of frmMunitionsbuch)({"MU1|Munitionsbuch"}, Sub(m) m.Munitionsbuch.PerformClick(),
            Sub(f)
                f.lueBuch.EditValue = "MU1"
                Buchung(f, "Eingang", 1000D, "Geco")
                Buchung(f, "Ausgang", 50D, "Maier")
                ' The receipt is corrected: the change is logged.
                f.GridView.FocusedRowHandle = 0
                ' Row handle 0 is the first booking, the receipt of 1000. After this save LfdNr 1
                ' holds 1200 and keeps its number, as the row assert shows.
                f.ceBuchungsmenge.EditValue = 1200D
                f.cmdSave.PerformClick()
                f.BarButtonItemPrintMunitionsbuch.PerformClick()
                f.BarButtonItemMunitionsbuchabschluss.PerformClick()
            End Sub,
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmMunitionsbuchabschluss), Sub(d) CType(d, frmMunitionsbuchabschluss).cmdOK.PerformClick()}})

        Assert.Equal({"Druckvorschau - rptMunitionsbuch",
                      "Buchabschluss erfolgreich durchgeführt!: Munitionsbuch 'MU1 wurde erfolgreich abgeschlossen!"}, oBoxes)
        ' Zeilen writes the quantities in the invariant culture, so they carry a point and not the
        ' German comma.
        Assert.Equal({"1|Eingang|1200.0000|Geco|Ulm", "2|Ausgang|50.0000|Maier|Ulm"},
                     Zeilen("SELECT LfdNr, Buchungsart, Buchungsmenge, Nachname, Geburtsort FROM EVBEVIOWaHaMunitionsbuch WHERE Buch = 'MU1' ORDER BY LfdNr"))
        Assert.Contains("Änderung an: 'Buchungsmenge' - Vorheriger Wert: 1000", Zeilen("SELECT Protokoll FROM EVBEVIOWaHaMunitionsbuch WHERE Buch = 'MU1' AND LfdNr = 1").Single())
        Assert.Equal({"True"}, Zeilen("SELECT Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buch = 'MU1'"))
    End Sub

    <Fact>
    Public Sub MissingDesignationOrQuantity_IsRefusedAndACancelledClosingLeavesTheBookOpen()
        Dim oBoxes = RunBuch(Of frmMunitionsbuch)({"MU2|Munitionsbuch"}, Sub(m) m.Munitionsbuch.PerformClick(),
            Sub(f)
                f.lueBuch.EditValue = "MU2"
                ' Saving the empty form gives the first refusal, for the missing designation. A
                ' designation with quantity 0 then gives the second refusal, so the book stays
                ' empty.
                f.cmdSave.PerformClick()
                f.txtMunitionsbezeichnung.EditValue = ".22 lfB"
                f.ceBuchungsmenge.EditValue = 0D
                f.cmdSave.PerformClick()
                ' Printing an empty book only shows the no-entries box. The closing dialog is
                ' aborted and adds no box of its own, so three boxes are expected.
                f.BarButtonItemPrintMunitionsbuch.PerformClick()
                f.BarButtonItemMunitionsbuchabschluss.PerformClick()
            End Sub,
            New Dictionary(Of Type, Action(Of Form)) From {{GetType(frmMunitionsbuchabschluss), Sub(d) CType(d, frmMunitionsbuchabschluss).cmdAbort.PerformClick()}})

        Assert.Equal({"Eingabeprüfung: Register: 'Munitionsdaten' - Bitte geben Sie eine Munitionsbezeichnung ein!",
                      "Eingabeprüfung: Register: 'Munitionsdaten' - Bitte geben Sie eine gültige Buchungsmenge ein!",
                      "Keine Einträge vorhanden: Dieses Munitionsbuch enthält aktuell keine Einträge und kann daher nicht gedruckt werden!"}, oBoxes)
        Assert.Empty(Zeilen("SELECT LfdNr FROM EVBEVIOWaHaMunitionsbuch WHERE Buch = 'MU2'"))
        ' The book is still not closed because its closing dialog was aborted.
        Assert.Equal({"False"}, Zeilen("SELECT Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buch = 'MU2'"))
    End Sub

End Class
