Imports Calrador.Sage.IxsaTor.Basic20.clsImportExport
Imports Calrador.XWaffeKatalogImp

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"

#End Region

#Region "Procedures and Functions"

#Region "NWR"

    ''' <summary>
    ''' Matrix aufrufen und Waffenkategorien filtern bzw. Waffenbezeichnung eintragen
    ''' </summary>
    Private Function CheckMatrix(psFeingliederung As String, psAnlage1 As String, psKategorie As String) As Boolean

        ' CheckMatrix is False only when an exception was caught. True does not mean any code was
        ' found.
        CheckMatrix = True

        Dim sWhereStatement As String = String.Empty

        Try

            ' Narrowing happens only when _bNWRNeu is set and a Feingliederung code is given.
            ' Otherwise the method only fills empty editors and proposes a name from the codes
            ' passed in.
            If _bNWRNeu Then
                If psFeingliederung <> String.Empty Then

                    If psAnlage1 = String.Empty Then
                        ' Clearing the editor first keeps its EditValue empty. If a single Anlage1
                        ' code is found, the fill step further down can then select it.
                        lueNWRWaffentypAnlage1.EditValue = String.Empty
                        ' GetFilterMatrix returns the matching Anlage1 values as a quoted list
                        ' such as "'1','3'". An empty result, from no match or an error, loads the
                        ' full unfiltered list instead.
                        sWhereStatement = GetFilterMatrix("WaffentypAnlage1", psFeingliederung, String.Empty, String.Empty)
                        If sWhereStatement <> String.Empty Then
                            GetDataNWRWaffentypAnlage1(sWhereStatement)
                            ' Only a single candidate is adopted. With two or more, psAnlage1
                            ' stays empty. The user has to choose, and the Kategorie filter below
                            ' is then narrowed by Feingliederung alone.
                            If _dtbNWRWaffentyp.Rows.Count = 1 Then
                                psAnlage1 = sConvertToString(_dtbNWRWaffentyp.Rows(0)("xw_Code"))
                            End If
                        Else
                            GetDataNWRWaffentypAnlage1("")
                            lueNWRWaffentypAnlage1.EditValue = String.Empty
                        End If
                    End If

                    If psKategorie = String.Empty Then
                        lueNWRWaffenkategorie.EditValue = String.Empty
                        ' Any Anlage1 adopted above narrows this filter as well. When psAnlage1 is
                        ' still empty, GetFilterMatrix leaves that condition out.
                        sWhereStatement = GetFilterMatrix("Kategorie", psFeingliederung, psAnlage1, String.Empty)
                        If sWhereStatement <> String.Empty Then
                            GetDataNWRWaffenkategorie(sWhereStatement)
                            If _dtbNWRWaffenkategorie.Rows.Count = 1 Then
                                psKategorie = sConvertToString(_dtbNWRWaffenkategorie.Rows(0)("xw_Code"))
                            End If
                        Else
                            GetDataNWRWaffenkategorie("")
                            lueNWRWaffenkategorie.EditValue = String.Empty
                        End If
                    End If

                End If
            End If

            ' Die ermittelten Codes in die leeren Felder eintragen
            If sConvertToString(lueNWRWaffentypFeingliederung.EditValue) = String.Empty AndAlso psFeingliederung <> String.Empty Then
                ' An editor that already holds a value is never overwritten. Codes are only
                ' written into empty editors, by selecting the row whose xw_Code matches.
                lueNWRWaffentypFeingliederung.ItemIndex = lueNWRWaffentypFeingliederung.Properties.GetDataSourceRowIndex("xw_Code", psFeingliederung)
            End If
            If sConvertToString(lueNWRWaffentypAnlage1.EditValue) = String.Empty AndAlso psAnlage1 <> String.Empty Then
                lueNWRWaffentypAnlage1.ItemIndex = lueNWRWaffentypAnlage1.Properties.GetDataSourceRowIndex("xw_Code", psAnlage1)
            End If
            If sConvertToString(lueNWRWaffenkategorie.EditValue) = String.Empty AndAlso psKategorie <> String.Empty Then
                lueNWRWaffenkategorie.ItemIndex = lueNWRWaffenkategorie.Properties.GetDataSourceRowIndex("xw_Code", psKategorie)
            End If

            ' Die Waffenbezeichnung wird nur in ein leeres Feld und nur bei allen drei Codes vorgeschlagen
            If txtWaffenbezeichnung.Text = String.Empty Then
                ' The name is proposed only once all three codes are known. Codes resolved by the
                ' matrix above count as well as those passed in, and GetWaffenbezeichnung needs
                ' all three for its query.
                If psFeingliederung <> String.Empty AndAlso psAnlage1 <> String.Empty AndAlso psKategorie <> String.Empty Then
                    txtWaffenbezeichnung.Text = GetWaffenbezeichnung(psFeingliederung, psAnlage1, psKategorie)
                End If
            End If

        Catch ex As Exception
            ' Errors are shown here and not passed on. The caller only sees False.
            MessageBox.Show("Fehler in frmWaffenbuch.CheckMatrix(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Matrix aufrufen und Filter holen: die passenden Werte der Spalte psArt als Liste '1','2',...
    ''' </summary>
    Private Function GetFilterMatrix(psArt As String, psFeingliederung As String, psAnlage1 As String, psKategorie As String) As String

        ' sFilter collects one quoted entry per matrix row. It stays empty when no row matches.
        Dim sFilter As String = String.Empty
        Dim sWhere As String = String.Empty

        Try
            ' The connection is opened here and always closed in Finally, whether the query
            ' succeeds, throws or the connect fails.
            If clsFunctions.bSQLConnect Then
                Using oCmd As New SqlClient.SqlCommand()
                    oCmd.Connection = clsFunctions.SQLData.Connection
                    If psFeingliederung <> String.Empty Then
                        ' The first condition present starts the WHERE clause and each later one
                        ' adds AND. Example: Feingliederung "12" and Kategorie "B" give " WHERE
                        ' WaffentypFeingliederung = @Feingliederung AND Kategorie = @Kategorie".
                        ' Feingliederung and Anlage1 are sent as integers, Kategorie as text.
                        sWhere = " WHERE WaffentypFeingliederung = @Feingliederung"
                        oCmd.Parameters.AddWithValue("@Feingliederung", nConvertToInteger(psFeingliederung))
                    End If
                    If psAnlage1 <> String.Empty Then
                        sWhere &= IIf(sWhere <> String.Empty, " AND", " WHERE") & " WaffentypAnlage1 = @Anlage1"
                        oCmd.Parameters.AddWithValue("@Anlage1", nConvertToInteger(psAnlage1))
                    End If
                    If psKategorie <> String.Empty Then
                        sWhere &= IIf(sWhere <> String.Empty, " AND", " WHERE") & " Kategorie = @Kategorie"
                        oCmd.Parameters.AddWithValue("@Kategorie", psKategorie)
                    End If
                    ' psArt is inserted as the selected column name, not as a parameter. In this
                    ' file it is only "WaffentypAnlage1" or "Kategorie". With no conditions the
                    ' column is read from every matrix row.
                    oCmd.CommandText = "SELECT " & psArt & " FROM XWaffeMatrix" & sWhere

                    Dim dt As New DataTable("Filter")
                    Using oAdapter As New SqlClient.SqlDataAdapter(oCmd)
                        oAdapter.Fill(dt)
                    End Using
                    For Each dr As DataRow In dt.Rows
                        ' Each value is wrapped in apostrophes, with inner apostrophes doubled,
                        ' and followed by a comma. Rows "1" and "3" give "'1','3',". There is no
                        ' DISTINCT, so repeated values appear repeatedly.
                        sFilter &= "'" & sConvertToString(dr(0)).Replace("'", "''") & "',"
                    Next
                End Using
            Else
                ' Throwing routes a failed connect into the Catch. The user sees the message and
                ' an empty filter is returned, while Finally still disconnects.
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            ' Trim drops the trailing comma, e.g. "'1','3'," becomes "'1','3'". Zero rows give an
            ' empty string, which CheckMatrix treats as unfiltered.
            Return sFilter.Trim(","c)

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetFilterMatrix(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Waffenbezeichnung aus Matrix holen
    ''' </summary>
    Private Function GetWaffenbezeichnung(psFeingliederung As String, psAnlage1 As String, psKategorie As String) As String

        Try
            If clsFunctions.bSQLConnect Then
                ' All three codes must match. Feingliederung and Anlage1 are compared as integers
                ' and Kategorie as text.
                Using oCmd As New SqlClient.SqlCommand("SELECT Bezeichnung FROM XWaffeMatrix WHERE Kategorie = @Kategorie AND WaffentypAnlage1 = @Anlage1 AND WaffentypFeingliederung = @Feingliederung", clsFunctions.SQLData.Connection)
                    oCmd.Parameters.AddWithValue("@Kategorie", psKategorie)
                    oCmd.Parameters.AddWithValue("@Anlage1", nConvertToInteger(psAnlage1))
                    oCmd.Parameters.AddWithValue("@Feingliederung", nConvertToInteger(psFeingliederung))
                    Dim dt As New DataTable("Bezeichnung")
                    Using oAdapter As New SqlClient.SqlDataAdapter(oCmd)
                        oAdapter.Fill(dt)
                    End Using
                    If dt.Rows.Count > 0 Then
                        ' When several matrix rows match, the first returned row's name is used.
                        Return sConvertToString(dt.Rows(0)("Bezeichnung"))
                    End If
                End Using
            Else
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

            ' Reached when no matrix row matches. CheckMatrix then writes an empty name into the
            ' still-empty field.
            Return String.Empty

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.GetWaffenbezeichnung(): " & ex.Message, "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return String.Empty
        Finally
            clsFunctions.bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Maps a display text (xw_CodeName) to its catalogue code within one short-name group.
    ''' NWRErstelleMeldung uses it with "Meldungsart" to turn the report-type text into the numeric
    ''' report type.
    ''' </summary>
    Private Function NWRGetCodeForCodeName(ByVal sCodeName As String,
                                           ByVal sShortName As String) As String

        Try
            Dim sCode As String = String.Empty

            ' If the connection fails, the result is an empty string, the same as when no
            ' catalogue row matches.
            If bSQLConnect() Then
                ' The short name is matched both as given and with "Code" appended, so catalogue
                ' rows stored under either form are found. Apostrophes are doubled to keep the
                ' value inside the SQL literal.
                sCode = SQLData.GetStringFromDB("XWaffeKatalog",
                                                "xw_Code",
                                                "xw_CodeName = '" & Replace(sCodeName, "'", "''") & "' " &
                                                "AND xw_ShortName IN ('" & Replace(sShortName, "'", "''") & "','" & Replace(sShortName, "'", "''") & "Code')")
            End If

            Return sCode

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRGetCodeForCodeName(): " & ex.Message,
                            "Fehler",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)

            Return String.Empty
        Finally
            ' This runs on every path, including after a failed connect or an exception, and after
            ' the return value has been taken.
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' This is the reverse of NWRGetCodeForCodeName: a code goes in and its display text comes out.
    ''' The short name is matched in both forms, with and without "Code". The result is empty on no
    ''' match or a failed connect.
    ''' </summary>
    Private Function NWRGetCodeNameForCode(ByVal sCode As String,
                                           ByVal sShortName As String) As String

        Try
            Dim sCodeName As String = String.Empty

            If bSQLConnect() Then
                sCodeName = SQLData.GetStringFromDB("XWaffeKatalog",
                                                    "xw_CodeName",
                                                    "xw_Code = '" & Replace(sCode, "'", "''") & "' " &
                                                    "AND xw_ShortName IN ('" & Replace(sShortName, "'", "''") & "','" & Replace(sShortName, "'", "''") & "Code')")
            End If

            Return sCodeName

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRGetCodeNameForCode(): " & ex.Message,
                            "Fehler",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)

            Return String.Empty
        Finally
            bSQLDisconnect()
        End Try


    End Function

    ''' <summary>
    ''' Returns the catalogue version stored for a code. As with the other lookups, the result is
    ''' empty on no match, a failed connect or an exception.
    ''' </summary>
    Private Function NWRGetVersionForCode(ByVal sCodeName As String, ByVal sShortName As String) As String

        Try
            Dim sCode As String = String.Empty

            If bSQLConnect() Then
                ' Unlike the two lookups above, the first argument is compared with xw_Code, and
                ' only the exact short name matches, not the "Code" form.
                sCode = SQLData.GetStringFromDB("XWaffeKatalog", "xw_Version", "xw_Code = '" & Replace(sCodeName, "'", "''") & "' AND xw_ShortName = '" & Replace(sShortName, "'", "''") & "'")
            End If

            Return sCode

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRGetCodeForCodeName(): " & ex.Message,
                            "Fehler",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)

            Return String.Empty
        Finally
            bSQLDisconnect()
        End Try

    End Function

    ''' <summary>
    ''' Visibility and the button state depend only on the licence setting. Calling it again after
    ''' that setting changes updates both together.
    ''' </summary>
    Private Function CheckNWRVisible() As Boolean

        Try

            ' The group is hidden and the button disabled together, so the reporting centre cannot
            ' be opened without an active licence.
            If My.Settings.NWR_LizenzAktiv = False Then
                tabNWRFunktionen.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                cmdNWRMeldeCenter.Enabled = False
            Else
                tabNWRFunktionen.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                cmdNWRMeldeCenter.Enabled = True
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.CheckNWRVisible(): " & ex.Message,
                            "Fehler",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Function

    Private Function StartIdPruefung(psId As String) As Boolean

        Try
            ' An empty ID shows no message and returns False, the same as a failed check; an
            ' exception also returns False.
            If psId <> String.Empty Then
                ' CheckNWRId alone decides whether the ID is valid. A rejected ID is reported to
                ' the user before False is returned, so callers need no message of their own.
                If CheckNWRId(psId) = False Then
                    MessageBox.Show("Die eingetragene Id ist nicht korrekt!",
                                    "Fehler",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)

                    Return False
                End If

                ' Only a non-empty ID that passes CheckNWRId returns True.
                Return True
            End If

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.StartIdPruefung(): " & ex.Message,
                            "Fehler",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
        End Try

    End Function

#End Region

#End Region
#Region "Commands"

    Private Function NWRMeldeCenter() As Boolean

        Try

            ' Using disposes the reporting-centre form as soon as it closes, also when ShowDialog
            ' throws, before control reaches the Catch.
            Using frmMeldeCenter As New frmNWRMeldeCenter

                frmMeldeCenter.ShowDialog()
            End Using

            ' ShowDialog blocks, so the register reloads only after the reporting centre closes
            ' and shows any changes made there.
            LoadWaffenbuch()

        Catch ex As Exception
            MessageBox.Show("Fehler in frmWaffenbuch.NWRMeldeCenter(): " & ex.Message,
                            "Fehler",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)

        End Try

    End Function

#End Region
End Class
