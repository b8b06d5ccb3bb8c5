' Declares part of the frmPulverbuch20 DevExpress XtraForm: designer-added WithEvents controls,
' plus private fields for a table builder, a DataTable, a current DataRow, a date and a grid
' layout file name. Option Strict On forbids implicit narrowing conversions and late binding.
Option Explicit On
Option Strict On

Imports Calrador.Sage.IxsaTor.Konstanten
Imports Calrador.Sage.IxsaTor.Basic20.Common


Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmPulverbuch20
    Inherits DevExpress.XtraEditors.XtraForm

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are declared WithEvents, methods in other parts of this partial class can
    ''' attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItemStatistik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrintPulververkauf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdEingangsadresseSpeichern As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdAusgangsadresseSpeichern As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItemExcelImport As DevExpress.XtraBars.BarButtonItem

    Private _atbPulverbuch As tSQLData_AdapterTableBuilder

    Private _dtbPulverbuecher As DataTable
    Private _oRow As DataRow
    Private _dtEroeffnungsdatum As Date

    ''' <summary>
    ''' Being Const, this file name is fixed at compile time and shared by every instance of the
    ''' form.
    ''' </summary>
    Private Const GRIDLAYOUT_XMLFILE As String = "frmPulverbuch20_GridLayout.dat"

End Class
