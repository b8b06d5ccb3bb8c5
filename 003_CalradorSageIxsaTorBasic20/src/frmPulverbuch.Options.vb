' Adds the option actions of the powder book form: closing a book, taking over an address,
' printing the whole book or one entry, and switching controls between open and closed states.
' Printing hands the form's loaded table to the rptPulverbuch report and shows it in a modal
' preview. Closing a book first asks for confirmation in a separate dialog and then marks the book
' as closed in the database through the shared command in clsFunctions.SQLData. Each action
' catches its own errors and shows them in a message box.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports Calrador.Common.Functions.cBasics

Partial Class frmPulverbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Variables"
#End Region


#Region "Private Methods"
    ''' <summary>
    ''' The book name is read from lueBuch before the confirmation dialog opens, so the same name is
    ''' shown to the user and used in the UPDATE.
    ''' </summary>
    Private Function Pulverbuchabschluss() As Boolean
        Try
            Dim sBuchName As String = sConvertToString(lueBuch.EditValue)
            Dim oAbschluss As New frmPulverbuchabschluss
            oAbschluss.Pulverbuchabschluss(sBuchName)
            ' The outcome is read from the dialog's DialogResult after the call returns, so
            ' anything other than OK leaves the database untouched.
            If oAbschluss.DialogResult = System.Windows.Forms.DialogResult.OK Then
                If clsFunctions.bSQLConnect() Then
                    ' Only the row whose Buchart is 'Pulverbuch 1.0' and whose Buch matches the
                    ' selected name is flagged, and the name goes in as the @Buch parameter rather
                    ' than being pasted into the SQL text.
                    Dim sSQL As String = "UPDATE EVBEVIOWaHaBuecher SET Abgeschlossen = 1 " & _
                                      "WHERE Buchart = 'Pulverbuch 1.0' AND Buch = @Buch"
                    clsFunctions.SQLData.Command.CommandText = sSQL
                    ' The command object is shared, so its parameters are cleared before this
                    ' statement is built and again after it runs, keeping other callers free of
                    ' leftover values.
                    clsFunctions.SQLData.Command.Parameters.Clear()
                    Dim oParam = clsFunctions.SQLData.Command.CreateParameter()
                    oParam.ParameterName = "@Buch"
                    oParam.Value = sBuchName
                    clsFunctions.SQLData.Command.Parameters.Add(oParam)
                    Dim nAffectedRows As Integer = clsFunctions.SQLData.Command.ExecuteNonQuery()
                    clsFunctions.SQLData.Command.Parameters.Clear()
                    ' When no row matched, nothing is reported and the form stays open, so the
                    ' user sees no confirmation.
                    If nAffectedRows > 0 Then
                        MessageBox.Show("Pulverbuch '" & sBuchName & " wurde erfolgreich abgeschlossen!", _
                                        "Buchabschluss erfolgreich durchgeführt!", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.Close()
                    End If
                Else
                    Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.Pulverbuchabschluss(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including when the dialog was cancelled and no connection was
            ' opened.
            Call clsFunctions.bSQLDisconnect()
        End Try
    End Function

    Private Function Adresse() As Boolean
        Try
            ' The selection dialog returns the chosen address, and its DialogResult tells whether
            ' the user confirmed it.
            Dim oAuswahl As New frmAdressauswahl
            'Adresse laden
            Dim oAdresse As clsAdresse = oAuswahl.Adressauswahl
            ' Form fields are overwritten only on OK with a non-null address, so cancelling keeps
            ' what was already typed in.
            If oAuswahl.DialogResult = System.Windows.Forms.DialogResult.OK AndAlso oAdresse IsNot Nothing Then
                Me.cboAnrede.Text = oAdresse.Anrede
                Me.txtVorname.Text = oAdresse.Vorname
                Me.txtNachname.Text = oAdresse.Nachname
                Me.txtStrasse.Text = oAdresse.Strasse
                Me.txtPLZ.Text = oAdresse.PLZ
                Me.txtOrt.Text = oAdresse.Ort
                Me.txtLand.Text = oAdresse.Land
                ' Date.MinValue and Date.MaxValue both count as no birth date, so the date editor
                ' is cleared instead of showing one of these extreme dates.
                If oAdresse.Geburtsdatum <> Date.MinValue AndAlso oAdresse.Geburtsdatum <> Date.MaxValue Then
                    Me.dteGeburtsdatum.EditValue = oAdresse.Geburtsdatum
                Else
                    Me.dteGeburtsdatum.EditValue = Nothing
                End If
                Me.txtGeburtsort.Text = oAdresse.Geburtsort
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.Adresse(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Private Function PrintPulverbuch() As Boolean
        Try
            ' An empty table is refused with a notice instead of opening an empty report.
            If _atbPulverbuch.Table.Rows.Count > 0 Then
                ' The whole table is passed, so the report lists every entry that is currently
                ' loaded in the form.
                Dim rpt As New rptPulverbuch(_atbPulverbuch.Table)
                Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(rpt, False)
                ' ShowPreviewDialog is modal, so the tool and the report are disposed only after
                ' the user closes the preview.
                printTool.ShowPreviewDialog()
                printTool.Dispose()
                rpt.Dispose()
                rpt = Nothing
            Else
                MessageBox.Show("Dieses Pulverbuch enthält aktuell keine Einträge und kann daher nicht gedruckt werden!", _
                    "Keine Einträge vorhanden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.PrintPulverbuch(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Private Function PrintEntry() As Boolean
        Try
            ' An unsaved new entry is checked before the loaded-row check, so a new record always
            ' gets the save notice even when _oRow is set.
            If _bNew Then
                MessageBox.Show("Sie müssen den neuen Datensatz erst speichern bevor Sie den Pulverbucheintrag drucken können!", _
                    "Nicht gespeicherter Datensatz!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ElseIf _oRow Is Nothing Then
                MessageBox.Show("Sie müssen erst einen Eintrag aus dem Pulverbuch laden bevor Sie den Pulverbucheintrag drucken können!", _
                    "Kein Datensatz geladen!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim rpt As New rptPulverbuch(_atbPulverbuch.Table)
                ' The report is built from the full table and then narrowed to the current row by
                ' its LfdNr value, converted to a string for the filter.
                rpt.SetReportFilter(sConvertToString(_oRow.Item("LfdNr")))
                Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(rpt, False)
                printTool.ShowPreviewDialog()
                printTool.Dispose()
                rpt.Dispose()
                rpt = Nothing
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.PrintEntry(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Used for a book that is still open: creating, saving and closing entries are all allowed.
    ''' </summary>
    Private Sub SetGUIOpen()
        Try
            cmdNew.Enabled = True
            cmdSave.Enabled = True
            ddbOptions.Enabled = True
            BarButtonItemPrintPulverbuch.Enabled = True
            BarButtonItemPrintEntry.Enabled = True
            BarButtonItemPulverbuchabschluss.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.SetGUIOpen(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' For a closed book, New, Save and closing the book again are disabled, while the options menu
    ''' and both print items stay enabled so a closed book can still be printed.
    ''' </summary>
    Private Sub SetGUIClosed()
        Try
            cmdNew.Enabled = False
            cmdSave.Enabled = False
            ddbOptions.Enabled = True
            BarButtonItemPrintPulverbuch.Enabled = True
            BarButtonItemPrintEntry.Enabled = True
            BarButtonItemPulverbuchabschluss.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.SetGUIClosed(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the four detail tabs, so a loaded or new entry can be edited.
    ''' </summary>
    Private Sub SetEntryOpen()
        Try
            tabPulverdaten.Enabled = True
            tabBuchungsdaten.Enabled = True
            tabZusatzdaten.Enabled = True
            tabProtokoll.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.SetEntryOpen(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Disables the same four tabs as SetEntryOpen, so no entry can be edited while none is active.
    ''' </summary>
    Private Sub SetEntryClosed()
        Try
            tabPulverdaten.Enabled = False
            tabBuchungsdaten.Enabled = False
            tabZusatzdaten.Enabled = False
            tabProtokoll.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.SetEntryClosed(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region


#Region "Event Methods"
    ''' <summary>
    ''' Passes the click straight to PrintPulverbuch and adds its own catch around the call.
    ''' </summary>
    Private Sub BarButtonItemPrintPulverbuch_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrintPulverbuch.ItemClick
        Try
            Call PrintPulverbuch()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.BarButtonItemPrintPulverbuch_ItemClick(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the click straight to PrintEntry, which checks whether an entry can be printed.
    ''' </summary>
    Private Sub BarButtonItemPrintEntry_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrintEntry.ItemClick
        Try
            Call PrintEntry()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.BarButtonItemPrintEntry_ItemClick(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the click to Pulverbuchabschluss; the confirmation dialog and the database update
    ''' both happen inside that call.
    ''' </summary>
    Private Sub BarButtonItemPulverbuchabschluss_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPulverbuchabschluss.ItemClick
        Try
            Call Pulverbuchabschluss()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmPulverbuch.BarButtonItemPrintEntry_ItemClick(): " & ex.Message, _
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
