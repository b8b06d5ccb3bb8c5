' A dialog that collects the data for one report: a type code, a date, sometimes a reason code
' and, when a part is being installed, the selected weapon-part ids. The kind string passed to the
' constructor drives every step. On load it first makes the matching layout items visible, then
' fills the combo boxes from catalog queries, and each query opens and closes its own database
' connection. On save, the chosen display names are turned back into catalog codes, checked and
' packed into a new clsMeldungArtUndDatum. The caller reads that object through Argumente after
' the dialog closes with OK; Cancel closes it with Abort.
Option Explicit On
Option Strict On

Imports Calrador.Common.Functions

Public Class frmNWRMeldungErstellen

#Region "Declarations"

    ''' <summary>
    ''' Kind of report, compared literally with German strings in the visibility methods, in
    ''' GetDataForDropdowns and in Save. A value that matches none of them leaves the optional
    ''' layout items untouched and the dropdowns empty.
    ''' </summary>
    Private _sArt As String

    ''' <summary>
    ''' Book key that filters the parts query. An empty string keeps the parts list hidden in
    ''' ShowVerbauteWT.
    ''' </summary>
    Private _sWaBu As String
    ''' <summary>
    ''' Running number that goes with _sWaBu in the parts query. The one-argument constructor sets
    ''' it to "0".
    ''' </summary>
    Private _sLfdNr As String
    ''' <summary>
    ''' Result object, created anew by every Save call. It stays Nothing until the first Save unless
    ''' a caller assigns it through Argumente.
    ''' </summary>
    Private _oArgumente As clsMeldungArtUndDatum

#End Region

    ''' <summary>
    ''' One table field shared by all catalog loaders. Each loader drops the previous table before
    ''' querying, so after loading it holds only the rows of the last query that ran; the combo box
    ''' items already added are not affected.
    ''' </summary>
    Private _dtbNWRArt As DataTable
    ''' <summary>
    ''' Rows of the parts query. They feed cboVerbauteWT, whose display strings Save later parses
    ''' back into ids.
    ''' </summary>
    Private _dtbWaffenteile As DataTable

#Region "Constructors"

    ''' <summary>
    ''' Constructor used without a book reference. With _sWaBu empty, ShowVerbauteWT never shows the
    ''' parts list.
    ''' </summary>
    Public Sub New(ByVal psArt As String)

        InitializeComponent()
        _sArt = psArt
        _sWaBu = String.Empty
        _sLfdNr = CStr(0)
    End Sub

    ''' <summary>
    ''' The LfdNr is kept as text and converted back to an integer when the parts query is built.
    ''' </summary>
    Public Sub New(ByVal psArt As String, ByVal psWaBu As String, ByVal pnLfdNr As Integer)

        InitializeComponent()
        _sArt = psArt
        _sWaBu = psWaBu
        _sLfdNr = CStr(pnLfdNr)
    End Sub
#End Region

#Region "Events"

    ''' <summary>
    ''' Visibility is set before the data is loaded, but neither step depends on the other. Each
    ''' helper catches its own errors, so one failing query does not stop the rest of the loading.
    ''' </summary>
    Private Sub frmNWRMeldungErstellen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ShowArt()
            ShowGrund()
            ShowVerbauteWT()
            GetDataForDropdowns()

            Me.Show()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.frmNWRMeldungErstellen_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Chooses which lists to fill from _sArt. Kinds that match no case, such as "Entnahme", load
    ''' no lists but still get today's date. Because each loader reports and swallows its own
    ''' errors, the date default is reached even when a query fails.
    ''' </summary>
    Private Function GetDataForDropdowns() As Boolean

        Try

            Select Case _sArt

                ' Both Art and Grund are loaded here. They run one after the other through the
                ' same _dtbNWRArt field, so the Grund query replaces the Art table, but only after
                ' its items have been copied into cboNWRArt.
                Case "Erwerb"
                    GetDataNWRArtErwerb()
                    GetDataNWRGrundErwerb()

                Case "Überlassung"
                    GetDataNWRArtUeberlassung()
                    GetDataNWRGrundUeberlassung()

                Case "Abhandenkommen"
                    GetDataNWRArtAbhandenkommen()

                ' Installing a part fills only the parts list; cboNWRArt stays empty for this
                ' kind.
                Case "Hinzufügen eines Waffenteils"
                    GetDataWaffenteile()

                Case "Austausch eines Waffenteils"
                    GetDataNWRArtAustausch()

                Case "Fertigstellung"
                    GetDataNWRArtFertigstellen()

            End Select

            ' Sets the default that Save later reads with CDate.
            txtDatum.EditValue = Date.Today
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.ShowControlsOnShow(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Pattern shared by all catalog loaders: connect, drop the old table, select the code names
    ''' for the given short names, and append each one to a combo box. Items are appended without
    ''' clearing the box first, so running a loader twice would list every entry twice.
    ''' </summary>
    Private Function GetDataNWRArtErwerb() As Boolean

        Try

            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                If _dtbNWRArt IsNot Nothing Then
                    _dtbNWRArt.Clear()
                    _dtbNWRArt = Nothing
                End If

                ' Both the plain and the "Code"-suffixed short name are matched, which mirrors the
                ' suffix that NWRGetCodeForCodeName adds when it maps a name back to its code.
                ' Results are sorted by display name.
                sSQL = "SELECT xw_CodeName FROM XWaffeKatalog WHERE xw_ShortName IN ('erwerbsart', 'ErwerbsartCode') ORDER BY xw_CodeName "

                _dtbNWRArt = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenarten")

                If _dtbNWRArt IsNot Nothing Then
                    For Each drwSQL As DataRow In _dtbNWRArt.Rows
                        cboNWRArt.Properties.Items.Add(cBasics.sConvertToString(drwSQL("xw_CodeName")))
                    Next
                Else
                    ' A Nothing result is turned into an exception, so the catch block can show
                    ' the failing SQL text to the user.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & sSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.GetDataNWRArtErwerb(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Disconnect runs on every path, including when the connect call itself returned
            ' False.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as the Art loader, but it fills cboNWRGrund and matches a single short name
    ''' with no "Code" variant.
    ''' </summary>
    Private Function GetDataNWRGrundErwerb() As Boolean

        Try

            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                If _dtbNWRArt IsNot Nothing Then
                    _dtbNWRArt.Clear()
                    _dtbNWRArt = Nothing
                End If

                ' Save maps the chosen entry back using this same short name; that lookup also
                ' accepts the "Code"-suffixed form.
                sSQL = "SELECT xw_CodeName FROM XWaffeKatalog WHERE xw_ShortName IN ('grundentfallanzeigepflichterwerb') ORDER BY xw_CodeName "

                _dtbNWRArt = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenarten")

                If _dtbNWRArt IsNot Nothing Then
                    For Each drwSQL As DataRow In _dtbNWRArt.Rows
                        cboNWRGrund.Properties.Items.Add(cBasics.sConvertToString(drwSQL("xw_CodeName")))
                    Next
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & sSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.GetDataNWRArtErwerb(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for the Überlassung types, filling cboNWRArt.
    ''' </summary>
    Private Function GetDataNWRArtUeberlassung() As Boolean

        Try

            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                If _dtbNWRArt IsNot Nothing Then
                    _dtbNWRArt.Clear()
                    _dtbNWRArt = Nothing
                End If

                sSQL = "SELECT xw_CodeName FROM XWaffeKatalog WHERE xw_ShortName IN ('ueberlassungsart', 'UeberlassungsartCode') ORDER BY xw_CodeName "

                _dtbNWRArt = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenarten")

                If _dtbNWRArt IsNot Nothing Then
                    For Each drwSQL As DataRow In _dtbNWRArt.Rows
                        cboNWRArt.Properties.Items.Add(cBasics.sConvertToString(drwSQL("xw_CodeName")))
                    Next
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & sSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.GetDataNWRArtErwerb(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for the Überlassung reasons, filling cboNWRGrund.
    ''' </summary>
    Private Function GetDataNWRGrundUeberlassung() As Boolean

        Try

            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                If _dtbNWRArt IsNot Nothing Then
                    _dtbNWRArt.Clear()
                    _dtbNWRArt = Nothing
                End If

                sSQL = "SELECT xw_CodeName FROM XWaffeKatalog WHERE xw_ShortName IN ('grundentfallanzeigepflichtueberlassung') ORDER BY xw_CodeName "

                _dtbNWRArt = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenarten")

                If _dtbNWRArt IsNot Nothing Then
                    For Each drwSQL As DataRow In _dtbNWRArt.Rows
                        cboNWRGrund.Properties.Items.Add(cBasics.sConvertToString(drwSQL("xw_CodeName")))
                    Next
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & sSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.GetDataNWRArtErwerb(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for the Abhandenkommen types. Only cboNWRArt is filled, because ShowGrund keeps
    ''' the reason field hidden for this kind.
    ''' </summary>
    Private Function GetDataNWRArtAbhandenkommen() As Boolean

        Try

            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                If _dtbNWRArt IsNot Nothing Then
                    _dtbNWRArt.Clear()
                    _dtbNWRArt = Nothing
                End If

                sSQL = "SELECT xw_CodeName FROM XWaffeKatalog WHERE xw_ShortName IN ('artabhandenkommen', 'ArtAbhandenkommenCode') ORDER BY xw_CodeName "

                _dtbNWRArt = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenarten")

                If _dtbNWRArt IsNot Nothing Then
                    For Each drwSQL As DataRow In _dtbNWRArt.Rows
                        cboNWRArt.Properties.Items.Add(cBasics.sConvertToString(drwSQL("xw_CodeName")))
                    Next
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & sSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.GetDataNWRArtAbhandenkommen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for the part-exchange types. The table name passed to GetDataTable differs from
    ''' the other loaders, but the rows are read the same way.
    ''' </summary>
    Private Function GetDataNWRArtAustausch() As Boolean

        Try

            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                If _dtbNWRArt IsNot Nothing Then
                    _dtbNWRArt.Clear()
                    _dtbNWRArt = Nothing
                End If

                sSQL = "SELECT xw_CodeName FROM XWaffeKatalog WHERE xw_ShortName IN ('artaustausch', 'ArtAustauschCode') ORDER BY xw_CodeName "

                _dtbNWRArt = clsFunctions.SQLData.GetDataTable(sSQL, "ArtAustausch")

                If _dtbNWRArt IsNot Nothing Then
                    For Each drwSQL As DataRow In _dtbNWRArt.Rows
                        cboNWRArt.Properties.Items.Add(cBasics.sConvertToString(drwSQL("xw_CodeName")))
                    Next
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & sSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.GetDataNWRArtAbhandenkommen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for Fertigstellung, using a single short name.
    ''' </summary>
    Private Function GetDataNWRArtFertigstellen() As Boolean

        Try

            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                If _dtbNWRArt IsNot Nothing Then
                    _dtbNWRArt.Clear()
                    _dtbNWRArt = Nothing
                End If

                sSQL = "SELECT xw_CodeName FROM XWaffeKatalog WHERE xw_ShortName IN ('fertigstellungzusammenbauart') ORDER BY xw_CodeName "

                _dtbNWRArt = clsFunctions.SQLData.GetDataTable(sSQL, "ArtFertigstellen")

                If _dtbNWRArt IsNot Nothing Then
                    For Each drwSQL As DataRow In _dtbNWRArt.Rows
                        cboNWRArt.Properties.Items.Add(cBasics.sConvertToString(drwSQL("xw_CodeName")))
                    Next
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & sSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.GetDataNWRArtFertigstellen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function


    ''' <summary>
    ''' Lists the parts recorded for the current book entry, each as one display string in the form
    ''' "id - Seriennummer - Bezeichnung". Save relies on the id being the text before the first
    ''' hyphen, so this format and the parsing in Save have to change together.
    ''' </summary>
    Private Function GetDataWaffenteile() As Boolean

        Try

            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then

                If _dtbWaffenteile IsNot Nothing Then
                    _dtbWaffenteile.Clear()
                    _dtbWaffenteile = Nothing
                End If

                ' Single quotes in the book key are doubled before it goes into the string
                ' literal. LfdNr goes through an integer conversion and is inserted unquoted as
                ' the text of that number. The id is cast to varchar so the three parts can be
                ' concatenated.
                sSQL = "SELECT (Cast(id as varchar(10)) + ' - ' + Seriennummer + ' - ' + Bezeichnung) As Waffenteile FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & cBasics.sConvertToString(_sWaBu).Replace("'", "''") & "' AND LfdNr = " & cBasics.nConvertToInteger(_sLfdNr).ToString()

                _dtbWaffenteile = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenteile")

                If _dtbWaffenteile IsNot Nothing Then
                    For Each drwSQL As DataRow In _dtbWaffenteile.Rows
                        cboVerbauteWT.Properties.Items.Add(cBasics.sConvertToString(drwSQL("Waffenteile")))
                    Next
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbNewLine & vbNewLine & sSQL)
                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.GetDataNWRArtAbhandenkommen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function


    ''' <summary>
    ''' Reverse lookup from a display name to its xw_Code. The short name is matched both as given
    ''' and with "Code" appended; for example "Erwerbsart" becomes IN
    ''' ('Erwerbsart','ErwerbsartCode'). It returns an empty string when the connection fails or an
    ''' error is caught.
    ''' </summary>
    Private Function NWRGetCodeForCodeName(ByVal sCodeName As String, ByVal sShortName As String) As String
        Try
            Dim sReturn As String = String.Empty
            If clsFunctions.bSQLConnect() Then
                ' Quotes in the display name are doubled. sShortName is inserted as given, and the
                ' callers in this class pass only fixed literals.
                sReturn = clsFunctions.SQLData.GetStringFromDB("XWaffeKatalog", "xw_Code", "xw_CodeName = '" & cBasics.sConvertToString(sCodeName).Replace("'", "''") & "' AND xw_ShortName IN ('" & sShortName & "','" & sShortName & "Code')")
            End If
            Return sReturn
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRGetCodeForCodeName(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Builds the result object from the current control values. It returns True unless a required
    ''' reason is missing. If an exception is caught, the function ends without a Return and so
    ''' yields Boolean's default False, which keeps the dialog open.
    ''' </summary>
    Private Function Save() As Boolean

        Try

            Dim sKey As String = String.Empty

            ' Maps the kind to the catalog short name used for the Art lookup. For kinds not
            ' listed here, such as part installation, sKey stays empty and the lookup runs with an
            ' empty short name.
            If _sArt = "Erwerb" Then
                sKey = "Erwerbsart"
            ElseIf _sArt = "Überlassung" Then
                sKey = "Ueberlassungsart"
            ElseIf _sArt = "Abhandenkommen" Then
                sKey = "ArtAbhandenkommen"
            ElseIf _sArt = "Austausch eines Waffenteils" Then
                sKey = "ArtAustausch"
            ElseIf _sArt = "Fertigstellung" Then
                sKey = "fertigstellungzusammenbauart"
            End If

            ' A fresh object on every attempt, so values from an earlier rejected Save do not
            ' carry over.
            _oArgumente = New clsMeldungArtUndDatum
            If _sArt = "Hinzufügen eines Waffenteils" Then
                _oArgumente.WTEinbau = True
            End If
            If _sArt = "Entnahme" Then
                _oArgumente.WTEntnahme = True
            End If

            ' The code is looked up from the combo box's current text. With nothing selected, the
            ' lookup runs with an empty display name.
            _oArgumente.Art = NWRGetCodeForCodeName(cBasics.sConvertToString(cboNWRArt.EditValue), sKey)
            ' CDate throws if the date field was cleared; the catch below reports the error and
            ' Save ends with False.
            _oArgumente.Datum = CDate(txtDatum.EditValue)

            ' Grund bei Erwerb mit Entfall der Anzeigenpflicht
            If _sArt = "Erwerb" AndAlso _oArgumente.Art = "2" Then

                ' A reason is required only when the Art code returned equals the literal compared
                ' here, checked as a string. For any other code, a selected reason is not stored
                ' at all.
                Dim sGrund As String = cBasics.sConvertToString(cboNWRGrund.EditValue)

                If sGrund = String.Empty Then
                    MessageBox.Show("Bei Erwerb mit Entfall der Anzeigenpflicht muss ein Grund mit angegeben werden", "NWR-Meldung", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    ' Uses the same short name as GetDataNWRGrundErwerb, so the name the user
                    ' picked maps back to its code.
                    _oArgumente.Grund = NWRGetCodeForCodeName(sGrund, "grundentfallanzeigepflichterwerb")
                End If

            ElseIf _sArt = "Überlassung" AndAlso _oArgumente.Art = "10" Then

                ' Same rule for Überlassung, with its own code literal and its own reason catalog.
                Dim sGrund As String = cBasics.sConvertToString(cboNWRGrund.EditValue)

                If sGrund = String.Empty Then
                    MessageBox.Show("Bei Überlassung mit Entfall der Anzeigenpflicht muss ein Grund mit angegeben werden", "NWR-Meldung", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    _oArgumente.Grund = NWRGetCodeForCodeName(sGrund, "grundentfallanzeigepflichtueberlassung")
                End If
            End If

            ' The combo value is split on commas, so several selected parts are each parsed to an
            ' id. For example, "17 - AB12 - Lauf, 23 - CD-9 - Verschluss" gives ids 17 and 23.
            ' Hyphens inside a serial number do no harm, because only the piece before the first
            ' hyphen is used.
            If cBasics.sConvertToString(cboVerbauteWT.EditValue) <> String.Empty Then
                Dim sIds As String() = cBasics.sConvertToString(cboVerbauteWT.EditValue).Split(","c)
                ' The array gets one slot per comma-separated piece, so it is sized to match the
                ' selection.
                _oArgumente.WTIds = New Integer(sIds.Length - 1) {}

                For nCount As Integer = 0 To sIds.Length - 1 Step +1

                    Dim sIdsStart As String() = sIds(nCount).Split("-"c)
                    ' Trim drops the spaces around the id, which come from the " - " separators
                    ' and the commas, before the integer conversion.
                    _oArgumente.WTIds(nCount) = cBasics.nConvertToInteger(sIdsStart(0).Trim())
                Next
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.Save(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' Only ever sets the item to visible and never hides it, so for other kinds the item keeps
    ''' whatever visibility it already had.
    ''' </summary>
    Private Function ShowArt() As Boolean

        Try

            'Show Art
            If _sArt = "Erwerb" OrElse _sArt = "Überlassung" OrElse _sArt = "Abhandenkommen" OrElse _sArt = "Austausch eines Waffenteils" OrElse _sArt = "Fertigstellung" Then
                lciNWRArt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.ShowArt(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' The reason field is shown only for the two kinds whose Save path can require a reason.
    ''' </summary>
    Private Function ShowGrund() As Boolean

        Try

            'Show Grund
            If _sArt = "Erwerb" OrElse _sArt = "Überlassung" Then
                lciGrundEntfallAnzeigepflicht.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.ShowArt(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' The parts list needs both the installation kind and a book key; without a key there is
    ''' nothing to filter the query by.
    ''' </summary>
    Private Function ShowVerbauteWT() As Boolean

        Try

            'Show Verbaute Waffenteile
            If _sArt = "Hinzufügen eines Waffenteils" AndAlso _sWaBu <> String.Empty Then
                lciVerbauteWT.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.ShowArt(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region

#Region "Click Events"

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        Try
            ' Abort rather than Cancel is what a caller sees when this button is used.
            Me.DialogResult = DialogResult.Abort
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.cmdCancel_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        Try
            ' When Save returns False, the dialog stays open so the user can correct the input
            ' after the message.
            If Save() Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRMeldungErstellen.cmdSave_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Read this after the dialog closes with OK. A value assigned here is replaced by the next
    ''' successful call to Save.
    ''' </summary>
    Public Property Argumente As clsMeldungArtUndDatum
        Get
            Return _oArgumente
        End Get
        Set(value As clsMeldungArtUndDatum)
            _oArgumente = value
        End Set
    End Property

#End Region

End Class
