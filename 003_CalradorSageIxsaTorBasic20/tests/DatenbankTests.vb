Imports System.Reflection

<Collection("Program")>
Public Class DatenbankTests

    ''' <summary>
    ''' Runs the private schema update a second time and requires every table's column list to stay
    ''' the same, with no message shown.
    ''' </summary>
    <Fact>
    Public Sub UpdateDatabase_ASecondRunChangesNothing()
        Dim sColumns As String = "SELECT Table_Name, Column_Name, Data_Type, Character_Maximum_Length FROM Information_Schema.Columns ORDER BY Table_Name, Column_Name"
        Dim oBefore As List(Of String) = Nothing, oAfter As List(Of String) = Nothing
        Dim oModal As List(Of String) = RunMain(
            Sub(oMain)
                oBefore = Zeilen(sColumns)
                ' NonPublic with Instance is needed to reach the private instance method, and
                ' Nothing passes no arguments.
                GetType(frmMain).GetMethod("UpdateDatabase", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oMain, Nothing)
                oAfter = Zeilen(sColumns)
            End Sub)

        Assert.Empty(oModal)
        ' The WTBuch column is already present before the call, so the start has already updated
        ' the schema.
        Assert.Contains(oBefore, Function(s) s.StartsWith("EVBEVIOWaHaWTBuch|WTBuch|", StringComparison.OrdinalIgnoreCase))
        Assert.Equal(oBefore, oAfter)
    End Sub

    <Fact>
    Public Sub TableAdapter_FillsInsertsUpdatesAndDeletesARow()
        ' An empty run of the main window prepares the database before the typed adapter is used
        ' on its own.
        RunMain(Sub(oMain)
                               End Sub)
        Dim oAdapter As New dsIxsaTorMunitionsbuchTableAdapters.EVBEVIOWaHaMunitionsbuchTableAdapter()
        Dim oTable As dsIxsaTorMunitionsbuch.EVBEVIOWaHaMunitionsbuchDataTable = oAdapter.GetData()
        Dim oRow = oTable.NewEVBEVIOWaHaMunitionsbuchRow()
        oRow.Buch = "DB1" : oRow.LfdNr = 1 : oRow.Munitionsbezeichnung = "9 mm Luger" : oRow.Buchungsmenge = 50D
        oRow.Buchungsdatum = New Date(2026, 3, 1) : oRow.Straße = "Hauptstraße 1"
        oTable.AddEVBEVIOWaHaMunitionsbuchRow(oRow)
        ' Update returns the number of rows written, which is one per change.
        Assert.Equal(1, oAdapter.Update(oTable))

        ' Reloading reads the row back from the database instead of the in-memory copy. This also
        ' checks the column name with the umlaut.
        oTable = oAdapter.GetData()
        oRow = oTable.Single(Function(r) r.Buch = "DB1")
        Assert.Equal(50D, oRow.Buchungsmenge)
        Assert.Equal("Hauptstraße 1", oRow.Straße)
        oRow.Buchungsmenge = 20D
        Assert.Equal(1, oAdapter.Update(oTable))
        Assert.Equal(20D, oAdapter.GetData().Single(Function(r) r.Buch = "DB1").Buchungsmenge)

        ' Delete only marks the row, and the following Update sends the removal.
        oTable.Single(Function(r) r.Buch = "DB1").Delete()
        Assert.Equal(1, oAdapter.Update(oTable))
        Assert.DoesNotContain(oAdapter.GetData(), Function(r) r.Buch = "DB1")
    End Sub

    <Fact>
    Public Sub Start_OnADatabaseFromBeforePulverbuch20_ListsTheOldPowderBookWithItsEntriesUnderPulverbuch10()
        ' A powder book with an entry from before version 2.0, and no EVBEVIOWaHaPulverbuch20 table.
        Exec("IF OBJECT_ID('EVBEVIOWaHaPulverbuch20') IS NOT NULL BEGIN DROP TABLE EVBEVIOWaHaPulverbuch20 END;")
        ' The same parameter fills both name and description of the book.
        Exec("INSERT INTO EVBEVIOWaHaBuecher (Buch, Bezeichnung, Buchart, Eroeffnungsdatum, Abgeschlossen) VALUES (@p0, @p0, 'Pulverbuch', @p1, 0)", "DB10", New Date(2010, 1, 1))
        Exec("INSERT INTO EVBEVIOWaHaPulverbuch (Buch, LfdNr, Pulverbezeichnung, Buchungsart, Buchungsmenge, Buchungsdatum, ErstelltAm, GeaendertAm) VALUES (@p0, 1, 'Rottweil P805', 'Eingang', 5, @p1, @p1, @p1)", "DB10", New Date(2010, 2, 1))
        Dim oBuecher As List(Of String) = Nothing, nEintraege As Integer
        RunBuch(Of frmPulverbuch)({}, Sub(m) m.BarButtonItemPulverbuchHistorisch.PerformClick(),
            Sub(f)
                ' Collects the book names offered by the lookup, so the test can check the old
                ' powder book is listed.
                oBuecher = CType(f.lueBuch.Properties.DataSource, DataTable).AsEnumerable().Select(Function(r) CStr(r("Buch"))).ToList()
                f.lueBuch.EditValue = "DB10"
                ' The old book's single entry must appear in the grid.
                nEintraege = CType(f.GridControl.DataSource, DataTable).Rows.Count
            End Sub)

        Assert.Contains("DB10", oBuecher)
        Assert.Equal(1, nEintraege)
    End Sub

    <Fact>
    Public Sub Start_WhenThePartsBookMigrationFailsOnABookNamedVorbuch_LeavesNoWTBuchColumnAndTheNextStartMigrates()
        ' The parts table from before the split into books (no WTBuch column, Id alone as key), turned back from the
        ' current one, and a book of the user's named Vorbuch.
        RunMain(Sub(oMain)
                End Sub)
        ' The primary key's name is generated, so it is read from sys.indexes before it can be
        ' dropped.
        Dim sKey As String = CStr(Tabelle("SELECT name FROM sys.indexes WHERE is_primary_key = 1 AND object_id = OBJECT_ID('EVBEVIOWaHaWTBuch')").Rows(0)(0))
        Exec("DELETE FROM EVBEVIOWaHaWTBuch")
        Exec("ALTER TABLE EVBEVIOWaHaWTBuch DROP CONSTRAINT [" & sKey & "]")
        Exec("ALTER TABLE EVBEVIOWaHaWTBuch DROP COLUMN WTBuch")
        Exec("ALTER TABLE EVBEVIOWaHaWTBuch ADD PRIMARY KEY (Id)")
        ' One part points at a weapons book and the other at none, so the migration has to handle
        ' both cases.
        Exec("INSERT INTO EVBEVIOWaHaWTBuch (Id, WaBuch, Bezeichnung) VALUES (3, 'WTBuch', 'Lauf'), (4, NULL, 'Verschluss')")
        Exec("DELETE FROM EVBEVIOWaHaBuecher WHERE Buch IN ('Eingebaut', 'Vorbuch')")
        Exec("INSERT INTO EVBEVIOWaHaBuecher (Buch, Bezeichnung, Buchart, Eroeffnungsdatum, Abgeschlossen) VALUES ('Vorbuch', 'Vorbuch', 'Waffenbuch', @p0, 0)", New Date(2019, 1, 1))

        Dim oModal As List(Of String) = RunMain(Sub(oMain)
                                                End Sub)
        Dim oSpalte As List(Of String) = Zeilen("SELECT Column_Name FROM Information_Schema.Columns WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'WTBuch'")
        ' Once both names are free (every start adds Eingebaut again), the next start converts the table, which leaves
        ' it as the other tests of the collection expect it.
        Exec("DELETE FROM EVBEVIOWaHaBuecher WHERE Buch IN ('Eingebaut', 'Vorbuch')")
        Dim oModalDanach As List(Of String) = RunMain(Sub(oMain)
                                                      End Sub)

        ' The first start reports exactly one error from the parts book update and leaves the
        ' table without the WTBuch column.
        Assert.Equal(1, oModal.Count)
        Assert.StartsWith("Fehler: Fehler in frmMain.UpdateWTBuch(): ", oModal(0))
        Assert.Empty(oSpalte)
        Assert.Empty(oModalDanach)
        ' After migration each part gets Id 1 within its own book. The part that had a weapons
        ' book ends up under Eingebaut, and the part without one under Vorbuch.
        Assert.Equal({"1|Eingebaut|Eingebaut|Lauf", "1|Vorbuch||Verschluss"}, Zeilen("SELECT Id, WTBuch, WaBuch, Bezeichnung FROM EVBEVIOWaHaWTBuch ORDER BY WTBuch"))
    End Sub

End Class
