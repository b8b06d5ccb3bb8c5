' Turns one weapon-book row into an upload package for a remote import service. The constructor
' stores the row, and the Load handler copies its values into editable fields, together with a
' member number and an API key read from stored settings. The user then attaches image files. On
' OK, VDBSchnittstelle copies the images into a freshly recreated temp folder, writes a one-record
' CSV there, zips the folder and sends the zip over FTP. _oRow must be set by the constructor
' before Load reads it; _oListBilder is filled during the export and used for the CSV.
Imports Calrador.Common.Functions

Friend Class frmVDBSchnittstelle

    ''' <summary>
    ''' Source row whose columns Waffenhersteller, Waffenfabrikat, Waffenkaliber, Zustand,
    ''' Waffenart, Buch and LfdNr are read in Load.
    ''' </summary>
    Private _oRow As DataRow
    ''' <summary>
    ''' Generated once per form load and shown in txtUniqueID; the export writes the text box value,
    ''' not this field.
    ''' </summary>
    Private _oUniqueID As Guid
    Private _dtbUnterkategorien As DataTable
    ''' <summary>
    ''' Renamed image file names, not paths, rebuilt on every export and joined into the CSV's
    ''' picture field.
    ''' </summary>
    Private _oListBilder As New List(Of String)


    ''' <summary>
    ''' The row is only stored here, so it must still hold its data when the form loads.
    ''' </summary>
    Public Sub New(psRow As DataRow)
        InitializeComponent()

        _oRow = psRow
    End Sub


    ''' <summary>
    ''' The lookup is bound first; if a later step throws, the message is shown and the form stays
    ''' open with the fields filled up to that point.
    ''' </summary>
    Private Sub frmVDBSchnittstelle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'Unterkategorien holen
            Call GetUnterkategorien()


            ' Settings 21 and 22 supply the member number and API key; the member number later
            ' names both the CSV and the zip, and the API key goes into the CSV header.
            txtMitgliedsnummer.Text = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(21))
            txtAPIKey.Text = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(22))

            'Daten aus Excel-Eintrang übertragen
            txtPreis.Text = "0"
            txtHersteller.Text = cBasics.sConvertToString(_oRow.Item("Waffenhersteller"))
            txtModell.Text = cBasics.sConvertToString(_oRow.Item("Waffenfabrikat"))
            txtKaliber.Text = cBasics.sConvertToString(_oRow.Item("Waffenkaliber"))
            txtZustand.Text = cBasics.sConvertToString(_oRow.Item("Zustand"))
            txtBeschreibung.Text = cBasics.sConvertToString(_oRow.Item("Waffenart"))
            ' Book and running number are joined with a slash, e.g. Buch "A" and LfdNr 17 give
            ' "A/17".
            txtWaffenbuchnummer.Text = cBasics.sConvertToString(_oRow.Item("Buch")) & "/" & cBasics.nConvertToInteger(_oRow.Item("LfdNr"))

            'UniqueID erstellen
            _oUniqueID = Guid.NewGuid()
            txtUniqueID.Text = _oUniqueID.ToString

            ' Defaults written to the CSV as 0 and 1 unless the user changes them.
            chkDifferenzbesteuerung.Checked = False
            chkErwerbserlaubnis.Checked = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmVDBSchnittstelle.Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdBildAdd_Click(sender As Object, e As EventArgs) Handles cmdBildAdd.Click
        Try
            ' Several files can be picked at once; on cancel FileNames is empty, so nothing is
            ' added.
            Dim oOpenFileDialog As New OpenFileDialog With {.Title = "Bild hinzufügen...", .Filter = "Bild-Dateien (*.jpg, *.jpeg, *.png, *.gif, *.bmp) | *.jpg; *.jpeg; *.png; *.gif; *.bmp", .Multiselect = True, .CheckFileExists = True, .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)}
            Call oOpenFileDialog.ShowDialog()

            ' Duplicates are not filtered, so a file added twice is copied twice under two
            ' numbers.
            For Each sFile As String In oOpenFileDialog.FileNames
                lstBilder.Items.Add(sFile)
            Next
        Catch ex As Exception
            MessageBox.Show("Fehler in frmVDBSchnittstelle.cmdBildAdd_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdBildDelete_Click(sender As Object, e As EventArgs) Handles cmdBildDelete.Click
        Try
            ' Removes only the first entry equal to the selected item.
            lstBilder.Items.Remove(lstBilder.SelectedItem)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmVDBSchnittstelle.cmdBildDelete_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            Call VDBSchnittstelle()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmVDBSchnittstelle.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Try
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmVDBSchnittstelle.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fixed name/code table for the subcategory lookup; the code, not the name, is what
    ''' the export writes.
    ''' </summary>
    Private Function GetUnterkategorien() As Boolean
        Try
            _dtbUnterkategorien = New DataTable("Unterkategorien")
            _dtbUnterkategorien.Columns.Add("Name", GetType(String))
            _dtbUnterkategorien.Columns.Add("Unterkategorie", GetType(Integer))

            _dtbUnterkategorien.Rows.Add("Undefiniert", 0)
            _dtbUnterkategorien.Rows.Add("Revolver", 1)
            _dtbUnterkategorien.Rows.Add("Pistolen", 2)
            _dtbUnterkategorien.Rows.Add("Pistolen 4 mm", 73)
            _dtbUnterkategorien.Rows.Add("Pistolen Kal. 22", 22)
            _dtbUnterkategorien.Rows.Add("Pistolen Kal. 45", 26)
            _dtbUnterkategorien.Rows.Add("Pistolen Kal. 6 35 mm", 23)
            _dtbUnterkategorien.Rows.Add("Pistolen Kal. 7 65mm", 24)
            _dtbUnterkategorien.Rows.Add("Pistolen Kal. 9 mm", 25)
            _dtbUnterkategorien.Rows.Add("Pistolen Sonstige", 27)
            _dtbUnterkategorien.Rows.Add("Pistolen-Sportpistolen", 45)
            _dtbUnterkategorien.Rows.Add("Revolver 4 mm", 74)
            _dtbUnterkategorien.Rows.Add("Revolver Kal. 22", 28)
            _dtbUnterkategorien.Rows.Add("Revolver Kal. 38/357 Mag", 29)
            _dtbUnterkategorien.Rows.Add("Revolver Kal. 44/45", 30)
            _dtbUnterkategorien.Rows.Add("Revolver Sonstige", 31)
            _dtbUnterkategorien.Rows.Add("Revolver-Sportrevolver", 47)
            _dtbUnterkategorien.Rows.Add("Kanonen", 39)
            _dtbUnterkategorien.Rows.Add("Kurzwaffen", 109)
            _dtbUnterkategorien.Rows.Add("Kurzwaffen-Pistolen", 86)
            _dtbUnterkategorien.Rows.Add("Kurzwaffen-Revolver", 38)
            _dtbUnterkategorien.Rows.Add("Langwaffen", 110)
            _dtbUnterkategorien.Rows.Add("Perkussions-Gewehre", 83)
            _dtbUnterkategorien.Rows.Add("Bergstutzen", 93)
            _dtbUnterkategorien.Rows.Add("Büchsflinten/Bockbüchsflinten", 91)
            _dtbUnterkategorien.Rows.Add("Doppelbüchsen", 92)
            _dtbUnterkategorien.Rows.Add("Drillinge", 90)
            _dtbUnterkategorien.Rows.Add("Einzellader", 54)
            _dtbUnterkategorien.Rows.Add("Fallblockbüchsen", 81)
            _dtbUnterkategorien.Rows.Add("Flinten", 49)
            _dtbUnterkategorien.Rows.Add("Kipplaufbüchsen", 50)
            _dtbUnterkategorien.Rows.Add("Kleinkaliber", 53)
            _dtbUnterkategorien.Rows.Add("Kombinierte Waffen", 51)
            _dtbUnterkategorien.Rows.Add("Repetierer", 52)
            _dtbUnterkategorien.Rows.Add("Selbstladebüchsen", 56)
            _dtbUnterkategorien.Rows.Add("Selbstladeflinten", 55)
            _dtbUnterkategorien.Rows.Add("Sonstiges", 84)
            _dtbUnterkategorien.Rows.Add("Sportlich", 57)
            _dtbUnterkategorien.Rows.Add("Western-Langwaffen", 62)
            _dtbUnterkategorien.Rows.Add("Western-Pistolen", 61)
            _dtbUnterkategorien.Rows.Add("Western-Revolver", 60)

            With lueUnterkategorie.Properties
                .DataSource = _dtbUnterkategorien
                .ValueMember = "Unterkategorie"
                .DisplayMember = "Name"
                .ShowHeader = False
                .ShowFooter = False
            End With

            ' Preselects code 0, "Undefiniert".
            lueUnterkategorie.EditValue = 0
        Catch ex As Exception
        End Try
    End Function

    Private Function VDBSchnittstelle() As Boolean
        Try
            Cursor.Current = Cursors.WaitCursor

            ' A fixed folder under the user's temp path; deleting and recreating it ensures the
            ' zip holds only files from this run.
            Dim oTempDirectory As New System.IO.DirectoryInfo(My.Computer.FileSystem.SpecialDirectories.Temp & "\CALRADOR_SLBasic")

            If oTempDirectory.Exists Then
                oTempDirectory.Delete(True)
            End If
            oTempDirectory.Create()

            _oListBilder.Clear()

            'Alle Dateien in einen Temporären Ordner schreiben
            Dim nCurrentFile As Integer = 1
            ' The counter advances even for missing files, so numbers can have gaps: if entry 2 no
            ' longer exists, entries 1 and 3 become Picture0001.jpg and Picture0003.png.
            For Each sFile As String In lstBilder.Items
                Dim oFile As New System.IO.FileInfo(cBasics.sConvertToString(sFile))

                If oFile.Exists Then
                    Dim sNewFile As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\CALRADOR_SLBasic\Picture" & Format(nCurrentFile, "0000") & oFile.Extension

                    ' Overwrite is allowed, though the folder was just emptied.
                    oFile.CopyTo(sNewFile, True)
                    _oListBilder.Add("Picture" & Format(nCurrentFile, "0000") & oFile.Extension)
                End If

                nCurrentFile += 1
            Next

            'Textdatei erstellen 
            Dim oFi As New IO.FileInfo(My.Computer.FileSystem.SpecialDirectories.Temp & "\CALRADOR_SLBasic\" & txtMitgliedsnummer.Text & ".csv")
            Dim oFs As IO.FileStream = oFi.Create
            ' Encoding.UTF8 makes the writer emit a byte-order mark before the header line.
            Dim oFsw As New IO.StreamWriter(oFs, System.Text.Encoding.UTF8)

            Dim sText As String = String.Empty
            Dim sListFiles As String = String.Empty

            sText = "#VDB-Import! Version: 1, Password: " & txtAPIKey.Text & ", Creator: CALRADOR_IxsaTor_Basic, Replaceflag: 0"
            oFsw.WriteLine(sText)

            ' Builds a comma list such as "Picture0001.jpg,Picture0003.png"; the trailing comma is
            ' trimmed below, and with no images the field stays empty.
            For Each sFile As String In _oListBilder
                sListFiles &= sFile & ","
            Next

            If sListFiles.EndsWith(",") Then sListFiles = sListFiles.TrimEnd(","c)

            ' Fixed field order of the single record, separated by semicolons; price and unique ID
            ' are written unquoted, the price with commas turned into dots ("12,50" becomes
            ' "12.50"), the subcategory as its integer code and both checkboxes as 1 or 0.
            sText = clsFunctions.QuotateString(txtHersteller.Text) & ";" & clsFunctions.QuotateString(txtModell.Text) & ";" & txtPreis.Text.Replace(",", ".") & ";" & clsFunctions.QuotateString(txtBeschreibung.Text) & ";" & clsFunctions.QuotateString(txtSonstiges.Text) & ";" & clsFunctions.QuotateString(sListFiles) & ";" & clsFunctions.QuotateString(txtKaliber.Text) & ";" & clsFunctions.QuotateString(txtZustand.Text) & ";" & cBasics.nConvertToInteger(lueUnterkategorie.EditValue).ToString & ";" & IIf(chkErwerbserlaubnis.Checked = True, "1", "0").ToString & ";" & clsFunctions.QuotateString(txtArtikelnummer.Text) & ";" & clsFunctions.QuotateString(txtPreisbeschreibung.Text) & ";" & IIf(chkDifferenzbesteuerung.Checked = True, "1", "0").ToString & ";" & clsFunctions.QuotateString(txtWaffenbuchnummer.Text) & ";" & txtUniqueID.Text
            oFsw.WriteLine(sText)

            ' The writer must be closed before zipping so the CSV content is on disk.
            oFsw.Close()
            oFsw.Dispose()
            oFsw = Nothing

            'Zip-Datei erstellen
            Dim oZipFile As New System.IO.FileInfo(oTempDirectory.FullName & "\" & txtMitgliedsnummer.Text & ".zip")
            Dim oZip As New Calrador.Common.ZIP.cEVBEVIOZip
            ' The zip is created inside the same folder it packs, named after the member number.
            Call oZip.gbZipDirectory(oTempDirectory.FullName, oTempDirectory.FullName & "\" & txtMitgliedsnummer.Text & ".zip", False)
            GC.Collect()

            'ZIP-Datei hochladen
            Dim oWebClient As System.Net.FtpWebRequest = CType(System.Net.WebRequest.Create(My.Settings.VDB_FTPServer & "/" & txtMitgliedsnummer.Text & ".zip"), System.Net.FtpWebRequest)
            oWebClient.UsePassive = True
            oWebClient.UseBinary = True
            oWebClient.Credentials = New System.Net.NetworkCredential(My.Settings.VDB_FTPUsername, My.Settings.VDB_FTPPasswort)
            oWebClient.Method = System.Net.WebRequestMethods.Ftp.UploadFile

            ' The whole zip is read into memory and written to the request stream in one call.
            Dim arFile As Byte() = System.IO.File.ReadAllBytes(oZipFile.FullName)
            Dim reqStrm As System.IO.Stream = oWebClient.GetRequestStream()
            reqStrm.Write(arFile, 0, arFile.Length)
            reqStrm.Close()
            reqStrm.Dispose()

            ' The temp folder is removed and the form closed only after a successful upload; on
            ' failure both stay, and the next export clears the folder first.
            MessageBox.Show("Upload erfolgreich!", "VDB Schnittstelle", MessageBoxButtons.OK, MessageBoxIcon.Information)
            oTempDirectory.Delete(True)

            Me.Close()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            MessageBox.Show("Fehler in frmVDBSchnittstelle.VDBSchnittstelle(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Runs after both the success and the error path.
        Cursor.Current = Cursors.Default
    End Function
End Class
