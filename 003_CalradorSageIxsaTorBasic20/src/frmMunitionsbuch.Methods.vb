' Provides the working methods of the ammunition-book form: it writes change logs for edited
' entries, closes a book, takes over and stores addresses with their purchase permissions, runs
' the interface import, keeps the grid layout and the last opened book, prints, and switches
' controls on or off. The methods share the form's state. That state includes the selected book in
' lueBuch.EditValue, the loaded entries in _atbMunitionsbuch.Table, the book list in
' _dtbMunitionsbuecher, and the current entry in _oRow and _bNew. Database work runs through the
' single shared clsFunctions.SQLData.Command, so its parameters are cleared around each use. Each
' method catches its own exceptions and reports them in a message box instead of passing them on.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports Calrador.Common.Functions.cBasics

Partial Friend Class frmMunitionsbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Munitionsbuch - Methods"
    ''' <summary>
    ''' Appends one log block to the existing log text and returns the combined string. The block
    ''' lists every column whose old value differs from its new value, naming the column and giving
    ''' the previous value. Both rows are read by column position i, so they must have the same
    ''' column order as _atbMunitionsbuch.Table. If an exception occurs, the message is shown and
    ''' whatever had been built up to that point is still appended.
    ''' </summary>
    Private Function CreateProtokoll(psProtokoll As String, poRowOld As DataRow, poRowNew As DataRow, pdtTimestamp As DateTime) As String
        Dim oTmpProtokoll As New System.Text.StringBuilder
        ' Stays True until the first change is found; it controls both the one-time header and the
        ' closing separator.
        Dim bNoEntries As Boolean = True

        Try
            For i As Integer = 0 To _atbMunitionsbuch.Table.Columns.Count - 1
                Dim sColumnName As String = _atbMunitionsbuch.Table.Columns.Item(i).ColumnName
                Dim sTranslatedColumnName As String = String.Empty
                ' Turns the internal column name into the label written to the log. Most labels
                ' equal the column name; Strasse becomes "Straße" and the EWB_ columns get the
                ' long "Erwerbsberechtigung - ..." form. A column not listed here is still logged,
                ' but with an empty label between the quotes.
                Select Case sColumnName
                    Case "Munitionsbezeichnung"
                        sTranslatedColumnName = "Munitionsbezeichnung"
                    Case "Buchungsart"
                        sTranslatedColumnName = "Buchungsart"
                    Case "Buchungsmenge"
                        sTranslatedColumnName = "Buchungsmenge"
                    Case "Buchungsdatum"
                        sTranslatedColumnName = "Buchungsdatum"
                    Case "Anrede"
                        sTranslatedColumnName = "Anrede"
                    Case "Firmenname"
                        sTranslatedColumnName = "Firmenname"
                    Case "Vorname"
                        sTranslatedColumnName = "Vorname"
                    Case "Nachname"
                        sTranslatedColumnName = "Nachname"
                    Case "Geburtsdatum"
                        sTranslatedColumnName = "Geburtsdatum"
                    Case "Geburtsort"
                        sTranslatedColumnName = "Geburtsort"
                    Case "Strasse"
                        sTranslatedColumnName = "Straße"
                    Case "PLZ"
                        sTranslatedColumnName = "PLZ"
                    Case "Ort"
                        sTranslatedColumnName = "Ort"
                    Case "Land"
                        sTranslatedColumnName = "Land"
                    Case "EWB"
                        sTranslatedColumnName = "Erwerbsberechtigung"
                    Case "EWB_GueltigVon"
                        sTranslatedColumnName = "Erwerbsberechtigung - gültig von"
                    Case "EWB_GueltigBis"
                        sTranslatedColumnName = "Erwerbsberechtigung - gültig bis"
                    Case "EWB_Ausstellungsbehoerde"
                        sTranslatedColumnName = "Erwerbsberechtigung - Ausstellungsbehörde"
                    Case "EWB_Ausstellungsdatum"
                        sTranslatedColumnName = "Erwerbsberechtigung - Ausstellungsdatum"
                    Case "EWB_LfdNr"
                        sTranslatedColumnName = "Erwerbsberechtigung - Laufende Nr."
                End Select

                ' Values are compared in their string form, so a DBNull and an empty string count
                ' as equal. Changes where the old value was empty are skipped, so filling in a
                ' field that was blank is never logged. Example: Ort changed from "Bonn" to "Köln"
                ' gives the line "Änderung an: 'Ort' - Vorheriger Wert: Bonn".
                If Not sConvertToString((poRowNew.Item(i))) = sConvertToString((poRowOld.Item(i))) AndAlso Not sConvertToString((poRowOld.Item(i))) = String.Empty Then
                    If bNoEntries Then
                        bNoEntries = False
                        ' The timestamp header is written only before the first logged change, so
                        ' each save produces at most one header.
                        oTmpProtokoll.AppendLine("Protokoll vom: " & pdtTimestamp.ToString("dd.MM.yyyy HH:mm:ss"))
                    End If
                    oTmpProtokoll.AppendLine("Änderung an: '" & sTranslatedColumnName & "'" & " - " & "Vorheriger Wert: " & sConvertToString((poRowOld.Item(i))))
                End If
            Next
            ' The separator closes a block only when something was logged; a save without relevant
            ' changes returns psProtokoll unchanged.
            If Not bNoEntries Then
                oTmpProtokoll.AppendLine(_sProtokollSeparator)
            End If
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.CreateProtokoll(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return (psProtokoll & oTmpProtokoll.ToString)
    End Function
    ''' <summary>
    ''' Asks for confirmation in a dialog for the book selected in lueBuch, then marks that book as
    ''' closed in the book table. The form closes only when at least one row was updated.
    ''' </summary>
    Private Function Munitionsbuchabschluss() As Boolean
        Try
            Dim sBuch As String = sConvertToString(lueBuch.EditValue)
            Dim oAbschluss As New frmMunitionsbuchabschluss
            oAbschluss.Munitionsbuchabschluss(sBuch)

            ' DialogResult is read after the dialog's own method has returned, so this relies on
            ' that call having shown the dialog modally.
            If oAbschluss.DialogResult = DialogResult.OK Then
                'Buch abschließen
                If clsFunctions.bSQLConnect() Then
                    Dim sSQLUpdate As String = "UPDATE EVBEVIOWaHaBuecher SET Abgeschlossen = 1 WHERE Buchart = 'Munitionsbuch' AND Buch = @Buch"
                    clsFunctions.SQLData.Command.CommandText = sSQLUpdate
                    ' The command object is shared, so old parameters are removed before this one
                    ' is added and again after execution to leave the command clean for the next
                    ' caller.
                    clsFunctions.SQLData.Command.Parameters.Clear()
                    Dim oParameter = clsFunctions.SQLData.Command.CreateParameter()
                    oParameter.ParameterName = "@Buch"
                    oParameter.Value = sBuch
                    clsFunctions.SQLData.Command.Parameters.Add(oParameter)
                    Dim iAffectedRows As Integer = clsFunctions.SQLData.Command.ExecuteNonQuery
                    clsFunctions.SQLData.Command.Parameters.Clear()
                    ' Zero affected rows, such as for a book name with no matching row, ends the
                    ' method with no message and the form stays open.
                    If iAffectedRows > 0 Then
                        'ErrMsg: Buchabschluss abgeschlossen
                        MessageBox.Show("Munitionsbuch '" & sBuch & " wurde erfolgreich abgeschlossen!", "Buchabschluss erfolgreich durchgeführt!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                Else
                    ' A failed connection is raised as an exception so the Catch block reports it
                    ' like any other error.
                    Throw (New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!"))
                End If
            End If
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.Munitionsbuchabschluss(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including when the dialog was cancelled and no connection was
            ' opened.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function
#End Region

#Region "KartothekAdresse - Methods"
    ''' <summary>
    ''' Lets the user pick an address from the card index and copies its fields into the form. If
    ''' that address has stored permissions, a second dialog picks one and fills the EWB fields. If
    ''' either dialog is cancelled, the fields it would have set stay as they were.
    ''' </summary>
    Private Function Adresse() As Boolean
        Try
            Dim oAuswahl As New frmAdressauswahl()
            Dim oAdresse As clsAdresse = oAuswahl.Adressauswahl()

            If oAuswahl.DialogResult = DialogResult.OK AndAlso Not oAdresse Is Nothing Then
                'Daten aus Kartothek übernehmen und eintragen
                cboAnrede.Text = oAdresse.Anrede
                txtFirmenname.Text = oAdresse.Firmenname
                txtVorname.Text = oAdresse.Vorname
                txtNachname.Text = oAdresse.Nachname
                txtStrasse.Text = oAdresse.Strasse
                txtPLZ.Text = oAdresse.PLZ
                txtOrt.Text = oAdresse.Ort
                txtLand.Text = oAdresse.Land
                ' Date.MinValue and Date.MaxValue are treated as "no date" and clear the editor
                ' instead of showing an extreme date; the same rule is used for the three
                ' permission dates below.
                If Not oAdresse.Geburtsdatum = Date.MinValue AndAlso Not oAdresse.Geburtsdatum = Date.MaxValue Then
                    dteGeburtsdatum.EditValue = oAdresse.Geburtsdatum
                Else
                    dteGeburtsdatum.EditValue = Nothing
                End If
                txtGeburtsort.Text = oAdresse.Geburtsort
                'Einlesen der Berechtigungen wenn vorhanden
                If clsFunctions.CheckBerechtigungen(oAdresse.Id) Then
                    Dim oAuswahl2 As New frmBerechtigungsauswahl(oAdresse.Id)
                    Dim oEwb As clsBerechtigung = oAuswahl2.Berechtigungsauswahl()
                    If oAuswahl2.DialogResult = DialogResult.OK Then
                        txtEWB.Text = oEwb.EWB
                        txtEWB_Nummer.Text = oEwb.EWBNummer
                        txtEWB_Ausstellungsbehoerde.Text = oEwb.Ausstellungsbehoerde
                        If Not oEwb.Ausstellungsdatum = Date.MinValue AndAlso Not oEwb.Ausstellungsdatum = Date.MaxValue Then
                            dteEWB_Ausstellungsdatum.EditValue = oEwb.Ausstellungsdatum
                        Else
                            dteEWB_Ausstellungsdatum.EditValue = Nothing
                        End If
                        If Not oEwb.GueltigVon = Date.MinValue AndAlso Not oEwb.GueltigVon = Date.MaxValue Then
                            dteEWB_GueltigVon.EditValue = oEwb.GueltigVon
                        Else
                            dteEWB_GueltigVon.EditValue = Nothing
                        End If
                        If Not oEwb.GueltigBis = Date.MinValue AndAlso Not oEwb.GueltigBis = Date.MaxValue Then
                            dteEWB_GueltigBis.EditValue = oEwb.GueltigBis
                        Else
                            dteEWB_GueltigBis.EditValue = Nothing
                        End If
                    End If
                End If
            End If
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.Adresse(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Copies the form fields into an address object and, if the EWB field is filled, into a
    ''' permission object. It then finds or creates the address and its permission entry. All
    ''' storing happens inside the EWB check, so with an empty EWB field nothing is saved and the
    ''' method still returns True.
    ''' </summary>
    Private Function AdresseSpeichern() As Boolean
        Try
            'anhand der Daten werden erst die AdressId und die LfdNrBerechtigung ermittelt
            'danach werden die Daten gespeichert
            Dim oAdresse As New clsAdresse()
            Dim oWaffe As clsBerechtigung = Nothing
            Dim bNew As Boolean = False
            Dim bNewLfdNr As Boolean = False
            ' Assigning Nothing to an Integer gives 0, so both values start at 0.
            Dim iAdressId As Integer = Nothing
            Dim iNewLfdNr As Integer = Nothing
            'Daten von der GUI auslesen in die Klasse schreiben
            oAdresse.Anrede = cboAnrede.Text
            oAdresse.Firmenname = txtFirmenname.Text
            oAdresse.Vorname = txtVorname.Text
            oAdresse.Nachname = txtNachname.Text
            oAdresse.Geburtsort = txtGeburtsort.Text
            ' A cleared date editor leaves the object's date at its default value.
            If Not dteGeburtsdatum.EditValue Is Nothing Then
                oAdresse.Geburtsdatum = CDate(dteGeburtsdatum.EditValue)
            End If
            oAdresse.Strasse = txtStrasse.Text
            oAdresse.PLZ = txtPLZ.Text
            oAdresse.Ort = txtOrt.Text
            oAdresse.Land = txtLand.Text
            'Berechtigung übernehmen wenn die Erwerbsberechtigung ausgefüllt ist
            If Not sConvertToString(txtEWB.EditValue) = String.Empty Then
                oWaffe = New clsBerechtigung()
                oWaffe.EWB = txtEWB.Text
                oWaffe.EWBNummer = txtEWB_Nummer.Text
                oWaffe.Ausstellungsbehoerde = txtEWB_Ausstellungsbehoerde.Text
                If Not dteEWB_Ausstellungsdatum.EditValue Is Nothing Then
                    oWaffe.Ausstellungsdatum = CDate(dteEWB_Ausstellungsdatum.EditValue)
                End If
                If Not dteEWB_GueltigVon.EditValue Is Nothing Then
                    oWaffe.GueltigVon = CDate(dteEWB_GueltigVon.EditValue)
                End If
                If Not dteEWB_GueltigBis.EditValue Is Nothing Then
                    oWaffe.GueltigBis = CDate(dteEWB_GueltigBis.EditValue)
                End If
                'AdressId
                iAdressId = clsAdresspeicherung.GetAdressId(oAdresse.Firmenname, oAdresse.Vorname, oAdresse.Nachname)
                'ist die iAdressId > -1 dann das Speichern starten
                If iAdressId > -1 Then
                    If iAdressId = 0 Then
                        bNew = True
                    End If
                    oAdresse.Id = iAdressId
                    'Daten müssen gespeichert werden.
                    If clsAdresspeicherung.SaveAdresse(oAdresse, bNew) Then
                        If Not oWaffe Is Nothing Then
                            'endlich speichern
                            If oAdresse.Id = 0 Then
                                oAdresse.Id = clsAdresspeicherung.GetAdressId(oAdresse.Firmenname, oAdresse.Vorname, oAdresse.Nachname)
                            End If
                            ' Looks for an existing permission with this number under the address.
                            ' A result of 0 means none was found, so the next free running number
                            ' is fetched and the permission is saved as new. A negative number
                            ' blocks the permission save.
                            iNewLfdNr = clsAdresspeicherung.GetLfdNrBerechtigung(oWaffe.EWBNummer, oAdresse.Id)
                            If iNewLfdNr = 0 Then
                                bNewLfdNr = True
                                iNewLfdNr = clsAdresspeicherung.GetNeuLfdNrBerechtigung(oAdresse.Id)
                            End If
                            oWaffe.LfdNr = iNewLfdNr
                            'Berechtigung
                            If iNewLfdNr > -1 AndAlso clsAdresspeicherung.SaveBerechtigung(oWaffe, oAdresse.Id, bNewLfdNr) Then
                                MessageBox.Show("Adresse und Berechtigung wurden gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        Else
                            MessageBox.Show("Die Adresse wurde gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If
            ' True only means no exception occurred; a refused address or permission save also
            ' ends here.
            Return True
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.AdresseSpeichern(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
#End Region

#Region "Extra - Methods"
    ''' <summary>
    ''' Opens the import dialog for the current book with the book type fixed to "Munitionsbuch".
    ''' After the modal dialog is closed and disposed, the book is always reloaded so that imported
    ''' rows appear.
    ''' </summary>
    Private Function Schnittstellenimport() As Boolean
        Try
            Dim oArgs As New clsSchnittstellenargumente()
            oArgs.Buch = sConvertToString(lueBuch.EditValue)
            oArgs.Buchart = "Munitionsbuch"

            Dim oSchnittstellenImport As New frmSchnittstellenimport(oArgs)
            oSchnittstellenImport.ShowDialog()
            oSchnittstellenImport.Dispose()

            'Daten neu laden
            LoadMunitionsbuch()
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Schnittstellenimport(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Restores the grid layout from the XML file in the program directory. If the file does not
    ''' exist, the designer layout stays in place. SaveGridLayout writes to the same path, so the
    ''' two methods must keep using the same file name.
    ''' </summary>
    Private Function LoadGridLayout() As Boolean
        Try
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE) Then
                GridView.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            End If
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.LoadGridLayout(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Overwrites any earlier layout file with the grid's current column setup.
    ''' </summary>
    Private Function SaveGridLayout() As Boolean
        Try
            GridView.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SaveGridLayout(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Stores the selected book name in the settings table under 53, the same value GetOpenMuBu
    ''' reads. It returns True only when the call did not throw.
    ''' </summary>
    Private Function SaveOpenMuBu() As Boolean
        Dim bValue As Boolean

        Try
            clsEVBEVIOGrundlagen.SetGrundlagen(53, sConvertToString(lueBuch.EditValue), "Item Index Letztes Munitionsbuch", "")
            bValue = True
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SaveOpenWaBu(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return bValue
    End Function
    ''' <summary>
    ''' Returns the position of the last stored book within _dtbMunitionsbuecher, so the book list
    ''' must be loaded before this is called. The result is 0 when no name is stored, the name is
    ''' not found, or an error occurs, so the first book is chosen in those cases.
    ''' </summary>
    Private Function GetOpenMuBu() As Integer
        Dim iIndex As Integer

        Try
            Dim sBuch As String = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(53))
            Dim iMuBuItem As Integer = 0

            If Not sBuch = String.Empty Then
                ' Single quotes are doubled for the DataTable filter syntax; for example, the name
                ' Nord'2 becomes the filter Buch = 'Nord''2'.
                Dim oFoundRows As DataRow() = _dtbMunitionsbuecher.Select("Buch = '" & sBuch.Replace("'", "''") & "'")
                If oFoundRows.Count > 0 Then
                    ' If several rows match, the first one found is used.
                    iMuBuItem = _dtbMunitionsbuecher.Rows.IndexOf(oFoundRows(0))
                End If
            End If

            iIndex = iMuBuItem
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetOpenMuBu(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            iIndex = 0
        End Try

        Return iIndex
    End Function
    ''' <summary>
    ''' Shows a print preview of every row currently loaded for the book. An empty table gets a
    ''' warning instead of an empty report. The report and the print tool are disposed once the
    ''' modal preview has closed.
    ''' </summary>
    Private Function PrintMunitionsbuch() As Boolean
        Try
            If _atbMunitionsbuch.Table.Rows.Count > 0 Then
                Dim oReport As New rptMunitionsbuch(_atbMunitionsbuch.Table)
                Dim oReportTool As New ReportPrintTool(oReport, False)
                oReportTool.ShowPreviewDialog()
                oReportTool.Dispose()
                oReport.Dispose()
                oReport = Nothing
            Else
                MessageBox.Show("Dieses Munitionsbuch enthält aktuell keine Einträge und kann daher nicht gedruckt werden!", "Keine Einträge vorhanden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.PrintMunitionsbuch(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    ''' <summary>
    ''' Previews the report for only the loaded entry, filtered by its LfdNr. This needs a saved
    ''' entry: a new, unsaved record (_bNew) or no loaded row (_oRow is Nothing) each get their own
    ''' warning.
    ''' </summary>
    Private Function PrintEntry() As Boolean
        Try
            If Not _bNew Then
                If Not _oRow Is Nothing Then
                    Dim oReport As New rptMunitionsbuch(_atbMunitionsbuch.Table)
                    oReport.SetReportFilter(sConvertToString(_oRow("LfdNr")))
                    Dim oReportTool As New ReportPrintTool(oReport, False)
                    oReportTool.ShowPreviewDialog()
                    oReportTool.Dispose()
                    oReport.Dispose()
                    oReport = Nothing
                Else
                    MessageBox.Show("Sie müssen erst einen Eintrag aus dem Munitionsbuch laden bevor Sie den Munitionsbucheintrag drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Else
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie den Munitionsbucheintrag drucken können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.PrintEntry(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region

#Region "GUI - Methods"
    ''' <summary>
    ''' Settings for an open book: entries can be created and saved, and the book can be closed.
    ''' </summary>
    Private Sub SetGUIOpen()
        Try
            cmdNew.Enabled = True
            cmdSave.Enabled = True
            ddbOptions.Enabled = True
            BarButtonItemPrintMunitionsbuch.Enabled = True
            BarButtonItemPrintEntry.Enabled = True
            BarButtonItemMunitionsbuchabschluss.Enabled = True
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.SetGUIOpen(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' For a closed book, creating, saving and closing are turned off, while the options menu and
    ''' both print actions stay available so a closed book can still be printed.
    ''' </summary>
    Private Sub SetGUIClosed()
        Try
            cmdNew.Enabled = False
            cmdSave.Enabled = False
            ddbOptions.Enabled = True
            BarButtonItemPrintMunitionsbuch.Enabled = True
            BarButtonItemPrintEntry.Enabled = True
            BarButtonItemMunitionsbuchabschluss.Enabled = False
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.SetGUIClosed(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' The four tabs of an entry are always switched together; SetEntryClosed turns the same four
    ''' off.
    ''' </summary>
    Private Sub SetEntryOpen()
        Try
            tabMunitionsdaten.Enabled = True
            tabBuchungsdaten.Enabled = True
            tabZusatzdaten.Enabled = True
            tabProtokoll.Enabled = True
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.SetEntryOpen(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SetEntryClosed()
        Try
            tabMunitionsdaten.Enabled = False
            tabBuchungsdaten.Enabled = False
            tabZusatzdaten.Enabled = False
            tabProtokoll.Enabled = False
        Catch excpt As Exception
            MessageBox.Show("Fehler in frmMunitionsbuch.SetEntryClosed(): " & excpt.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
End Class
