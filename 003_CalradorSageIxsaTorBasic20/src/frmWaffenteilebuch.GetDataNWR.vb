' Fills the lookup editors of the weapon-parts-book form from the XWaffeKatalog and
' XWaffeStaatCode tables. It also loads the parts grid for the selected weapon book and records
' the installation of a part into that book. Each loader follows one pattern: connect with
' bSQLConnect, drop the form-level table it owns, run the query, bind the result and call
' bSQLDisconnect in Finally. In the loaders and in WaffenteilHinzufuegen, failures become
' exceptions that are caught and shown in a MessageBox, not passed to the caller.
' WaffenteilHinzufuegen reads the form fields lueBuch and _oRow, so a book and a current main row
' must be set before it runs.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms
Imports System.Math
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.Basic20.clsConstClass
Imports Calrador.Sage.IxsaTor.Basic20.Torrerel.XFramework
Imports Calrador.Sage.IxsaTor.Basic20.tUser
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport


Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Hier werden die Wesentlichen Waffenteile aus der XWaffeKatalog geladen
    ''' </summary>
    Private Function GetDataNWRWesentlichesWaffenteil() As Boolean
        ' Any error, including a failed connection or a Nothing result, ends in the Catch below.
        ' The caller sees no exception, and the lookup still points at the old table, which has
        ' already been emptied by then.
        Try
            Dim _sSQL As String = String.Empty

            If bSQLConnect() Then
                ' The old table is emptied and released before the query runs, so a reload never
                ' shows stale rows. The lookup keeps referencing that emptied table until the new
                ' one is bound below.
                If _dtbNWRWesentlichesWaffenteil IsNot Nothing Then
                    _dtbNWRWesentlichesWaffenteil.Clear()
                    _dtbNWRWesentlichesWaffenteil = Nothing
                End If

                ' Rows with either spelling of xw_ShortName are matched. The xw_ErsatzCode IS NULL
                ' condition keeps only codes that have no replacement code.
                _sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " & _
                    "FROM XWaffeKatalog " & _
                    "WHERE xw_ShortName IN ('wesentlicheswaffenteil', 'WesentlichesWaffenteilCode') " & _
                    "AND xw_ErsatzCode IS NULL " & _
                    "ORDER BY xw_Code "

                _dtbNWRWesentlichesWaffenteil = SQLData.GetDataTable(_sSQL, "NWRWesentlichesWaffenteil")

                If _dtbNWRWesentlichesWaffenteil IsNot Nothing Then
                    ' The user sees xw_CodeName while EditValue holds xw_Code. xw_Version is
                    ' loaded but not bound to anything.
                    lueNWRWesentlichesWaffenteil.Properties.DataSource = _dtbNWRWesentlichesWaffenteil
                    lueNWRWesentlichesWaffenteil.Properties.DisplayMember = "xw_CodeName"
                    lueNWRWesentlichesWaffenteil.Properties.ValueMember = "xw_Code"
                Else
                    ' Throwing here sends a Nothing result to the shared Catch. Appending the SQL
                    ' text puts the failing statement into the message box.
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & _
                                                       _sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWesentlichesWaffenteil(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every path, including the error paths, so the connection opened by
            ' bSQLConnect is not left open.
            bSQLDisconnect()
        End Try


    End Function

    ''' <summary>
    ''' Uses the same load-and-bind pattern as the loader above, limited to the
    ''' 'herstellerbezeichnung' catalog rows.
    ''' </summary>
    Private Function GetDataNWRHerstellerBezeichnung() As Boolean
        Try
            Dim _sSQL As String = String.Empty

            If bSQLConnect() Then
                If _dtbNWRHerstellerbezeichnung IsNot Nothing Then
                    _dtbNWRHerstellerbezeichnung.Clear()
                    _dtbNWRHerstellerbezeichnung = Nothing
                End If

                _sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " & _
                    "FROM XWaffeKatalog " & _
                    "WHERE xw_ShortName IN ('herstellerbezeichnung', 'HerstellerbezeichnungCode') " & _
                    "AND xw_ErsatzCode IS NULL " & _
                    "ORDER BY xw_Code "

                _dtbNWRHerstellerbezeichnung = SQLData.GetDataTable(_sSQL, "NWRHerstellerbezeichnung")

                If _dtbNWRHerstellerbezeichnung IsNot Nothing Then
                    lueNWRHerstellerbezeichnung.Properties.DataSource = _dtbNWRHerstellerbezeichnung
                    lueNWRHerstellerbezeichnung.Properties.DisplayMember = "xw_CodeName"
                    lueNWRHerstellerbezeichnung.Properties.ValueMember = "xw_Code"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & _
                                                       _sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRHerstellerBezeichnung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Loads the 'munitionsbezeichnungkaliber' rows once and shares that single DataTable with four
    ''' lookups.
    ''' </summary>
    Private Function GetDataNWRKaliber() As Boolean
        Try
            Dim _sSQL As String = String.Empty

            If bSQLConnect() Then
                If _dtbNWRKaliber IsNot Nothing Then
                    _dtbNWRKaliber.Clear()
                    _dtbNWRKaliber = Nothing
                End If

                _sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " & _
                    "FROM XWaffeKatalog " & _
                    "WHERE xw_ShortName IN ('munitionsbezeichnungkaliber', 'MunitionsbezeichnungKaliberCode') " & _
                    "AND xw_ErsatzCode IS NULL " & _
                    "ORDER BY xw_Code "

                _dtbNWRKaliber = SQLData.GetDataTable(_sSQL, "NWRKaliber")

                If _dtbNWRKaliber IsNot Nothing Then
                    ' All four caliber lookups are bound to the same DataTable instance. When the
                    ' next reload clears that table, all four lists empty together.
                    lueNWRKaliber1.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber1.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber1.Properties.ValueMember = "xw_Code"
                    lueNWRKaliber2.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber2.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber2.Properties.ValueMember = "xw_Code"
                    lueNWRKaliber3.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber3.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber3.Properties.ValueMember = "xw_Code"
                    lueNWRKaliber4.Properties.DataSource = _dtbNWRKaliber
                    lueNWRKaliber4.Properties.DisplayMember = "xw_CodeName"
                    lueNWRKaliber4.Properties.ValueMember = "xw_Code"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & _
                                                       _sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRKaliber(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Uses the same pattern for the 'waffentechnischeausfuehrung' rows, bound to a single lookup.
    ''' </summary>
    Private Function GetDataNWRWaffentechnischeAusfuehrung() As Boolean
        Try
            Dim _sSQL As String = String.Empty

            If bSQLConnect() Then
                If _dtbNWRWaffentechnischeAusfuehrung IsNot Nothing Then
                    _dtbNWRWaffentechnischeAusfuehrung.Clear()
                    _dtbNWRWaffentechnischeAusfuehrung = Nothing
                End If

                _sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " & _
                    "FROM XWaffeKatalog " & _
                    "WHERE xw_ShortName IN ('waffentechnischeausfuehrung', 'WaffentechnischeAusfuehrungCode') " & _
                    "AND xw_ErsatzCode IS NULL " & _
                    "ORDER BY xw_Code "

                _dtbNWRWaffentechnischeAusfuehrung = SQLData.GetDataTable(_sSQL, "NWRWaffentechnischeAusfuehrung")

                If _dtbNWRWaffentechnischeAusfuehrung IsNot Nothing Then
                    lueNWRwaffentechnischeAusfuehrung.Properties.DataSource = _dtbNWRWaffentechnischeAusfuehrung
                    lueNWRwaffentechnischeAusfuehrung.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentechnischeAusfuehrung.Properties.ValueMember = "xw_Code"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & _
                                                       _sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffentechnischeAusfuehrung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' psFilter is pasted verbatim into an IN list, so it must already be a comma-separated list of
    ''' SQL literals. An empty string, which is the default, leaves the category list unrestricted.
    ''' </summary>
    Private Function GetDataNWRWaffenkategorie(Optional ByVal psFilter As String = "") As Boolean
        Try
            Dim _sSQL As String = String.Empty

            If bSQLConnect() Then
                If _dtbNWRWaffenkategorie IsNot Nothing Then
                    _dtbNWRWaffenkategorie.Clear()
                    _dtbNWRWaffenkategorie = Nothing
                End If

                ' Example: psFilter "'A','B'" adds "AND xw_Code IN ('A','B') " before ORDER BY.
                ' IIf evaluates both branches, which is harmless here because both are plain
                ' strings.
                _sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " & _
                    "FROM XWaffeKatalog " & _
                    "WHERE xw_ShortName IN ('waffenkategorie', 'WaffenkategorieCode') " & _
                    "AND xw_ErsatzCode IS NULL " & _
                    IIf(psFilter <> "", "AND xw_Code IN (" & psFilter & ") ", String.Empty) & _
                    "ORDER BY xw_Code "

                ' GetDataNWRWaffentypAnlage1 passes the same table name "Waffenarten", but the two
                ' results are separate DataTable objects held in different fields.
                _dtbNWRWaffenkategorie = SQLData.GetDataTable(_sSQL, "Waffenarten")

                If _dtbNWRWaffenkategorie IsNot Nothing Then
                    lueNWRwaffentypkategorie.Properties.DataSource = _dtbNWRWaffenkategorie
                    lueNWRwaffentypkategorie.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypkategorie.Properties.ValueMember = "xw_Code"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & _
                                                       _sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffenkategorie(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Follows the same filter rule as the category loader: psFilter is either a ready-made SQL
    ''' literal list or empty.
    ''' </summary>
    Private Function GetDataNWRWaffentypAnlage1(Optional ByVal psFilter As String = "") As Boolean
        Try
            Dim _sSQL As String = String.Empty

            If bSQLConnect() Then
                If _dtbNWRWaffentyp IsNot Nothing Then
                    _dtbNWRWaffentyp.Clear()
                    _dtbNWRWaffentyp = Nothing
                End If

                ' Here the filter clause comes before the xw_ErsatzCode condition, unlike in the
                ' category query. All conditions are joined with AND, so the order does not change
                ' the result.
                _sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " & _
                    "FROM XWaffeKatalog " & _
                    "WHERE xw_ShortName IN ('waffentypanlage1', 'WaffentypAnlage1Code') " & _
                    IIf(psFilter <> "", "AND xw_Code IN (" & psFilter & ") ", String.Empty) & _
                    "AND xw_ErsatzCode IS NULL " & _
                    "ORDER BY xw_Code "

                _dtbNWRWaffentyp = SQLData.GetDataTable(_sSQL, "Waffenarten")

                If _dtbNWRWaffentyp IsNot Nothing Then
                    lueNWRwaffentypAnlage1.Properties.DataSource = _dtbNWRWaffentyp
                    lueNWRwaffentypAnlage1.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypAnlage1.Properties.ValueMember = "xw_Code"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & _
                                                       _sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffentypAnlage(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Uses the same pattern and optional psFilter rule for the 'waffentypfeingliederung' rows.
    ''' </summary>
    Private Function GetDataNWRWaffentypFeingliederung(Optional ByVal psFilter As String = "") As Boolean
        Try
            Dim _sSQL As String = String.Empty

            If bSQLConnect() Then
                If _dtbNWRWaffentypFeingliederung IsNot Nothing Then
                    _dtbNWRWaffentypFeingliederung.Clear()
                    _dtbNWRWaffentypFeingliederung = Nothing
                End If

                _sSQL = "SELECT xw_Code, xw_CodeName, xw_Version " & _
                    "FROM XWaffeKatalog " & _
                    "WHERE xw_ShortName IN ('waffentypfeingliederung', 'WaffentypFeingliederungCode') " & _
                    IIf(psFilter <> "", "AND xw_Code IN (" & psFilter & ") ", String.Empty) & _
                    "AND xw_ErsatzCode IS NULL " & _
                    "ORDER BY xw_Code "

                _dtbNWRWaffentypFeingliederung = SQLData.GetDataTable(_sSQL, "NWRWaffentypFeingliederung")

                If _dtbNWRWaffentypFeingliederung IsNot Nothing Then
                    lueNWRwaffentypFeingliederung.Properties.DataSource = _dtbNWRWaffentypFeingliederung
                    lueNWRwaffentypFeingliederung.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypFeingliederung.Properties.ValueMember = "xw_Code"
                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & vbCrLf & vbCrLf & _
                                                       _sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffentypFeingliederung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' State codes come from XWaffeStaatCode rather than from the catalog, with no replacement-code
    ''' condition.
    ''' </summary>
    Private Function GetDataNWRStaatCodes() As Boolean
        Try
            Dim _sSQL As String = String.Empty

            If bSQLConnect() Then
                If _dtbNWRStaatCodes IsNot Nothing Then
                    _dtbNWRStaatCodes.Clear()
                    _dtbNWRStaatCodes = Nothing
                End If

                _sSQL = "SELECT StaatCode, Staatsname, Version " & _
                    "FROM XWaffeStaatCode " & _
                    "ORDER BY StaatCode "

                _dtbNWRStaatCodes = SQLData.GetDataTable(_sSQL, "NWRStaatCodes")

                If _dtbNWRStaatCodes IsNot Nothing Then
                    ' One table backs both the lueErwerber_ and lueUeberlasser_ state lookups,
                    ' which show Staatsname and store StaatCode.
                    lueErwerber_NWRStaatCode.Properties.DataSource = _dtbNWRStaatCodes
                    lueErwerber_NWRStaatCode.Properties.DisplayMember = "Staatsname"
                    lueErwerber_NWRStaatCode.Properties.ValueMember = "StaatCode"

                    lueUeberlasser_NWRStaatCode.Properties.DataSource = _dtbNWRStaatCodes
                    lueUeberlasser_NWRStaatCode.Properties.DisplayMember = "Staatsname"
                    lueUeberlasser_NWRStaatCode.Properties.ValueMember = "StaatCode"

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeStaatCode'!" & vbCrLf & vbCrLf & _
                                                       _sSQL)
                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetDataNWRStaatCodes(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function


    ''' <summary>
    ''' Private Function LoadSubWTBuch(): Ladet die Waffenteile im Waffenteilebuch, die einem Waffenbuch Eintrag zugeordnet sind
    ''' </summary>
    ''' <returns>Boolean</returns>

    Private Function LoadSubWTBuch() As Boolean
        Try
            Dim _sSQL As String = String.Empty

            If bSQLConnect() Then
                ' The builder's table is emptied before the builder is dropped. The grid is still
                ' bound to that table, so it shows no stale rows while the new query runs.
                If _atbSubWTBuch IsNot Nothing Then
                    _atbSubWTBuch.Table.Clear()
                    _atbSubWTBuch = Nothing
                End If

                ' Single quotes in the selected book value are doubled so it stays one SQL string
                ' literal; for example, O'Neil becomes 'O''Neil'. Rows come back in ascending Id
                ' order.
                _sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & Replace(sConvertToString(lueBuch.EditValue), "'", "''") & "' ORDER BY Id"
                ' Unlike the lookup loaders, this keeps an adapter table builder rather than a
                ' bare DataTable, and the grid is bound to the builder's Table.
                _atbSubWTBuch = SQLData.GetAdapterTableBuilder(_sSQL, "EVBEVIOWaHaSubWTBuch")

                If _atbSubWTBuch IsNot Nothing Then
                    GridControlWaffenteile.DataSource = _atbSubWTBuch.Table
                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaSubWTBuch'!" & vbCrLf & vbCrLf & _
                                                       _sSQL)

                End If
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.LoadSubWTBuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            bSQLDisconnect()
        End Try
    End Function

    Private Function LoadSubWaffenteil() As Boolean
        Try

            ' Caches the focused grid row in _oRowWT. IsDataRow rejects group rows and other
            ' non-data handles, and in that case _oRowWT keeps its previous value. An exception
            ' here is not shown to the user.
            If GridViewWaffenteile.IsDataRow(GridViewWaffenteile.FocusedRowHandle) Then
                _oRowWT = GridViewWaffenteile.GetDataRow(GridViewWaffenteile.FocusedRowHandle)
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Private Function WaffenteilHinzufuegen(): Führt den Einbau eines Waffenteils in ein Waffenbuch aus
    ''' </summary>
    ''' <returns>Boolean</returns>
    Private Function WaffenteilHinzufuegen() As Boolean
        Try
            Dim frmWaffenteil As New frmWaffenteilauswahl
            Dim _oWaffenteil As clsWaffenteil
            Dim _iLfdNr As Integer = 0

            ' Waffenteilauswahl shows the selection dialog and returns the chosen part. The
            ' dialog's DialogResult is read afterwards, so the part is used only when the user
            ' confirmed with OK and a part came back.
            _oWaffenteil = frmWaffenteil.Waffenteilauswahl()

            If frmWaffenteil.DialogResult = System.Windows.Forms.DialogResult.OK AndAlso Not _oWaffenteil Is Nothing Then
                Dim myWaffenteilebuchUebernahme As New clsWaffenteilebuchuebernahme
                ' Moves the part from its current book (WTBuch) into the 'Eingebaut' book with the
                ' given booking text. If this returns False, the method reports the error and
                ' returns False without any further database work.
                If myWaffenteilebuchUebernahme.Waffenteiltransfer(_oWaffenteil.WTBuch, _oWaffenteil.Id, "Eingebaut", "Einbau Waffenteil") Then

                    'Lfd Nummer holen
                    If bSQLConnect() Then

                        ' The row written by the transfer is taken to be the one with the highest
                        ' Id in the 'Eingebaut' book. Example: if that book holds Ids 12, 40 and
                        ' 57, _iLfdNr becomes 57. ISNULL turns an empty book into 0, and then the
                        ' UPDATE below matches no row.
                        _iLfdNr = SQLData.GetIntFromDB("EVBEVIOWaHaWTBuch", "ISNULL(MAX(Id),0)", "WTBuch = 'Eingebaut'")

                        Dim _sSQL As String
                        ' Links the installed part to the weapon book chosen in lueBuch and stores
                        ' the Id of the current main row _oRow as LfdNr. Both text values are
                        ' quote-escaped, and _iLfdNr is an Integer, so it needs no quoting. The
                        ' WTBuch condition limits the update to the 'Eingebaut' book even if
                        ' another book uses the same Id.
                        _sSQL = "UPDATE EVBEVIOWaHaWTBuch " & _
                            "SET WaBuch = '" & Replace(sConvertToString(lueBuch.EditValue), "'", "''") & "', " & _
                            "LfdNr = '" & Replace(sConvertToString(_oRow.Item("Id")), "'", "''") & "' " & _
                            "WHERE Id = " & _iLfdNr & " " & _
                            "AND WTBuch = 'Eingebaut'"
                        ' Runs through the shared SQLData command on the connection opened just
                        ' above.
                        SQLData.Command.CommandText = _sSQL
                        SQLData.Command.ExecuteNonQuery()
                    Else
                        ' If the connection fails here, the transfer has already run, so the part
                        ' sits in 'Eingebaut' without the book link. The exception goes to the
                        ' Catch, and the success message is skipped.
                        Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
                    End If
                    Windows.Forms.MessageBox.Show("Das Waffenteil wurde erfolgreich eingebaut!", "Übernahme erfolgreich durchgeführt!", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    Windows.Forms.MessageBox.Show("Fehler beim Einbau des Waffenteils!", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

                ' A part with an NWR id is offered for reporting as an addition, with its source
                ' book. A part without one is offered as a late registration from the 'Eingebaut'
                ' book. Both calls pass the updated row's Id as a one-element array.
                If _oWaffenteil.NWRWaffenteilID <> String.Empty Then
                    If Windows.Forms.MessageBox.Show("Möchten Sie den Waffenteileinbau gleich an das NWR melden?", "Waffenteil hinzufügen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        NWRErstelleMeldung("Hinzufügen eines Waffenteils", False, {_iLfdNr}, _oWaffenteil.WTBuch)
                    End If
                Else
                    If Windows.Forms.MessageBox.Show("Sie haben ein unregistriertes Waffenteil eingebaut. Möchten Sie dieses nun ans NWR nachmelden?", "Waffenteil nachmelden", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        NWRErstelleMeldung("Nachmeldung eines Waffenteils", False, {_iLfdNr}, "Eingebaut")
                    End If
                End If

                ' Both grids are reloaded so the installed part appears. The parts grid is then
                ' filtered to rows whose LfdNr equals the current main row's Id, the same value
                ' the UPDATE wrote.
                LoadWTBuch()
                LoadSubWTBuch()
                GridViewWaffenteile.ActiveFilterString = "LfdNr = '" & sConvertToString(_oRow.Item("Id")) & "'"
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.WaffenteilHinzufuegen(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Disconnect runs on every exit, including the early Return False and the paths where
            ' no connection was opened.
            bSQLDisconnect()
        End Try

    End Function

End Class
