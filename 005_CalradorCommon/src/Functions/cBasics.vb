Option Compare Text
Option Explicit On

Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Threading
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Namespace Functions
    ''' <summary>
    ''' Shared conversion and formatting helpers. Most of them catch every error and return a
    ''' neutral value (0, "", False or Nothing) instead of throwing. Option Compare Text makes every
    ''' = and &lt;&gt; on strings in this file ignore case.
    ''' </summary>
    Public Class cBasics

        ''' <summary>
        ''' 20080225: ersetzt CLng-Funktion -> Wandelt Objekt in Long (64-Bit) um
        ''' </summary>
        ''' <param name="oWert"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function lConvertToLong(ByVal oWert As Object) As Long
            Try
                ' IsNumeric is False for Nothing and for non-numeric text, which gives 0. CLng
                ' rounds halves to even, so "2.5" gives 2 and "3.5" gives 4. A value outside the
                ' Long range overflows, is caught and also returns 0, so 0 cannot tell failure
                ' from a real zero.
                If IsNumeric(oWert) Then
                    Return CLng(oWert)
                Else
                    Return 0
                End If
            Catch ex As Exception
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' 20080225: ersetzt CInt-Funktion -> Wandelt Objekt in Integer (32-Bit) um
        ''' </summary>
        ''' <param name="oWert"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function nConvertToInteger(ByVal oWert As Object) As Integer
            Try
                ' Same rules as lConvertToLong, but the Integer range is smaller: "3000000000"
                ' passes IsNumeric, overflows in CInt and yields 0.
                If IsNumeric(oWert) Then
                    Return CInt(oWert)
                Else
                    Return 0
                End If
            Catch ex As Exception
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' nConvertToInteger(oWert, "Wert im Fehlerfall") [Überladen]
        ''' </summary>
        ''' <param name="poWert"></param>
        ''' <param name="pnFehler"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function nConvertToInteger(ByVal poWert As Object, ByVal pnFehler As Integer) As Integer
            ' Use this overload when 0 is a valid value. pnFehler is returned for non-numeric
            ' input and for overflow alike, e.g. nConvertToInteger("x", -1) gives -1.
            Try
                If IsNumeric(poWert) Then
                    Return CInt(poWert)
                Else
                    Return pnFehler
                End If
            Catch ex As Exception
                Return pnFehler
            End Try
        End Function

        ''' <summary>
        ''' 20080401: ersetzt CStr-Funktion -> Wandelt Objekt in String um 
        ''' </summary>
        ''' <param name="oWert"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function sConvertToString(ByVal oWert As Object) As String
            Try
                ' Nothing has no ToString, so the NullReferenceException lands in the Catch and
                ' gives "". Whitespace-only values also give "", but any other value is returned
                ' untrimmed.
                If oWert.ToString.Trim <> "" Then
                    Return CStr(oWert)
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' 20080401: ersetzt Cdbl-Funktion -> Wandelt Objekt in Double um
        ''' </summary>
        ''' <param name="oWert"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function dConvertToDouble(ByVal oWert As Object) As Double
            Try
                If IsNumeric(oWert) Then
                    Return CDbl(oWert)
                Else
                    Return 0
                End If
            Catch ex As Exception
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' 20080401: ersetzt Csng-Funktion -> Wandelt Objekt in Single um
        ''' </summary>
        ''' <param name="oWert"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function snConvertToSingle(ByVal oWert As Object) As Single
            Try
                If IsNumeric(oWert) Then
                    Return CSng(oWert)
                Else
                    Return 0
                End If
            Catch ex As Exception
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' 20080401: ersetzt Cdec-Funktion -> Wandelt Objekt in Decimal (Datentyp 128 Bit) um
        ''' </summary>
        ''' <param name="oWert"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function dcConvertToDecimal(ByVal oWert As Object) As Decimal
            Try
                If IsNumeric(oWert) Then
                    Return CDec(oWert)
                Else
                    Return 0
                End If
            Catch ex As Exception
                Return 0
            End Try
        End Function

        ''' <summary>
        ''' Ermittelt zu einem Split-Vorgang das n-te Element (String)
        ''' </summary>
        ''' <param name="nEle">Nummer des Elementes (beginnt intern ab Null)</param>
        ''' <param name="oSatz">Zu splittendes Objekt</param>
        ''' <param name="sDelim">Kriterium (Delimiter)</param>
        ''' <returns>das n-te Element</returns>
        ''' <remarks></remarks>
        Public Shared Function sGetStringElement(ByVal nEle As Integer, ByVal oSatz As Object, ByVal sDelim As String) As String
            Try
                ' Nothing or blank input becomes "" before splitting. Example: element 1 of
                ' "a;b;c" with ";" is "b". A negative index or one past the last element returns
                ' "" instead of throwing.
                Dim sElemente() As String = Split(sConvertToString(oSatz), sDelim)
                If UBound(sElemente) < nEle Or LBound(sElemente) > nEle Then
                    Return ""
                Else
                    Return sElemente(nEle).ToString
                End If
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Formatiert ein Datum (Objekt) zu einem Datumsauslagezurück
        ''' </summary>
        ''' <param name="oWert">Das zu formatierende Datum (Objekt)</param>
        ''' <param name="sFormat">[default: dd.MM.yyyy] Datumsformat, falls leer, wird CultureInfo von Windows benutzt</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function sFormatDatum(ByVal oWert As Object, Optional ByVal sFormat As String = "") As String
            Try
                ' IsDate accepts Date values and strings parsable as dates in the current culture;
                ' anything else returns "".
                If IsDate(oWert) Then
                    Dim dtDate As Date = CDate(oWert)
                    Dim sCulture As String
                    ' Without a format the pattern follows the thread culture, as set by
                    ' bSetCurrentUICulture. Every culture other than en-US and nl-NL gets
                    ' dd.MM.yyyy, and the name check ignores case.
                    If sFormat = "" Then
                        sCulture = Threading.Thread.CurrentThread.CurrentCulture.Name
                        If sCulture = "de-DE" Then
                            Return Format(dtDate, "dd.MM.yyyy")
                        ElseIf sCulture = "en-US" Then
                            ' In a custom format "/" is the culture's date separator, which is "/"
                            ' for en-US, so 31 Oct 2014 gives 10/31/2014.
                            Return Format(dtDate, "MM/dd/yyyy")
                        ElseIf sCulture = "nl-NL" Then
                            Return Format(dtDate, "dd-MM-yyyy")
                        Else
                            Return Format(dtDate, "dd.MM.yyyy")
                        End If
                    Else
                        ' A caller format such as "yyyy-MM-dd" is passed on unchanged and takes
                        ' precedence over the culture.
                        Return Format(dtDate, sFormat)
                    End If
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Formatiert eine Zeit zu einem anzeigefähigen Format
        ''' </summary>
        ''' <param name="oWert">Zeit (Objekt)</param>
        ''' <param name="sFormat">[default: hh:mm] Zeitformat</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function sFormatZeit(ByVal oWert As Object, Optional ByVal sFormat As String = "") As String
            Try
                If IsDate(oWert) Then
                    Dim dtTime As DateTime = CDate(oWert)
                    If sFormat = "" Then
                        ' ToShortTimeString follows the culture's ShortTimePattern. After
                        ' bSetCurrentUICulture that pattern is HH:mm, e.g. 14:05.
                        Return dtTime.ToShortTimeString
                    Else
                        Return Format(dtTime, sFormat)
                    End If
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Liefert die aktuells Zeit im Format hh24:mi zurück
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function sGetZeitStundenMinuten() As String
            Try
                ' Hour and minute are padded to two digits, e.g. 9:05 gives "09:05".
                Return Format(Now.Hour, "00") & ":" & Format(Now.Minute, "00")
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Wandelt einen Wert in True bzw. False um (Ansi: "J")
        ''' </summary>
        ''' <param name="oWert"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function bJaNeinToTrueFalse(ByVal oWert As Object) As Boolean
            Try
                Dim bRet As Boolean = False
                ' Only "J" counts as True, and under Option Compare Text "j" does too. Nothing
                ' throws in ToString and yields False, as do "N" and any other text.
                If oWert.ToString = "J" Then
                    bRet = True
                End If
                Return bRet
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Ermittelt aus einem True/False Wert den zugehörigen Characterwert (Ansi)
        ''' </summary>
        ''' <param name="bWert"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function sTrueFalseToJaNein(ByVal bWert As Boolean) As String
            Try
                ' Inverse of bJaNeinToTrueFalse: True gives "J", False gives "N".
                Dim sRet As String = "N"
                If bWert = True Then
                    sRet = "J"
                End If
                Return sRet
            Catch ex As Exception
                Return "N"
            End Try
        End Function

        ''' <summary>
        ''' Formatiert ein Datum im Format der Access-Datenbank (z.B. #10/31/2014# bzw. mit Timestamp #10/31/2013 23:59:00#)
        ''' </summary>
        ''' <param name="oDatum">Formatiere Datum / Zeit</param>
        ''' <param name="bTimestamp">[default: False] Datum und Zeit</param>
        ''' <returns></returns>
        Public Shared Function sGetQryDAODate(ByVal oDatum As Object, Optional ByVal bTimestamp As Boolean = False) As String
            Try
                ' The literal is built from numeric parts, so the thread culture cannot change it.
                ' Month/day/year have no leading zeros, while the time always has two digits.
                ' Example: 5 Mar 2014 gives #3/5/2014#; with bTimestamp, 31 Oct 2013 23:59:00
                ' gives #10/31/2013 23:59:00#.
                If IsDate(oDatum) Then
                    Dim dtDate As Date = CDate(oDatum)
                    If bTimestamp Then
                        Return "#" & CStr(Month(dtDate)) & "/" & CStr(Microsoft.VisualBasic.DateAndTime.Day(dtDate)) & "/" & CStr(Year(dtDate)) & " " & _
                                  Format(DateAndTime.Hour(dtDate), "00") & ":" & Format(DateAndTime.Minute(dtDate), "00") & ":" & Format(DateAndTime.Second(dtDate), "00") & _
                                  "#"
                    Else
                        Return "#" & CStr(Month(dtDate)) & "/" & CStr(Microsoft.VisualBasic.DateAndTime.Day(dtDate)) & "/" & CStr(Year(dtDate)) & "#"
                    End If
                Else
                    Return ""
                End If
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Maskiert Sonderzeichen eines Strings für die Verwendung in SQL-Anweisungen
        ''' </summary>
        ''' <param name="psValue">zuverarbeiteter String</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function gsGetSQLStringValue(ByVal psValue As String) As String

            Dim sSQLValue As String = String.Empty
            ' Order matters: backslashes are doubled before the \%, \_ and \[ escapes are added,
            ' otherwise those new backslashes would be doubled too. Example: 50%_it's becomes
            ' 50\%\_it''s.
            Try
                'Einfache Hochkommas maskieren
                sSQLValue = Replace(psValue, "'", "''")
                'Doppelte Anführungszeichen maskieren
                sSQLValue = Replace(sSQLValue, """", """""")
                'Backslash maskieren...
                'Der Backslash ist in MySQL nach ANSI-Standard ein Escape-Zeichen, jedoch nicht in SQL.
                'D.h. dieses Maskierungszeichen muss evtl. mitgecasted werden
                sSQLValue = Replace(sSQLValue, "\", "\\")
                'Prozent-Zeichen maskieren
                'Das Prozentzeichen ist in MySQL ein strukturelles Element der LIKE-Clause,
                'was bedeutet "alles was dasteht, egal was es ist ODER egal wieviele Zeichen" (jetzt VOR dem %-Zeichen)
                sSQLValue = Replace(sSQLValue, "%", "\%")
                'Unterstrich maskieren
                'Der Unterstrich ist in MySQL ein strukturelles Element der LIKE-Clause.
                'Er bedeutet "Bis hierher egal was es ist, das aber ein Zeichen ist" (jetzt an der SELLE des Unterstrichs)
                sSQLValue = Replace(sSQLValue, "_", "\_")
                'Und hier das letzte: Eckige-Auf-Klammer
                'Der Parser für den LIKE-Clause weiss sonst nicht, ob er den String als "wörtlichen Unterstrich" (ohne Klammern)
                'oder als Platzhalter (mit Klammern) interpretieren soll
                sSQLValue = Replace(sSQLValue, "[", "\[")
                Return sSQLValue
            Catch ex As Exception
                Return String.Empty
            End Try
        End Function

        ''' <summary>
        ''' 20090922: Überprüft, ob eine gültige e-mail Adresse eingebeben wurde
        ''' </summary>
        ''' <param name="sEmail">Zuüberprüfende e-mail Adresse</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function bIsEmailAddressValid(ByVal sEmail As String) As Boolean
            Try
                ''Definition Regex-Operation für e-mail Adresse
                Dim oRegEx As New Regex("^([0-9a-zA-Z]+[-._+&])*[0-9a-zA-Z]+@([-0-9a-zA-Z]+[.])+[a-zA-Z]{2,6}$")

                ' Nothing also counts as empty here. The pattern requires letters or digits joined
                ' by single -._+& characters before the @, then one or more domain labels each
                ' ending in a dot, then 2 to 6 letters. A leading or doubled separator fails.
                If sEmail <> String.Empty Then
                    If oRegEx.IsMatch(sEmail) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Bindet ein DataTable an eine ComboBoxEdit
        ''' </summary>
        ''' <param name="pCombo">ComboBoxEdit</param>
        ''' <param name="pTable">DataTable</param>
        ''' <param name="pintDisplayColumn">the index, beginning at 0, for the column that should be shown [default: 0]</param>
        ''' <returns>true-ok; false-Fehler</returns>
        ''' <remarks></remarks>
        Public Shared Function bBindDataTableToComboBoxEdit(ByRef pCombo As DevExpress.XtraEditors.ComboBoxEdit, _
                                                            ByVal pTable As DataTable, _
                                                            Optional ByVal pintDisplayColumn As Integer = 0) As Boolean
            Try
                ' If either argument is Nothing, nothing changes and True is still returned.
                ' Clearing first keeps repeated calls from piling up entries. An invalid
                ' pintDisplayColumn throws on the first row, leaving the list empty and returning
                ' False.
                If pTable IsNot Nothing AndAlso pCombo IsNot Nothing Then
                    pCombo.Properties.Items.Clear()
                    For Each drRow As DataRow In pTable.Rows
                        ' add an item populated with data in an index column 
                        pCombo.Properties.Items.Add(drRow.Item(pintDisplayColumn).ToString)
                    Next
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' 20090924: Legt eine Repository-LookupEdit für Grid-Anwendgunen an
        ''' </summary>
        ''' <param name="oLue">RepositoryItemLookUpEdit</param>
        ''' <param name="sVisibleColumHeader">Text für sichtbaren Spaltenkopf</param>
        ''' <param name="sValueMember">Datenbank-Tabellenspalten-Feldname mit dem Feldinhalt, welcher in das Grid-DataSource-Feld geschrieben wird</param>
        ''' <param name="sDisplayMember">Datenbank-Tabellenspalten-Feldname mit dem Feldinhalt, welcher in der RepositoryItemLookUpEdit angezeigt wird</param>
        ''' <param name="sNullText">Möglichkeit, beliebigen Text für leere Auswahl zu definieren</param>
        ''' <param name="oDataSource">Datenquelle (DataTable)</param>
        ''' <remarks></remarks>
        Public Shared Sub gInitRepositoryItemLookUpEdit(ByRef oLue As RepositoryItemLookUpEdit, ByVal sVisibleColumHeader As String, ByVal sValueMember As String, _
                                                        ByVal sDisplayMember As String, ByVal sNullText As String, _
                                                        ByVal oDataSource As System.Data.DataTable)
            Try

                'Nur initialisieren, wenn die Repository noch nicht initialisiert wurde
                If oLue.DataSource Is Nothing Then
                    ' Columns are added only when a header text is given; otherwise the editor
                    ' keeps whatever columns it has. The value column is hidden and the display
                    ' column shows sDisplayMember.
                    If sVisibleColumHeader <> "" Then

                        'Versteckte Spalte
                        Dim iCol As New DevExpress.XtraEditors.Controls.LookUpColumnInfo(sValueMember)
                        iCol.FieldName = sValueMember
                        iCol.Visible = False
                        oLue.Columns.Add(iCol)

                        'Sichtbare Spalte (ohne Spaltenkopf-Text, der wird unterdrückt)
                        iCol = New DevExpress.XtraEditors.Controls.LookUpColumnInfo(sVisibleColumHeader)
                        iCol.FieldName = sDisplayMember
                        oLue.Columns.Add(iCol)
                    End If
                    oLue.ShowFooter = False
                    oLue.ShowHeader = False
                    oLue.DisplayMember = sDisplayMember
                    oLue.ValueMember = sValueMember
                    oLue.NullText = sNullText
                    ' DataSource is assigned last because a non-Nothing DataSource marks the item
                    ' as initialized. A second call then changes nothing, so columns are never
                    ' added twice.
                    oLue.DataSource = oDataSource
                End If
            Catch ex As Exception
                ' Unlike the other helpers, errors here reach the caller.
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Prüft ein Feld auf Inhalt und erzeugt einen Rückgabestring zur Verwendung in einer Suchfunktion (Range-Filter-Funktionalität), 
        ''' dh immer, wenn zwei Eingabefelder "Von ... bis ..." kombiniert werden sollen, wird diese Routine aufgerufen
        ''' </summary>
        ''' <param name="sVon"></param>
        ''' <param name="sBis"></param>
        ''' <param name="bIsNumeric"></param>
        ''' <param name="TabFieldName"></param>
        ''' <returns></returns>
        Public Shared Function PruefeFeldinhalt(ByVal sVon As String, ByVal sBis As String, ByVal bIsNumeric As Boolean, ByVal TabFieldName As String) As String
            Dim sRetval As String = ""

            If sConvertToString(sVon) <> "" Then
                ' The result starts with " and " so it can be appended to an existing WHERE
                ' clause; empty input gives "". Example: ("10", "20", True, "Nr") gives " and Nr
                ' >= 10 and Nr <= 20". TabFieldName is inserted unchanged.
                sRetval = " and " & TabFieldName & " >= "
                sRetval = sRetval & sGetRangeLiteral(sVon, bIsNumeric)
            End If

            If sConvertToString(sBis) <> "" Then
                sRetval = sRetval & " and " & TabFieldName & " <= "
                sRetval = sRetval & sGetRangeLiteral(sBis, bIsNumeric)
            End If

            Return sRetval
        End Function

        ''' <summary>
        ''' Liefert einen Wert als SQL-Literal (Zahl unverändert, Text in Hochkommas mit maskierten Hochkommas)
        ''' </summary>
        Private Shared Function sGetRangeLiteral(ByVal psValue As String, ByVal pbIsNumeric As Boolean) As String
            ' A value stays unquoted only when the field is marked numeric and the text is
            ' numeric. Otherwise it is quoted with single quotes doubled, e.g. it's becomes
            ' 'it''s', and "abc" on a numeric field becomes 'abc'.
            If pbIsNumeric AndAlso IsNumeric(psValue) Then
                Return psValue
            End If
            Return "'" & Replace(psValue, "'", "''") & "'"
        End Function

        ''' <summary>
        ''' 20090930: Prozedur liest eine Datei und liefert einen ByteStream als Rückgabewert
        ''' </summary>
        ''' <param name="psFilePath">komplette Dateiname ink. Pfad </param>
        ''' <returns>bei Fehlern: Nothing, ansonsten: ByteArray</returns>
        ''' <remarks>
        ''' </remarks>
        Public Shared Function byGetFileData(ByVal psFilePath As String) As Byte()
            Try
                ' Both failure branches throw only to reach the Catch. An empty path, a missing
                ' file or any read error therefore returns Nothing.
                If psFilePath <> "" Then
                    Dim fi As System.IO.FileInfo = New System.IO.FileInfo(psFilePath)
                    If fi.Exists Then
                        ' A FileStream opened with only a FileMode requests read and write access,
                        ' so a read-only file also ends in the Catch and returns Nothing.
                        Using fs As IO.FileStream = New IO.FileStream(psFilePath, IO.FileMode.Open)
                            Dim br As IO.BinaryReader = New IO.BinaryReader(fs)
                            ' fs.Length is a Long narrowed to Integer for ReadBytes, so files of 2 GB
                            ' or more overflow and return Nothing.
                            Dim bData As Byte() = br.ReadBytes(fs.Length)
                            ' Closing the reader also closes the underlying FileStream.
                            br.Close()
                            Return bData
                        End Using
                    Else
                        Throw New System.Exception
                    End If
                Else
                    Throw New System.Exception
                End If
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' 20100522: Prozedur setzt den CulureInfo (de-DE, en-US, usw.)
        ''' </summary>
        ''' <param name="psCulture">die gewünschte Sprache</param>
        ''' <returns>True: OK, False: Fehler</returns>
        Public Shared Function bSetCurrentUICulture(ByVal psCulture As String) As Boolean
            Try
                'Sprache setzen
                Dim oCulture As New System.Globalization.CultureInfo(psCulture)
                ' Time format anpassen...
                oCulture.DateTimeFormat.LongTimePattern = "HH:mm:ss"
                ' 24-hour patterns replace the culture defaults, so sFormatZeit shows 14:05
                ' instead of 2:05 PM under en-US.
                oCulture.DateTimeFormat.ShortTimePattern = "HH:mm"
                ' The culture is assigned only after it was fully built, so an unknown name fails
                ' in the constructor and leaves the thread unchanged. Only the calling thread is
                ' affected.
                System.Threading.Thread.CurrentThread.CurrentUICulture = oCulture
                System.Threading.Thread.CurrentThread.CurrentCulture = oCulture
                Return True

            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' 20121009: Gets the sPath and sFileName combined to save a file from a byteArray
        ''' </summary>
        ''' <param name="psFileName">Path and filename to save file</param>
        ''' <param name="pbyData">Binary information of file</param>
        ''' <returns>True: OK, False: Fehler</returns>
        ''' <remarks></remarks>
        Public Shared Function bSaveFileFromByteArray(ByVal psFileName As String, ByVal pbyData As Byte()) As Boolean
            Try
                ' FreeFile returns the next unused VB file number, which FileOpen, FilePut and
                ' FileClose then share.
                Dim i As Integer = FreeFile()
                If IO.File.Exists(psFileName) Then IO.File.Delete(psFileName)
                FileOpen(i, psFileName, OpenMode.Binary)
                FilePut(i, pbyData)
                FileClose(i)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' 20130408: Gibt den Helpfile-Path für die Help-Repository zurück
        ''' </summary>
        ''' <param name="psExecutablePath">Pfad der Programmdatei</param>
        ''' <param name="psHelpFile">Name der Helpdatei</param>
        Public Shared Function sGetHelpPath(ByVal psExecutablePath As String,
                                            ByVal psHelpFile As String) As String
            Try
                If psExecutablePath <> String.Empty Then
                    ' The help file must lie next to the executable: "C:\App\x.exe" with
                    ' "help.chm" gives "C:\App\help.chm". A path without a backslash makes
                    ' Substring throw, which returns String.Empty.
                    Dim sHelpPath As String = psExecutablePath.Substring(0, psExecutablePath.LastIndexOf("\")) & "\" & psHelpFile
                    Return sHelpPath
                End If
            Catch ex As Exception
                Return String.Empty
            End Try
        End Function

        ''' <summary>
        ''' 20101130: Gibt Helpfile-Path für Help-Repository zurück und setzt HelpProvider und alle Controls
        ''' </summary>
        ''' <param name="oProv">HelpProvider</param>
        ''' <param name="oControls">Formularkopf Collection Object</param>
        ''' <param name="sKeyword"> '/, Key="Hauptmaske_CP_Personalnummer"
        ''' '/, Key=""Neuanlage_CP_Kontaktinfo"
        ''' '/, Key=""Neuanlage_CP_Antragsdaten"
        ''' '/, Key=""Neuanlage_CP_Vorhandene_Fahrzeugunterlagen"
        ''' '/, Key=""Neuanlage_CP_Hinterlegte_Unterlagen</param>
        ''' <param name="sExecutablePath">Execuable Path</param>
        ''' <returns>True: OK, False: Fehler</returns>
        Public Shared Function bConfigureHelpProvider(ByVal oProv As System.Windows.Forms.HelpProvider,
                                                      ByVal oControls As System.Windows.Forms.Form.ControlCollection,
                                                      ByVal sKeyword As String,
                                                      ByVal sExecutablePath As String,
                                                      ByVal psHelpFile As String) As Boolean
            Try
                ' False is returned when oProv is Nothing or no help path can be built. An empty
                ' sExecutablePath makes sGetHelpPath return Nothing, which VB's <> treats like
                ' String.Empty.
                If oProv IsNot Nothing Then
                    'Helppfad ermiteln
                    Dim sHelpPath As String = sGetHelpPath(sExecutablePath, psHelpFile)
                    ' Only controls directly in oControls are configured; controls nested in
                    ' panels keep their own settings. Each one gets the same keyword, which F1
                    ' looks up in the help file's keyword index.
                    If sHelpPath <> String.Empty Then
                        'Help Provider mit URL verbinden 
                        oProv.HelpNamespace = sHelpPath

                        'Help Provider mit allen Controls verbinden 
                        For Each ctrl As System.Windows.Forms.Control In oControls
                            'Einstellen, daß der Help Provider spontan mit Hilfe startet...
                            oProv.SetHelpNavigator(ctrl, System.Windows.Forms.HelpNavigator.KeywordIndex)
                            'entsprechenden Link übergeben 
                            oProv.SetHelpKeyword(ctrl, sKeyword)
                        Next
                        Return True
                    End If
                End If
                Return False
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class
End Namespace
