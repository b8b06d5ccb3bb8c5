' Refreshes the catalog-derived weapon detail columns of weapon-book rows from the XWaffeKatalog
' table, and opens print previews of the book, of one entry or of an authority notification. The
' refresh queries the book chosen in lueBuch, or only the LfdNr of _oRow in single-entry mode. It
' rewrites each row's code, name and version columns from matching catalog rows and submits the
' edited table in one update before disconnecting. The print methods read the form state
' _atbWaffenbuch, _oRow and _bNew, warn when that state is not ready, and otherwise hand the whole
' table to a report, filtered by LfdNr where one entry is wanted.
Imports Calrador.Common
Imports Calrador.Common.Functions
Imports Calrador.Common.Functions.cBasics
Imports Calrador.Sage.IxsaTor.Basic20.GlobalModules
Imports Calrador.Sage.IxsaTor.Basic20.clsFunctions
Imports Calrador.Sage.IxsaTor.Basic20.FormControlHelper
Imports Calrador.Sage.IxsaTor.ConnectorNWR

Partial Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Field Declarations"

#End Region

    ''' <summary>
    ''' Escapes a value for use inside a single-quoted SQL literal by doubling each apostrophe, e.g.
    ''' a'b becomes a''b, so the quote no longer closes the literal; Nothing yields an empty string,
    ''' so the concatenations below never meet a null.
    ''' </summary>
    Private Shared Function sSqlText(ByVal sValue As String) As String
        If sValue Is Nothing Then Return String.Empty
        Return sValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True after a completed pass and False when any exception is caught. Mode 1 needs
    ''' _oRow to be set, because its LfdNr is read without a null check; a missing row ends in the
    ''' Catch branch. Every nMode other than 1 behaves like 0 and covers the whole selected book.
    ''' </summary>
    Private Function XWaffe_AktualisierenAusKatalog(ByVal nMode As Integer) As Boolean ' nMode = 0 --> alle Einträge; nMode = 1 --> nur aktuellen Eintrag
        Try
            ' sActualCode is reused for every query text: first the weapon-book query, then each
            ' catalog query in turn.
            Dim sActualBuch As String = String.Empty
            Dim nActualLfdNr As Integer = 0
            Dim sActualCode As String = String.Empty
            Dim atbWaffenbuch As tSQLData_AdapterTableBuilder = Nothing
            Dim dtKatalog As DataTable = Nothing
            Dim sCode As String = String.Empty
            Dim sCodeName As String = String.Empty
            Dim sVersion As String = String.Empty
            Dim sErsatzCode As String = String.Empty
            Dim nRecords As Integer = 0

            ' The book key from the lookup editor limits both modes to one book and is escaped
            ' before it is embedded.
            sActualBuch = sConvertToString(lueBuch.EditValue)
            sActualCode = "SELECT * FROM EVBEVIOWaHaWaffenbuch  WHERE Buch = '" & sSqlText(sActualBuch) & "' "
            If nMode = 1 Then
                ' LfdNr is converted to an Integer, so it is appended without quotes or escaping.
                nActualLfdNr = nConvertToInteger(_oRow.Item("LfdNr"))
                sActualCode &= " AND LfdNr = " & nActualLfdNr & " "
            End If
            ' Sorting by Buch and LfdNr makes rows be processed in entry order within the book.
            sActualCode &= " ORDER BY Buch ASC, LfdNr ASC "
            ' When bSQLConnect returns False nothing is read or written, yet the message below
            ' still reports 0 entries and the function returns True.
            If clsFunctions.bSQLConnect Then
                ' The rows of this builder's table are edited in place below. The edits are
                ' submitted only by UpdateAdapterTableBuilder after the loop, so an exception on
                ' any row skips that call.
                atbWaffenbuch = clsFunctions.SQLData.GetAdapterTableBuilder(sActualCode, "Buch")
                For Each dr As DataRow In atbWaffenbuch.Table.Rows
                    nActualLfdNr = CInt(sConvertToString(dr.Item("LfdNr")))

                    'nWaffenart 1) HERSTELLERBEZEICHNUNG
                    sCode = sConvertToString(dr.Item("NWRHerstellerbezeichnungCode"))
                    ' Each block follows one pattern: read a code column, skip the lookup when it
                    ' is empty, fetch the catalog rows for that catalog type and code, and copy
                    ' code, name and version back into three matching columns. With no matching
                    ' catalog row, the three columns keep their values.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            ' A non-empty replacement code redirects the entry. Example: a row
                            ' holding code A whose catalog row names replacement B is rewritten to
                            ' B, with the name and version stored under B. Only one hop is
                            ' followed; a replacement recorded for B itself is not read.
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                ' Name and version for the replacement code come from two separate
                                ' single-value lookups within the same catalog type.
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'herstellerbezeichnung' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                ' Without a replacement, name and version come straight from the
                                ' catalog row already fetched.
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            ' When several catalog rows match, each pass overwrites these three
                            ' columns, so the last row returned wins; sCode also keeps a
                            ' replacement value for any later pass.
                            dr.Item("NWRHerstellerbezeichnungCode") = sCode
                            dr.Item("NWRHerstellerbezeichnung") = sCodeName
                            dr.Item("NWRHerstellerbezeichnungVersion") = sVersion
                        Next
                    End If

                    'nWaffenart 4) waffenkategorie
                    sCode = sConvertToString(dr.Item("NWRwaffenkategorieCode"))
                    ' Same pattern for the category columns, under their own catalog type key.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'waffenkategorie' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'waffenkategorie' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            dr.Item("NWRwaffenkategorieCode") = sCode
                            dr.Item("NWRwaffenkategorie") = sCodeName
                            dr.Item("NWRwaffenkategorieVersion") = sVersion
                        Next
                    End If

                    'nWaffenart 5) WaffentypAnlag1
                    sCode = sConvertToString(dr.Item("NWRwaffentypAnlage1Code"))
                    ' The catalog type key is a fixed literal that must match xw_ShortName as
                    ' stored; it is written in lower case, unlike the column names.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'waffentypanlage1' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            dr.Item("NWRwaffentypAnlage1Code") = sCode
                            dr.Item("NWRwaffentypAnlage1") = sCodeName
                            dr.Item("NWRwaffentypAnlage1Version") = sVersion
                        Next
                    End If

                    'nWaffenart 14) waffentypfeingliederung
                    sCode = sConvertToString(dr.Item("NWRwaffentypFeingliederungCode"))
                    ' Fine-grained type columns, resolved exactly as above with their own catalog
                    ' type.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'waffentypfeingliederung' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            dr.Item("NWRwaffentypFeingliederungCode") = sCode
                            dr.Item("NWRwaffentypFeingliederung") = sCodeName
                            dr.Item("NWRwaffentypFeingliederungVersion") = sVersion
                        Next
                    End If

                    'nWaffenart 16) waffentechnischeAusfuehrung
                    sCode = sConvertToString(dr.Item("NWRwaffentechnischeAusfuehrungCode"))
                    ' Technical-design columns; an empty code leaves the name and version columns
                    ' as they were.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'waffentechnischeausfuehrung' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            dr.Item("NWRwaffentechnischeAusfuehrungCode") = sCode
                            dr.Item("NWRwaffentechnischeAusfuehrung") = sCodeName
                            dr.Item("NWRwaffentechnischeAusfuehrungVersion") = sVersion
                        Next
                    End If

                    'nWaffenart 19) munitionsbezeichnungKaliber (für Kaliber 1-4)
                    sCode = sConvertToString(dr.Item("NWRKaliber1Code"))
                    ' All four calibre slots share one catalog type, so the same code in two slots
                    ' resolves to the same name and version.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            dr.Item("NWRKaliber1Code") = sCode
                            dr.Item("NWRKaliber1") = sCodeName
                            dr.Item("NWRKaliber1Version") = sVersion
                        Next
                    End If
                    sCode = sConvertToString(dr.Item("NWRKaliber2Code"))
                    ' Second calibre slot, resolved independently of the first.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            dr.Item("NWRKaliber2Code") = sCode
                            dr.Item("NWRKaliber2") = sCodeName
                            dr.Item("NWRKaliber2Version") = sVersion
                        Next
                    End If
                    sCode = sConvertToString(dr.Item("NWRKaliber3Code"))
                    ' Third calibre slot, same lookup and replacement handling.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            dr.Item("NWRKaliber3Code") = sCode
                            dr.Item("NWRKaliber3") = sCodeName
                            dr.Item("NWRKaliber3Version") = sVersion
                        Next
                    End If
                    sCode = sConvertToString(dr.Item("NWRKaliber4Code"))
                    ' Fourth calibre slot; an empty slot is skipped without touching its name or
                    ' version.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'munitionsbezeichnungkaliber' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            dr.Item("NWRKaliber4Code") = sCode
                            dr.Item("NWRKaliber4") = sCodeName
                            dr.Item("NWRKaliber4Version") = sVersion
                        Next
                    End If

                    'nWaffenart 20) wesentlichesWaffenteil
                    sCode = sConvertToString(dr.Item("NWRWesentlichesWaffenteilCode"))
                    ' Last catalog type handled per row; any further detail column is not
                    ' refreshed by this method.
                    If sCode <> String.Empty Then
                        sActualCode = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & sSqlText(sCode) & "' "
                        dtKatalog = clsFunctions.SQLData.GetDataTable(sActualCode, "Katalog")
                        For Each dr_k As DataRow In dtKatalog.Rows
                            sErsatzCode = sConvertToString(dr_k("xw_ErsatzCode"))
                            If sErsatzCode <> String.Empty Then
                                sCode = sErsatzCode
                                sCodeName = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_CodeName", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & sSqlText(sCode) & "' ")
                                sVersion = clsFunctions.SQLData.GetStringFromDB("XWaffekatalog", "xw_Version", "xw_ShortName = 'wesentlicheswaffenteil' AND xw_Code = '" & sSqlText(sCode) & "' ")
                            Else
                                sCodeName = sConvertToString(dr_k("xw_CodeName"))
                                sVersion = sConvertToString(dr_k("xw_Version"))
                            End If
                            dr.Item("NWRWesentlichesWaffenteilCode") = sCode
                            dr.Item("NWRWesentlichesWaffenteil") = sCodeName
                            dr.Item("NWRWesentlichesWaffenteilVersion") = sVersion
                        Next
                    End If

                    ' Counts every row visited, whether or not any column changed, so the message
                    ' reports rows examined rather than rows altered.
                    nRecords += 1
                Next
                ' One call submits all rows edited above, and it runs only once every row has been
                ' processed.
                clsFunctions.SQLData.UpdateAdapterTableBuilder(atbWaffenbuch)
            End If
            MessageBox.Show("Aktualisierung der NWR/XWaffe-Details für " & nRecords.ToString & " Waffenbucheinträge durchgeführt!", "XWaffe Aktualisierung", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return True
        Catch ex As Exception
            ' Any failure, such as a missing _oRow in mode 1, a failed catalog query or a failed
            ' update, is shown with its exception text and yields False.
            MessageBox.Show("Fehler In frmWaffenbuch.XWaffe_AktualisierenAusKatalog() :  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Runs on every exit path, so bSQLDisconnect is called even after an exception or when
            ' bSQLConnect returned False.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Previews the whole loaded book. An empty table gets a warning instead of an empty report. If
    ''' _atbWaffenbuch is not loaded, the row-count access throws and the Catch branch shows the
    ''' error.
    ''' </summary>
    Private Function PrintWaffenbuch() As Boolean
        Try
            If _atbWaffenbuch.Table.Rows.Count > 0 Then
                ' The report receives the full table with no filter, so every entry of the loaded
                ' book is printed.
                Dim oReport As New rptWaffenbuch(_atbWaffenbuch.Table)
                Dim oReportPrintTool As New DevExpress.XtraReports.UI.ReportPrintTool(oReport, False)
                ' ShowPreviewDialog is modal, so the disposals below run only after the user
                ' closes the preview window.
                oReportPrintTool.ShowPreviewDialog()
                oReportPrintTool.Dispose()
                oReport.Dispose()
                oReport = Nothing
            Else
                MessageBox.Show("Dieses Waffenbuch enthält aktuell keine Einträge und kann daher nicht gedruckt werden!", "Keine Einträge vorhanden", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler In frmWaffenbuch.PrintWaffenbuch() :  " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Previews one entry: the report gets the full table, and SetReportFilter narrows it to the
    ''' LfdNr of _oRow. The unsaved-new check comes first, so a new record is rejected even when
    ''' _oRow is set.
    ''' </summary>
    Private Function PrintEntry() As Boolean
        Try
            If _bNew Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie den Waffenbucheintrag drucken können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf _oRow Is Nothing Then
                MessageBox.Show("Sie müssen erst einen Eintrag aus dem Waffenbuch laden bevor Sie den Waffenbucheintrag drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Dim oReport As New rptWaffenbuch(_atbWaffenbuch.Table)
                ' LfdNr is passed as text; the filter picks the entry currently loaded in the form
                ' from the table the report was built on.
                oReport.SetReportFilter(sConvertToString(_oRow.Item("LfdNr")))
                Dim oReportPrintTool As New DevExpress.XtraReports.UI.ReportPrintTool(oReport, False)
                oReportPrintTool.ShowPreviewDialog()
                ' The print tool and the report are disposed in this order after the modal preview
                ' returns.
                oReportPrintTool.Dispose()
                oReport.Dispose()
                oReport = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.PrintEntry(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Previews the authority notification for the loaded entry. It uses the same two guards as
    ''' PrintEntry, plus a required reporting-authority field.
    ''' </summary>
    Private Function PrintBehoerdenmeldung() As Boolean
        Try
            If _bNew Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie eine Behördenmeldung drucken können!", "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf _oRow Is Nothing Then
                MessageBox.Show("Sie müssen erst einen Eintrag aus dem Waffenbuch laden bevor Sie eine Behördenmeldung drucken können!", "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf txtMeldebehoerde.Text = String.Empty Then
                MessageBox.Show("Sie müssen im Register 'Zusatzdaten' die vollständige Adresse der Meldebehörde angeben und anschließend den Datensatz speichern bevor Sie die Behördenmeldung drucken können!", "Fehlende Meldeadresse!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' Selecting the tab first brings the field's page to the front before Focus is
                ' called on it.
                TabbedGroupWaffenbuch.SelectedTabPage = tabZusatzdaten
                txtMeldebehoerde.Focus()
            Else
                ' rptBehoerdenmeldung is built from the same table and narrowed the same way as
                ' the single-entry print.
                Dim oReport As New rptBehoerdenmeldung(_atbWaffenbuch.Table)
                oReport.SetReportFilter(sConvertToString(_oRow.Item("LfdNr")))
                Dim oReportPrintTool As New DevExpress.XtraReports.UI.ReportPrintTool(oReport, False)
                oReportPrintTool.ShowPreviewDialog()
                oReportPrintTool.Dispose()
                oReport.Dispose()
                oReport = Nothing
            End If
        Catch ex As Exception
            ' Exceptions are only reported; the function sets no return value, so callers receive
            ' the Boolean default.
            MessageBox.Show("Fehler in frmWaffenbuch.PrintBehoerdenmeldung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
End Class
