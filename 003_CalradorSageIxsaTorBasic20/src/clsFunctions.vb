' Shared helpers for a desktop app. They keep one SQL Server connection that is opened lazily and
' reused, handle events for lookup editors and report labels, check license-key files, validate
' NWR IDs by a check letter, and look up message IDs and statuses. The database helpers in
' clsFunctions call bSQLConnect first and then run on SQLData.Command, and some close the
' connection again with bSQLDisconnect in Finally. clsEVBEVIOGrundlagen reads and writes settings
' rows keyed by client, project and property number. It opens its own connection for each call and
' rethrows errors wrapped, while clsFunctions shows a message box and returns a fallback value.
Imports ISS.Tools.LicenseManager
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports Calrador.Common.Functions
Imports Calrador.Common.Functions.cBasics
Imports System.Linq
Imports System.Data.SqlClient
Imports System.IO
Imports System.Windows
Imports Calrador.Common
Imports Calrador.Common.SDK

''' <summary>
''' Holds only shared members, all working on the one _oSQLData connection wrapper.
''' </summary>
Friend Class clsFunctions
    ''' <summary>
    ''' Shared connection wrapper, created on the first bSQLConnect call and reused afterwards;
    ''' assigning SQLData replaces the object every helper here works with.
    ''' </summary>
    Private Shared _oSQLData As clsSQLData

    Friend Enum Buchtyp
        Waffenbuch = 1
        Munitionsbuch = 2
        Pulverbuch = 3
    End Enum

    ''' <summary>
    ''' Makes the shared connection usable: creates it on first use, reopens it when Closed, and
    ''' closes then reopens it when Broken; any other state, such as Open, is left untouched.
    ''' Returns True on success, or shows the error and returns False.
    ''' </summary>
    Friend Shared Function bSQLConnect() As Boolean
        Try
            Cursor.Current = Cursors.WaitCursor

            If _oSQLData Is Nothing Then
                '-------------------------------------------------------------------
                'Datenbankverbindung erstellen
                '-------------------------------------------------------------------
                _oSQLData = New clsSQLData(My.Settings.IxsatorConnectionString)
            Else
                If _oSQLData.Connection.State = ConnectionState.Closed Then
                    '-------------------------------------------------------------------
                    'Datenbankverbindung öffnen
                    '-------------------------------------------------------------------
                    _oSQLData.OpenDatabaseConnection()
                ElseIf _oSQLData.Connection.State = ConnectionState.Broken Then
                    ' A broken connection has to be closed before it can be opened again.
                    _oSQLData.CloseDatabaseConnection()
                    _oSQLData.OpenDatabaseConnection()
                End If
            End If

            Return True
        Catch ex As Exception
            Cursor.Current = Cursors.Default

            MessageBox.Show("Fehler in clsFunctions.bSQLConnect(): " & ex.Message & " --- " & ex.Source, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Closes the shared connection but keeps the wrapper, so the next bSQLConnect reopens the same
    ''' object instead of creating a new one. Returns False only when closing throws.
    ''' </summary>
    Friend Shared Function bSQLDisconnect() As Boolean
        Try
            If Not (_oSQLData Is Nothing) Then
                If Not (_oSQLData.Connection Is Nothing) Then
                    _oSQLData.CloseDatabaseConnection()
                End If
            End If

            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler in clsFunctions.bSQLDisconnect(): " & ex.Message & " --- " & ex.Source, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ProcessNewValue handler that turns typed text into a row of the editor's bound DataTable.
    ''' Only one typed entry is kept pending: the first row still in Added state is removed before
    ''' the new one is added, so typing A and then B leaves only B. The text goes into column 0, so
    ''' that column must hold the display value, and the DataSource must be a DataTable or the cast
    ''' fails and the error is shown.
    ''' </summary>
    Friend Shared Sub LookUpEdit_ProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
        Dim oLookEdit As LookUpEdit
        Dim sNewValue As String
        Dim oNewRow As DataRow

        Try
            oLookEdit = CType(sender, LookUpEdit)
            sNewValue = oLookEdit.Text

            'Die bisher nur als Text hinzugefügte Zeile entfernen
            For Each oRow As DataRow In CType(oLookEdit.Properties.DataSource, DataTable).Rows
                ' Exit For is required because removing a row changes the Rows collection, and
                ' continuing the For Each after that would throw.
                If oRow.RowState = DataRowState.Added Then
                    CType(oLookEdit.Properties.DataSource, DataTable).Rows.Remove(oRow)
                    Exit For
                End If
            Next

            'Neue Zeile anlegen
            oNewRow = CType(oLookEdit.Properties.DataSource, DataTable).NewRow()
            oNewRow.Item(0) = sNewValue
            CType(oLookEdit.Properties.DataSource, DataTable).Rows.Add(oNewRow)
            ' Marks the value as accepted so the editor keeps the typed text instead of rejecting
            ' it.
            e.Handled = True

            'Sortieren
            CType(oLookEdit.Properties.DataSource, DataTable).DefaultView.Sort = oLookEdit.Properties.DisplayMember & " ASC"

            'Nach dem Sortieren den Text zurücksetzen, sonst ist der Text leer.
            oLookEdit.Text = sNewValue
        Catch ex As Exception
            MessageBox.Show("Fehler in clsFunctions.LookUpEdit_ProcessNewValue(): " & ex.Message & " --- " & ex.Source, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' BeforePrint handler that rewrites a label's text as day.month.year, with day and month
    ''' padded to two digits. Empty text is left alone; text CDate cannot parse raises an error that
    ''' is shown, and the text stays unchanged.
    ''' </summary>
    Friend Shared Sub xrLabel_BeforePrint_Format_Date(ByVal sender As Object, ByVal e As PrintEventArgs)
        Dim oLabel As XRLabel

        Try
            oLabel = CType(sender, XRLabel)
            If Not sConvertToString(oLabel.Text) = String.Empty Then
                oLabel.Text = Format(CDate(oLabel.Text), "dd.MM.yyyy")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in clsFunctions.xrLabel_BeforePrint_Format_Date(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same as xrLabel_BeforePrint_Format_Date, but appends the time as 24-hour hours and minutes.
    ''' </summary>
    Friend Shared Sub xrLabel_BeforePrint_Format_DateTime(ByVal sender As Object, ByVal e As PrintEventArgs)
        Dim oLabel As XRLabel

        Try
            oLabel = CType(sender, XRLabel)
            If Not sConvertToString(oLabel.Text) = String.Empty Then
                oLabel.Text = Format(CDate(oLabel.Text), "dd.MM.yyyy HH:mm")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in clsFunctions.xrLabel_BeforePrint_Format_Date(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Prints whole numbers without decimals and all others with exactly three: a value of 12
    ''' prints as 12, 2.5 as 2.500, and 1.23456 as 1.235.
    ''' </summary>
    Friend Shared Sub xrLabel_BeforePrint_Format_Decimal(ByVal sender As Object, ByVal e As PrintEventArgs)
        Dim oLabel As XRLabel

        Try
            oLabel = CType(sender, XRLabel)
            If Not sConvertToString(oLabel.Text) = String.Empty Then
                Dim dValue As Decimal = CType(oLabel.Text, Decimal)
                Dim nValue As Integer = CType(oLabel.Text, Integer)
                ' The difference is zero only for values with no fractional part, because
                ' converting a fractional value to Integer changes it. A value outside the Integer
                ' range makes that conversion throw, so the error is shown and the text stays as
                ' it was.
                If (dValue - nValue) = 0 Then
                    oLabel.Text = nValue.ToString
                Else
                    oLabel.Text = Format(dValue, "0.000")
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in clsFunctions.xrLabel_BeforePrint_Format_Decimal(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Callers must run bSQLConnect before using this, since the getter returns Nothing until the
    ''' first connect and a closed connection otherwise.
    ''' </summary>
    Friend Shared Property SQLData() As clsSQLData
        Get
            Return _oSQLData
        End Get
        Set(ByVal Value As clsSQLData)
            _oSQLData = Value
        End Set
    End Property

    ''' <summary>
    ''' Prüft den Key (oAppExePath) über das Calrador-LicensingTool und schreibt dessen Rückgabewert in ein File Key.txt, 
    ''' aus dem der Key dann wieder ausgelesen wird, damit die Sicherheit besteht, auch wirklich einen bereits einmal 
    ''' freigeschalteten Key nutzen zu können.
    ''' </summary>
    ''' <param name="sAppExePath">Beinhaltet den Key, der geprüft werden soll.</param>
    ''' <param name="nDaysLeft">Bekommt den Wert der noch übrigen Tage dieses Keys übertragen.-1000 = Ungültiger/Abgelaufener Key.</param>
    ''' <param name="bNWR"></param>
    ''' <returns>Returns true, wenn kein Fehler aufgetreten ist, sonst false.</returns>
    ''' <remarks></remarks>
    Friend Shared Function CheckLicense_IxsaTorBasic(ByVal sAppExePath As String, ByRef nDaysLeft As Integer, ByRef bNWR As Boolean) As Boolean
        ' Reads the whole key file and checks it against the customer key. When it is valid, the
        ' same text is written back with FileMode.Create, which truncates and rewrites the file.
        ' Returns True only for a valid key. A missing file sets nDaysLeft to -1000, and an empty
        ' or rejected key leaves nDaysLeft as the check wrote it. In both cases the function falls
        ' through without a Return and yields False, just as the catch does, with no message.
        Try
            'Part A: Get Key from File
            Dim sFileDirectory As String = sAppExePath
            ' The key file sits next to the executable.
            sFileDirectory = IO.Path.GetDirectoryName(sFileDirectory)
            ' GetDirectoryName drops the executable's file name, so for C:\App\Prog.exe the key
            ' file is C:\App\IxsaTor_Key.txt.
            sFileDirectory &= "\IxsaTor_Key.txt"

            If (New FileInfo(sFileDirectory)).Exists Then
                Dim keyFile As New FileStream(sFileDirectory, FileMode.Open)
                Dim keyReader As StreamReader = New StreamReader(keyFile)
                Dim sKey As String = keyReader.ReadToEnd
                keyReader.Close()

                If sKey <> "" Then
                    'Check Licence
                    Dim clsLicensingTool As New clsLicenseManager

                    ' nDaysLeft and bNWR are passed on ByRef, so whatever the check writes into
                    ' them reaches the caller, whether the key is accepted or not.
                    If clsLicensingTool.gbCheckLicenseCodeSL(clsLicensingTool.gsGetCustomerKey, sKey, nDaysLeft, bNWR) Then
                        If sKey <> "" Then
                            'Save Key to File
                            Dim keyFile2 As New FileStream(sFileDirectory, FileMode.Create)
                            Dim keyWriter As StreamWriter = New StreamWriter(keyFile2)
                            keyWriter.Write(sKey)
                            keyWriter.Close()
                        End If
                        Return True
                    End If
                End If
            Else
                nDaysLeft = -1000 '= Key File existiert nicht > rausgeschmissen
            End If
        Catch ex As Exception
            'Nur als Info, sonst würde er in einer Dauerschleife hängen.
            Return False
        End Try
    End Function 'CheckLicense_IxsaTorBasic


    ''' <summary>
    ''' Returns True only for an accepted key in IxsaTorNWR_Key.txt. A missing file sets nDaysLeft
    ''' to -1000 and yields False, as an empty or rejected key and any exception do.
    ''' </summary>
    Friend Shared Function CheckLicense_NWR(ByVal sAppExePath As String, ByRef nDaysLeft As Integer) As Boolean
        Try
            'Part A: Get Key from File
            Dim sFileDirectory As String = sAppExePath
            sFileDirectory = IO.Path.GetDirectoryName(sFileDirectory)
            sFileDirectory &= "\IxsaTorNWR_Key.txt"

            If (New FileInfo(sFileDirectory)).Exists Then
                Dim keyFile As New FileStream(sFileDirectory, FileMode.Open)
                Dim keyReader As StreamReader = New StreamReader(keyFile)
                Dim sKey As String = keyReader.ReadToEnd
                keyReader.Close()

                If sKey <> "" Then
                    'Check Licence
                    Dim clsLicensingTool As New clsLicenseManager

                    ' Same flow as CheckLicense_IxsaTorBasic, with its own key file and
                    ' without the NWR flag.
                    If clsLicensingTool.gbCheckLicenseCode(clsLicensingTool.gsGetCustomerKey, sKey, nDaysLeft) Then
                        If sKey <> "" Then
                            'Save Key to File
                            Dim keyFile2 As New FileStream(sFileDirectory, FileMode.Create)
                            Dim keyWriter As StreamWriter = New StreamWriter(keyFile2)
                            keyWriter.Write(sKey)
                            keyWriter.Close()
                        End If
                        Return True
                    End If
                End If
            Else
                nDaysLeft = -1000 '= Key File existiert nicht > rausgeschmissen
            End If
        Catch ex As Exception
            'Nur als Info, sonst würde er in einer Dauerschleife hängen.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Verzeichneter String wird zurückgegeben.
    ''' </summary>
    ''' <param name="psString">Sting, der Verzeigert zurückgegeben wird.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function QuotateString(ByVal psString As String) As String
        ' Surrounds the text with double quotes without escaping quotes inside it, so abc becomes
        ' "abc" and Nothing becomes two quotes.
        Return """" & psString & """"
    End Function
    ''' <summary>
    ''' Linksbündige Teilstings bis befohlene Länge.
    ''' </summary>
    ''' <param name="sString">zu bearbeitetender String</param>
    ''' <param name="nLaenge">befohlene Länge des zurückgegebenen Strings</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function GetLeft(ByVal sString As String, ByVal nLaenge As Integer) As String
        ' Returns at most nLaenge leading characters: GetLeft("Waffe", 3) gives "Waf", and
        ' GetLeft("Wa", 3) gives "Wa". In Visual Basic, Nothing compares equal to String.Empty, so
        ' both return String.Empty. A negative nLaenge makes Substring throw for any non-empty
        ' text.
        If sString <> String.Empty AndAlso sString IsNot Nothing Then
            If sString.Length > nLaenge Then
                Return sString.Substring(0, nLaenge)
            Else
                Return sString
            End If
        Else : Return String.Empty
        End If
    End Function
    ''' <summary>
    ''' Prüfen der Berechtigungen eines angegebenen AddressId per WaHa-Berechtigungen und geben einen boolean zurück
    ''' </summary>
    ''' <param name="nAdressId">AdressId des Anmeldenden</param>
    ''' <returns>ZwischenboolianischeVariable, der zurückgegeben wird, ob es sich um einen User mit WaHa Berechtigungen handelt oder nicht</returns>
    ''' <remarks></remarks>
    Friend Shared Function CheckBerechtigungen(ByVal nAdressId As Integer) As Boolean
        ' Returns True when at least one permission row exists for the address ID. It returns
        ' False when connecting fails, when no row matches, or after a shown error. The shared
        ' connection is left open afterwards.
        Try
            Dim sSqlString As String = String.Empty
            Dim bCheck As Boolean = False

            If bSQLConnect() Then
                'Ermitteln der Anzahl der vorhandenen Einträge mit welchen der übergebenen AdressId
                sSqlString = "SELECT COUNT(ID) AS Zahl FROM EVBEVIOWaHaBerechtigungen WHERE AdressId = " & sConvertToString(nAdressId)
                SQLData.Command.CommandText = sSqlString
                Using myReader As SqlClient.SqlDataReader = SQLData.Command.ExecuteReader
                    If myReader.HasRows Then
                        myReader.Read()
                        ' At least one matching row in EVBEVIOWaHaBerechtigungen grants the
                        ' permission.
                        If nConvertToInteger(myReader.Item("Zahl")) > 0 Then bCheck = True
                    End If
                End Using

            End If

            Return bCheck
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.Eingangsadresse(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Validates the check letter at the end of an NWR ID. Every digit in the ID, year digits
    ''' included, is weighted alternately 1 and 3, and the weighted digits are summed. From year
    ''' 2023 on, the zero-based alphabet position of the first letter is added as well. The ID is
    ''' valid when the sum mod 26 equals the position of the last character. Example: A2022-1L has
    ''' digits 2,0,2,2,1, giving 2+0+2+6+1 = 11, and L is at position 11. For C2023-1Q the digits
    ''' give 14, plus 2 for C makes 16, and Q is at 16.
    ''' </summary>
    Friend Shared Function CheckNWRId(psIdToCheck As String) As Boolean
        Dim bIst As Boolean = False
        Try
            ' An empty or Nothing ID throws on ToCharArray or on the last-element access, and the
            ' catch returns False.
            Dim nIdArray As Char() = psIdToCheck.ToCharArray
            Dim nIDCheckLetter As Char = Char.ToUpper(nIdArray(nIdArray.Length - 1))
            Dim nIDFirstLetter As Char = Char.ToUpper(nIdArray(0))
            Dim nCheckLetterCharNumber As Integer = 0
            Dim nYearValue As Integer = 0
            Dim nZeichenIndex As Integer = 0
            'das übergebene Jahr aus der Id abrufen
            Dim nYear As Integer = nConvertToInteger(psIdToCheck.Split("-"c)(0).Substring(1))
            Dim nIdNumberMultiplikator As Integer = 1
            Dim nTotalSum As Integer = 0

            ' A single pass over the alphabet finds the zero-based positions of both the check
            ' letter and the first letter; both letters were upper-cased above, so lower-case IDs
            ' match too.
            For Each nAktuellesZeichen As Char In "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
                If nAktuellesZeichen = nIDCheckLetter Then
                    nCheckLetterCharNumber = nZeichenIndex
                End If
                'Ab dem Jahr 2023 fließt der Wert des ersten Buchstabens in die Summe ein
                If nYear >= 2023 AndAlso nAktuellesZeichen = nIDFirstLetter Then
                    nYearValue = nZeichenIndex
                End If
                nZeichenIndex = nZeichenIndex + 1
            Next
            nTotalSum = nTotalSum + nYearValue

            For Each nAktuellesZeichen As Char In nIdArray
                If IsNumeric(nAktuellesZeichen) Then
                    Dim nZahl As Integer = nConvertToInteger(nAktuellesZeichen.ToString)
                    ' The weight alternates per digit rather than per character position, so
                    ' letters and hyphens between digits do not shift it.
                    nZahl = nZahl * nIdNumberMultiplikator
                    nTotalSum = nTotalSum + nZahl
                    If nIdNumberMultiplikator = 1 Then
                        nIdNumberMultiplikator = 3
                    ElseIf nIdNumberMultiplikator = 3 Then
                        nIdNumberMultiplikator = 1
                    End If
                End If
            Next

            If (nTotalSum Mod 26) = nCheckLetterCharNumber Then bIst = True

            Return bIst

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Ermittelte die nächst höhere MeldungID
    ''' </summary>
    ''' <returns></returns>
    Friend Shared Function GetMeldungID() As Integer
        ' The next message ID is the highest K_MeldungID in SlIn among rows with SlInID above 0,
        ' plus one. An empty table gives 1, because ISNULL turns the missing maximum into 0. If
        ' connecting fails, the function ends without a Return and yields 0, the same value as
        ' after a shown error. Finally closes the shared connection in every case.
        Try
            If bSQLConnect() Then
                Return SQLData.GetIntFromDB("SlIn", "ISNULL(Max(K_MeldungID),0)", "SlInID > 0") + 1
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in clsFunctions.GetMeldungID(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Liest den letzten Status der übergebenen MeldungId aus.
    ''' </summary>
    ''' <param name="pnMeldungId">MeldungId deren letzter Status ermittelt werden soll.</param>
    ''' <returns>Status Code. -1, wenn kein Status ermittelt wurde; 0 auch im Fehlerfall.</returns>
    Friend Shared Function GetLastStatus(ByVal pnMeldungId As Integer) As Integer
        ' Rows are sorted newest first, so the single row read holds the latest status. Finally
        ' closes the shared connection, so a caller that needs it afterwards must call bSQLConnect
        ' again.
        Try
            Dim sqlCommand As String = String.Empty
            Dim nStatusCode As Integer = -1

            If bSQLConnect() Then
                sqlCommand = "SELECT Statuscode FROM SlOut WHERE MeldungID = " & pnMeldungId & " ORDER BY Aenderungsdatum DESC"
                SQLData.Command.CommandText = sqlCommand
                Using oReader As SqlDataReader = SQLData.Command.ExecuteReader
                    If oReader.HasRows Then
                        oReader.Read()
                        nStatusCode = nConvertToInteger(oReader("Statuscode"))
                    End If
                End Using
            End If

            Return nStatusCode
        Catch ex As Exception
            MessageBox.Show("Fehler in clsFunctions.GetLastStatus(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Ermittelt wie lange der letzte Listeneintrag einer meldung zurückliegt
    ''' </summary>
    ''' <param name="pnMeldungId"></param>
    ''' <returns>Anzahl der Tage vom letzten Eintrag bis heute. 0 bei gleichem Tag.</returns>
    Friend Shared Function GetTimeSinceLastStatus(ByVal pnMeldungId As Integer) As Integer
        ' Returns the whole days between the newest Aenderungsdatum of the message and today, and
        ' closes the shared connection in Finally.
        Try
            Dim sqlCommand As String = String.Empty
            Dim dDateOfLastStatus As Date
            Dim nReturnTimespan As Integer = 0

            If bSQLConnect() Then
                sqlCommand = "SELECT Statuscode, Aenderungsdatum FROM SlOut WHERE MeldungID = " & pnMeldungId & " ORDER BY Aenderungsdatum DESC"
                SQLData.Command.CommandText = sqlCommand
                Using oReader As SqlDataReader = SQLData.Command.ExecuteReader
                    If oReader.HasRows Then
                        oReader.Read()
                        dDateOfLastStatus = Convert.ToDateTime(oReader("Aenderungsdatum"))
                    End If
                End Using

                ' Today has no time part and Days truncates. A status from yesterday at 20:00
                ' gives 4 hours, so 0 days, and one from two days ago at 08:00 gives 1 day 16
                ' hours, so 1.
                Dim oTimespan As TimeSpan = Today - dDateOfLastStatus
                nReturnTimespan = oTimespan.Days
            End If

            Return nReturnTimespan
        Catch ex As Exception
            MessageBox.Show("Fehler in clsFunctions.GetLastStatus(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return 0
        Finally
            bSQLDisconnect()
        End Try
    End Function
End Class


''' <summary>
''' Vereinigt die Klassen von IxsaTorBasic und IxsaTor
''' </summary>
''' <remarks></remarks>
Friend Class clsEVBEVIOGrundlagen

    ''' <summary>
    ''' Together with _nMandant this fixes which EVBEVIOGrundlagen rows the class reads and writes;
    ''' adding Eigenschaft identifies a single row.
    ''' </summary>
    Friend Const _sProjekt As String = "IxsatorBasic"

    Friend Const _nMandant As Short = 1

    ''' <summary>
    ''' Eigenschaft-Nummern der NWR-Grundlagen (siehe frmGrundlagen).
    ''' </summary>
    Friend Enum enmGrundlagenTyp
        Firma1 = 31
        Firma2 = 32
        Firma3 = 33
        Plattform = 36
        Key = 37
    End Enum

    ''' <summary>
    ''' Uses the same numbers as enmGrundlagenTyp, and only the number reaches the query, so a
    ''' member of either enum passed to GetGrundlagen reads the same row.
    ''' </summary>
    Friend Enum GRUNDLAGE_ENUM
        NWRBereich = 31
        NWRSubdirectoryOut = 32
        NWRSubdirectoryIn = 33
        NWREigeneVerzeichnis = 36
        NWRWaffenhaendlerNr = 37
    End Enum

    Friend Enum tGrundlagen
        IXSATORPASS = 24
    End Enum

    Friend Enum tEVBEVIOGrundlagen
        S50IsLifeVersion = 11
    End Enum

    ''' <summary>
    ''' Returns the Wert column of the row for this client, project and property number, through a
    ''' connection opened for this call and closed in Finally. Errors are rethrown wrapped with the
    ''' project and number, so callers have to catch them.
    ''' </summary>
    Friend Shared Function GetGrundlagen(ByVal nEigenschaft As Integer) As Object

        Dim oSqlData As clsSQLData = Nothing

        Try
            oSqlData = New clsSQLData(My.Settings.IxsatorConnectionString)

            Return oSqlData.GetObjectFromDB("Wert", "EVBEVIOGrundlagen", "Mandant = " & _nMandant & " AND Projekt = '" & clsEVBEVIOGrundlagen._sProjekt & "' AND Eigenschaft = " & nEigenschaft)
        Catch ex As Exception
            Throw New Exception("Fehler in clsEVBEVIOGrundlagen.GetGrundlagen(): " & clsEVBEVIOGrundlagen._sProjekt & "-" & nEigenschaft, ex)
        Finally
            If oSqlData IsNot Nothing Then oSqlData.CloseDatabaseConnection()
        End Try

    End Function


    ''' <summary>
    ''' Works like the single-argument overload, but returns oDefault when the lookup yields
    ''' Nothing.
    ''' </summary>
    Friend Shared Function GetGrundlagen(ByVal nEigenschaft As Integer, ByVal oDefault As Object) As Object

        Dim oSqlData As clsSQLData = Nothing
        Dim oValue As Object = Nothing

        Try
            oSqlData = New clsSQLData(My.Settings.IxsatorConnectionString)

            oValue = oSqlData.GetObjectFromDB("Wert", "EVBEVIOGrundlagen", "Mandant = " & _nMandant & " AND Projekt = '" & clsEVBEVIOGrundlagen._sProjekt & "' AND Eigenschaft = " & nEigenschaft)
            If oValue = Nothing Then oValue = oDefault
            Return oValue
        Catch ex As Exception
            Throw New Exception("Fehler in clsEVBEVIOGrundlagen.GetGrundlagen(): " & clsEVBEVIOGrundlagen._sProjekt & "-" & nEigenschaft, ex)
        Finally
            If oSqlData IsNot Nothing Then oSqlData.CloseDatabaseConnection()
        End Try

    End Function


    ''' <summary>
    ''' Inserts or updates the row for one property number. A new row receives the key columns
    ''' first. Wert is always written, while Bezeichnung and Memo are written only when non-empty,
    ''' so texts already stored are kept when those arguments are omitted. Returns True even when no
    ''' table builder comes back and nothing is saved; errors are rethrown with the property number
    ''' and value.
    ''' </summary>
    Friend Shared Function SetGrundlagen(ByVal nEigenschaft As Integer, ByVal sWert As String, Optional ByVal sBezeichnung As String = "", Optional ByVal sMemo As String = "") As Boolean

        Dim oSqlData As clsSQLData = Nothing

        Try
            oSqlData = New clsSQLData(My.Settings.IxsatorConnectionString)

            Dim sSql As String = "SELECT * FROM EVBEVIOGrundlagen WHERE Mandant = " & _nMandant & " AND Projekt = '" & clsEVBEVIOGrundlagen._sProjekt & "' AND Eigenschaft = " & nEigenschaft

            Dim oRsTableBuilder As tSQLData_AdapterTableBuilder = oSqlData.GetAdapterTableBuilder(sSql, "EVBEVIOGrundlagen")

            If oRsTableBuilder IsNot Nothing Then
                Dim oRow As DataRow = Nothing

                If oRsTableBuilder.Table.Rows.Count = 0 Then
                    oRow = oRsTableBuilder.Table.NewRow()
                    oRsTableBuilder.Table.Rows.Add(oRow)
                    oRow("Mandant") = _nMandant
                    oRow("Projekt") = clsEVBEVIOGrundlagen._sProjekt
                    oRow("Eigenschaft") = nEigenschaft
                Else
                    oRow = oRsTableBuilder.Table.Rows(0)
                End If

                oRow("Wert") = sWert
                If sBezeichnung <> String.Empty Then oRow("Bezeichnung") = sBezeichnung
                If sMemo <> String.Empty Then oRow("Memo") = sMemo

                ' Writing the table back through the adapter is what persists the insert or the
                ' change; until then only the in-memory row is altered.
                oSqlData.UpdateAdapterTableBuilder(oRsTableBuilder)
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Fehler in clsEVBEVIOGrundlagen.SetGrundlagen(): " & clsEVBEVIOGrundlagen._sProjekt & "-" & nEigenschaft & ":" & sWert, ex)
        Finally
            If oSqlData IsNot Nothing Then oSqlData.CloseDatabaseConnection()
        End Try

    End Function


    ''' <summary>
    ''' Returns True when EVBEVIOGrundlagen holds any row at all, regardless of client or project.
    ''' The rethrown error carries only the message, not the inner exception.
    ''' </summary>
    Friend Shared Function CheckGrundlagen() As Boolean

        Dim oSqlData As clsSQLData = Nothing
        Dim bReturn As Boolean = False

        Try
            oSqlData = New clsSQLData(My.Settings.IxsatorConnectionString)

            Dim sCmd As String = "SELECT * FROM EVBEVIOGrundlagen"
            Using oReader As SqlClient.SqlDataReader = oSqlData.GetDataReader(sCmd)
                If oReader IsNot Nothing AndAlso oReader.HasRows Then
                    bReturn = True
                End If
            End Using

            Return bReturn
        Catch ex As Exception
            Throw New Exception("Fehler in clsEVBEVIOGrundlagen.CheckGrundlagen(): " & ex.Message)
        Finally
            If oSqlData IsNot Nothing Then oSqlData.CloseDatabaseConnection()
        End Try

    End Function

End Class

''' <summary>
''' Eigenschaft-Nummern der Grundlagen (siehe frmGrundlagen).
''' </summary>
Friend Enum eParameter
    eMandantenNr = 31
    ePassword = 32
    eUserName = 33
    eMitarbeiterID = 36
    eDummyInit = 37
End Enum

''' <summary>
''' Passwort uses number 24, the same number as tGrundlagen.IXSATORPASS.
''' </summary>
Friend Enum EvbevioBaGrundlagen
    Passwort = 24
    SyncSageId = 41
    SageId = 42
End Enum

Friend Enum eNWRGrundlagen
    Anwenderkennung = 31
    WaffenBesitztumsBerechtigung = 32
    NWR_CertificateFile = 36
    NWR_CertificatePIN = 37
End Enum

Friend Enum ENUM_INOGRUNDLAGEN
    Eigen_Name = 1
    Eigen_NWRPID = 32
    Eigen_NWREID = 33
End Enum

Friend Enum eEVBEVIOGrundlagen
    eMandant = 1
    eStrasse = 2
    ePLZ = 3
    eOrt = 4
End Enum

''' <summary>
''' Speichern von Daten bezüglich des Einbaus/Entnahmen und Waffen
''' </summary>
Public Class clsMeldungArtUndDatum
    ''' <summary>
    ''' Backs Art; the class only stores values and checks no relation between them.
    ''' </summary>
    Private sArt As String
    Private sGrund As String
    Private dtDatum As DateTime
    ''' <summary>
    ''' Holds an Integer array despite its prefix. WTIds hands out and stores the array reference
    ''' itself, so a change made through either reference is seen through both.
    ''' </summary>
    Private sWTIDs() As Integer
    ''' <summary>
    ''' WTEinbau and WTEntnahme are independent flags; nothing in this class stops both from being
    ''' True at once.
    ''' </summary>
    Private bWTEinbau As Boolean
    Private bWTEntnahme As Boolean

    Public Property Art As String
        Get
            Return sArt
        End Get
        Set(value As String)
            sArt = value
        End Set
    End Property

    Public Property Datum As DateTime
        Get
            Return dtDatum
        End Get
        Set(value As DateTime)
            dtDatum = value
        End Set
    End Property

    Public Property WTIds As Integer()
        Get
            Return sWTIDs
        End Get
        Set(value As Integer())
            sWTIDs = value
        End Set
    End Property

    Public Property WTEinbau As Boolean
        Get
            Return bWTEinbau
        End Get
        Set(value As Boolean)
            bWTEinbau = value
        End Set
    End Property

    Public Property WTEntnahme As Boolean
        Get
            Return bWTEntnahme
        End Get
        Set(value As Boolean)
            bWTEntnahme = value
        End Set
    End Property
    Public Property Grund As String
        Get
            Return sGrund
        End Get
        Set(value As String)
            sGrund = value
        End Set
    End Property
End Class
