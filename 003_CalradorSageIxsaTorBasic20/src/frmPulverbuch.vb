' Declares the designer half of a DevExpress form: the layout, grid, lookup, editor, button and
' menu controls, plus a few private fields for form state. The controls are WithEvents fields, so
' handlers elsewhere in the partial class can attach with Handles clauses. Dispose releases the
' designer's component container before the base form cleans up. The constructor only calls
' InitializeComponent, so any setup that touches these controls has to run after it.
Option Explicit On
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmPulverbuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components live in this container and are released only on an explicit Dispose
        ' (disposing True). On the finalizer path (disposing False) managed objects are left
        ' alone. The Nothing check covers a form that never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths and must come last, after the container is gone, so
        ' that the XtraForm can release its own window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The LayoutControl and its groups and items decide where each editor sits. EmptySpaceItem
    ''' entries only fill gaps, so renaming or removing one affects spacing, not behavior.
    ''' </summary>
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The lookup editor sits beside the grid. Handlers bound with Handles lueBuch stop firing if
    ''' this field is assigned a different control.
    ''' </summary>
    Friend WithEvents lueBuch As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' The GridControl displays rows through GridView. The gc* columns further down belong to that
    ''' view, so column changes have to be made on GridView, not on GridControl.
    ''' </summary>
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The tabbed group holds the data, booking, extra-data and log pages as separate
    ''' LayoutControlGroups. Moving an item between them changes only the tab it appears on.
    ''' </summary>
    Friend WithEvents TabbedGroupPulverbuch As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabPulverdaten As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents tabProtokoll As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabBuchungsdaten As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents tabZusatzdaten As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents gcLfdNr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPulverbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBuchungsart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBuchungsmenge As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBuchungsdatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtLfdNr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtPulverbezeichnung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtBuchungsbemerkung As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The log is a MemoEdit, so it can show multiple lines of text.
    ''' </summary>
    Friend WithEvents txtProtokoll As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem25 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' These address, name, birth-date and salutation editors make up one block of person fields,
    ''' and each has a matching LayoutControlItem declared after it.
    ''' </summary>
    Friend WithEvents txtLand As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOrt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPLZ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtStrasse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dteGeburtsdatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtNachname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVorname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboAnrede As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The EWB fields (number, serial number, issuing authority, issue date, valid-from and
    ''' valid-to dates) are separate editors. The date fields use DateEdit, so their values are
    ''' dates rather than free text.
    ''' </summary>
    Friend WithEvents txtEWB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtEWB_Ausstellungsbehoerde As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dteEWB_GueltigBis As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteEWB_GueltigVon As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EmptySpaceItem27 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dteEWB_Ausstellungsdatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtEWB_LfdNr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem28 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem30 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' The creation and change timestamps are plain TextEdits, not DateEdits, so they hold text
    ''' rather than date values.
    ''' </summary>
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
    ''' <summary>
    ''' The BarManager and its four dock controls supply the bar infrastructure for the popup menu.
    ''' The print and closing items are BarButtonItems rather than standalone buttons.
    ''' </summary>
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ppmOptions As DevExpress.XtraBars.PopupMenu
    Friend WithEvents ImageCollection_016x016 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarButtonItemPrintPulverbuch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrintEntry As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The DropDownButton is the visible control in the layout, and ppmOptions is the popup menu
    ''' declared with it.
    ''' </summary>
    Friend WithEvents ddbOptions As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItemPulverbuchabschluss As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtGeburtsort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdAdresse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The quantity uses a CalcEdit, so its value is numeric.
    ''' </summary>
    Friend WithEvents ceBuchungsmenge As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem

#Region "Member"
    ''' <summary>
    ''' The type name is used as it stands. The field starts as Nothing, and nothing in this class
    ''' assigns it.
    ''' </summary>
    Private _atbPulverbuch As tSQLData_AdapterTableBuilder
    ''' <summary>
    ''' This DataTable field also starts as Nothing until other code assigns it.
    ''' </summary>
    Private _dtbPulverbuecher As DataTable
    ''' <summary>
    ''' Starts True, so before any other assignment the form is treated as being in new-entry state.
    ''' </summary>
    Private _bNew As Boolean = True
    ''' <summary>
    ''' Holds the current DataRow. Because it starts as Nothing, code that reads it before a row is
    ''' assigned has to handle Nothing.
    ''' </summary>
    Private _oRow As DataRow = Nothing
    ''' <summary>
    ''' Starts False, so until it is set the form does not count as closed.
    ''' </summary>
    Private _bAbgeschlossen As Boolean = False
    ''' <summary>
    ''' New String("-"c, 50) builds a single string of 50 hyphen characters once per form instance,
    ''' for example as a fixed-width divider line between log entries.
    ''' </summary>
    Private _sProtokollSeparator As String = New String("-"c, 50)
#End Region

    ''' <summary>
    ''' This is the only constructor. The WithEvents control fields stay Nothing until
    ''' InitializeComponent assigns them, so any code added here that uses a control has to come
    ''' after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
