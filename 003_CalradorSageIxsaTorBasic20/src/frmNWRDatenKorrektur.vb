' Designer-generated half of a DevExpress form that lays out a lookup editor, a text editor and OK
' and abort buttons, and keeps a correction object, a table builder and a data table in private
' fields.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Imports Calrador.Sage.IxsaTor.ConnectorNWR.Objects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNWRDatenKorrektur
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container exists only if the designer added components, so it can be Nothing; when
        ' disposing is False, as on finalization, managed objects are left untouched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdAbort As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lueNWRWesentlichesWTNeu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciNWRWesentlichesWTNeu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtNWRModellbezeichnungNeu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' These fields have no initializer, so each stays Nothing until assigned.
    ''' </summary>
    Private _oKorrektur As Korrektur
    Private _atbWTBuch As tSQLData_AdapterTableBuilder
    Private _dtbNWRWaffentypFeingliederung As DataTable

End Class
