Imports Calrador.Shared.Cryptv6

<Collection("Program")>
Public Class GrundlagenTests

    ''' <summary>
    ''' Reads a stored setting by its number and turns it into text for comparison.
    ''' </summary>
    Private Shared Function Grundlage(pnEigenschaft As Integer) As String
        Return Calrador.Common.Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(pnEigenschaft))
    End Function

    ''' <summary>
    ''' Enters settings, a password and a weapon detail, then opens the book administration twice,
    ''' first with a wrong and then with the right password. A second opening of the settings reads
    ''' the values back and removes the password again.
    ''' </summary>
    <Fact>
    Public Sub SettingsAreStoredAndReadAgain_AndThePasswordGuardsTheBooks()
        ' Counts openings of the settings form, so the first opening writes and the second reads.
        Dim nOeffnung As Integer = 0
        Dim oGelesen As New List(Of String)
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmGrundlagen), Sub(f)
                                         Dim oFrm = CType(f, frmGrundlagen)
                                         nOeffnung += 1
                                         If nOeffnung = 1 Then
                                             oFrm.txtBehoerdenmeldung_Firma.Text = "Waffen Mayer"
                                             oFrm.txtBehoerdenmeldung_Ort.Text = "Passau"
                                             oFrm.chkBehoerdenmeldung_AndruckWBKEintragung.Checked = True
                                             oFrm.txtS50User.Text = "sage"
                                             oFrm.txtS50Pass.Text = "s3cret"
                                             oFrm.txtVDB_Mitgliedsnummer.Text = "4711"
                                             oFrm.txtDBAutoSicherung.Text = String.Empty
                                             oFrm.txtNWRAnwenderkennung.Text = "ANW1"
                                             oFrm.txtNWRPin.Text = "1234"
                                             oFrm.chkSignalRAktiv.Checked = False
                                             oFrm.txtPasswortNeu1.Text = "geheim"
                                             oFrm.txtPasswortNeu2.Text = "geheim"
                                             ' A weapon detail entered in the grid of its tab.
                                             oFrm.TabbedControlGroupGrundlagen.SelectedTabPage = oFrm.tabWaffendetails
                                             oFrm.cboGruppe.EditValue = "Kaliber"
                                             ' As with any new-item row, moving focus away and
                                             ' running DoEvents commits the row before the form
                                             ' closes.
                                             oFrm.GridViewWaffendetails.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
                                             oFrm.GridViewWaffendetails.SetRowCellValue(DevExpress.XtraGrid.GridControl.NewItemRowHandle, oFrm.gcBezeichnung, "9 mm Luger")
                                             oFrm.cboGruppe.Focus()
                                             Application.DoEvents()
                                         Else
                                             oGelesen.AddRange({oFrm.txtBehoerdenmeldung_Firma.Text, oFrm.chkBehoerdenmeldung_AndruckWBKEintragung.Checked.ToString(),
                                                                oFrm.txtS50Pass.Text, oFrm.txtVDB_Mitgliedsnummer.Text, oFrm.txtNWRPin.Text})
                                             ' The right old password and two empty entries remove the protection again.
                                             oFrm.txtPasswortAlt.Text = "geheim"
                                         End If
                                         oFrm.Close()
                                     End Sub},
            {GetType(frmPasswortEingabe), Sub(f)
                                              Dim oFrm = CType(f, frmPasswortEingabe)
                                              ' The first prompt gets a wrong word. Once that word
                                              ' is in the list, the next prompt gets the right
                                              ' one.
                                              oFrm.txtPassword.Text = If(oGelesen.Contains("falsch"), "geheim", "falsch")
                                              oGelesen.Add(oFrm.txtPassword.Text)
                                              oFrm.btnOk.PerformClick()
                                          End Sub},
            {GetType(frmBuchverwaltung), Sub(f)
                                             ' The form's title is only recorded when the form
                                             ' opens, which here is after the right password.
                                             oGelesen.Add(f.Text)
                                             f.Close()
                                         End Sub}}
        Dim oBoxes = RunMain(
            Sub(oMain)
                oMain.BarButtonItemGrundlagen.PerformClick()
                ' The first click fails with the only message of the test, and the second opens
                ' the form.
                oMain.cmdBuchverwaltung.PerformClick()
                oMain.cmdBuchverwaltung.PerformClick()
                oMain.BarButtonItemGrundlagen.PerformClick()
            End Sub, oDialogs)

        Assert.Equal({"Fehler: Falsches Passwort!"}, oBoxes)
        Assert.Equal({"falsch", "geheim", "Buchverwaltung - CALRADOR IxsaTor Basic", "Waffen Mayer", "True", "s3cret", "4711", "1234"}, oGelesen)
        Assert.Equal("Waffen Mayer", Grundlage(1))
        Assert.Equal("-1", Grundlage(7))
        ' The stored value of setting 15 must differ from the text typed in.
        Assert.NotEqual("s3cret", Grundlage(15))
        ' With the protection removed, setting 24 reads back empty.
        Assert.Equal(String.Empty, Grundlage(24))
        Dim oSQLData As New clsSQLData(Settings.Default.IxsatorConnectionString)
        ' Reads the weapon detail straight from its table, which proves the grid row was stored.
        Assert.Equal("9 mm Luger", oSQLData.GetObjectFromDB("Bezeichnung", "EVBEVIOWaHaWaffendetails", "Gruppe = 'Kaliber'"))
        oSQLData.CloseDatabaseConnection()
    End Sub

    ''' <summary>
    ''' Five openings of the settings change the password only when the old one is right and both
    ''' new entries match. The last opening also checks the NWR person id.
    ''' </summary>
    <Fact>
    Public Sub ThePasswordChangesOnlyWithTheRightOldOne_AndAWrongNWRIdIsReported()
        ' Each opening of the basics enters old password, new password and its repetition.
        Dim oEingaben As New Queue(Of String())({({"", "alt1", "alt1"}), ({"falsch", "neu", "neu"}), ({"", "neu", "neu"}), ({"alt1", "neu", "anders"}), ({"alt1", "", ""})})
        ' Holds the decrypted setting 24 after each opening.
        Dim oGespeichert As New List(Of String)
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmGrundlagen), Sub(f)
                                         Dim oFrm = CType(f, frmGrundlagen)
                                         Dim sEingabe = oEingaben.Dequeue()
                                         oFrm.txtPasswortAlt.Text = sEingabe(0)
                                         oFrm.txtPasswortNeu1.Text = sEingabe(1)
                                         oFrm.txtPasswortNeu2.Text = sEingabe(2)
                                         ' Only the last opening, when the queue is empty, tests
                                         ' the id.
                                         If oEingaben.Count = 0 Then
                                             oFrm.TabbedControlGroupGrundlagen.SelectedTabPage = oFrm.tabGrundlagenNWR
                                             oFrm.txtNWRPersonenId.Text = "P2024-000000000001-X"
                                             ' Moving focus from the id box to the next box checks
                                             ' the id, which reports the wrong one. The corrected
                                             ' id is then stored when the form closes.
                                             oFrm.txtNWRPersonenId.Focus()
                                             oFrm.txtNWRErlaubnisId.Focus()
                                             Application.DoEvents()
                                             oFrm.txtNWRPersonenId.Text = "P2024-000000000001-I"
                                         End If
                                         oFrm.Close()
                                     End Sub}}
        Dim oBoxes = RunMain(
            Sub(oMain)
                ' Each opening dequeues one input, so the loop runs once per queued entry.
                Do While oEingaben.Count > 0
                    oMain.BarButtonItemGrundlagen.PerformClick()
                    oGespeichert.Add(New Crypt().Decryp(Grundlage(24), "IxsatorBasic"))
                Loop
            End Sub, oDialogs)

        ' Trace: the first opening sets a password, since none exists yet. A wrong or empty old
        ' password, and then mismatched repeats, each leave it unchanged. The right old password
        ' with two empty entries clears it.
        Assert.Equal({"alt1", "alt1", "alt1", "alt1", ""}, oGespeichert)
        Assert.Equal({"Fehler: Die eingetragene Id ist nicht korrekt!"}, oBoxes)
        ' Setting 32 holds the corrected id.
        Assert.Equal("P2024-000000000001-I", Grundlage(32))
    End Sub

End Class
