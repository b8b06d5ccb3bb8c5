' Connects the buttons and text boxes of the frmWaffenteilebuch form to its worker routines, and
' loads the form's two data sources from the database. GetDataWaffenteilebuecher fills the book
' lookup lueBuch from EVBEVIOWaHaBuecher. LoadWTBuch then reads the entries of the book selected
' in that lookup into GridControlWTBuch, so the lookup needs a value before the grid is loaded.
' Both loaders open a connection, replace the form-level table they hold, and close the connection
' in Finally. Every event handler wraps its one call in Try/Catch and shows any exception in an
' error box, and most report buttons pass a fixed report-type text to NWRErstelleMeldung.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Calrador.Common.Classes
Imports Calrador.Common.Forms
Imports Calrador.Common.Functions
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraReports.UI

Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methods - LookUpEdits"

    ''' <summary>
    ''' Opens the report centre through NWRMeldeCenter. An exception raised there is caught and
    ''' shown here, so it never reaches the WinForms event loop.
    ''' </summary>
    Private Sub cmdNWRMeldeCenter_Click(sender As Object, e As EventArgs) Handles cmdNWRMeldeCenter.Click
        Try
            NWRMeldeCenter()

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdNWRMeldeCenter_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Methods - GetData"

    ''' <summary>
    ''' Loads the book rows whose Buchart is 'Waffenteilebuch' into _dtbWaffenteilebuecher and binds
    ''' them to lueBuch, which shows Bezeichnung and stores Buch as its edit value. The result is
    ''' set to Nothing, which for a Boolean means False, and it is never changed, so callers always
    ''' get False. Failures are reported only through a message box.
    ''' </summary>
    Private Function GetDataWaffenteilebuecher() As Boolean
        GetDataWaffenteilebuecher = Nothing
        Try
            Dim strSQLCode As String = String.Empty
            ' Without a connection no table is touched. The Else branch throws, the Catch shows
            ' the message, and Finally still calls bSQLDisconnect.
            If clsFunctions.bSQLConnect() Then
                If _dtbWaffenteilebuecher IsNot Nothing Then
                    ' The old table is emptied before the new query runs. lueBuch still refers to
                    ' that same object until it is rebound after a successful read, so if the read
                    ' fails the lookup is left with an empty list.
                    _dtbWaffenteilebuecher.Clear()
                    _dtbWaffenteilebuecher = Nothing
                End If

                ' Sorting by Eroeffnungsdatum descending puts the most recently opened book first.
                ' Books with the same opening date come back in no defined order.
                strSQLCode = "SELECT Bezeichnung, Buch, Eroeffnungsdatum, Abgeschlossen FROM EVBEVIOWaHaBuecher WHERE Buchart = 'Waffenteilebuch' ORDER BY Eroeffnungsdatum DESC "
                _dtbWaffenteilebuecher = clsFunctions.SQLData.GetDataTable(strSQLCode, "EVBEVIOWaHaBuecher")

                If _dtbWaffenteilebuecher IsNot Nothing Then
                    lueBuch.Properties.DataSource = _dtbWaffenteilebuecher
                    lueBuch.Properties.DisplayMember = "Bezeichnung"
                    lueBuch.Properties.ValueMember = "Buch"

                    ' An empty result hides the layout item lciInfo. Nothing in this method makes
                    ' it visible again when a later load returns rows.
                    If _dtbWaffenteilebuecher.Rows.Count = 0 Then
                        lciInfo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If
                Else
                    ' A Nothing table counts as a read failure. The SQL text is added to the
                    ' message so the error box shows the statement that failed.
                    Throw New SQLGetDataTableException(
                        "Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaBuecher'!" & vbNewLine & vbNewLine & strSQLCode)
                End If

            Else
                Throw New SQLConnectionFailedException(
                    "Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.GetDataWaffenteilebuecher(): " & ex.Message, "Fehler",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including a failed connect and a thrown exception, so each load
            ' ends with a disconnect.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Reads all columns of EVBEVIOWaHaWTBuch for the book whose key is the current
    ''' lueBuch.EditValue, ordered by Id, and binds the builder's Table to GridControlWTBuch. Like
    ''' GetDataWaffenteilebuecher, its Boolean result stays False on every path. Because the filter
    ''' comes from the lookup, call this after lueBuch has a selection.
    ''' </summary>
    Private Function LoadWTBuch() As Boolean
        LoadWTBuch = Nothing
        Try
            Dim strSQLCode As String = String.Empty
            If clsFunctions.bSQLConnect() Then
                If _atbWTBuch IsNot Nothing Then
                    ' Only the rows of the previous table are removed. The grid keeps that emptied
                    ' table as its DataSource until the new one is bound, so a failed reload
                    ' leaves the grid empty rather than stale.
                    _atbWTBuch.Table.Clear()
                    _atbWTBuch = Nothing
                End If

                ' Single quotes in the book key are doubled so they stay inside the SQL string
                ' literal. For example, a key A'1 is sent as WTBuch = 'A''1'. Ordering by Id keeps
                ' the entries in the order their rows were numbered.
                strSQLCode = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WTBuch = '" & Replace(Calrador.Common.Functions.cBasics.sConvertToString(lueBuch.EditValue), "'", "''") & "' ORDER BY Id"
                _atbWTBuch = clsFunctions.SQLData.GetAdapterTableBuilder(strSQLCode, "EVBEVIOWaHaWTBuch")

                ' The grid is bound to the adapter table builder's Table, so edits made in the
                ' grid change that table. The builder object itself stays in _atbWTBuch.
                If _atbWTBuch IsNot Nothing Then
                    GridControlWTBuch.DataSource = _atbWTBuch.Table
                Else
                    ' Raised when GetAdapterTableBuilder returns Nothing. The Catch below shows
                    ' the message with the SQL text that was used.
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWTBuch'!" & vbNewLine & vbNewLine & strSQLCode)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.LoadWTBuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Closes the connection on success, on a failed connect and after an exception alike.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function


#End Region

#Region "Events - TextEdits"

    ''' <summary>
    ''' Checks the part ID when the box loses focus. If StartIdPruefung returns False, focus goes
    ''' back to the box, so the user stays in the field until the text passes the check. If the
    ''' check throws, the error is only shown and focus is not put back.
    ''' </summary>
    Private Sub txtNWRWaffenteilID_Leave(sender As Object, e As EventArgs) Handles txtNWRWaffenteilID.Leave
        Try
            If Not StartIdPruefung(txtNWRWaffenteilID.Text) Then
                txtNWRWaffenteilID.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRWaffeId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same leave check as the part ID, applied to the Ueberlasser person ID.
    ''' </summary>
    Private Sub txtUeberlasser_NWRPersonID_Leave(sender As Object, e As EventArgs) Handles txtUeberlasser_NWRPersonID.Leave
        Try
            If Not StartIdPruefung(txtUeberlasser_NWRPersonID.Text) Then
                txtUeberlasser_NWRPersonID.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRWaffeId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same leave check, applied to the Ueberlasser permit ID.
    ''' </summary>
    Private Sub txtUeberlasser_NWRErlaubnisID_Leave(sender As Object, e As EventArgs) Handles txtUeberlasser_NWRErlaubnisID.Leave
        Try
            If Not StartIdPruefung(txtUeberlasser_NWRErlaubnisID.Text) Then
                txtUeberlasser_NWRErlaubnisID.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRWaffeId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same leave check, applied to the Erwerber person ID.
    ''' </summary>
    Private Sub txtErwerber_NWRPersonID_Leave(sender As Object, e As EventArgs) Handles txtErwerber_NWRPersonID.Leave
        Try
            If Not StartIdPruefung(txtErwerber_NWRPersonID.Text) Then
                txtErwerber_NWRPersonID.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRWaffeId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same leave check, applied to the Erwerber permit ID.
    ''' </summary>
    Private Sub txtErwerber_NWRErlaubnisID_Leave(sender As Object, e As EventArgs) Handles txtErwerber_NWRErlaubnisID.Leave
        Try
            If Not StartIdPruefung(txtErwerber_NWRErlaubnisID.Text) Then
                txtErwerber_NWRErlaubnisID.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRWaffeId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Events - Bottom-Buttons"

    ''' <summary>
    ''' Starts a new entry in three steps: move grid focus off the data rows, reset the form with
    ''' InitForm, then call NWRFunktionenEntsperren. The order matters, because the reset must come
    ''' after the focus change.
    ''' </summary>
    Private Sub cmdNeu_Click(sender As Object, e As EventArgs) Handles cmdNeu.Click
        Try
            ' Moving focus to the auto-filter row means no existing entry stays focused. Any
            ' handler that reacts to the focused row therefore runs before InitForm clears the
            ' fields, not after it.
            GridViewWTBuch.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
            InitForm()
            NWRFunktionenEntsperren()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.cmdNeu_Click(): " &
                ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saving is done entirely in SaveEntry. This handler only turns an exception from it into an
    ''' error box.
    ''' </summary>
    Private Sub cmdSpeichern_Click(sender As Object, e As EventArgs) Handles cmdSpeichern.Click
        Try
            SaveEntry()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.cmdSpeichern_Click(): " &
                ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the incoming-address handling in Eingangsadresse.
    ''' </summary>
    Private Sub cmdEingangsadresse_Click(sender As Object, e As EventArgs) Handles cmdEingangsadresse.Click
        Try
            Eingangsadresse()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.cmdEingangsadresse_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the outgoing-address handling in Ausgangsadresse.
    ''' </summary>
    Private Sub cmdAusgangsadresse_Click(sender As Object, e As EventArgs) Handles cmdAusgangsadresse.Click
        Try
            Ausgangsadresse()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.cmdAusgangsadresse_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Events - Handel"

    ''' <summary>
    ''' Creates an "Erwerb" report. Only this button and the Überlassungsabsicht button pass True as
    ''' the second argument; every other report button here passes False. All of them pass Nothing
    ''' for the last two arguments.
    ''' </summary>
    Private Sub cmdHandelErwerb_Click(sender As Object, e As EventArgs) Handles cmdHandelErwerb.Click
        Try
            NWRErstelleMeldung("Erwerb", True, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdHandelErwerb_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Creates an "Überlassungsabsicht" report, with True as the second argument, the same as
    ''' Erwerb.
    ''' </summary>
    Private Sub cmdHandelUeberlassungsabsicht_Click(sender As Object, e As EventArgs) Handles cmdHandelUeberlassungsabsicht.Click
        Try
            NWRErstelleMeldung("Überlassungsabsicht", True, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdUeberlassungsabsicht_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Creates an "Überlassung" report, with False as the second argument.
    ''' </summary>
    Private Sub cmdHandelUeberlassung_Click(sender As Object, e As EventArgs) Handles cmdHandelUeberlassung.Click
        Try
            NWRErstelleMeldung("Überlassung", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdUeberlassung_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Creates an "Abhandenkommen" report through the same shared routine.
    ''' </summary>
    Private Sub cmdHandelAbhandenkommen_Click(sender As Object, e As EventArgs) Handles cmdHandelAbhandenkommen.Click
        Try
            NWRErstelleMeldung("Abhandenkommen", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdAbhandenkommen_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Events - Herstellung"

    ''' <summary>
    ''' The Herstellung buttons differ only in the report-type text they pass to NWRErstelleMeldung.
    ''' This one passes "Produktionsplanung".
    ''' </summary>
    Private Sub cmdHerstellungProduktionsplanung_Click(sender As Object, e As EventArgs) Handles cmdHerstellungProduktionsplanung.Click
        Try
            NWRErstelleMeldung("Produktionsplanung", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdHerstellungProduktionsplanung_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the full text about cancelling a production plan or an Erwerbsavis as the report
    ''' type. A single button covers both cases.
    ''' </summary>
    Private Sub cmdHerstellungStornoPlan_Click(sender As Object, e As EventArgs) Handles _
cmdHerstellungStornoPlan.Click
        Try
            NWRErstelleMeldung("Storno einer Produktionsplanung oder eines Erwerbsavis", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdHerstellungStornoPlan_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes "Fertigstellung nach Produktionsplanung", which is kept separate from the plain
    ''' Fertigstellung button below.
    ''' </summary>
    Private Sub cmdHerstellungFertigPlan_Click(sender As Object, e As EventArgs) Handles _
cmdHerstellungFertigPlan.Click
        Try
            NWRErstelleMeldung("Fertigstellung nach Produktionsplanung", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdHerstellungFertigPlan_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes "Fertigstellung" for a completion without a preceding production plan.
    ''' </summary>
    Private Sub cmdHerstellungFertig_Click(sender As Object, e As EventArgs) Handles cmdHerstellungFertig.Click
        Try
            NWRErstelleMeldung("Fertigstellung", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdHerstellungFertigstellung_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Events - Bestand"
    ''' <summary>
    ''' Single "Bestand" report through the shared routine. The mass version is started from
    ''' cmdMassenBestand in the command bar.
    ''' </summary>
    Private Sub cmdBestand_Click(sender As Object, e As EventArgs) Handles cmdBestand.Click
        Try
            NWRErstelleMeldung("Bestand", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdBestand_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


#End Region

#Region "Events - Werkstatt"

    ''' <summary>
    ''' The Werkstatt buttons also map one-to-one to report-type texts. This one passes "Zerlegung".
    ''' </summary>
    Private Sub cmdWerkstattZerlegung_Click(sender As Object, e As EventArgs) Handles cmdWerkstattZerlegung.Click
        Try
            NWRErstelleMeldung("Zerlegung", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWerkstattZerlegung_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes "Blockierung".
    ''' </summary>
    Private Sub cmdWerkstattBlockierung_Click(sender As Object, e As EventArgs) Handles cmdWerkstattBlockierung.Click
        Try
            NWRErstelleMeldung("Blockierung", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWerkstattBlockierung_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes "DeBlockierung", spelled with a capital B as given here.
    ''' </summary>
    Private Sub cmdWerkstattDeBlockierung_Click(sender As Object, e As EventArgs) Handles cmdWerkstattDeBlockierung.Click
        Try
            NWRErstelleMeldung("DeBlockierung", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenbuch.cmdDeblockierung_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes "Unbrauchbarmachung".
    ''' </summary>
    Private Sub cmdWerkstattUnbrauchbarmachung_Click(sender As Object, e As EventArgs) Handles cmdWerkstattUnbrauchbarmachung.Click
        Try
            NWRErstelleMeldung("Unbrauchbarmachung", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWerkstattUnbrauchbarmachung_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes "Vernichtung / Zerstörung", with a slash and spaces, as a single report type.
    ''' </summary>
    Private Sub cmdWerkstattVernichtung_Click(sender As Object, e As EventArgs) Handles cmdWerkstattVernichtung.Click
        Try
            NWRErstelleMeldung("Vernichtung / Zerstörung", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWerkstattVernichtung_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes "Hinzufügen eines Waffenteils" for adding a part.
    ''' </summary>
    Private Sub cmdWerkstattVerbauenWT_Click(sender As Object, e As EventArgs) Handles cmdWerkstattVerbauenWT.Click
        Try
            NWRErstelleMeldung("Hinzufügen eines Waffenteils", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWerkstattVerbauenWT_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Passes "Nachmeldung eines Waffenteils" for reporting a part after the fact.
    ''' </summary>
    Private Sub cmdWerkstattNachmeldenWT_Click(sender As Object, e As EventArgs) Handles cmdWerkstattNachmeldenWT.Click
        Try
            NWRErstelleMeldung("Nachmeldung eines Waffenteils", False, Nothing, Nothing)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWerkstattNachmeldenWT_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Events - Waffenteile Buch"

    ''' <summary>
    ''' Adds a part through WaffenteilHinzufuegen. Any reload of the grid is not done by this
    ''' handler.
    ''' </summary>
    Private Sub cmdWTHinzufuegen_Click(sender As Object, e As EventArgs) Handles cmdWTHinzufuegen.Click
        Try
            WaffenteilHinzufuegen()
        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWTHinzufuegen_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes a part through WaffenteilEntfernen, with the same error handling as the other
    ''' buttons.
    ''' </summary>
    Private Sub cmdWaffenteilEntfernen_Click(sender As Object, e As EventArgs) Handles cmdWaffenteilEntfernen.Click
        Try
            WaffenteilEntfernen()
        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWaffenteilEntfernen_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the grid for the book currently chosen in lueBuch. LoadWTBuch shows its own errors,
    ''' so this Catch only sees exceptions that escape it.
    ''' </summary>
    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        Try
            LoadWTBuch()   'Waffenteilebuch aktualisieren
        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdRefresh_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Swaps a part through WaffenteilTauschen. The workshop exchange button below points users to
    ''' this path.
    ''' </summary>
    Private Sub cmdWaffenteilTauschen_Click(sender As Object, e As EventArgs) Handles cmdWaffenteilTauschen.Click
        Try
            WaffenteilTauschen()

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWaffenteilTauschen_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Creates no report. It only tells the user that an exchange is reported together with the
    ''' exchange itself, on the "Unter-Waffenteile" tab.
    ''' </summary>
    Private Sub cmdWerkstattAustausch_Click(sender As Object, e As EventArgs) Handles cmdWerkstattAustausch.Click
        Try
            ' Chr(13) followed by Chr(10) puts the second sentence on its own line in the message
            ' box.
            MessageBox.Show("Der Waffenteilaustausch wird direkt mit dem Austausch selbst gemeldet." & Chr(13) & _
            Chr(10) & "Bitte den Reiter ""Unter-Waffenteile"" benutzen!", "Waffenteil Austausch", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWerkstattAustausch_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Conversions use their own routine, NWRErstelleUmbauMeldung, instead of the shared
    ''' NWRErstelleMeldung with a type text.
    ''' </summary>
    Private Sub cmdWerkstattUmbau_Click(sender As Object, e As EventArgs) Handles cmdWerkstattUmbau.Click
        Try
            NWRErstelleUmbauMeldung()

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdWerkstattUmbau_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Events - Waffenteile Buch - Adressenbuch"

    ''' <summary>
    ''' Stores the incoming address through EingangsadresseSpeichern. This is separate from the
    ''' cmdEingangsadresse button above.
    ''' </summary>
    Private Sub cmdEingangsadresseSpeichern_Click(sender As Object, e As EventArgs) Handles cmdEingangsadresseSpeichern.Click
        Try
            EingangsadresseSpeichern()

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdEingangsadresseSpeichern_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the outgoing address through AusgangsadresseSpeichern.
    ''' </summary>
    Private Sub cmdAusgangsadresseSpeichern_Click(sender As Object, e As EventArgs) Handles cmdAusgangsadresseSpeichern.Click
        Try
            AusgangsadresseSpeichern()

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdAusgangsadresseSpeichern_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Befehlsleiste"

    ''' <summary>
    ''' Starts the mass stock report in NWRMassenBestandsmeldung, as opposed to the single Bestand
    ''' button.
    ''' </summary>
    Private Sub cmdMassenBestand_Click(sender As Object, e As EventArgs) Handles cmdMassenBestand.Click
        Try
            NWRMassenBestandsmeldung()

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdMassenBestand_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the authority selection in Behoerdenauswahl.
    ''' </summary>
    Private Sub cmdBehoerdenauswahl_Click(sender As Object, e As EventArgs) Handles cmdBehoerdenauswahl.Click
        Try
            Behoerdenauswahl()

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdBehoerdenauswahl_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Data corrections use their own report routine, NWRErstelleKorrekturMeldung, and do not go
    ''' through NWRErstelleMeldung.
    ''' </summary>
    Private Sub cmdDatenKorrektur_Click(sender As Object, e As EventArgs) Handles cmdDatenKorrektur.Click
        Try
            NWRErstelleKorrekturMeldung()

        Catch ex As Exception
            MessageBox.Show(
                "Fehler in frmWaffenteilebuch.cmdDatenKorrektur_Click(): " & ex.Message, "Fehler",
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


End Class
