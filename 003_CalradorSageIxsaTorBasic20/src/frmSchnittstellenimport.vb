' Imports the first worksheet of a chosen .xlsx file into an in-memory DataTable, then passes it
' to a database update that depends on the kind of book. The user picks the file with cmdSearch,
' and cmdOK runs StartImport. StartImport gets the sheet name from GetWorksheetName, fills
' _oImportTable and _nCountAll through GetImportTable, and then switches on _oArgumente.Buchart to
' one of the StartUpdate routines. The same Buchart switch in SetupImportTable chooses the table's
' column layout, and sheet columns are copied by position, not by header name. Each step catches
' its own exceptions, shows a message box and reports failure through its return value.
Imports System.IO
Imports DevExpress.XtraEditors
Imports Calrador.Common.Functions
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports System.Data.OleDb

Partial Class frmSchnittstellenimport
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The arguments are kept in _oArgumente. Their Buchart decides both the column layout of the
    ''' import table and which update routine runs.
    ''' </summary>
    Public Sub New(poArgumente As clsSchnittstellenargumente)
        InitializeComponent()

        _oArgumente = poArgumente
    End Sub

    Private Sub frmSchnittstellenimport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' During Load the form is not yet visible, and Focus has no effect on a control that
        ' cannot take focus, so the form is shown first.
        Me.Show()
        '
        ' Focus auf Dateipfad
        '
        txtDateiPfad.Focus()
        '
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Try
            '
            GetImportdatei()
            '
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.cmdSearch_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            '
            ' After a failed import the dialog stays open, so the error can be corrected or
            ' the dialog cancelled.
            If Not StartImport() Then Exit Sub
            '
            ' Dialog beenden
            '
            Me.DialogResult = DialogResult.OK
            ' OK is set only after StartImport returned True, so the caller sees OK only when the
            ' table was filled and the database update reported success.
            Me.Close()
            '
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Try
            '
            ' Dialog beenden
            '
            Me.DialogResult = DialogResult.Abort
            ' Abort, not Cancel, is returned here, so a caller checking the result can tell this
            ' button apart from other ways of closing.
            Me.Close()
            '
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdGetBeispiel_Click(sender As Object, e As EventArgs) Handles cmdGetBeispiel.Click
        Try
            '
            GetVorlage()
            '
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.cmdGetBeispiel_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chosen path into txtDateiPfad. On cancel the text box keeps its old value, and
    ''' because the import reads the path from the text box, a typed path is used the same way as a
    ''' picked one.
    ''' </summary>
    Private Function GetImportdatei() As Boolean
        Try
            '
            ' Open Dateiauswahl
            '
            Dim oWaffenmarkenlisteFileDialog As New OpenFileDialog()
            With oWaffenmarkenlisteFileDialog
                .AddExtension = True
                .DefaultExt = ".xlsx"
                ' The dialog refuses names of files that do not exist, and only a single .xlsx
                ' file can be chosen.
                .CheckFileExists = True
                .Multiselect = False
                .Filter = "Excel-Dateien (*.xlsx)|*.xlsx"
                .Title = "Importdatei auswählen..."
                .InitialDirectory = "C:\"
            End With
            '
            If oWaffenmarkenlisteFileDialog.ShowDialog = DialogResult.OK Then
                txtDateiPfad.Text = oWaffenmarkenlisteFileDialog.FileName
            End If
            '
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.GetImportdatei(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The order is fixed: sheet name, then table fill, then update, since each update routine runs
    ''' only after GetImportTable has stored the table. Any failed step is turned into an exception,
    ''' so one catch handles all of them.
    ''' </summary>
    Private Function StartImport() As Boolean
        Dim sWorksheet As String = String.Empty
        Try
            '
            ' Worksheet bestimmen
            '
            sWorksheet = GetWorksheetName()
            '
            If sWorksheet = String.Empty Then Throw New Exception("Worksheet konnte nicht ermittelt werden!")
            '
            ' ImportTabelle mit Values aus dem entsprechenden Worksheet befüllen
            '
            If GetImportTable(txtDateiPfad.Text, sWorksheet) = False Then Throw New Exception("Fehler beim Füllen der DataTable!")
            '
            ' Je nach Buchart die Database updaten
            '
            Select Case _oArgumente.Buchart
                ' Any Buchart value not listed, including an empty one, is handled as Waffenbuch,
                ' matching the fallback in SetupImportTable.
                Case "Waffenbuch" : If StartUpdateWaffenbuch() = False Then Throw New Exception("Database konnte nicht geupdated werden (Update Waffenbuch)!")
                Case "Pulverbuch" : If StartUpdatePulverbuch() = False Then Throw New Exception("Database konnte nicht geupdated werden! (Update Munitionsbuch)")
                Case "Munitionsbuch" : If Not StartUpdateMunitionsbuch() Then Throw New Exception("Database konnte nicht geupdated werden! (Update Munitionsbuch)")
                Case "Waffenteilebuch" : If StartUpdateWaffenteilebuch() = False Then Throw New Exception("Database konnte nicht geupdated werden! (Update Munitionsbuch)")
                Case Else : If StartUpdateWaffenbuch() = False Then Throw New Exception("Database konnte nicht geupdated werden! (Update Waffenbuch)")
            End Select
            '
            Return True
            '
        Catch ex As Exception
            ' A helper that failed has already shown its own message box, so a single failure can
            ' show two messages: the helper's and this one.
            MessageBox.Show("Fehler in frmSchnittstellenimport.StartImport(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty string when the file does not exist or when reading fails. StartImport
    ''' treats both cases as "Worksheet konnte nicht ermittelt werden".
    ''' </summary>
    Private Function GetWorksheetName() As String
        Dim sWorksheet As String = String.Empty
        Dim sPath As String = txtDateiPfad.Text
        Try
            '
            ' Existiert die Datei?
            '
            If (New FileInfo(sPath)).Exists Then
                '
                ' Open Database connection
                '
                Using oConnection As New OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0;data source=" & sPath & ";Extended Properties=Excel 12.0;")
                    ' Using closes the connection, also when Rows(0) throws, so the file is not left locked.
                    ' This needs the Microsoft ACE OLE DB provider to be installed on the machine.
                    oConnection.Open()
                    '
                    ' Workssheet auslesen
                    '
                    Dim oSchema As DataTable = oConnection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
                    ' Takes the first table the schema lists. With Excel the name carries a
                    ' trailing $, for example "Tabelle1$", and it is later used unchanged inside
                    ' the SELECT. A workbook with no tables makes Rows(0) throw, which ends in the
                    ' catch and returns an empty string.
                    sWorksheet = CStr(oSchema.Rows(0)("TABLE_NAME"))
                End Using
            End If
            '
            Return sWorksheet
            '
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.GetWorksheetName(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Reads every sheet row into a new table built by SetupImportTable. It stores the result in
    ''' _oImportTable and the row count in _nCountAll, which is the state the update routines run
    ''' after.
    ''' </summary>
    Private Function GetImportTable(ByVal psPfad As String, ByVal psWorksheet As String) As Boolean
        Dim iFields As Integer
        Try
            ' When the file is missing, nothing is read and True is still returned. In that case
            ' StartImport has already stopped, because GetWorksheetName returned an empty name.
            If (New FileInfo(psPfad)).Exists = True Then
                '
                ' Open Database connection
                '
                Dim oConnection As New OleDbConnection("provider=Microsoft.ACE.OLEDB.12.0;data source=" & psPfad & ";Extended Properties=Excel 12.0;")
                oConnection.Open()
                '
                ' Select Data of specific Worksheet
                '
                Dim oCommand As New OleDbCommand("SELECT * FROM [" & psWorksheet & "]", oConnection)
                ' With CloseConnection, closing the reader also closes the connection, so the
                ' later explicit Close is a second, harmless close.
                Dim oReader As OleDbDataReader = oCommand.ExecuteReader(CommandBehavior.CloseConnection Or CommandBehavior.KeyInfo)
                Dim oImportRow As DataRow
                '
                ' Importtabelle aufsetzen
                '
                Dim oImportTable As DataTable = SetupImportTable("ImportTable")
                If oImportTable Is Nothing Then Return True
                '
                ' Existieren Beispieldatensätze, die entfernt werden müssen?
                '
                If chkIstBeispiel.Checked = True Then
                    '
                    ' Datensätze weiterschalten
                    '
                    oReader.Read()
                    ' When chkIstBeispiel is checked, the first two data rows are skipped as
                    ' template sample rows. If the sheet has fewer than two data rows, the loop
                    ' below reads nothing and the count becomes 0.
                    oReader.Read()
                End If
                '
                ' Import kann starten
                '
                While oReader.Read
                    '
                    ' DT Importtable Row mit Values aus dem Reader füllen
                    '
                    oImportRow = oImportTable.NewRow

                    ' Leere Zeilen überspringen
                    If cBasics.sConvertToString(oReader(0)) = String.Empty Then Exit While
                    '
                    If oImportTable.Columns.Count < oReader.FieldCount Then
                        ' Only the columns that both sides have are copied. A Waffenbuch table has
                        ' 42 columns, so a sheet with 45 columns loses its last 3, and one with 10
                        ' fills columns 0 to 9 while the rest stay DBNull.
                        iFields = oImportTable.Columns.Count
                    Else
                        iFields = oReader.FieldCount
                    End If
                    '
                    For iRow As Integer = 0 To iFields - 1
                        ' Reader column i goes to table column i whatever its header says, so the
                        ' sheet's column order must match the order in the Setup methods for that
                        ' book.
                        oImportRow(iRow) = oReader(iRow)
                    Next
                    '
                    ' Import Row to the ImportTable
                    '
                    oImportTable.Rows.Add(oImportRow)
                End While
                '
                ' Close connection to data
                '
                oReader.Close()
                ' A row whose first cell is empty ends the whole read, not just that row. For
                ' example, with samples checked and sheet rows S1, S2, A, B, an empty row, then C,
                ' only A and B are imported, _nCountAll becomes 2, and C is never read.
                oConnection.Close()
                '
                ' Counter für Gesamtanzahl
                '
                _nCountAll = oImportTable.Rows.Count
                '
                ' Importtabelle speichern
                '
                _oImportTable = oImportTable
                '
                ' Transfer erfolgreich
                '
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.GetImportTable(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Picks the column layout with the same Buchart values as StartImport and returns Nothing if
    ''' building the table throws.
    ''' </summary>
    Private Function SetupImportTable(ByVal psTableName As String) As DataTable
        Try
            '
            ' Spalten anlegen
            '
            Select Case _oArgumente.Buchart
                Case "Waffenbuch" : Return SetupWaffenbuchTable(psTableName)
                Case "Pulverbuch" : Return SetupPulverbuchTable(psTableName)
                Case "Munitionsbuch" : Return SetupMunitionsbuchTable(psTableName)
                Case "Waffenteilebuch" : Return SetupWaffenteilebuchTable(psTableName)
                Case Else : Return SetupWaffenbuchTable(psTableName)
            End Select
            '
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.SetupImportTable(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    Private Function SetupWaffenbuchTable(ByVal psTableName As String) As DataTable
        Try
            '
            ' Datatable
            '
            Dim oDT As New DataTable(psTableName)
            ' All 42 columns are strings, and their order is the positional mapping for the sheet
            ' columns, so inserting or moving a column here shifts every later sheet value into a
            ' different field.
            With oDT.Columns
                '
                .Add("Waffennummer", Type.GetType("System.String"))
                .Add("Waffenbezeichnung", Type.GetType("System.String"))
                .Add("Waffenart", Type.GetType("System.String"))
                .Add("WaffentypAnlage1", Type.GetType("System.String"))
                .Add("Waffenkategorie", Type.GetType("System.String"))
                .Add("Waffenhersteller", Type.GetType("System.String"))
                .Add("Waffenfabrikat", Type.GetType("System.String"))
                .Add("WaffentechnischeAusfuehrung", Type.GetType("System.String"))
                .Add("Waffenkaliber1", Type.GetType("System.String"))
                .Add("Waffenkaliber2", Type.GetType("System.String"))
                .Add("Waffenkaliber3", Type.GetType("System.String"))
                .Add("Waffenkaliber4", Type.GetType("System.String"))
                .Add("Beschuss", Type.GetType("System.String"))
                .Add("Waffenbemerkung", Type.GetType("System.String"))
                .Add("Herstellungsjahr", Type.GetType("System.String"))
                .Add("Importjahr", Type.GetType("System.String"))
                .Add("Eingangsdatum", Type.GetType("System.String"))
                .Add("Einlieferer_Anrede", Type.GetType("System.String"))
                .Add("Einlieferer_Firma", Type.GetType("System.String"))
                .Add("Einlieferer_Vorname", Type.GetType("System.String"))
                .Add("Einlieferer_Nachname", Type.GetType("System.String"))
                .Add("Einlieferer_Strasse", Type.GetType("System.String"))
                .Add("Einlieferer_PLZ", Type.GetType("System.String"))
                .Add("Einlieferer_Ort", Type.GetType("System.String"))
                .Add("Einlieferer_Land", Type.GetType("System.String"))
                .Add("Einlieferer_NWR_PersonenID", Type.GetType("System.String"))
                .Add("Einlieferer_NWR_ErlaubnisID", Type.GetType("System.String"))
                .Add("Ausgangsdatum", Type.GetType("System.String"))
                .Add("Kaeufer_Anrede", Type.GetType("System.String"))
                .Add("Kaeufer_Firma", Type.GetType("System.String"))
                .Add("Kaeufer_Vorname", Type.GetType("System.String"))
                .Add("Kaeufer_Nachname", Type.GetType("System.String"))
                .Add("Kaeufer_Strasse", Type.GetType("System.String"))
                .Add("Kaeufer_PLZ", Type.GetType("System.String"))
                .Add("Kaeufer_Ort", Type.GetType("System.String"))
                .Add("Kaeufer_Land", Type.GetType("System.String"))
                .Add("Kaeufer_NWR_PersonenID", Type.GetType("System.String"))
                .Add("Kaeufer_NWR_ErlaubnisID", Type.GetType("System.String"))
                .Add("Kaeufer_Waffenberechtigung", Type.GetType("System.String"))
                .Add("Kaeufer_Berechtigungsnummer", Type.GetType("System.String"))
                .Add("Kaeufer_Ausstellungsbehoerde", Type.GetType("System.String"))
                .Add("Kaeufer_Ausstellungsdatum", Type.GetType("System.String"))
            End With
            ' The table has no rows yet; GetImportTable adds them and keeps the filled table in
            ' _oImportTable.
            Return oDT
            '
        Catch ex As Exception
            MessageBox.Show("Fehler in frmSchnittstellenimport.SetupWaffenbuchTable(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
End Class
