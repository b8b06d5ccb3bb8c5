Option Compare Text

Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository


Namespace Functions
''' <summary>
''' Shared helpers that bind DataTables to LookUpEdit controls and read a field of the selected row;
''' the class holds no state.
''' </summary>
Public Class cDevXpress

    ''' <summary>
    ''' Configures the editor only while it has no data source, so calling it again on a bound
    ''' editor changes nothing, including the data. With a header, two columns are added: the value
    ''' member, hidden, and the display member, captioned with the header. With an empty header no
    ''' columns are added here.
    ''' </summary>
    Public Overloads Shared Sub gBindDataTableToLookUpEdit(ByRef oLue As LookUpEdit, ByVal sVisibleColumHeader As String, ByVal sValueMember As String, ByVal sDisplayMember As String, ByVal sNullText As String, ByVal oDataSource As DataTable)

        Try
            If oLue.Properties.DataSource Is Nothing Then
                ' Option Compare Text makes this comparison ignore case.
                If sVisibleColumHeader <> "" Then
                    Dim oLuColEmpID As New DevExpress.XtraEditors.Controls.LookUpColumnInfo(sValueMember)
                    oLuColEmpID.FieldName = sValueMember
                    oLuColEmpID.Visible = False
                    oLue.Properties.Columns.Add(oLuColEmpID)

                    oLuColEmpID = New DevExpress.XtraEditors.Controls.LookUpColumnInfo(sVisibleColumHeader)
                    oLuColEmpID.FieldName = sDisplayMember
                    oLue.Properties.Columns.Add(oLuColEmpID)
                End If
                ' Header and footer are hidden, so the header text is set as the column caption
                ' but is not shown in the drop-down.
                oLue.Properties.ShowFooter = False
                oLue.Properties.ShowHeader = False
                oLue.Properties.DisplayMember = sDisplayMember
                oLue.Properties.ValueMember = sValueMember
                oLue.Properties.NullText = sNullText
                oLue.Properties.DataSource = oDataSource
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds every time: existing columns are cleared, and one column of width 100 is added for
    ''' each table column. The value-member column is added only when the flag is set. A Nothing
    ''' table leaves the editor unchanged.
    ''' </summary>
    Overloads Shared Sub gBindDataTableToLookUpEdit(ByRef plueCombo As LookUpEdit, _
                                        ByVal pTabTable As DataTable, _
                                        ByVal pstrDisplayMember As String, _
                                        ByVal pstrValueMember As String, _
                                        Optional ByVal pbolShowValuemember As Boolean = False)
        Try
            If Not (pTabTable Is Nothing) Then
                With plueCombo
                    .Properties.Columns.Clear()
                    .Properties.DataSource = pTabTable
                    .Properties.DisplayMember = pstrDisplayMember
                    .Properties.ValueMember = pstrValueMember

                    Dim colLKCol As DevExpress.XtraEditors.Controls.LookUpColumnInfo
                    For Each mCol As DataColumn In pTabTable.Columns
                        ' Column captions serve as field names, and a caption equals the column
                        ' name unless it was set otherwise. Under Option Compare Text, a caption
                        ' that differs from the value member only in case still counts as the
                        ' value member. Example: columns ID and Name, value member "id" and the
                        ' flag False give one column, Name.
                        If mCol.Caption <> pstrValueMember Then
                            colLKCol = New DevExpress.XtraEditors.Controls.LookUpColumnInfo(mCol.Caption, 100)
                            plueCombo.Properties.Columns.Add(colLKCol)
                        ElseIf pbolShowValuemember Then
                            colLKCol = New DevExpress.XtraEditors.Controls.LookUpColumnInfo(mCol.Caption, 100)
                            plueCombo.Properties.Columns.Add(colLKCol)
                        End If
                    Next

                End With
            End If
        Catch ex As Exception
            ' Resets the binding so a failure partway through does not leave the editor half
            ' configured, then rethrows.
            With plueCombo
                .Properties.DataSource = Nothing
                .Properties.Columns.Clear()
            End With
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Finds the data row whose value-member value equals the current EditValue and returns its
    ''' field at pintColIndex as text. The index counts the bound table's columns, not the visible
    ''' lookup columns. Returns Nothing for a Nothing editor, a negative index or no matching row;
    ''' an index past the last column throws.
    ''' </summary>
    Public Shared Function gsGetItemDataByColumnIndex(ByVal plueCombo As LookUpEdit, _
                                                      ByVal pintColIndex As Integer) As String
        Try
            If (Not plueCombo Is Nothing) And (pintColIndex >= 0) Then
                Dim drItem As DataRowView
                ' The cast expects the rows to be DataRowView instances, as a bound DataTable
                ' supplies through its default view.
                drItem = CType(plueCombo.Properties.GetDataSourceRowByKeyValue(plueCombo.EditValue), DataRowView)
                If drItem IsNot Nothing Then
                    gsGetItemDataByColumnIndex = drItem(pintColIndex).ToString
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
End Namespace
