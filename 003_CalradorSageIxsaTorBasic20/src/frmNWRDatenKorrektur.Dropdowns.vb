' Fills the correction dialog's lookup editors from the XWaffeKatalog table and handles the
' dialog's load, OK, abort and ID-check events. The second constructor wraps the original weapon
' in a new Korrektur object and keeps the two context values passed with it. On load the form
' calls SetWesentlichesWaffenteilUnsichtbar, then runs the catalog loaders, then InitForm. Each
' loader connects, drops its previously cached DataTable, queries one catalog, binds the result to
' its old and new lookups and disconnects in Finally. The dialog closes with OK only when Save
' reports success.
Imports DevExpress.XtraEditors.Repository
Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects

Partial Public Class frmNWRDatenKorrektur
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controls"

#End Region


#Region "Private Constants & Properties & Variables"

    ''' <summary>
    ''' Set only by the second constructor; it stays empty when the form is built with the
    ''' parameterless one.
    ''' </summary>
    Private _sWaBu As String = String.Empty
    ''' <summary>
    ''' Same rule as _sWaBu: it stays 0 unless the second constructor sets it.
    ''' </summary>
    Private _nLfdNr As Integer = 0
    ''' <summary>
    ''' Holds one cached result table per catalog. Each loader clears and releases its old table
    ''' before querying again. The new instance becomes the data source of every lookup that shows
    ''' that catalog, so those lookups share the same rows.
    ''' </summary>
    Private _dtbNWRWesentlichesWaffenteil, _dtbNWRHerstellerbezeichnung, _dtbNWRKaliber, _
            _dtbNWRWaffentechnischeAusfuehrung, _dtbNWRWaffenkategorie, _dtbNWRWaffentyp As DataTable
    Private _bTeil As Boolean = False

#End Region


#Region "Public Properties"

    ''' <summary>
    ''' Only builds the controls. No Korrektur object is created here, and both context fields keep
    ''' their defaults.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Use this constructor when a correction is being recorded. It ties the dialog to the original
    ''' weapon and to the two context values.
    ''' </summary>
    Public Sub New(ByVal oOriginalWaffe As ConnectorNWR.Objects.Waffe, psWaBu As String, pnLfdNr As Integer)
        InitializeComponent()
        ' The new correction starts with the original weapon attached as origWaffe. This makes the
        ' pre-correction state available to the rest of the form.
        _oKorrektur = New ConnectorNWR.Objects.Korrektur
        _oKorrektur.origWaffe = oOriginalWaffe
        _sWaBu = psWaBu
        _nLfdNr = pnLfdNr
    End Sub

#End Region


#Region "Form"

    ''' <summary>
    ''' The order matters. The lookups get their data sources in GetDropdowns before InitForm runs.
    ''' An exception from any step skips the steps after it and is shown in a message box, and the
    ''' form stays open.
    ''' </summary>
    Private Sub frmNWRUmbauMeldung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetWesentlichesWaffenteilUnsichtbar()
            GetDropdowns()
            InitForm()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.frmNWRUmbauMeldung_Load(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#Region "Events"

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            ' Save decides whether the dialog ends. On False nothing is set and the form stays
            ' open, so the user can change the input and press OK again.
            If Save() Then
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.cmdOK_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click
        Try
            ' Callers receive Abort, not Cancel, when the user leaves the dialog this way.
            Me.DialogResult = DialogResult.Abort
            Me.Close()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.cmdAbort_Click(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtNWRIdNeu_Leave(sender As Object, e As EventArgs) Handles txtNWRIdNeu.Leave
        Try
            ' When the check of the new ID fails, focus is set back on the text box, so the user
            ' is returned to the field that failed.
            If Not StartIdPruefung(txtNWRIdNeu.Text) Then
                txtNWRIdNeu.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmGrundlagen.txtNWRWaffeId_Leave(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region


#Region "Functions"

    ''' <summary>
    ''' Each loader has its own Try/Catch and does not rethrow. A failing catalog shows its own
    ''' message, and the loaders after it still run. For example, if the connection fails for every
    ''' query, the user sees one message per loader.
    ''' </summary>
    Private Function GetDropdowns() As Boolean
        Try
            GetDataNWRWesentlichesWaffenteil()
            GetDataNWRHerstellerBezeichnung()
            GetDataNWRKaliber()
            GetDataNWRWaffentechnischeAusfuehrung()
            GetDataNWRWaffenkategorie()
            GetDataNWRWaffentypAnlage1()
            GetDataNWRWaffentypFeingliederung()


        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.GetDropdowns(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

    ''' <summary>
    ''' The loaders below follow this pattern. Connect, release the old table, query one catalog,
    ''' bind it to the paired Alt/Neu lookups, and disconnect in Finally. Both failure cases are
    ''' raised as exceptions so that one Catch reports them.
    ''' </summary>
    Private Function GetDataNWRWesentlichesWaffenteil() As Boolean
        Try
            Dim sSQL As String = String.Empty

            ' If bSQLConnect returns False, control goes to the SQLConnectionFailedException in
            ' the Else branch and then to the message box below.
            If clsFunctions.bSQLConnect() Then
                ' Clearing the old table empties it for any lookup still bound to it. The field is
                ' then free to take the new query result.
                If _dtbNWRWesentlichesWaffenteil IsNot Nothing Then
                    _dtbNWRWesentlichesWaffenteil.Clear() : _dtbNWRWesentlichesWaffenteil = Nothing
                End If

                ' The IN list takes both the plain lowercase short name and the Code-suffixed
                ' variant, so rows stored under either spelling end up in one list. ORDER BY
                ' xw_Code keeps the entries in code order. xw_Version is read but not bound to any
                ' lookup.
                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('wesentlicheswaffenteil', 'WesentlichesWaffenteilCode') ORDER BY xw_Code "

                ' A Nothing result counts as a read failure. It raises SQLGetDataTableException
                ' with the SQL text appended after two line breaks, so the message box shows the
                ' failing query. A table with zero rows is not Nothing and is bound as it is.
                _dtbNWRWesentlichesWaffenteil = clsFunctions.SQLData.GetDataTable(sSQL, "NWRWesentlichesWaffenteil")
                If _dtbNWRWesentlichesWaffenteil IsNot Nothing Then
                    ' Dropdown füllen lueNWRWesentlichesWTAlt
                    lueNWRWesentlichesWTAlt.Properties.DataSource = _dtbNWRWesentlichesWaffenteil
                    ' The user sees xw_CodeName, and xw_Code is the value the lookup holds as its
                    ' selection.
                    lueNWRWesentlichesWTAlt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRWesentlichesWTAlt.Properties.ValueMember = "xw_Code"

                    ' The new-value lookup is bound to the same table instance as the old-value
                    ' lookup, so both offer identical entries.
                    lueNWRWesentlichesWTNeu.Properties.DataSource = _dtbNWRWesentlichesWaffenteil
                    lueNWRWesentlichesWTNeu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRWesentlichesWTNeu.Properties.ValueMember = "xw_Code"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
            ' Reached only after the connection and the binding both succeeded. The Catch path
            ' sets False instead.
            GetDataNWRWesentlichesWaffenteil = True

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.GetDataNWRWesentlichesWaffenteil(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            GetDataNWRWesentlichesWaffenteil = False

        Finally
            ' Runs on every path, including after a thrown exception, so the connection opened
            ' above is released each time the method is called.
            clsFunctions.bSQLDisconnect()

        End Try
    End Function

    ''' <summary>
    ''' Same pattern as GetDataNWRWesentlichesWaffenteil, for the manufacturer-designation catalog.
    ''' It feeds one old and one new lookup.
    ''' </summary>
    Private Function GetDataNWRHerstellerBezeichnung() As Boolean
        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then
                If _dtbNWRHerstellerbezeichnung IsNot Nothing Then
                    _dtbNWRHerstellerbezeichnung.Clear() : _dtbNWRHerstellerbezeichnung = Nothing
                End If

                ' Combines the lowercase short name and its Code-suffixed variant into one list,
                ' ordered by code.
                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('herstellerbezeichnung', 'HerstellerbezeichnungCode') ORDER BY xw_Code "

                ' The result table is named "NWRHerstellerbezeichnung". A Nothing result leads to
                ' the SQLGetDataTableException below.
                _dtbNWRHerstellerbezeichnung = clsFunctions.SQLData.GetDataTable(sSQL, "NWRHerstellerbezeichnung")
                If _dtbNWRHerstellerbezeichnung IsNot Nothing Then
                    ' Dropdowns füllen
                    lueNWRHerstellerbezAlt.Properties.DataSource = _dtbNWRHerstellerbezeichnung
                    lueNWRHerstellerbezAlt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRHerstellerbezAlt.Properties.ValueMember = "xw_Code"

                    lueNWRHerstellerbezNeu.Properties.DataSource = _dtbNWRHerstellerbezeichnung
                    lueNWRHerstellerbezNeu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRHerstellerbezNeu.Properties.ValueMember = "xw_Code"

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRHerstellerBezeichnung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Releases the connection on success and on failure alike.
            clsFunctions.bSQLDisconnect()

        End Try
    End Function

    ''' <summary>
    ''' Loads the caliber catalog once and binds that single table to eight lookups, four old and
    ''' four new slots. One query serves every caliber field, and all eight offer identical entries.
    ''' </summary>
    Private Function GetDataNWRKaliber() As Boolean
        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then
                If _dtbNWRKaliber IsNot Nothing Then
                    _dtbNWRKaliber.Clear() : _dtbNWRKaliber = Nothing
                End If

                ' Matches both spellings of the caliber short name, so both sets of rows appear in
                ' one code-ordered list.
                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('munitionsbezeichnungkaliber', 'MunitionsbezeichnungKaliberCode') ORDER BY xw_Code "

                _dtbNWRKaliber = clsFunctions.SQLData.GetDataTable(sSQL, "NWRKaliber")
                If _dtbNWRKaliber IsNot Nothing Then
                    ' Dropdowns füllen
                    lueNWRKaliber1Alt.Properties.DataSource = _dtbNWRKaliber
                    ' Every caliber lookup uses the same display/value pair. The user sees
                    ' xw_CodeName, and each selection holds an xw_Code.
                    lueNWRKaliber1Alt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber1Alt.Properties.ValueMember = "xw_Code"

                    lueNWRKaliber2Alt.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber2Alt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber2Alt.Properties.ValueMember = "xw_Code"

                    lueNWRKaliber3Alt.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber3Alt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber3Alt.Properties.ValueMember = "xw_Code"

                    lueNWRKaliber4Alt.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber4Alt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber4Alt.Properties.ValueMember = "xw_Code"

                    ' The new-value slots mirror the four old-value slots above one to one, on the
                    ' same shared table.
                    lueNWRKaliber1Neu.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber1Neu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber1Neu.Properties.ValueMember = "xw_Code"

                    lueNWRKaliber2Neu.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber2Neu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber2Neu.Properties.ValueMember = "xw_Code"

                    lueNWRKaliber3Neu.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber3Neu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber3Neu.Properties.ValueMember = "xw_Code"

                    lueNWRKaliber4Neu.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber4Neu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber4Neu.Properties.ValueMember = "xw_Code"

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRKaliber(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Runs after the eight bindings or after a failure, and closes the connection in both
            ' cases.
            clsFunctions.bSQLDisconnect()

        End Try
    End Function

    ''' <summary>
    ''' Same pattern for the weapon-technical-design catalog, bound to one old and one new lookup.
    ''' </summary>
    Private Function GetDataNWRWaffentechnischeAusfuehrung() As Boolean
        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then
                If _dtbNWRWaffentechnischeAusfuehrung IsNot Nothing Then
                    _dtbNWRWaffentechnischeAusfuehrung.Clear() : _dtbNWRWaffentechnischeAusfuehrung = Nothing
                End If

                ' Accepts rows under either the lowercase or the Code-suffixed short name, ordered
                ' by code.
                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('waffentechnischeausfuehrung', 'WaffentechnischeAusfuehrungCode') ORDER BY xw_Code "

                _dtbNWRWaffentechnischeAusfuehrung = clsFunctions.SQLData.GetDataTable(sSQL, "NWRWaffentechnischeAusfuehrung")
                If _dtbNWRWaffentechnischeAusfuehrung IsNot Nothing Then
                    ' Dropdown füllen
                    lueNWRwaffentechnischeAusfuehrungAlt.Properties.DataSource = _dtbNWRWaffentechnischeAusfuehrung
                    lueNWRwaffentechnischeAusfuehrungAlt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentechnischeAusfuehrungAlt.Properties.ValueMember = "xw_Code"

                    lueNWRwaffentechnischeAusfuehrungNeu.Properties.DataSource = _dtbNWRWaffentechnischeAusfuehrung
                    lueNWRwaffentechnischeAusfuehrungNeu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentechnischeAusfuehrungNeu.Properties.ValueMember = "xw_Code"

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffentechnischeAusfuehrung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Disconnects on every path, including after the connection or read exceptions.
            clsFunctions.bSQLDisconnect()

        End Try
    End Function


    ''' <summary>
    ''' Same pattern for the weapon-category catalog, bound to one old and one new lookup.
    ''' </summary>
    Private Function GetDataNWRWaffenkategorie() As Boolean
        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then
                If _dtbNWRWaffenkategorie IsNot Nothing Then
                    _dtbNWRWaffenkategorie.Clear() : _dtbNWRWaffenkategorie = Nothing
                End If

                ' Both short-name spellings are combined into one code-ordered list.
                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('waffenkategorie', 'WaffenkategorieCode') ORDER BY xw_Code "

                _dtbNWRWaffenkategorie = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenarten")
                If _dtbNWRWaffenkategorie IsNot Nothing Then
                    ' Dropdown füllen
                    lueNWRwaffenkategorieAlt.Properties.DataSource = _dtbNWRWaffenkategorie
                    lueNWRwaffenkategorieAlt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffenkategorieAlt.Properties.ValueMember = "xw_Code"

                    ' The new-category lookup reuses the same table instance as the old one.
                    lueNWRwaffenkategorieNeu.Properties.DataSource = _dtbNWRWaffenkategorie
                    lueNWRwaffenkategorieNeu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffenkategorieNeu.Properties.ValueMember = "xw_Code"

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffenkategorie(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Releases the connection whether the binding succeeded or an exception was shown.
            clsFunctions.bSQLDisconnect()

        End Try
    End Function


    ''' <summary>
    ''' Loads the weapon-type catalog into _dtbNWRWaffentyp and binds it to one old and one new
    ''' lookup. Calling the method again clears and replaces the table held in that field.
    ''' </summary>
    Private Function GetDataNWRWaffentypAnlage1() As Boolean
        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect() Then
                If _dtbNWRWaffentyp IsNot Nothing Then
                    _dtbNWRWaffentyp.Clear() : _dtbNWRWaffentyp = Nothing
                End If

                ' Matches both spellings of the weapon-type short name and orders the rows by
                ' code.
                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('waffentypanlage1', 'WaffentypAnlage1Code') ORDER BY xw_Code "

                _dtbNWRWaffentyp = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenarten")
                If _dtbNWRWaffentyp IsNot Nothing Then
                    ' Dropdown füllen
                    lueNWRwaffentypAnlage1Alt.Properties.DataSource = _dtbNWRWaffentyp
                    lueNWRwaffentypAnlage1Alt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypAnlage1Alt.Properties.ValueMember = "xw_Code"

                    ' The old and new weapon-type lookups share this one table, so they offer the
                    ' same codes.
                    lueNWRwaffentypAnlage1Neu.Properties.DataSource = _dtbNWRWaffentyp
                    lueNWRwaffentypAnlage1Neu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypAnlage1Neu.Properties.ValueMember = "xw_Code"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffentypAnlage(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Runs on every path, so each loader leaves no connection open behind it.
            clsFunctions.bSQLDisconnect()

        End Try
    End Function

#End Region


End Class
