Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports Calrador.Common
Imports Calrador.Sage.IxsaTor.ConnectorNWR.ConnectorNWR
Imports System.Data.SqlClient
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport.Connector
Imports Microsoft.AspNet.SignalR.Client

Partial Friend Class frmMain
    Inherits XtraForm

#Region "Objekte deklarieren"
#End Region '  Objekte deklarieren 

#Region "Formular-/Prozedurfunktionen"

    Private Sub RequestWaffen(sCustomerConnectionId As String)
        Try
            ' The query keeps weapons with an entry date and no exit date whose book is not
            ' closed; through the LEFT JOIN and ISNULL, a weapon without a book row or with a NULL
            ' Abgeschlossen counts as being in an open book.
            Dim sSQL As String
            Dim oSQLData As clsSQLData
            Dim oDataTable As DataTable

            ' Waffenbuch laden und an entsprechenden Server schicken
            sSQL = "SELECT EVBEVIOWaHaWaffenbuch.Buch, EVBEVIOWaHaWaffenbuch.LfdNr, EVBEVIOWaHaWaffenbuch.Waffenbezeichnung, EVBEVIOWaHaWaffenbuch.Waffennummer, EVBEVIOWaHaWaffenbuch.Waffenart, EVBEVIOWaHaWaffenbuch.Waffenhersteller, " &
                   "EVBEVIOWaHaWaffenbuch.Zustand, EVBEVIOWaHaWaffenbuch.Kategorie, EVBEVIOWaHaWaffenbuch.Memo, EVBEVIOWaHaWaffenbuch.Eingangsdatum, EVBEVIOWaHaWaffenbuch.Beschossen, EVBEVIOWaHaWaffenbuch.Beschussamt, " &
                   "EVBEVIOWaHaWaffenbuch.Beschussdatum, EVBEVIOWaHaWaffenbuch.Waffenkaliber, EVBEVIOWaHaWaffenbuch.Memo " &
                   "FROM EVBEVIOWaHaWaffenbuch " &
                   "LEFT JOIN EVBEVIOWaHaBuecher ON EVBEVIOWaHaBuecher.Buch = EVBEVIOWaHaWaffenbuch.Buch " &
                   "WHERE ISNULL(EVBEVIOWaHaBuecher.Abgeschlossen, 0) = 0 " &
                   "AND EVBEVIOWaHaWaffenbuch.Eingangsdatum IS NOT NULL " &
                   "AND EVBEVIOWaHaWaffenbuch.Ausgangsdatum IS NULL"

            oSQLData = New clsSQLData(My.Settings.IxsatorConnectionString)

            oDataTable = oSQLData.GetDataTable(sSQL, "EVBEVIOWaHaWaffenbuch")
            ' The connection is closed before the hub call, so it is not held open during the
            ' network send.
            oSQLData.CloseDatabaseConnection()

            ' Invoke returns a Task that is not awaited, so a failure of the remote call shows on
            ' that Task and not in the Catch below. If the proxy is Nothing, the call throws and
            ' the error box is shown.
            _oDataHubProxy.Invoke("SendWaffen", sCustomerConnectionId, oDataTable)

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.RequestWaffen(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the whole address list, unfiltered and including birth date and place, to the client
    ''' identified by sCustomerConnectionId.
    ''' </summary>
    Private Sub RequestAdressen(sCustomerConnectionId As String)
        Try
            Dim sSQL As String
            Dim oSQLData As clsSQLData
            Dim oDataTable As DataTable

            ' Adressstamm laden und an entsprechenden Server schicken
            sSQL = "SELECT EVBEVIOWaHaAdressstamm.Anrede, EVBEVIOWaHaAdressstamm.Firmenname, EVBEVIOWaHaAdressstamm.Vorname, EVBEVIOWaHaAdressstamm.Nachname, " &
                   "EVBEVIOWaHaAdressstamm.Strasse, EVBEVIOWaHaAdressstamm.Postfach, EVBEVIOWaHaAdressstamm.PLZ, EVBEVIOWaHaAdressstamm.Ort, " &
                   "EVBEVIOWaHaAdressstamm.Telefon, EVBEVIOWaHaAdressstamm.Telefax, EVBEVIOWaHaAdressstamm.Mobilfunk, EVBEVIOWaHaAdressstamm.Email, " &
                   "EVBEVIOWaHaAdressstamm.Geburtsdatum, EVBEVIOWaHaAdressstamm.Geburtsort " &
                   "FROM EVBEVIOWaHaAdressstamm"
            oSQLData = New clsSQLData(My.Settings.IxsatorConnectionString)

            oDataTable = oSQLData.GetDataTable(sSQL, "EVBEVIOWaHaAdressstamm")
            oSQLData.CloseDatabaseConnection()

            _oDataHubProxy.Invoke("SendAdressen", sCustomerConnectionId, oDataTable)

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.RequestAdressen(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Funktion, die die Buchverwaltung öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenBuchverwaltung() As Boolean
        Try

            Dim oFrm As frmBuchverwaltung

            ' A non-empty Grundlagen value 24 puts a password prompt in front of the form; if the
            ' prompt is not confirmed, nothing opens.
            If clsEVBEVIOGrundlagen.GetGrundlagen(EvbevioBaGrundlagen.Passwort) <> String.Empty Then
                Dim oFrmPassword As New frmPasswortEingabe
                If oFrmPassword.ShowDialog() = DialogResult.OK Then
                    oFrm = New frmBuchverwaltung
                    oFrm.ShowDialog()
                    ' Collect runs after the modal dialog has closed, to reclaim the form it used.
                    System.GC.Collect()
                End If
            Else
                oFrm = New frmBuchverwaltung
                oFrm.ShowDialog()
                System.GC.Collect()
            End If

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenBuchverwaltung(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die das Waffenbuch öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenWaffenbuch() As Boolean

        Try

            Dim oFrm As frmWaffenbuch

            ' Same password rule as in OpenBuchverwaltung.
            If clsEVBEVIOGrundlagen.GetGrundlagen(EvbevioBaGrundlagen.Passwort) <> String.Empty Then
                Dim oFrmPassword As New frmPasswortEingabe
                If oFrmPassword.ShowDialog() = DialogResult.OK Then
                    oFrm = New frmWaffenbuch
                    oFrm.ShowDialog()
                    System.GC.Collect()
                End If
            Else
                oFrm = New frmWaffenbuch
                oFrm.ShowDialog()
                System.GC.Collect()
            End If

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenWaffenbuch(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die das Munitionsbuch öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenMunitionsbuch() As Boolean

        Try

            Dim oFrm As frmMunitionsbuch

            ' Same password rule as in OpenBuchverwaltung.
            If clsEVBEVIOGrundlagen.GetGrundlagen(EvbevioBaGrundlagen.Passwort) <> String.Empty Then
                Dim oFrmPassword As New frmPasswortEingabe
                If oFrmPassword.ShowDialog() = DialogResult.OK Then
                    oFrm = New frmMunitionsbuch
                    oFrm.ShowDialog()
                    System.GC.Collect()
                End If
            Else
                oFrm = New frmMunitionsbuch
                oFrm.ShowDialog()
                System.GC.Collect()
            End If
        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenMunitionsbuch(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die das Pulverbuch öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenPulverbuch() As Boolean


        Try

            Dim oFrm As frmPulverbuch

            ' Unlike the other books, this one opens without the password prompt.
            oFrm = New frmPulverbuch
            oFrm.ShowDialog()
            System.GC.Collect()

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenPulverbuch(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die das Pulverbuch v2 öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenPulverbuch20() As Boolean


        Try

            Dim oFrm As frmPulverbuch20
            ' Same password rule as in OpenBuchverwaltung.
            If clsEVBEVIOGrundlagen.GetGrundlagen(EvbevioBaGrundlagen.Passwort) <> String.Empty Then
                Dim oFrmPassword As New frmPasswortEingabe
                If oFrmPassword.ShowDialog() = DialogResult.OK Then
                    oFrm = New frmPulverbuch20
                    oFrm.ShowDialog()
                    System.GC.Collect()
                End If
            Else
                oFrm = New frmPulverbuch20
                oFrm.ShowDialog()
                System.GC.Collect()
            End If

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenPulverbuch20(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die die Grundlagen öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenGrundlagen() As Boolean
        Try

            Dim oFrm As New frmGrundlagen
            oFrm.ShowDialog()
            System.GC.Collect()

            ' These run only after the settings dialog has closed, so the menu visibility, the NWR
            ' state and the SignalR connection reflect whatever was changed there.
            SetSage50Visible()
            SetNWRDisabled()

            StartSignalR()

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenGrundlagen(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die die Programmdaten öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenInfo() As Boolean

        Try

            Dim oFrm As frmInfo

            oFrm = New frmInfo
            oFrm.ShowDialog()
            System.GC.Collect()

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenInfo(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die den Behördenstamm öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenBehoerdenstamm() As Boolean

        Try

            Dim oFrm As frmBehoerdenstamm

            oFrm = New frmBehoerdenstamm
            oFrm.ShowDialog()
            System.GC.Collect()

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenBehoerdenstamm(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die den Adressstamm öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenAdressstamm() As Boolean
        Try

            Dim oFrm As frmAdressstamm

            oFrm = New frmAdressstamm
            oFrm.ShowDialog()
            System.GC.Collect()

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenAdressstamm(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die die Darstellung öffnet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function OpenDarstellung() As Boolean
        Try

            Dim oFrm As frmDarstellung

            oFrm = New frmDarstellung
            oFrm.ShowDialog()
            System.GC.Collect()

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.OpenDarstellung(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die die Lizenz freischaltet
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function LizenzFreischalten() As Boolean
        Try

            ' Passing a My.Settings property ByRef makes VB copy the value in and write the
            ' changed value back to the property after the call returns, so the Save below
            ' persists whatever Lizenzpruefung_IxsaTor left in bNWR.
            Lizenzpruefung_IxsaTor(My.Settings.NWR_LizenzAktiv)
            My.Settings.Save()

            SetNWRDisabled()

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.LizenzFreischalten(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Funktion, die die Lizenzprüfung durchführt
    ''' </summary>
    ''' <returns>Gibt einen Boolean mit dem Erfolg der Operation zurück</returns>
    Private Function Lizenzpruefung_IxsaTor(ByRef bNWR As Boolean) As Boolean
        Try
            Dim iDaysLeft As Integer

            ' iDaysLeft comes back as 1000 for a full version, as -1 or -1000 for an expired
            ' licence, and otherwise as the remaining trial days.
            clsFunctions.CheckLicense_IxsaTorBasic(System.Windows.Forms.Application.ExecutablePath, iDaysLeft, bNWR)

            'Prüfung, ob es eine Vollversion ist
            If iDaysLeft <> 1000 Then
                'Prüfung, ob es abgelaufen ist
                If iDaysLeft = -1 Or iDaysLeft = -1000 Then
                    Dim oLic As New frmSysLicense
                    'Ohne Lizenz wird das Programm komplett geblockt
                    If oLic.ShowDialog <> DialogResult.OK Then
                        ' On every path that returns False, bNWR is set back to the stored
                        ' setting, so a failed check leaves the setting as it was.
                        bNWR = My.Settings.NWR_LizenzAktiv
                        Return False
                    End If
                    Me.Text = "Hauptmenü - CALRADOR IxsaTor Basic"
                    bNWR = My.Settings.NWR_LizenzAktiv
                Else
                    ' nicht abgelaufen, wird auf verfügbare Tage getestet
                    Dim oLic As New frmSysLicenseDays() With {.DaysLeft = iDaysLeft}
                    'Hat die Lizenzüberprüfung geklappt?
                    If oLic.ShowDialog <> DialogResult.OK Then
                        'Es bleiben mehr als 0 Tage übrig, also KEINE Vollversion --- Testversion
                        If iDaysLeft > 0 Then
                            If iDaysLeft = 1000 Then
                                'Es ist alles ok 

                                Me.Text = "Hauptmenü - CALRADOR IxsaTor Basic"
                                bNWR = My.Settings.NWR_LizenzAktiv
                            Else

                                ' Example: with 12 days left the title ends in "(erw. Testversion:
                                ' 12 Tage verbleiben)". A running trial always switches bNWR on.
                                Me.Text = "Hauptmenü - CALRADOR IxsaTor Basic (erw. Testversion: " & iDaysLeft.ToString & " Tage verbleiben)"
                                bNWR = True
                            End If
                        Else
                            bNWR = My.Settings.NWR_LizenzAktiv
                            ' Zero or fewer days left without a confirmed dialog ends the check as
                            ' failed.
                            Return False
                        End If
                    End If
                End If
            Else
                Me.Text = "Hauptmenü - CALRADOR IxsaTor Basic (Vollversion)"

            End If

            Return True
        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.Lizenzpruefung_IxsaTor(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Checks the NWR licence and stores the result in My.Settings.NWR_LizenzAktiv, saving it on
    ''' every path that does not throw.
    ''' </summary>
    Private Function Lizenzpruefung_NWR() As Boolean
        Dim iDaysLeft As Integer

        Try

            clsFunctions.CheckLicense_NWR(System.Windows.Forms.Application.ExecutablePath, iDaysLeft)

            ' Only iDaysLeft = 1000 reaches Return True; the other branches save the setting and
            ' then return the Boolean default False.
            If iDaysLeft <> 1000 Then ' Vollversion

                ' -1 and -1000 switch the NWR licence off; any value other than 1000, -1 and -1000
                ' switches it on.
                If iDaysLeft = -1 Or iDaysLeft = -1000 Then
                    ' Testversion abgelaufen
                    My.Settings.NWR_LizenzAktiv = False
                    My.Settings.Save()
                Else
                    ' Testversion ohne Ablaufdatum
                    My.Settings.NWR_LizenzAktiv = True
                    My.Settings.Save()
                End If

            Else
                ' Aktivierte Lizenz || Demoversion
                My.Settings.NWR_LizenzAktiv = True
                My.Settings.Save()

                Return True
            End If


        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.Lizenzpruefung_NWR(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Function BackupDatabase() As Boolean
        Dim sSQL As String
        Dim sFilename As String

        Try
            ' The dialog proposes a name with a yyyyMMdd_HHmmss stamp in the program folder.
            Dim oDialog As New SaveFileDialog With {.AddExtension = True, .CheckPathExists = True, .Filter = ".bak-Dateien (*.bak)|*.bak", .Title = "Speicherort für Sicherung auswählen...", .InitialDirectory = My.Application.Info.DirectoryPath}
            oDialog.FileName = My.Application.Info.DirectoryPath & "\SICHERUNG_IXSATORBASIC_" & DateTime.Now.ToString("yyyyMMdd_HHmmss") & ".bak"
            If oDialog.ShowDialog = DialogResult.OK Then
                If clsFunctions.bSQLConnect() Then
                    sFilename = oDialog.FileName.Replace("'", "''")
                    ' The database name is the full path of Ixsator.mdf in the startup folder, so
                    ' the backup only finds the database when it is attached under exactly that
                    ' path. Single quotes in the file name are doubled above to stay inside the
                    ' T-SQL string literal. The file is written by the SQL Server process, so the
                    ' chosen folder must be writable for the account that service runs under.
                    sSQL = "BACKUP DATABASE [" & Application.StartupPath & "\Ixsator.mdf] TO DISK = '" & sFilename & "'; "
                    clsFunctions.SQLData.Command.CommandText = sSQL
                    clsFunctions.SQLData.Command.ExecuteNonQuery()

                    MessageBox.Show("Datenbanksicherung durchgeführt!", "Vorgang abgeschlossen!", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                End If
            End If

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.BackupDatabase(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            ' Runs also when the dialog was cancelled and no connection was opened.
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    Private Function AutoBackupDatabase() As Boolean
        Dim sSQL As String
        Dim sFile As String

        Try
            sFile = Functions.cBasics.sConvertToString(clsEVBEVIOGrundlagen.GetGrundlagen(23)) 'EVBEVIOWaHaGrundlagen.Datenverzeichnis
            ' Adds the separator only when the directory from Grundlagen value 23 lacks it, so the
            ' file name is always joined with exactly one backslash.
            If Not sFile.EndsWith("\") Then
                sFile = sFile & "\"
            End If
            ' The yyyyMMdd_HHmmss stamp makes each name unique per second and lets the files sort
            ' by creation time.
            sFile = sFile & "SICHERUNG_IXSATORBASIC_" & DateTime.Now.ToString("yyyyMMdd_HHmmss") & ".bak"

            If clsFunctions.bSQLConnect() Then
                ' Same naming rule as in BackupDatabase: the database is addressed by the full
                ' path of Ixsator.mdf in the startup folder.
                sSQL = "BACKUP DATABASE [" & Application.StartupPath & "\Ixsator.mdf] TO DISK = '" & sFile.Replace("'", "''") & "'; "
                clsFunctions.SQLData.Command.CommandText = sSQL
                clsFunctions.SQLData.Command.ExecuteNonQuery()
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
            Return True
        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.AutoBackupDatabase(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    Private Function RestoreDatabase() As Boolean
        Dim sSQL As String
        Dim sFilename As String
        Dim bRestartRequired As Boolean = False
        Dim bRestored As Boolean = False

        Try
            Dim oDialog As New OpenFileDialog With {.AddExtension = True, .DefaultExt = ".csv", .CheckFileExists = True, .Multiselect = False, .Filter = ".bak-Dateien (*.bak)|*.bak", .Title = "Datei zur Rücksicherung auswählen...", .InitialDirectory = My.Application.Info.DirectoryPath}
            If oDialog.ShowDialog = DialogResult.OK Then
                If clsFunctions.bSQLConnect() Then
                    sFilename = oDialog.FileName.Replace("'", "''")

                    ' Each batch switches to master because a database cannot be restored while
                    ' the connection is using it. SINGLE_USER WITH ROLLBACK IMMEDIATE disconnects
                    ' all other sessions and rolls back their open transactions, and MULTI_USER at
                    ' the end opens access again. The MOVE clauses put the files back beside the
                    ' executable whatever paths the backup recorded.
                    sSQL = String.Empty

                    ' 1. als Multi-User füllen
                    sSQL = "USE Master; ALTER DATABASE [" & Application.StartupPath & "\Ixsator.mdf] SET Single_User WITH Rollback Immediate RESTORE DATABASE [" & Application.StartupPath & "\Ixsator.mdf] FROM disk='" & sFilename & "' WITH REPLACE, " &
                           " MOVE 'IXSATOR_BASIC' TO '" & Application.StartupPath & "\Ixsator.mdf', MOVE 'IXSATOR_BASIC_LOG' TO '" & Application.StartupPath & "\Ixsator_log.ldf' ; ALTER DATABASE [" & Application.StartupPath & "\Ixsator.mdf] SET Multi_User "

                    ' The backup may carry either the logical file names
                    ' IXSATOR_BASIC/IXSATOR_BASIC_LOG or IXSATOR/IXSATOR_LOG, so the restore
                    ' is tried once with each pair. The attempt whose names do not match the
                    ' backup fails with "is not part of database", which is ignored here as
                    ' long as one attempt succeeds; any other error propagates.
                    Try
                        clsFunctions.SQLData.Command.CommandText = sSQL
                        clsFunctions.SQLData.Command.ExecuteNonQuery()
                        bRestored = True
                    Catch oSQLEx As Exception
                        If Not oSQLEx.Message.Contains("is not part of database") Then
                            Throw oSQLEx
                        End If
                    End Try

                    ' 2. als Single-User füllen
                    sSQL = "USE Master; ALTER DATABASE [" & Application.StartupPath & "\Ixsator.mdf] SET Single_User WITH Rollback Immediate RESTORE DATABASE [" & Application.StartupPath & "\Ixsator.mdf] FROM disk='" & sFilename & "' WITH REPLACE, " &
                           " MOVE 'IXSATOR' TO '" & Application.StartupPath & "\Ixsator.mdf', MOVE 'IXSATOR_LOG' TO '" & Application.StartupPath & "\Ixsator_log.ldf' ; ALTER DATABASE [" & Application.StartupPath & "\Ixsator.mdf] SET Multi_User "
                    ' Same batch as the first attempt, differing only in the logical names used in
                    ' the MOVE clauses.
                    Try
                        clsFunctions.SQLData.Command.CommandText = sSQL
                        clsFunctions.SQLData.Command.ExecuteNonQuery()
                        bRestored = True
                    Catch oSQLEx As Exception
                        If Not oSQLEx.Message.Contains("is not part of database") Then
                            Throw oSQLEx
                        End If
                    End Try

                    If Not bRestored Then
                        Throw New Exception("Die logischen Dateinamen der Sicherung passen nicht zur Datenbank. Es wurde nichts zurückgesichert.")
                    End If

                    MessageBox.Show("Datenbankrücksicherung durchgeführt. Programm wird nun beendet. Bitte das Programm neustarten.", "Vorgang abgeschlossen!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    bRestartRequired = True
                Else
                    Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                End If
            End If

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.RestoreDatabase(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
        ' Um Fehlermeldung "Verbindung nicht verfügbar" zu unterdrücken, bei restart die Form erst nach dem Finally schließen
        If bRestartRequired Then
            Me.Close()
        End If
    End Function

    Private Function DeleteBuchdaten() As Boolean
        Dim sSQL As String

        Try
            sSQL = String.Empty

            ' Nothing is deleted unless the user answers Yes.
            If MessageBox.Show("ACHTUNG: Diese Funktion löscht alle bestehenden Bücher mitsamt ihren enthaltenen Datensätzen!" & vbCrLf & vbCrLf &
                               "Sind Sie sicher, dass Sie alle Bücher mitsamt ihren Datensätzen löschen wollen?", "Löschvorgang bestätigen!", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                If clsFunctions.bSQLConnect() Then
                    ' Only the book tables are emptied; the address and authority lists stay.
                    ' TRUNCATE resets identity columns to their seed and fails on a table
                    ' referenced by a foreign key, so such a constraint would stop the batch.
                    sSQL = "TRUNCATE TABLE EvbevioWaHaWaffenbuch; TRUNCATE TABLE EvbevioWaHaMunitionsbuch;  TRUNCATE TABLE EvbevioWaHaPulverbuch;  TRUNCATE TABLE EvbevioWaHaBuecher; TRUNCATE TABLE EvbevioWaHaPulverbuch20;  TRUNCATE TABLE EVBEVIOWaHaWTBuch;  " ' truncate statt drop, um Konsistenz der Datenbank zu erhalten...

                    clsFunctions.SQLData.Command.CommandText = sSQL
                    clsFunctions.SQLData.Command.ExecuteNonQuery()

                    MessageBox.Show("Alle vorhandenen Bücher wurden gelöscht!", "Löschvorgang erfolgreich!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                End If
            End If

        Catch oEX As Exception
            MessageBox.Show("Fehler in frmMain.UpdateDatabase(): " & oEX.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

#End Region '  Formular-/Prozedurfunktionen 

End Class
