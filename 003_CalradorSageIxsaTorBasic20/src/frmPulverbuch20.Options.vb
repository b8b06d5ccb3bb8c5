' Helpers and toolbar handlers for the powder-book form. They save the buyer address and an
' optional permit from the outgoing-data fields, launch the interface import and reload the list,
' and remember the last opened book in settings slot 52 so it can be selected again. They also
' print the whole book, a single entry, a sales receipt or the grid, save and restore the grid
' layout as XML, and switch controls on or off for open or closed books and entries. The form
' state they share is lueBuch, _dtbPulverbuecher, _atbPulverbuch.Table, _oRow and _bNew. Each
' method catches its own exceptions and shows them in a message box instead of rethrowing.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Imports Calrador.Common
Imports Calrador.Common.Functions
Imports Calrador.Common.Grundlagen
Imports DevExpress.XtraBars
Imports System.IO
Imports DevExpress.XtraGrid.Columns
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI

Partial Class frmPulverbuch20
    Inherits DevExpress.XtraEditors.XtraForm

    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function AusgangsadresseSpeichern() As Boolean
        ' Builds an address from the buyer fields and, if a permit was typed, a permit object too.
        ' It then looks up the address by company, first and last name. A result of -1 skips all
        ' saving, 0 inserts a new address, and a positive ID updates that address. The permit is
        ' saved only after the address was saved successfully.
        Try
            Dim oAdrNeu As clsAdresse = New clsAdresse
            Dim oEWBNeu As clsBerechtigung = Nothing
            Dim bNeuAdresse As Boolean = False
            Dim bNeuEWB As Boolean = False
            Dim iAdrID As Integer = 0
            Dim iEWBLfdNr As Integer = 0

            'Properties
            oAdrNeu.Anrede = cboErwerber_Anrede.Text
            oAdrNeu.Firmenname = txtErwerber_Firma.Text
            oAdrNeu.Vorname = txtErwerber_Vorname.Text
            oAdrNeu.Nachname = txtErwerber_Nachname.Text
            oAdrNeu.Geburtsort = txtErwerber_Geburtsort.Text
            ' An empty date editor leaves Geburtsdatum at the default value of clsAdresse instead
            ' of writing Nothing into it.
            If Not dteErwerber_Geburtsdatum.EditValue Is Nothing Then oAdrNeu.Geburtsdatum = dteErwerber_Geburtsdatum.EditValue
            oAdrNeu.Strasse = txtErwerber_Strasse.Text
            oAdrNeu.PLZ = txtErwerber_PLZ.Text
            oAdrNeu.Ort = txtErwerber_Ort.Text
            oAdrNeu.Land = txtErwerber_Land.Text

            'Es wurde eine Berechtigung eingegeben -> es muss ein Berechtigungsdatensatz erstellt werden
            If sConvertToString(txtErwerber_EWB.EditValue) <> String.Empty Then
                ' The permit object exists only when the permit field has text. Otherwise oEWBNeu
                ' stays Nothing and the later branch saves the address alone.
                oEWBNeu = New clsBerechtigung
                'Properties
                oEWBNeu.EWB = txtErwerber_EWB.Text
                oEWBNeu.EWBNummer = txtErwerber_EWB_Nummer.Text
                oEWBNeu.Ausstellungsbehoerde = txtErwerber_EWB_Ausstellungsbehoerde.Text
                ' Each of the three permit dates is copied only when its editor holds a value, so
                ' blank dates keep the default of clsBerechtigung.
                If Not dteErwerber_EWB_Ausstellungsdatum.EditValue Is Nothing Then oEWBNeu.Ausstellungsdatum = dteErwerber_EWB_Ausstellungsdatum.EditValue
                If Not dteErwerber_EWB_GueltigVon.EditValue Is Nothing Then oEWBNeu.GueltigVon = dteErwerber_EWB_GueltigVon.EditValue
                If Not dteErwerber_EWB_GueltigBis.EditValue Is Nothing Then oEWBNeu.GueltigBis = dteErwerber_EWB_GueltigBis.EditValue
            End If

            'Zuerst sehen ob die Adresse bereits vorhanden ist oder ob sie neu ist!
            iAdrID = clsAdresspeicherung.GetAdressId(oAdrNeu.Firmenname, oAdrNeu.Vorname, oAdrNeu.Nachname)

            'Adresse vorhanden? Nur wenn iAdrID > - 1 ist ist die Prüfung SQL seitig sauber gelaufen. Dann hat man das Ergebnis!
            If iAdrID > -1 Then
                'Wenn 0 -> nicht vorhanden
                If iAdrID = 0 Then bNeuAdresse = True

                ' For a new address this sets Id to 0 and bNeuAdresse is True, so SaveAdresse
                ' inserts. A positive ID, e.g. 17, is updated with bNeuAdresse False.
                oAdrNeu.Id = iAdrID
                'Save!
                If clsAdresspeicherung.SaveAdresse(oAdrNeu, bNeuAdresse) = True Then
                    'Muss eine Berechtigung angelegt werden?
                    If Not oEWBNeu Is Nothing Then
                        ' The second lookup uses the same three name fields as the first. It finds
                        ' the new record only if SaveAdresse stored exactly those values.
                        If oAdrNeu.Id = 0 Then
                            'Zu diesem Zeitpunkt ist die Adress Id in der oAdrNeu.Id nicht bekannt.
                            oAdrNeu.Id = clsAdresspeicherung.GetAdressId(oAdrNeu.Firmenname, oAdrNeu.Vorname, oAdrNeu.Nachname)
                        End If

                        ' The permit is matched by its number within this address. -1 silently
                        ' skips the permit save, 0 marks it new and fetches a fresh running
                        ' number, and any positive value, e.g. 3, updates permit 3 of this
                        ' address.
                        iEWBLfdNr = clsAdresspeicherung.GetLfdNrBerechtigung(oEWBNeu.EWBNummer, oAdrNeu.Id)
                        'iEWBLfdNr nur dann verwenden wenn größer - 1
                        If iEWBLfdNr > -1 Then
                            'Wenn 0, EWBLfdNr auch ernneut laden als Neue lfdnr zurückgibt und als Neues Objekt behandeln
                            If iEWBLfdNr = 0 Then
                                'noch nicht vorhanden
                                bNeuEWB = True
                                'Neue LfdNr anfragen
                                iEWBLfdNr = clsAdresspeicherung.GetNeuLfdNrBerechtigung(oAdrNeu.Id)
                            End If
                            'Lfdnr set
                            oEWBNeu.LfdNr = iEWBLfdNr
                            ' A success message appears only when SaveBerechtigung returns True. A
                            ' failed permit save shows nothing and the function still returns
                            ' True.
                            If clsAdresspeicherung.SaveBerechtigung(oEWBNeu, oAdrNeu.Id, bNeuEWB) = True Then
                                MessageBox.Show("Adresse und Berechtigung wurden gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    Else
                        ' This branch is reached only when no permit field was filled and the
                        ' address save succeeded.
                        MessageBox.Show("Die Adresse wurde gespeichert", "Adresse Speichern", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If
            End If

            ' True means only that no exception occurred. It is also returned when the ID lookup
            ' gave -1 or a save returned False.
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.AusgangsadresseSpeichern(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' False is returned only after an exception, once its message has been shown.
            Return False
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function Schnittstellenimport() As Boolean
        Try
            ' The import arguments carry the currently selected book and the fixed book type
            ' "Pulverbuch" for the import dialog.
            Dim oArg As New clsSchnittstellenargumente
            oArg.Buch = sConvertToString(lueBuch.EditValue)
            oArg.Buchart = "Pulverbuch"

            Dim frmAdImp As New frmSchnittstellenimport(oArg)
            ' The dialog is modal, so the form is disposed and the list reloaded only after the
            ' user closes it. The reload runs whatever the import did.
            frmAdImp.ShowDialog()
            frmAdImp.Dispose()

            'Liste erneut befüllen
            LoadPulverbuch()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Schnittstellenimport(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function SaveOpenPuBu() As Boolean
        ' Stores the current book key in settings slot 52, which GetOpenPuBu reads back to
        ' preselect the same book.
        Try
            'Letztes Pulverbuch speichern ItemIndex_Pulverbuch, Select_List
            clsEVBEVIOGrundlagen.SetGrundlagen(52, sConvertToString(lueBuch.EditValue), "Item Index Letztes Pulverbuch", "")

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SaveOpenWaBu(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function GetOpenPuBu() As Integer
        Try
            ' An unset slot converts to an empty string, and the method then returns index 0, the
            ' first book.
            Dim sBuch As String = sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(52))
            Dim iIndex As Integer = 0

            If sBuch <> String.Empty Then
                ' Single quotes are doubled to escape them in the DataTable.Select filter: a
                ' stored key O'Neil becomes Buch = 'O''Neil'.
                Dim oRows() As DataRow = _dtbPulverbuecher.Select("Buch = '" & sBuch.Replace("'", "''") & "'")
                If oRows.Count > 0 Then
                    ' If several rows match, the first one's position in the Rows collection wins.
                    ' With no match, iIndex stays 0.
                    iIndex = _dtbPulverbuecher.Rows.IndexOf(oRows(0))
                End If
            End If

            Return iIndex
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.SaveOpenWaBu(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' On an error the caller also gets 0 and falls back to the first book.
            Return 0
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function PrintPulverbuch() As Boolean
        Try
            ' An empty book is refused with a warning instead of opening an empty preview.
            If _atbPulverbuch.Table.Rows.Count > 0 Then
                ' The report gets the full entry table with no filter, so every entry of the
                ' loaded book is printed.
                Dim rptBuch As rptPulverbuch20 = New rptPulverbuch20(_atbPulverbuch.Table)
                Dim tool = New ReportPrintTool(rptBuch, False)
                ' The preview is modal, so the tool and the report are disposed only after the
                ' user closes it.
                tool.ShowPreviewDialog()
                tool.Dispose()
                rptBuch.Dispose()
                rptBuch = Nothing
            Else
                MessageBox.Show("Dieses Pulverbuch enthält aktuell keine Einträge und kann daher nicht gedruckt werden!", "Keine Einträge vorhanden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.PrintPulverbuch(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function PrintEntry() As Boolean
        Try
            ' An unsaved new record is checked before the loaded row, because _oRow may still
            ' point at a previous entry while _bNew is set.
            If _bNew = True Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie den Pulverbucheintrag drucken können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf _oRow Is Nothing Then
                MessageBox.Show("Sie müssen erst einen Eintrag aus dem Pulverbuch laden bevor Sie den Pulverbucheintrag drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim rptBuch As rptPulverbuch20 = New rptPulverbuch20(_atbPulverbuch.Table)
                ' Limits the report to the current row by its LfdNr converted to a string. The
                ' table itself still holds all rows.
                rptBuch.SetReportFilter(sConvertToString(_oRow.Item("LfdNr")))
                Dim tool = New ReportPrintTool(rptBuch, False)
                tool.ShowPreviewDialog()
                tool.Dispose()
                rptBuch.Dispose()
                rptBuch = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.PrintEntry(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function PrintGrid() As Boolean
        Try
            ' Takes the first link of the printing system and casts it. If that link is not a
            ' PrintableComponentLink, the cast throws and the catch below shows the error.
            Dim printLink As PrintableComponentLink = CType(Me.psPrinting.Links(0), PrintableComponentLink)
            ' A4 landscape with all four margins set to 15.
            printLink.PaperKind = PaperKind.A4
            printLink.Landscape = True
            printLink.Margins.Top = 15
            printLink.Margins.Left = 15
            printLink.Margins.Right = 15
            printLink.Margins.Bottom = 15
            ' Turns off the printing system's warning about margins that lie outside the printable
            ' area.
            printLink.PrintingSystem.ShowMarginsWarning = False
            ' CreateDocument builds the pages from the grid's current state before the preview
            ' opens, so the settings above take effect.
            printLink.CreateDocument()
            printLink.ShowPreviewDialog()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.PrintGrid(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function LoadGridLayout() As Boolean
        Try
            ' The layout file lives next to the executable. Restoring only when it exists leaves
            ' the grid's designed layout in place on first use.
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE) = True Then
                Me.GridView.RestoreLayoutFromXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.LoadGridLayout(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function SaveGridLayout() As Boolean
        Try
            ' Writes the current grid layout to the same path LoadGridLayout reads, replacing any
            ' earlier file.
            Me.GridView.SaveLayoutToXml(My.Application.Info.DirectoryPath & "\" & GRIDLAYOUT_XMLFILE)
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.SaveGridLayout(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Function PrintPulververkauf() As Boolean
        Try
            ' Same order of checks as PrintEntry: an unsaved new record first, then a missing
            ' loaded row.
            If _bNew = True Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie den Beleg drucken können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf _oRow Is Nothing Then
                MessageBox.Show("Sie müssen erst einen Eintrag aus dem Pulverbuch laden bevor Sie den Pulverbucheintrag drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Uses the sales-receipt report instead of rptPulverbuch20, filtered by LfdNr in
                ' the same way.
                Dim rptBuch As rptPulververkauf = New rptPulververkauf(_atbPulverbuch.Table)
                rptBuch.SetReportFilter(sConvertToString(_oRow.Item("LfdNr")))
                Dim tool = New ReportPrintTool(rptBuch, False)
                tool.ShowPreviewDialog()
                tool.Dispose()
                rptBuch.Dispose()
                rptBuch = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.PrintPulververkauf(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub SetGUIOpen()
        Try
            ' Open book: creating, saving, options, both print items and the closing item are all
            ' enabled.
            cmdNew.Enabled = True
            cmdSave.Enabled = True
            ddbOptions.Enabled = True
            BarButtonItemPrintPulverbuch.Enabled = True
            BarButtonItemPrintEntry.Enabled = True
            BarButtonItemPulverbuchabschluss.Enabled = True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.SetGUIOpen(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub SetGUIClosed()
        Try
            ' Closed book: new, save and closing are disabled, while options and both print items
            ' stay enabled, so a closed book can still be printed.
            cmdNew.Enabled = False
            cmdSave.Enabled = False
            ddbOptions.Enabled = True
            BarButtonItemPrintPulverbuch.Enabled = True
            BarButtonItemPrintEntry.Enabled = True
            BarButtonItemPulverbuchabschluss.Enabled = False

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.SetGUIClosed(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub SetEntryOpen()
        Try
            ' Enables all five data tabs so the loaded entry can be edited.
            tabPulverdaten.Enabled = True
            tabEingangsdaten.Enabled = True
            tabAusgangsdaten.Enabled = True
            tabZusatzdaten.Enabled = True
            tabProtokoll.Enabled = True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.SetEntryOpen(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub SetEntryClosed()
        Try
            ' Disables the same five tabs, which blocks editing until an entry is opened.
            tabPulverdaten.Enabled = False
            tabEingangsdaten.Enabled = False
            tabAusgangsdaten.Enabled = False
            tabZusatzdaten.Enabled = False
            tabProtokoll.Enabled = False

        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.SetEntryClosed(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub BarButtonItemPrintPulverbuch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrintPulverbuch.ItemClick
        ' The handlers below only delegate. Each called method has its own try/catch, so this
        ' outer catch shows only errors raised outside those blocks.
        Try
            PrintPulverbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.BarButtonItemPrintPulverbuch_ItemClick(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub BarButtonItemPrintEntry_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrintEntry.ItemClick
        Try
            PrintEntry()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.BarButtonItemPrintEntry_ItemClick(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub BarButtonItemPrintGrid_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrintGrid.ItemClick
        Try
            PrintGrid()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.BarButtonItemPrintGrid_ItemClick(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub BarButtonItemDatensatzKopieren_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDatensatzKopieren.ItemClick
        Try
            ' Delegates copying the current entry to DatensatzKopieren, which may still raise
            ' errors of its own that this catch reports.
            DatensatzKopieren()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.BarButtonItemDatensatzKopieren_ItemClick(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub BarButtonItemStatistik_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStatistik.ItemClick
        Try
            ' Delegates to StatistikAnzeigen. This catch shows any error it lets through.
            StatistikAnzeigen()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.BarButtonItemStatistik_ItemClick(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub BarButtonItemPrintPulververkauf_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrintPulververkauf.ItemClick
        Try
            ' Prints the sales receipt for the loaded entry, with the unsaved-record and no-row
            ' checks of PrintPulververkauf.
            PrintPulververkauf()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.BarButtonItemPrintPulververkauf_ItemClick(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub BarButtonItemPulverbuchabschluss_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPulverbuchabschluss.ItemClick
        Try
            ' Delegates the closing of the book to Pulverbuchabschluss. SetGUIClosed disables this
            ' menu item, so the handler runs only while the book is open.
            Pulverbuchabschluss()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.BarButtonItemPulverbuchabschluss_ItemClick(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Private Sub BarButtonItemExcelImport_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExcelImport.ItemClick
        Try
            ' The Excel import item calls the general interface import, which opens
            ' frmSchnittstellenimport for the selected book and then reloads the list.
            Schnittstellenimport()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch20.BarButtonItemExcelImport_ItemClick(): " + ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class
