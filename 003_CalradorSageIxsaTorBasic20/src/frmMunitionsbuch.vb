' Declares the designer-side half of a DevExpress XtraForm for a munitions-book entry, holding its
' editors, layout items, bar manager and popup menu as WithEvents fields. It also keeps the form's
' working state: an adapter-table builder, a DataTable, the current DataRow and new/closed flags.
' The constructor builds the controls through InitializeComponent, and the Dispose override
' releases the designer's component container before base disposal.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmMunitionsbuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, which is an explicit Dispose call
        ' rather than finalization. The Nothing check covers a form whose container was never
        ' created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in every case, including finalization, so the form's own handle and
        ' child controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class bind to these controls' events.
    ''' Assigning a new instance to one of these fields moves those handlers onto that instance.
    ''' </summary>
    Friend WithEvents dteEWB_Ausstellungsdatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtEWB_LfdNr As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' LayoutControlItem and EmptySpaceItem fields are cells and spacers that place editors inside
    ''' a DevExpress LayoutControl. Their numbered names do not show which editor each one holds.
    ''' </summary>
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem28 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem30 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtGeaendertAm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtErstelltAm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem32 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem31 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem34 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtEWB_Nummer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cboBuchungsart As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dteBuchungsdatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ddbOptions As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' BarManager needs the four BarDockControl fields to dock bars at the top, bottom, left and
    ''' right edges of the form.
    ''' </summary>
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ppmOptions As DevExpress.XtraBars.PopupMenu
    Friend WithEvents ImageCollection_016x016 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarButtonItemPrintMunitionsbuch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrintEntry As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemMunitionsbuchabschluss As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtGeburtsort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdAdresse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ceBuchungsmenge As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtFirmenname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdAdresseSpeichern As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItemExcelImport As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' The builder and the DataTable are declared without values, so both are Nothing until other
    ''' code assigns them.
    ''' </summary>
    Private _atbMunitionsbuch As tSQLData_AdapterTableBuilder
    Private _dtbMunitionsbuecher As DataTable
    ''' <summary>
    ''' A newly constructed form starts as a new entry with no current row (_bNew True, _oRow
    ''' Nothing) and is not marked closed (_bAbgeschlossen False) until other code changes these
    ''' fields.
    ''' </summary>
    Private _bNew As Boolean = True
    Private _oRow As DataRow = Nothing
    Private _bAbgeschlossen As Boolean = False

    ''' <summary>
    ''' Holds fifty hyphen characters, built by repeating "-"c 50 times.
    ''' </summary>
    Private _sProtokollSeparator As String = New String("-"c, 50)

    ''' <summary>
    ''' The grid layout file name has no directory part.
    ''' </summary>
    Private Const GRIDLAYOUT_XMLFILE As String = "frmMunitionsbuch_GridLayout.dat"

    ''' <summary>
    ''' The constructor only runs InitializeComponent, so every control field is created before any
    ''' other member uses it. The state fields keep their declared starting values.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
