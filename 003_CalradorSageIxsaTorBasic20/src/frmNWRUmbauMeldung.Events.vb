' Records a conversion (Umbau) of a weapon. The main constructor stores the original weapon and
' two identifiers. The Load handler prepares the form and fills lookup lists from the
' XWaffeKatalog table. The OK button closes the form with DialogResult OK, but only after Save
' returns True. Each catalogue loader connects to the database, replaces its cached DataTable,
' binds it to paired "Alt" and "Neu" lookup editors and disconnects in a Finally block, and every
' shown handler reports its own exceptions in a message box instead of passing them on.
Imports Calrador.Sage.IxsaTor.ConnectorNWR
Imports Calrador.Common.Exceptions

Partial Public Class frmNWRUmbauMeldung
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Private Members"

    ''' <summary>
    ''' These two fields are set only by the second constructor; when the parameterless constructor
    ''' is used, they keep String.Empty and 0.
    ''' </summary>
    Private _sWaBu As String = String.Empty
    Private _nLfdNr As Integer = 0

    Private _bTeil As Boolean = False

#End Region

#Region "Constructors"

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    ''' <summary>
    ''' Unlike the parameterless constructor, this overload creates _oUmbau and fills its orgWaffe
    ''' with the weapon as it was before the conversion.
    ''' </summary>
    Public Sub New(ByVal oOriginalWaffe As Objects.Waffe, ByVal psWaBu As String, ByVal pnLfdNr As Integer)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _oUmbau = New Objects.Umbau
        _oUmbau.orgWaffe = oOriginalWaffe
        _sWaBu = psWaBu
        _nLfdNr = pnLfdNr
    End Sub

#End Region

#Region "Form-Events"

    Private Sub frmNWRUmbauMeldung_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The steps run in a fixed order: panel visibility first, then LoadWTBuch, then the lookup
        ' lists, and InitForm last, once all lookup editors have their data sources. An exception
        ' from any step skips the remaining steps, but the form still opens after the message box.
        Try
            Call SetWesentlichesWaffenteilUnsichtbar()
            Call LoadWTBuch()
            ' The Boolean result of GetDropdowns is ignored here; each catalogue loader reports
            ' its own failure.
            Call GetDropdowns()
            InitForm()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.frmNWRUmbauMeldung_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Button-Events"

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            ' If Save returns False, the dialog stays open with the user's entries intact.
            ' DialogResult is set before Close, so a caller using ShowDialog receives OK.
            If (Save() = True) Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        Try
            ' The caller sees Abort rather than Cancel when the user leaves without saving.
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "TextEdit-Events"

    Private Sub txtNWRIdNeu_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNWRIdNeu.Leave
        Try
            ' When the ID check on the new NWR ID fails, focus is put back on the text box so the
            ' user returns to the field.
            If (StartIdPruefung(txtNWRIdNeu.Text) = False) Then
                txtNWRIdNeu.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRWaffeId_Leave(): " & ex.Message,
                            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

#Region "Dropdowns laden"

    Private Function GetDropdowns() As Boolean
        ' The loaders run one after another. Each one catches its own errors, so a failing
        ' catalogue does not stop the next from loading, but every failure raises a separate
        ' message box.
        Try
            Call GetDataNWRWesentlichesWaffenteil()
            Call GetDataNWRHerstellerBezeichnung()
            Call GetDataNWRKaliber()
            Call GetDataNWRWaffentechnischeAusfuehrung()
            Call GetDataNWRWaffenkategorie()
            Call GetDataNWRWaffentypAnlage1()
            GetDataNWRWaffentypFeingliederung()
        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.GetDropdowns(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function


    ''' <summary>
    ''' Loads the catalogue entries for essential weapon parts and binds them to the old and new
    ''' part editors. Returns True only when the connect, the query and both bindings succeed, and
    ''' returns False after showing the error otherwise.
    ''' </summary>
    Private Function GetDataNWRWesentlichesWaffenteil() As Boolean
        Try
            Dim sSQL As String = String.Empty

            If (clsFunctions.bSQLConnect()) Then
                ' The previous table is emptied and released before the reload. Until the new
                ' table is assigned, editors still bound to it show no rows.
                If (Not _dtbNWRWesentlichesWaffenteil Is Nothing) Then
                    _dtbNWRWesentlichesWaffenteil.Clear()
                    _dtbNWRWesentlichesWaffenteil = Nothing
                End If

                ' Both spellings of the short name are matched, so entries stored under
                ' 'wesentlicheswaffenteil' and under 'WesentlichesWaffenteilCode' appear in one
                ' list sorted by code. xw_Version is selected but bound to neither editor.
                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " &
                       "FROM XWaffeKatalog " &
                       "WHERE xw_ShortName IN ('wesentlicheswaffenteil', 'WesentlichesWaffenteilCode') " &
                       "ORDER BY xw_Code "

                _dtbNWRWesentlichesWaffenteil = clsFunctions.SQLData.GetDataTable(sSQL, "NWRWesentlichesWaffenteil")
                If (Not _dtbNWRWesentlichesWaffenteil Is Nothing) Then
                    ' Dropdowns füllen:
                    lueNWRWesentlichesWTAlt.Properties.DataSource = _dtbNWRWesentlichesWaffenteil
                    lueNWRWesentlichesWTAlt.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRWesentlichesWTAlt.Properties.ValueMember = "xw_Code"

                    lueNWRWesentlichesWTNeu.Properties.DataSource = _dtbNWRWesentlichesWaffenteil
                    lueNWRWesentlichesWTNeu.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRWesentlichesWTNeu.Properties.ValueMember = "xw_Code"
                Else
                    ' A Nothing result becomes an exception whose message carries the SQL text, so
                    ' the message box shows the failing query.
                    Throw (New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & sSQL))
                End If

            Else
                ' This throw is also caught below, so a failed connection ends in the message box,
                ' a False result and the Finally disconnect.
                Throw (New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!"))
            End If


            GetDataNWRWesentlichesWaffenteil = True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.GetDataNWRWesentlichesWaffenteil(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GetDataNWRWesentlichesWaffenteil = False
        Finally
            ' The disconnect runs on every path, including after a failed connect and after the
            ' catch has shown its message.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function
    ''' <summary>
    ''' Uses the same pattern as the essential-part loader, but for manufacturer names. On failure
    ''' no False is assigned, so the return value is the default Boolean False.
    ''' </summary>
    Private Function GetDataNWRHerstellerBezeichnung() As Boolean
        Try
            Dim sSQL As String = String.Empty

            If (clsFunctions.bSQLConnect()) Then
                If (Not _dtbNWRHerstellerbezeichnung Is Nothing) Then
                    _dtbNWRHerstellerbezeichnung.Clear()
                    _dtbNWRHerstellerbezeichnung = Nothing
                End If

                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " &
                       "FROM XWaffeKatalog " &
                       "WHERE xw_ShortName IN ('herstellerbezeichnung', 'HerstellerbezeichnungCode') " &
                       "ORDER BY xw_Code "

                ' The second argument names the DataTable; nothing shown here reads that name.
                _dtbNWRHerstellerbezeichnung = clsFunctions.SQLData.GetDataTable(sSQL, "NWRHerstellerbezeichnung")
                If (Not _dtbNWRHerstellerbezeichnung Is Nothing) Then
                    ' Dropdowns füllen:
                    lueNWRHerstellerbezAlt.Properties.DataSource = _dtbNWRHerstellerbezeichnung
                    lueNWRHerstellerbezAlt.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRHerstellerbezAlt.Properties.ValueMember = "xw_Code"

                    lueNWRHerstellerbezNeu.Properties.DataSource = _dtbNWRHerstellerbezeichnung
                    lueNWRHerstellerbezNeu.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRHerstellerbezNeu.Properties.ValueMember = "xw_Code"
                Else
                    Throw (New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & sSQL))
                End If

            Else
                Throw (New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!"))
            End If

            GetDataNWRHerstellerBezeichnung = True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRHerstellerBezeichnung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function
    ''' <summary>
    ''' Loads the caliber and ammunition designations once and shares the table across eight
    ''' editors: four caliber slots for the weapon before the conversion and four for after it.
    ''' </summary>
    Private Function GetDataNWRKaliber() As Boolean
        Try
            Dim sSQL As String = String.Empty

            If (clsFunctions.bSQLConnect()) Then
                If (Not _dtbNWRKaliber Is Nothing) Then
                    _dtbNWRKaliber.Clear()
                    _dtbNWRKaliber = Nothing
                End If

                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " &
                       "FROM XWaffeKatalog " &
                       "WHERE xw_ShortName IN ('munitionsbezeichnungkaliber', 'MunitionsbezeichnungKaliberCode') " &
                       "ORDER BY xw_Code "

                _dtbNWRKaliber = clsFunctions.SQLData.GetDataTable(sSQL, "NWRKaliber")
                If (Not _dtbNWRKaliber Is Nothing) Then
                    ' Dropdowns füllen:
                    lueNWRKaliber1Alt.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber1Alt.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRKaliber1Alt.Properties.ValueMember = "xw_Code"
                    lueNWRKaliber2Alt.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber2Alt.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRKaliber2Alt.Properties.ValueMember = "xw_Code"
                    lueNWRKaliber3Alt.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber3Alt.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRKaliber3Alt.Properties.ValueMember = "xw_Code"
                    lueNWRKaliber4Alt.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber4Alt.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRKaliber4Alt.Properties.ValueMember = "xw_Code"

                    lueNWRKaliber1Neu.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber1Neu.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRKaliber1Neu.Properties.ValueMember = "xw_Code"
                    lueNWRKaliber2Neu.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber2Neu.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRKaliber2Neu.Properties.ValueMember = "xw_Code"
                    lueNWRKaliber3Neu.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber3Neu.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRKaliber3Neu.Properties.ValueMember = "xw_Code"
                    lueNWRKaliber4Neu.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber4Neu.Properties.DisplayMember = "xw_CodeName" ' (Überschreibt Eigenschaft im Designer)
                    lueNWRKaliber4Neu.Properties.ValueMember = "xw_Code"
                Else
                    Throw (New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & sSQL))
                End If

            Else
                Throw (New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!"))
            End If

            ' This line is reached only when all eight bindings succeed; a failure on the way
            ' skips it, and the function returns the default False.
            GetDataNWRKaliber = True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRKaliber(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The disconnect happens even when the connect failed, matching the other loaders.
            clsFunctions.bSQLDisconnect()
        End Try
    End Function


#End Region


End Class
