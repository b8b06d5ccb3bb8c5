' Loads lookup lists and weapon-book rows from the database into the editors and grid of
' frmWaffenbuch. Every method follows the same pattern. It connects through clsFunctions, clears
' and drops the table it loaded before, runs one query and binds the result to its editor or to
' GridControl. The Finally block disconnects in every case. The three catalogue loaders read
' XWaffeKatalog rows picked by xw_ShortName. GetDataNWRStaatCodes feeds two editors from one
' table, and LoadWaffenbuch depends on the value already chosen in lueBuch. Each method catches
' any exception and shows it in a message box, so callers never receive one.
Imports DevExpress.XtraEditors
Imports Calrador.Common
Imports Calrador.Common.Definitions
Imports Calrador.Common.Functions
Imports Calrador.Shared.Definitions

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Controls"

#End Region


#Region "Fields"

#End Region


#Region "Methods"

    ''' <summary>
    ''' Fills lueNWRWaffenkategorie so that it shows xw_CodeName and stores xw_Code. psFilter is
    ''' inserted verbatim into an IN list, so the caller must pass a comma-separated list already
    ''' written in SQL syntax. For example, psFilter "'A','B'" adds "AND xw_Code IN ('A','B') ",
    ''' while the default empty string adds no clause and loads every row of the two short names.
    ''' </summary>
    Private Function GetDataNWRWaffenkategorie(Optional ByVal psFilter As String = "") As Boolean

        Try
            Dim lsSQL As String = String.Empty

            ' When bSQLConnect returns False, the code throws into the Catch below, and
            ' bSQLDisconnect in Finally still runs.
            If clsFunctions.bSQLConnect Then
                'Datenquelle löschen
                If _dtbNWRWaffenkategorie IsNot Nothing Then
                    ' Clear empties the table object the lookup is still bound to, so if the new
                    ' query fails, the editor shows an empty list instead of the old codes.
                    _dtbNWRWaffenkategorie.Clear()
                    _dtbNWRWaffenkategorie = Nothing
                End If

                ' Both spellings of the short name are matched, and rows with a value in
                ' xw_ErsatzCode are left out. xw_Version is selected but not bound to the editor.
                lsSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog " &
                            "WHERE xw_ShortName IN ('waffenkategorie', 'WaffenkategorieCode') " &
                            IIf(psFilter <> "", "AND xw_Code IN (" & psFilter & ") ", String.Empty) &
                            "AND xw_ErsatzCode IS NULL " &
                        "ORDER BY xw_Code "

                ' GetDataTable returning Nothing is treated as a read error and reported together
                ' with the SQL text.
                _dtbNWRWaffenkategorie = clsFunctions.SQLData.GetDataTable(lsSQL, "NWRWaffenkategorie")

                If _dtbNWRWaffenkategorie IsNot Nothing Then
                    lueNWRWaffenkategorie.Properties.DataSource = _dtbNWRWaffenkategorie
                    lueNWRWaffenkategorie.Properties.DisplayMember = "xw_CodeName"
                    lueNWRWaffenkategorie.Properties.ValueMember = "xw_Code"
                Else
                    'Fehler
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & Constants.vbNewLine & Constants.vbNewLine & lsSQL)
                End If
            Else
                'Fehler in der Datenbankverbindung
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            ' After the message the method ends normally, so the form stays open with the lookup
            ' empty or unchanged.
            MessageBox.Show("Fehler in frmWaffenbuch.GetDataNWRWaffenkategorie(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same steps as GetDataNWRWaffenkategorie, but for lueNWRWaffentypAnlage1 and the field
    ''' _dtbNWRWaffentyp. psFilter follows the same IN-list rule.
    ''' </summary>
    Private Function GetDataNWRWaffentypAnlage1(Optional ByVal psFilter As String = "") As Boolean

        Try
            Dim lsSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then
                'Datenquelle löschen
                If _dtbNWRWaffentyp IsNot Nothing Then
                    _dtbNWRWaffentyp.Clear()
                    _dtbNWRWaffentyp = Nothing
                End If

                ' The short-name pair 'waffentypanlage1' / 'WaffentypAnlage1Code' selects this
                ' catalogue. The ErsatzCode and ordering rules match the category query.
                lsSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog " &
                            "WHERE xw_ShortName IN ('waffentypanlage1', 'WaffentypAnlage1Code') " &
                            IIf(psFilter <> "", "AND xw_Code IN (" & psFilter & ") ", String.Empty) &
                            "AND xw_ErsatzCode IS NULL " &
                        "ORDER BY xw_Code "

                _dtbNWRWaffentyp = clsFunctions.SQLData.GetDataTable(lsSQL, "NWRWaffentypAnlage1")

                If _dtbNWRWaffentyp IsNot Nothing Then
                    lueNWRWaffentypAnlage1.Properties.DataSource = _dtbNWRWaffentyp
                    lueNWRWaffentypAnlage1.Properties.DisplayMember = "xw_CodeName"
                    lueNWRWaffentypAnlage1.Properties.ValueMember = "xw_Code"
                Else
                    'Fehler
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & Constants.vbNewLine & Constants.vbNewLine & lsSQL)
                End If
            Else
                'Fehler in der Datenbankverbindung
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetDataNWRWaffentypAnlage(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Same steps again, for lueNWRWaffentypFeingliederung and _dtbNWRWaffentypFeingliederung, with
    ''' the same psFilter format.
    ''' </summary>
    Private Function GetDataNWRWaffentypFeingliederung(Optional ByVal psFilter As String = "") As Boolean

        Try
            Dim lsSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then
                'Datenquelle löschen
                If _dtbNWRWaffentypFeingliederung IsNot Nothing Then
                    _dtbNWRWaffentypFeingliederung.Clear()
                    _dtbNWRWaffentypFeingliederung = Nothing
                End If

                lsSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog " &
                            "WHERE xw_ShortName IN ('waffentypfeingliederung', 'WaffentypFeingliederungCode') " &
                            IIf(psFilter <> "", "AND xw_Code IN (" & psFilter & ") ", String.Empty) &
                            "AND xw_ErsatzCode IS NULL " &
                        "ORDER BY xw_Code "

                _dtbNWRWaffentypFeingliederung = clsFunctions.SQLData.GetDataTable(lsSQL, "NWRWaffentypFeingliederung")

                If _dtbNWRWaffentypFeingliederung IsNot Nothing Then
                    lueNWRWaffentypFeingliederung.Properties.DataSource = _dtbNWRWaffentypFeingliederung
                    lueNWRWaffentypFeingliederung.Properties.DisplayMember = "xw_CodeName"
                    lueNWRWaffentypFeingliederung.Properties.ValueMember = "xw_Code"
                Else
                    'Fehler
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" & Constants.vbNewLine & Constants.vbNewLine & lsSQL)
                End If
            Else
                'Fehler in der Datenbankverbindung
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetDataNWRWaffentypAnlage(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Loads every row of XWaffeStaatCode with no filter and no psFilter parameter, ordered by
    ''' StaatCode. The one resulting table is bound to two lookup editors.
    ''' </summary>
    Private Function GetDataNWRStaatCodes() As Boolean

        Try
            Dim lsSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then
                'Datenquelle löschen
                If _dtbNWRStaatCodes IsNot Nothing Then
                    ' Both lookups share this table, so clearing it empties both editors at once
                    ' until the reload succeeds.
                    _dtbNWRStaatCodes.Clear()
                    _dtbNWRStaatCodes = Nothing
                End If

                lsSQL = "SELECT StaatCode, Staatsname, Version FROM XWaffeStaatCode " &
                        "ORDER BY StaatCode "

                _dtbNWRStaatCodes = clsFunctions.SQLData.GetDataTable(lsSQL, "NWRStaatCodes")

                If _dtbNWRStaatCodes IsNot Nothing Then
                    lueErwerber_NWRStaatCode.Properties.DataSource = _dtbNWRStaatCodes
                    lueErwerber_NWRStaatCode.Properties.DisplayMember = "Staatsname"
                    lueErwerber_NWRStaatCode.Properties.ValueMember = "StaatCode"

                    ' This is the same DataTable instance as in the editor above, so
                    ' lueUeberlasser_NWRStaatCode and lueErwerber_NWRStaatCode always list
                    ' identical rows, showing Staatsname and storing StaatCode.
                    lueUeberlasser_NWRStaatCode.Properties.DataSource = _dtbNWRStaatCodes
                    lueUeberlasser_NWRStaatCode.Properties.DisplayMember = "Staatsname"
                    lueUeberlasser_NWRStaatCode.Properties.ValueMember = "StaatCode"
                Else
                    'Fehler
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeStaatCode'!" & Constants.vbNewLine & Constants.vbNewLine & lsSQL)
                End If
            Else
                'Fehler in der Datenbankverbindung
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetDataNWRStaatCodes(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

    ''' <summary>
    ''' Shows in GridControl all columns of the EVBEVIOWaHaWaffenbuch rows whose Buch equals the
    ''' value chosen in lueBuch, ordered by LfdNr. lueBuch must therefore hold a value before this
    ''' is called, otherwise the query looks for the converted empty value.
    ''' </summary>
    Private Function LoadWaffenbuch() As Boolean

        Try
            Dim lsSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then
                'Datenquelle löschen
                If _atbWaffenbuch IsNot Nothing Then
                    ' The builder's Table is cleared before the reference is dropped, so a grid
                    ' still bound to it shows no rows if the reload fails.
                    _atbWaffenbuch.Table.Clear()
                    _atbWaffenbuch = Nothing
                End If

                ' The chosen book is converted to a string and each single quote is doubled so the
                ' value fits inside the quoted literal. For example, a value A'1 becomes Buch =
                ' 'A''1'.
                lsSQL = "SELECT * FROM EVBEVIOWaHaWaffenbuch " &
                        "WHERE Buch = '" & Replace(cBasics.sConvertToString(lueBuch.EditValue), "'", "''") & "' " &
                        "ORDER BY LfdNr"

                ' The builder object is kept in _atbWaffenbuch, and only its Table is handed to
                ' the grid below.
                _atbWaffenbuch = clsFunctions.SQLData.GetAdapterTableBuilder(lsSQL, "EVBEVIOWaHaWaffenbuch")

                If _atbWaffenbuch IsNot Nothing Then
                    GridControl.DataSource = _atbWaffenbuch.Table
                Else
                    'Fehler
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWaffenbuch'!" & Constants.vbNewLine & Constants.vbNewLine & lsSQL)
                End If
            Else
                'Fehler in der Datenbankverbindung
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If
        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.LoadWaffenbuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            clsFunctions.bSQLDisconnect()
        End Try
    End Function

#End Region

End Class
