''' <summary>
''' Drives the book administration form to create, close, remove and reject books, and checks the
''' messages shown and the stored book list. Each test runs inside a main-window run. Buecher
''' returns every book as name, kind and closed flag. NeuesBuch fills the form with a name, a kind
''' and optionally an opening date, then saves.
''' </summary>
<Collection("Program")>
Public Class BuchverwaltungTests

    <Fact>
    Public Sub FourBooksAreMade_OneIsClosedOneRemoved_AndDeleteBookDataEmptiesThem()
        Dim oDialogs As New Dictionary(Of Type, Action(Of Form)) From {
            {GetType(frmMunitionsbuchabschluss), Sub(f) CType(f, frmMunitionsbuchabschluss).cmdOK.PerformClick()}}
        Dim oNachAbschluss As List(Of String) = Nothing
        Dim oBoxes = RunMain(
            Sub(oMain)
                Using oFrm As New frmBuchverwaltung()
                    NeuesBuch("BV1", "Waffenbuch", oFrm)
                    NeuesBuch("BV2", "Munitionsbuch", oFrm)
                    NeuesBuch("BV3", "Pulverbuch", oFrm)
                    NeuesBuch("BV4", "Waffenteilebuch", oFrm)
                    ' The form is shown and DoEvents lets it load before its book is chosen and
                    ' closed.
                    Using oMunitionsbuch As New frmMunitionsbuch()
                        oMunitionsbuch.Show()
                        Application.DoEvents()
                        oMunitionsbuch.lueBuch.EditValue = "BV2"
                        oMunitionsbuch.BarButtonItemMunitionsbuchabschluss.PerformClick()
                    End Using
                    ' The empty powder book is removed without a question.
                    oFrm.GridView.FocusedRowHandle = Zeile(oFrm.GridView, "Buch", "BV3")
                    oFrm.cmdDelete.PerformClick()
                End Using
                ' The list is taken before all books are deleted, so the assertions can still see
                ' the closed and the removed book.
                oNachAbschluss = Buecher()
                oMain.BarButtonItemBuecherLoeschen.PerformClick()
            End Sub, oDialogs, True)

        ' A subset check, because other books may also be in the list. The closed ammunition book
        ' is the only one flagged True.
        Assert.Subset(New HashSet(Of String)(oNachAbschluss), New HashSet(Of String)({"BV1 Waffenbuch False", "BV2 Munitionsbuch True", "BV4 Waffenteilebuch False"}))
        Assert.DoesNotContain("BV3 Pulverbuch False", oNachAbschluss)
        Assert.Contains("Buchabschluss erfolgreich durchgeführt!: Munitionsbuch 'BV2 wurde erfolgreich abgeschlossen!", oBoxes)
        Assert.Contains("Löschvorgang erfolgreich!: Alle vorhandenen Bücher wurden gelöscht!", oBoxes)
        Assert.Empty(Buecher())
    End Sub

    <Fact>
    Public Sub BookWithoutNameOrWithATakenName_ShowsTheProgramsMessageAndIsNotSaved()
        Dim oBoxes = RunMain(
            Sub(oMain)
                Using oFrm As New frmBuchverwaltung()
                    NeuesBuch("BVN1", "Waffenbuch", oFrm)
                    ' An empty name and a name already in use, even for another kind, each give
                    ' one input-check message and store nothing.
                    NeuesBuch("", "Waffenbuch", oFrm)
                    NeuesBuch("BVN1", "Munitionsbuch", oFrm)
                End Using
            End Sub, pbBestaetigen:=True)

        Assert.Equal({"Eingabeprüfung: Bitte geben Sie einen Buchnamen ein!",
                      "Eingabeprüfung: Dieser Buchname ist bereits in Verwendung! Bitte geben Sie einen anderen Buchnamen ein!"}, oBoxes)
        Assert.Equal({"BVN1 Waffenbuch False"}, Buecher().Where(Function(s) s.StartsWith("BVN")))
    End Sub

    <Fact>
    Public Sub NewBookThatTheDatabaseRejects_IsSavedOnceItsDateIsCorrected()
        Dim oBoxes = RunMain(
            Sub(oMain)
                Using oFrm As New frmBuchverwaltung()
                    NeuesBuch("BVK1", "Waffenbuch", oFrm)
                    ' The fourth argument is an opening date the database rejects. Correcting it
                    ' on the same form and saving again stores the book.
                    NeuesBuch("BVK2", "Waffenbuch", oFrm, #1/1/1500#)
                    oFrm.dteEroeffnungsdatum.EditValue = #1/1/2026#
                    oFrm.cmdSave.PerformClick()
                End Using
            End Sub, pbBestaetigen:=True)

        ' Exactly one message: the failed save, and not the successful retry.
        Assert.StartsWith("Fehler: Fehler in frmBuchverwaltung.SaveEntry(): ", Assert.Single(oBoxes))
        Assert.Equal({"BVK1 Waffenbuch False", "BVK2 Waffenbuch False"}, Buecher().Where(Function(s) s.StartsWith("BVK")))
    End Sub

End Class
