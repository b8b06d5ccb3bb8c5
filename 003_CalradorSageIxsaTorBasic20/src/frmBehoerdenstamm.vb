' Keeps a DevExpress grid bound to the authority table held in _atbBehoerden, which each load
' replaces and each save writes back through clsFunctions.SQLData. Every database method opens the
' shared connection with bSQLConnect and closes it with bSQLDisconnect in its Finally block, and
' each saving path ends by reloading through GetDataBehoerdenstamm. The import replaces the whole
' table from a pipe-separated file inside one transaction, and the grid is refreshed only when the
' import reports success. The column layout is read from a file in the application directory when
' the form loads and written back when it closes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.IO
Imports Calrador.Common.Functions

''' <summary>
''' Form for the authority list. The grid is bound to the whole EVBEVIOWaHaBehoerdenstamm table, and
''' every committed row edit or deletion is written to the database at once and then reloaded.
''' </summary>
Friend Class frmBehoerdenstamm
    ''' <summary>
    ''' Objekt zur Verwaltung der Tabelle in der Datenbank.
    ''' </summary>
    ''' <remarks></remarks>
    Private _atbBehoerden As tSQLData_AdapterTableBuilder

    ''' <summary>
    ''' Name der Gridlayout XML Datei.
    ''' </summary>
    ''' <remarks></remarks>
    Const GRIDLAYOUT_XMLFILE As String = "frmBehoerdenstamm_GridLayout.dat"

    ''' <summary>
    ''' Beim Laden des Formulars die Daten aus der DB laden.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmBehoerdenstamm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' Data is loaded and bound before the saved layout is applied to the view, so the
            ' layout meets a grid that already shows the table.
            GetDataBehoerdenstamm()
            LoadGridLayout()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in frmBehoerdenstamm.frmBehoerdenstamm_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Beim Schließen des Formulars Fokus löschen.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmBehoerdenstamm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        Try

            ' Moving focus off a data row ends any pending row edit, so the grid posts it and
            ' raises RowUpdated before the layout is saved and the form closes.
            GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            SaveGridLayout()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in frmBehoerdenstamm.frmBehoerdenstamm_FormClosing(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Funktion zum Abrufen der Daten für die Behördenstammtabelle aus der Datenbank.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDataBehoerdenstamm() As Boolean

        Try

            Dim strSqlStmt As String = String.Empty

            'SQL-Verbindung öffnen
            If clsFunctions.bSQLConnect() Then
                ' The old table is emptied and released before a new adapter builder replaces it
                ' and is bound again as the grid's data source.
                If _atbBehoerden IsNot Nothing Then
                    _atbBehoerden.Table.Clear()
                    _atbBehoerden = Nothing
                End If

                strSqlStmt = "SELECT * FROM EVBEVIOWaHaBehoerdenstamm ORDER BY ID "

                ' A Nothing result is treated as a read failure and turned into an exception
                ' below.
                _atbBehoerden = clsFunctions.SQLData.GetAdapterTableBuilder(strSqlStmt, "EVBEVIOWaHaBehoerdenstamm")
                If _atbBehoerden IsNot Nothing Then
                    GridControl.DataSource = _atbBehoerden.Table
                    ' After every reload, focus rests on the auto-filter row rather than a data
                    ' row.
                    GridView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
                Else
                    ' Exceptions raised in this block are caught a few lines below and shown to
                    ' the user, so none of them reach the caller.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBehoerdenstamm'!" & vbNewLine & vbNewLine & strSqlStmt)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in frmBehoerdenstamm.GetDataBehoerdenstamm(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs whether or not the connection was opened, including after a thrown exception.
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Funktion zum Aktualisieren der Behördenstammdaten in der Datenbank.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function UpdateBehoerdenstamm() As Boolean

        Try

            'SQL-Verbindung öffnen
            If clsFunctions.bSQLConnect() Then
                ' Writes the changes held in the bound table, such as edited or deleted rows, to
                ' the database over the open connection.
                clsFunctions.SQLData.UpdateAdapterTableBuilder(_atbBehoerden)
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            ' Reloads only after a successful write, so the grid then shows what the database
            ' holds. The reload opens and closes the connection itself.
            GetDataBehoerdenstamm()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in frmBehoerdenstamm.UpdateBehoerdenstamm(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Funktion zum Importieren von Behördendaten in die EVBEVIOWaHaBehoerdenstamm-Datenbanktabelle.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ImportBehoerden() As Boolean

        ' Counts every line read after the header, blank ones included, and is shown in the error
        ' message. A failure on the third data line reports "ImportBehoerden(3)".
        Dim lZeileCounter As Integer = 0
        Dim fs As FileStream = Nothing
        Dim sr As StreamReader = Nothing
        ' Set only once BeginTransaction has succeeded, so the Catch block attempts a rollback
        ' only when a transaction exists.
        Dim bTransaction As Boolean = False

        Try
            Dim strSqlStmt As String = String.Empty
            Dim atbTmp As tSQLData_AdapterTableBuilder
            Dim rowTmp As DataRow
            Dim fiStammdatei As FileInfo
            Dim strZeile As String = String.Empty
            Dim strImportFile As String = String.Empty
            Dim strSplit As String()
            Dim strSeparator As String = "|"
            Dim ofdImportFile As New OpenFileDialog

            ' If the user answers No or cancels the file dialog, nothing changes and the function
            ' keeps its default result of False, so cmdImport_Click does not reload.
            If MessageBox.Show("ACHTUNG: Beim Import werden sämtliche bestehenden Behördenstammdaten überschrieben!" & vbNewLine & vbNewLine &
                               "Sind Sie sicher, dass Sie den Vorgang fortsetzen möchten?", "Import von Behördenstammdaten",
                               MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

                With ofdImportFile
                    .AddExtension = True
                    .DefaultExt = ".csv"
                    .CheckFileExists = True
                    .Multiselect = False
                    .Filter = ".csv-Dateien (*.csv)|*.csv"
                    .Title = "Behördenstammdatei auswählen..."
                    .InitialDirectory = My.Application.Info.DirectoryPath
                End With

                If ofdImportFile.ShowDialog() = DialogResult.OK Then
                    strImportFile = ofdImportFile.FileName
                    fiStammdatei = New FileInfo(strImportFile)

                    'SQL-Verbindung öffnen
                    If clsFunctions.bSQLConnect() Then
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                        ' The delete and every inserted row belong to one transaction, so a failed
                        ' line leaves the old records in place.
                        clsFunctions.SQLData.Transaction = clsFunctions.SQLData.Connection.BeginTransaction
                        bTransaction = True
                        clsFunctions.SQLData.Command.Transaction = clsFunctions.SQLData.Transaction

                        fs = fiStammdatei.OpenRead()
                        ' Encoding.Default reads the file in the system's default code page, not
                        ' as UTF-8.
                        sr = New StreamReader(fs, System.Text.Encoding.Default)
                        sr.BaseStream.Seek(0, SeekOrigin.Begin)

                        ' The first line is treated as a header and discarded without being
                        ' checked.
                        strZeile = sr.ReadLine()
                        strZeile = String.Empty

                        ' Runs before any data line is parsed. A file with only a header still
                        ' empties the table once it is committed.
                        strSqlStmt = "DELETE FROM EVBEVIOWaHaBehoerdenstamm"
                        clsFunctions.SQLData.Command.CommandText = strSqlStmt
                        clsFunctions.SQLData.Command.ExecuteNonQuery()

                        ' The condition 1 = 2 matches no row, so this returns an empty table that
                        ' only supplies the column schema for NewRow.
                        strSqlStmt = "SELECT * FROM EVBEVIOWaHaBehoerdenstamm WHERE 1 = 2"
                        atbTmp = clsFunctions.SQLData.GetAdapterTableBuilder(strSqlStmt, "EVBEVIOWaHaBehoerdenstamm")
                        If atbTmp IsNot Nothing Then

                            While Not sr.EndOfStream

                                strZeile = sr.ReadLine
                                lZeileCounter += 1

                                ' Blank or whitespace-only lines are skipped but still counted in
                                ' lZeileCounter.
                                If strZeile.Trim() <> String.Empty Then
                                    ' A data line needs at least ten fields, that is nine "|"
                                    ' signs. With fewer, strSplit(9) or an earlier index is out of
                                    ' range, the line fails and the whole import is rolled back.
                                    ' Fields after the tenth are ignored. A "|" inside a value
                                    ' shifts every following column.
                                    strSplit = strZeile.Split(strSeparator)

                                    rowTmp = atbTmp.Table.NewRow()
                                    ' Fields map to columns strictly by position: field 0 goes to
                                    ' Bundesland and field 9 to Anmerkung.
                                    rowTmp.Item("Bundesland") = cBasics.sConvertToString(strSplit(0))
                                    rowTmp.Item("Bezeichnung") = cBasics.sConvertToString(strSplit(1))
                                    rowTmp.Item("Strasse") = cBasics.sConvertToString(strSplit(2))
                                    rowTmp.Item("PLZ") = cBasics.sConvertToString(strSplit(3))
                                    rowTmp.Item("Ort") = cBasics.sConvertToString(strSplit(4))
                                    rowTmp.Item("Telefon") = cBasics.sConvertToString(strSplit(5))
                                    rowTmp.Item("Fax") = cBasics.sConvertToString(strSplit(6))
                                    rowTmp.Item("Email") = cBasics.sConvertToString(strSplit(7))
                                    rowTmp.Item("Zustaendig") = cBasics.sConvertToString(strSplit(8))
                                    rowTmp.Item("Anmerkung") = cBasics.sConvertToString(strSplit(9))
                                    atbTmp.Table.Rows.Add(rowTmp)
                                    ' Each row is written as soon as it is read. If a later line
                                    ' fails, the rows written before it are rolled back.
                                    clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(atbTmp)
                                End If
                            End While

                            sr.Close()
                            ' The commit happens only after the whole file has been read without
                            ' error, so the delete and all inserts take effect together.
                            clsFunctions.SQLData.Transaction.Commit()

                            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                            MessageBox.Show("Behördenstamm erfolgreich importiert!", "Import erfolgreich!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' This is the only path that returns True, and it is what lets
                            ' cmdImport_Click reload the grid.
                            ImportBehoerden = True
                        Else
                            Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBehoerdenstamm'!" & vbNewLine & vbNewLine & strSqlStmt)
                        End If
                    Else
                        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                    End If
                End If
            End If

        Catch ex As Exception
            ' Checking Transaction.Connection skips the rollback when the transaction has already
            ' been committed, for example if the success message box throws after the commit.
            If bTransaction AndAlso clsFunctions.SQLData.Transaction.Connection IsNot Nothing Then
                clsFunctions.SQLData.Transaction.Rollback()
            End If
            System.Windows.Forms.MessageBox.Show("Fehler in frmBehoerdenstamm.ImportBehoerden(" & lZeileCounter.ToString & "): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ImportBehoerden = False
        Finally
            ' On success the reader was already closed above, and closing it again here has no
            ' further effect. Both streams are also released on the failure path.
            If sr IsNot Nothing Then sr.Close()
            If fs IsNot Nothing Then fs.Close()
            ' The connection is closed on every path, including when the user declines the import
            ' and it was never opened.
            clsFunctions.bSQLDisconnect()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Funktion zum Laden des Gridlayouts.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function LoadGridLayout() As Boolean

        Try

            ' Without a saved layout file the grid keeps its default layout, and no error is
            ' shown.
            If File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE) Then
                GridView.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in frmWaffenbuch.LoadGridLayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' Funktion zum Speichern des Gridlayouts.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SaveGridLayout() As Boolean

        Try

            ' The layout file is overwritten on every close. A failure only shows a message and
            ' does not stop the form from closing.
            GridView.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in frmWaffenbuch.SaveGridLayout(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function

    ''' <summary>
    ''' cmdImport-Click-Event mit Funktion zum Importieren der Behördendaten 
    ''' in die EVBEVIOWaHaBehoerdenstamm-Datenbanktabelle.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdImport_Click(sender As System.Object, e As System.EventArgs) Handles cmdImport.Click

        Try

            ' The grid is reloaded only after a committed import. A declined or failed import
            ' leaves the current grid contents as they are.
            If ImportBehoerden() Then
                GetDataBehoerdenstamm()
            End If

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in frmBehoerdenstamm.cmdImport_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Löschen von markierten Datensätzen im Grid per 'Entf'-Taste.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown

        Try

            Select Case e.KeyCode
                Case Keys.Delete

                    ' IsDataRow is false for the auto-filter row, the new item row and group rows,
                    ' so pressing Delete there does nothing.
                    If GridView.IsDataRow(GridView.FocusedRowHandle) Then
                        ' The row is deleted without confirmation. It is marked deleted in the
                        ' bound table, and UpdateBehoerdenstamm then writes the deletion and
                        ' reloads.
                        GridView.DeleteRow(GridView.FocusedRowHandle)
                        UpdateBehoerdenstamm()
                    End If

            End Select

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in frmBehoerdenstamm.GridControl_KeyDown(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Event triggert wenn eine neue Zeile erstellt wird.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView.InitNewRow
    End Sub

    ''' <summary>
    ''' Update von DataOutput auf die Datenbank.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub GridView_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GridView.RowUpdated

        Try

            ' RowUpdated is raised after a row's edits are posted, including a row added through
            ' the grid, so each committed row is saved and the table reloaded at once.
            UpdateBehoerdenstamm()

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Fehler in frmBehoerdenstamm.GridViewGridView_InitNewRowWaffendetails_RowUpdated(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
