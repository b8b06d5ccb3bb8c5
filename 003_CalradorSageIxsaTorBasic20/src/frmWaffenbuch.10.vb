Imports Calrador.Sage.IxsaTor.Basic20.clsImportExport
Imports Calrador.XWaffeKatalogImp

Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarations"

#End Region

#Region "Procedures and Functions"

#Region "NWR"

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
                If CheckNWRId(psId) = False Then
                    MessageBox.Show("Die eingetragene Id ist nicht korrekt!",
                                    "Fehler",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error)

                    Return False
                End If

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

            Dim frmMeldeCenter As New frmNWRMeldeCenter

            frmMeldeCenter.ShowDialog()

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
