' Holds frmMain's helper routines: a one-time migration that splits the weapon-parts table
' EVBEVIOWaHaWTBuch into two books keyed by a new WTBuch column, a repair step that re-creates the
' 'Eingebaut' book record, launchers for the parts-book and NWR dialogs behind an optional
' password, menu and button toggles driven by settings, and the SignalR link to a sync server. The
' database routines open the connection through clsFunctions.bSQLConnect, work on the shared
' clsFunctions.SQLData command and close it again in Finally. Every routine catches its own
' exceptions and shows them in a message box instead of passing them on.
Imports DevExpress.XtraBars
Imports Calrador.Common
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Sage.IxsaTor.Basic20.Sage50EvbevioBa
Imports ISS.Tools
Imports ISS.Tools.Enums
Imports ISS.Tools.Functions
Imports ISS.Tools.NWR.ZS_NWR
Imports ISS.Tools.ToolTypes
Imports Microsoft.AspNet.SignalR.Client

Partial Friend Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"
#End Region

#Region "Methodes"
    ''' <summary>
    ''' Does its work only while the WTBuch column is absent, so the migration runs once per
    ''' database; once the column exists the schema check finds it and the method does nothing.
    ''' </summary>
    Private Function UpdateWTBuch() As Boolean
        Dim bTransaction As Boolean = False
        Try
            Dim sSQL As String = String.Empty
            If (clsFunctions.bSQLConnect()) Then
                'Check auf Spalte WTBuch in Tabelle EVBEVIOWaHaWTBuch
                sSQL = "SELECT * FROM Information_Schema.Columns  WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'WTBuch'"
                Dim oTable As DataTable = clsFunctions.SQLData.GetDataTable(sSQL, "SchemaTable")
                ' An empty result means the column is missing and the migration starts; a Nothing
                ' result is treated the same way.
                If oTable Is Nothing OrElse oTable.Rows.Count = 0 Then
                    ' All steps run in one transaction, so a failed step leaves no WTBuch column
                    ' behind and the next start runs the whole migration again.
                    clsFunctions.SQLData.Transaction = clsFunctions.SQLData.Connection.BeginTransaction
                    bTransaction = True
                    ' The shared command has to carry the open transaction, because SqlClient
                    ' refuses to run a command on a connection with a pending transaction unless
                    ' the command is enlisted in it.
                    clsFunctions.SQLData.Command.Transaction = clsFunctions.SQLData.Transaction
                    ' The column is added as nullable first because existing rows have no value
                    ' yet; NOT NULL is applied once the two updates below have filled every row.
                    sSQL = "ALTER TABLE EVBEVIOWaHaWTBuch ADD WTBuch varchar(20) NULL"
                    clsFunctions.SQLData.Command.CommandText = sSQL
                    clsFunctions.SQLData.Command.ExecuteNonQuery()

                    ' Rows with any WaBuch text go to 'Eingebaut', and rows with an empty or NULL
                    ' WaBuch go to 'Vorbuch'. Together the two conditions cover every row, which
                    ' the NOT NULL change depends on.
                    sSQL = "UPDATE EVBEVIOWaHaWTBuch SET WTBuch = 'Eingebaut' WHERE ISNULL(WaBuch,'') <> '' AND ISNULL(WTBuch, '') = ''" &
                            "UPDATE EVBEVIOWaHaWTBuch SET WTBuch = 'Vorbuch' WHERE ISNULL(WaBuch,'') = '' AND ISNULL(WTBuch, '') = ''"
                    clsFunctions.SQLData.Command.CommandText = sSQL
                    clsFunctions.SQLData.Command.ExecuteNonQuery()

                    ' This step must follow the fill, because a NULL left in any row would make it
                    ' fail and roll everything back. SQL Server also requires the column to be NOT
                    ' NULL before it can join the primary key below.
                    sSQL = "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN WTBuch varchar(20) NOT NULL"
                    clsFunctions.SQLData.Command.CommandText = sSQL
                    clsFunctions.SQLData.Command.ExecuteNonQuery()

                    ' Reads the columns of the current primary key only to learn its constraint
                    ' name; all rows share the same index_name, so row 0 is enough.
                    sSQL = "SELECT c.name AS column_name, i.name AS index_name, c.is_identity FROM sys.indexes i INNER JOIN sys.index_columns ic ON i.object_id = ic.object_id AND i.index_id = ic.index_id INNER JOIN sys.columns c ON ic.object_id = c.object_id And c.column_id = ic.column_id WHERE i.is_primary_key = 1 And i.object_ID = OBJECT_ID('EVBEVIOWaHaWTBuch')"
                    oTable = clsFunctions.SQLData.GetDataTable(sSQL, "PKTable")
                    If oTable IsNot Nothing AndAlso oTable.Rows.Count > 0 Then
                        Dim sIndexName As String = cBasics.sConvertToString(oTable.Rows(0)("index_name"))
                        ' Closing brackets are doubled so that a name containing ']' stays one
                        ' bracketed identifier. If the table has no primary key, nothing is
                        ' dropped.
                        sSQL = "ALTER TABLE [dbo].[EVBEVIOWaHaWTBuch] DROP CONSTRAINT [" & sIndexName.Replace("]", "]]") & "] WITH ( ONLINE = OFF )"
                        clsFunctions.SQLData.Command.CommandText = sSQL
                        clsFunctions.SQLData.Command.ExecuteNonQuery()
                    End If

                    ' The new key (Id, WTBuch) lets the same Id appear once per book. It has to
                    ' exist before the renumbering, since that gives Ids 1, 2, … in both books,
                    ' which a key without WTBuch would reject.
                    sSQL = "ALTER TABLE [dbo].[EVBEVIOWaHaWTBuch] ADD PRIMARY KEY CLUSTERED ([Id] ASC,[WTBuch] ASC)WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]"
                    clsFunctions.SQLData.Command.CommandText = sSQL
                    clsFunctions.SQLData.Command.ExecuteNonQuery()

                    ' Ids in each book are rewritten as a gap-free sequence in the old Id order.
                    ' For example, Eingebaut rows with Ids 3, 7 and 12 become 1, 2 and 3.
                    Dim i As Integer = 1
                    sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE  WTBuch = 'Eingebaut' ORDER BY Id Asc"
                    Dim tData As tSQLData_AdapterTableBuilder = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EingebautTable")
                    For Each oRow As DataRow In tData.Table.Rows
                        oRow("Id") = i
                        i += 1
                    Next
                    ' Writes the changed Ids back through the adapter inside the open transaction,
                    ' so a later failure undoes the renumbering as well.
                    clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(tData)


                    ' The counter restarts at 1 for 'Vorbuch', independent of the Eingebaut
                    ' numbering.
                    i = 1
                    sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE  WTBuch = 'Vorbuch' ORDER BY Id Asc"
                    tData = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "VorbuchTable")
                    For Each oRow As DataRow In tData.Table.Rows
                        oRow("Id") = i
                        i += 1
                    Next
                    clsFunctions.SQLData.UpdateAdapterTableBuilderInTransaction(tData)

                    ' Creates the matching book records in EVBEVIOWaHaBuecher. 'Eingebaut' is
                    ' stored with Abgeschlossen -1 and 'Vorbuch' with 0.
                    sSQL = "INSERT INTO EVBEVIOWaHaBuecher(Buch, Bezeichnung, Buchart, Eroeffnungsdatum, Memo, Abgeschlossen) VALUES ('Eingebaut', 'Eingebaute Waffenteile', 'Waffenteilebuch', '01.01.2020', 'Automatisch angelegt bei Umstellung auf mehrere Bücher', -1)"
                    clsFunctions.SQLData.Command.CommandText = sSQL
                    clsFunctions.SQLData.Command.ExecuteNonQuery()

                    sSQL = "INSERT INTO EVBEVIOWaHaBuecher(Buch, Bezeichnung, Buchart, Eroeffnungsdatum, Memo, Abgeschlossen) VALUES ('Vorbuch', 'Waffenteile-Vorbuch', 'Waffenteilebuch', '01.01.2020', 'Automatisch angelegt bei Umstellung auf mehrere Bücher', 0)"
                    clsFunctions.SQLData.Command.CommandText = sSQL
                    clsFunctions.SQLData.Command.ExecuteNonQuery()

                    ' Rows whose WaBuch holds the literal text 'WTBuch' are pointed at the new
                    ' 'Eingebaut' book.
                    sSQL = "UPDATE EVBEVIOWaHaWTBuch SET WaBuch = 'Eingebaut' WHERE ISNULL(WaBuch,'') = 'WTBuch'"
                    clsFunctions.SQLData.Command.CommandText = sSQL
                    clsFunctions.SQLData.Command.ExecuteNonQuery()
                    ' Reached only after every step has succeeded, so the schema change, the data
                    ' changes and both book records become visible together.
                    clsFunctions.SQLData.Transaction.Commit()
                End If
            End If

        Catch ex As Exception
            ' bTransaction is still False when the failure came from the schema check, so there is
            ' nothing to roll back. A SqlTransaction whose Connection is Nothing has already been
            ' completed, and calling Rollback on it would throw inside the handler.
            If bTransaction AndAlso clsFunctions.SQLData.Transaction.Connection IsNot Nothing Then
                clsFunctions.SQLData.Transaction.Rollback()
            End If
            MessageBox.Show("Fehler in frmMain.UpdateWTBuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including when no migration was needed.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Re-creates the 'Eingebaut' book record only when no row with that name exists, so repeated
    ''' calls add no duplicates. Returns True even when bSQLConnect fails and nothing was checked;
    ''' it returns False only after an exception.
    ''' </summary>
    Private Function NachanlageWTBuecher() As Boolean
        Try
            Dim sCommand As String = String.Empty
            If (clsFunctions.bSQLConnect()) Then
                Dim nEingebaut As Integer = clsFunctions.SQLData.GetIntFromDB("EVBEVIOWaHaBuecher", "COUNT(Buch)", "Buch = 'Eingebaut'")
                If nEingebaut = 0 Then
                    sCommand = "INSERT INTO EVBEVIOWaHaBuecher(Buch, Bezeichnung, Buchart, Eroeffnungsdatum, Memo, Abgeschlossen) VALUES ('Eingebaut', 'Eingebaute Waffenteile', 'Waffenteilebuch', '01.01.2020', 'Ablagewaffenbuch für eingebaute Waffenteile', -1)"
                    clsFunctions.SQLData.Command.CommandText = sCommand
                    clsFunctions.SQLData.Command.ExecuteNonQuery()
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.NachanlageWTBuecher(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    Private Function AbrufSage50() As Boolean
        Try
            Dim oS50Anbindung As New clsS50Anbindung
            ' The completion message appears only when StartDownload returns True; a False result
            ' ends without a message.
            If oS50Anbindung.StartDownload Then
                MessageBox.Show("Alle Belege wurden abgerufen.", "Fertig", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            GC.Collect()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.AbrufSage50(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Private Function OpenTeileverwaltung() As Boolean
        Try
            ' The password prompt appears only when a password is stored in the Grundlagen. The
            ' parts book then opens only if the prompt returns OK, so cancelling does nothing.
            If Not clsEVBEVIOGrundlagen.GetGrundlagen(EvbevioBaGrundlagen.Passwort) = String.Empty Then
                Dim frmPasswort As New frmPasswortEingabe
                If frmPasswort.ShowDialog = DialogResult.OK Then
                    Dim teileVerwaltung As New frmWaffenteilebuch()
                    teileVerwaltung.ShowDialog()
                    GC.Collect()
                End If
            Else
                Dim teileVerwaltung As New frmWaffenteilebuch()
                teileVerwaltung.ShowDialog()
                GC.Collect()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.OpenTeileverwaltung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    Private Function OpenNWRMeldecenter() As Boolean
        Try
            ' Same password gate as OpenTeileverwaltung; here the Meldecenter form is also
            ' disposed once its dialog closes.
            If Not clsEVBEVIOGrundlagen.GetGrundlagen(EvbevioBaGrundlagen.Passwort) = String.Empty Then
                Dim frmPasswort As New frmPasswortEingabe
                If frmPasswort.ShowDialog = DialogResult.OK Then
                    Dim NWRMeldecenter As New frmNWRMeldeCenter()
                    NWRMeldecenter.ShowDialog()
                    NWRMeldecenter.Dispose()
                    GC.Collect()
                End If
            Else
                Dim NWRMeldecenter As New frmNWRMeldeCenter()
                NWRMeldecenter.ShowDialog()
                NWRMeldecenter.Dispose()
                GC.Collect()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.OpenNWRMeldecenter(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


    ''' <summary>
    ''' Only hides the Sage 50 menu when no server is configured and never shows it again;
    ''' SetSage50Visible sets both states.
    ''' </summary>
    Private Function SetSage50Invisible() As Boolean
        Try
            Select Case My.Settings.S50_Server
                ' In Visual Basic, comparing Nothing with an empty string yields True, so both
                ' cases match a setting that is unset or blank.
                Case String.Empty, Nothing
                    MenuBarSubItemS50Abruf.Visibility = BarItemVisibility.Never
            End Select
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.SetSage50Invisible(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function SetSage50Visible() As Boolean
        Try
            Select Case My.Settings.S50_Server
                Case String.Empty, Nothing
                    MenuBarSubItemS50Abruf.Visibility = BarItemVisibility.Never
                Case Else
                    MenuBarSubItemS50Abruf.Visibility = BarItemVisibility.Always
            End Select
        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.SetSage50Invisible(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The NWR button's enabled state simply follows the NWR_LizenzAktiv setting.
    ''' </summary>
    Private Function SetNWRDisabled() As Boolean
        Try
            If Not My.Settings.NWR_LizenzAktiv Then
                cmdNWRMeldecenter.Enabled = False
            Else
                cmdNWRMeldecenter.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmBuchverwaltung.SetSage50Invisible(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function OpenTicketForm() As Boolean
        Try
            Dim oTicketForm As New frmTicketErstellen
            oTicketForm.ShowDialog()
            GC.Collect()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmMain.OpenWaffenbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Connects to the sync server only when SyncSageId is non-zero. Returns True when connected or
    ''' when sync is off, and False after any error.
    ''' </summary>
    Private Async Function StartSignalR() As Task(Of Boolean)
        Try
            Dim sServerAdress As String = My.Settings.SYNC_Server
            Dim sSageId As String = cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(EvbevioBaGrundlagen.SageId))
            Dim nSyncSageId As Integer = cBasics.nConvertToInteger(clsEVBEVIOGrundlagen.GetGrundlagen(EvbevioBaGrundlagen.SyncSageId))

            ' Any earlier connection is stopped and discarded first, so calling this again
            ' replaces the link instead of opening a second one.
            If Not _oHubConnection Is Nothing Then
                _oHubConnection.Stop()
                _oHubConnection.Dispose()
                _oHubConnection = Nothing
            End If

            ' With SyncSageId 0 no connection is made; the block above has already cleared any old
            ' one.
            Select Case nSyncSageId
                Case 0
                    If Not _oHubConnection Is Nothing Then
                        _oHubConnection.Stop()
                        _oHubConnection.Dispose()
                        _oHubConnection = Nothing
                    End If
                Case Else
                    ' The SageId from the Grundlagen is sent as the connection's query string,
                    ' SageId=<value>.
                    _oHubConnection = New HubConnection(sServerAdress, $"SageId={sSageId}")
                    ' The hub proxy and both handlers must be set up before Start, because the
                    ' SignalR client refuses to add a hub proxy once the connection has started.
                    ' Each handler receives a connection id string from the server and passes it
                    ' to RequestWaffen or RequestAdressen.
                    _oDataHubProxy = _oHubConnection.CreateHubProxy("DataHub")
                    _oDataHubProxy.On("RequestWaffen", Sub(sCustomerConnectionId As String)
                                                           RequestWaffen(sCustomerConnectionId)
                                                       End Sub)
                    _oDataHubProxy.On("RequestAdressen", Sub(sCustomerConnectionId As String)
                                                             RequestAdressen(sCustomerConnectionId)
                                                         End Sub)

                    ' If the server cannot be reached, Start fails here and control passes to the
                    ' catch below.
                    Await _oHubConnection.Start()
            End Select

            Return True

        Catch ex As Exception
            ' The inner exception's message is appended when one exists; otherwise an empty string
            ' is appended.
            MessageBox.Show("Fehler in frmMain.StartSignalR(): " & ex.Message & vbCrLf &
                            "InnerException:" & vbCrLf &
                            If(ex.InnerException IsNot Nothing, ex.InnerException.Message, String.Empty), "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
#End Region
End Class
