' Fills the form's lookup editors and parts grid from the database. Four loader functions share
' one sequence: open the connection, empty and drop the previous DataTable, read one category of
' XWaffeKatalog rows, and bind that single table to both an "Alt" and a "Neu" lookup, so the old
' and new value of each field pick from the same list. LoadWTBuch follows the same sequence to
' bind GridControlWaffenteile to the EVBEVIOWaHaWTBuch rows of _sWaBu, while
' SetWesentlichesWaffenteilUnsichtbar only hides two layout items. Each loader turns its errors
' into a message box instead of passing them on, and disconnects in its Finally block.
Partial Public Class frmNWRUmbauMeldung
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Members"

#End Region

    ''' <summary>
    ''' Loads the technical-design codes. A failed connection or read raises a SQL exception that
    ''' the Catch below handles, so the caller sees only the message box.
    ''' </summary>
    Private Function GetDataNWRWaffentechnischeAusfuehrung() As Boolean

        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then

                ' Clearing the old table empties it in the two lookups still bound to it, and then
                ' the field is released. If the new read fails, both lookups stay bound to this
                ' emptied table and show no entries.
                If _dtbNWRWaffentechnischeAusfuehrung IsNot Nothing Then
                    _dtbNWRWaffentechnischeAusfuehrung.Clear()

                    _dtbNWRWaffentechnischeAusfuehrung = Nothing
                End If

                ' Both spellings of the short name are matched, so catalog rows stored under
                ' either key appear in one list sorted by xw_Code. The query text is fixed and
                ' takes no input.
                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('waffentechnischeausfuehrung', 'WaffentechnischeAusfuehrungCode') ORDER BY xw_Code "
                _dtbNWRWaffentechnischeAusfuehrung = clsFunctions.SQLData.GetDataTable(sSQL, "NWRWaffentechnischeAusfuehrung")

                ' Alt and Neu share this one table instance, so a later Clear on the field empties
                ' both dropdowns at once. Each lookup displays xw_CodeName and takes xw_Code as
                ' its edit value.
                If _dtbNWRWaffentechnischeAusfuehrung IsNot Nothing Then

                    '-- Feld xw_Code (Vorbesitzer) füllen
                    lueNWRwaffentechnischeAusfuehrungAlt.Properties.DataSource = _dtbNWRWaffentechnischeAusfuehrung
                    lueNWRwaffentechnischeAusfuehrungAlt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentechnischeAusfuehrungAlt.Properties.ValueMember = "xw_Code"

                    '-- Feld xw_Code (Nachbesitzer) füllen
                    lueNWRwaffentechnischeAusfuehrungNeu.Properties.DataSource = _dtbNWRWaffentechnischeAusfuehrung
                    lueNWRwaffentechnischeAusfuehrungNeu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentechnischeAusfuehrungNeu.Properties.ValueMember = "xw_Code"

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" + vbNewLine + vbNewLine + sSQL)

                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")


            End If

        Catch ex As Exception
            ' Every failure ends here, including the two exceptions thrown above, and nothing is
            ' rethrown.
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffentechnischeAusfuehrung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Runs on every path, even when bSQLConnect returned False, so each loader pairs its
            ' own connect call with a disconnect call.
            clsFunctions.bSQLDisconnect()

        End Try

    End Function

    ''' <summary>
    ''' Follows the same sequence for weapon categories stored under 'waffenkategorie' or
    ''' 'WaffenkategorieCode'. The DataTable name passed here is "Waffenarten", which
    ''' GetDataNWRWaffentypAnlage1 also uses.
    ''' </summary>
    Private Function GetDataNWRWaffenkategorie() As Boolean

        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then

                If _dtbNWRWaffenkategorie IsNot Nothing Then
                    _dtbNWRWaffenkategorie.Clear()

                    _dtbNWRWaffenkategorie = Nothing
                End If

                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('waffenkategorie', 'WaffenkategorieCode') ORDER BY xw_Code "
                _dtbNWRWaffenkategorie = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenarten")

                If _dtbNWRWaffenkategorie IsNot Nothing Then

                    '-- Feld xw_Code (Vorbesitzer) füllen
                    lueNWRwaffenkategorieAlt.Properties.DataSource = _dtbNWRWaffenkategorie
                    lueNWRwaffenkategorieAlt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffenkategorieAlt.Properties.ValueMember = "xw_Code"

                    '-- Feld xw_Code (Nachbeistzer) füllen
                    lueNWRwaffenkategorieNeu.Properties.DataSource = _dtbNWRWaffenkategorie
                    lueNWRwaffenkategorieNeu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffenkategorieNeu.Properties.ValueMember = "xw_Code"

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" + vbNewLine + vbNewLine + sSQL)

                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffenkategorie(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            clsFunctions.bSQLDisconnect()

        End Try

    End Function

    ''' <summary>
    ''' Loads the Anlage 1 weapon types into _dtbNWRWaffentyp and binds that table to both
    ''' lueNWRwaffentypAnlage1 editors. The steps are the same as in the other catalog loaders.
    ''' </summary>
    Private Function GetDataNWRWaffentypAnlage1() As Boolean

        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then

                If _dtbNWRWaffentyp IsNot Nothing Then
                    _dtbNWRWaffentyp.Clear()

                    _dtbNWRWaffentyp = Nothing
                End If

                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('waffentypanlage1', 'WaffentypAnlage1Code') ORDER BY xw_Code "
                _dtbNWRWaffentyp = clsFunctions.SQLData.GetDataTable(sSQL, "Waffenarten")

                If _dtbNWRWaffentyp IsNot Nothing Then

                    '-- Feld xw_Code (Vorbesitzer) füllen
                    lueNWRwaffentypAnlage1Alt.Properties.DataSource = _dtbNWRWaffentyp
                    lueNWRwaffentypAnlage1Alt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypAnlage1Alt.Properties.ValueMember = "xw_Code"

                    '-- Feld xw_Code (Nachbesitzer) füllen
                    lueNWRwaffentypAnlage1Neu.Properties.DataSource = _dtbNWRWaffentyp
                    lueNWRwaffentypAnlage1Neu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypAnlage1Neu.Properties.ValueMember = "xw_Code"

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" + vbNewLine + vbNewLine + sSQL)

                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffentypAnlage(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            clsFunctions.bSQLDisconnect()

        End Try

    End Function

    ''' <summary>
    ''' Loads the fine-grained weapon type codes. This list has its own DataTable field, separate
    ''' from the Anlage 1 list, so reloading one list leaves the other's rows in place.
    ''' </summary>
    Private Function GetDataNWRWaffentypFeingliederung() As Boolean

        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then

                If _dtbNWRWaffentypFeingliederung IsNot Nothing Then
                    _dtbNWRWaffentypFeingliederung.Clear()

                    _dtbNWRWaffentypFeingliederung = Nothing
                End If

                sSQL = "SELECT xw_Code, xw_CodeName, xw_Version FROM XWaffeKatalog WHERE xw_ShortName IN ('waffentypfeingliederung', 'WaffentypFeingliederungCode') ORDER BY xw_Code "
                _dtbNWRWaffentypFeingliederung = clsFunctions.SQLData.GetDataTable(sSQL, "NWRWaffentypFeingliederung")

                If _dtbNWRWaffentypFeingliederung IsNot Nothing Then

                    '-- Feld xw_Code (Vorbesitzer) füllen
                    lueNWRwaffentypFeingliederungAlt.Properties.DataSource = _dtbNWRWaffentypFeingliederung
                    lueNWRwaffentypFeingliederungAlt.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypFeingliederungAlt.Properties.ValueMember = "xw_Code"

                    '-- Feld xw_Code (Nachbesitzer) füllen
                    lueNWRwaffentypFeingliederungNeu.Properties.DataSource = _dtbNWRWaffentypFeingliederung
                    lueNWRwaffentypFeingliederungNeu.Properties.DisplayMember = "xw_CodeName"
                    lueNWRwaffentypFeingliederungNeu.Properties.ValueMember = "xw_Code"

                Else
                    Throw New SQLGetDataTableException("Fehler beim Lesen der Datenbanktabelle 'XWaffeKatalog'!" + vbNewLine + vbNewLine + sSQL)

                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenteilebuch.GetDataNWRWaffentypFeingliederung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            clsFunctions.bSQLDisconnect()

        End Try

    End Function

    ''' <summary>
    ''' Hides the essential-weapon-part rows for both the old and the new state when the original
    ''' weapon carries a manufacturer designation code. No database access is involved.
    ''' </summary>
    Private Function SetWesentlichesWaffenteilUnsichtbar() As Boolean

        Try
            '-- Echtwaffe oder CO2-Apparat ?
            If _oUmbau.orgWaffe.herstellerBezCode IsNot Nothing AndAlso _oUmbau.orgWaffe.herstellerBezCode <> String.Empty Then
                ' Rule: a non-empty herstellerBezCode hides both items. An empty or Nothing code
                ' leaves their visibility unchanged, because nothing here sets them visible again.
                ' If _oUmbau or orgWaffe is Nothing, reading the property throws and the Catch
                ' shows the dialog.
                lciNWRWesentlichesWTAlt.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                lciNWRWesentlichesWTNeu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmNWRUmbauMeldung.SetWesentlichesWaffenteilUnsichtbar(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function


    ''' <summary>
    ''' Loads the parts-book rows whose WaBuch equals _sWaBu and shows them in
    ''' GridControlWaffenteile. GetAdapterTableBuilder returns an object whose Table property holds
    ''' the rows the grid displays.
    ''' </summary>
    Private Function LoadWTBuch() As Boolean

        Try
            Dim sSQL As String = String.Empty

            If clsFunctions.bSQLConnect Then

                ' The old rows are cleared through .Table before the reference is dropped. Because
                ' the grid is still bound to that table, it shows nothing if the new read fails.
                If _atbWTBuch IsNot Nothing Then
                    _atbWTBuch.Table.Clear()

                    _atbWTBuch = Nothing
                End If

                ' Single quotes in _sWaBu are doubled so the value stays one SQL string literal.
                ' For example, AB'12 becomes 'AB''12'. Rows come back ordered by Id.
                sSQL = "SELECT * FROM EVBEVIOWaHaWTBuch WHERE WaBuch = '" & Replace(_sWaBu, "'", "''") & "' ORDER BY Id"
                _atbWTBuch = clsFunctions.SQLData.GetAdapterTableBuilder(sSQL, "EVBEVIOWaHaWTBuch")

                If _atbWTBuch IsNot Nothing Then
                    ' The grid binds to the builder's Table rather than to the builder itself.
                    GridControlWaffenteile.DataSource = _atbWTBuch.Table

                Else
                    Throw New SQLGetAdapterTableBuilderException("Fehler beim Lesen der Datenbanktabelle 'EVBEVIOWaHaWTBuch'!" + vbNewLine + vbNewLine + sSQL)

                End If

            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")

            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.LoadWTBuch(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' As in the catalog loaders, the disconnect runs whether or not the connect or the
            ' read succeeded.
            clsFunctions.bSQLDisconnect()

        End Try

    End Function


End Class
