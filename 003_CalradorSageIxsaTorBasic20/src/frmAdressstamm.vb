' Declares the controls of frmAdressstamm, a DevExpress XtraForm. These are layout items and empty
' spaces, the GridControlWBK grid with its GridView and columns, and the editors and buttons on
' the tabWaffenberechtigungen group. The form also keeps its own state: two adapter table
' builders, a lookup DataTable, two Boolean flags that start as True, and two DataRow fields that
' start as Nothing. The constructor only runs InitializeComponent, and Dispose releases the
' components container before handing over to the base form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports Calrador.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmAdressstamm
    Inherits DevExpress.XtraEditors.XtraForm

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents declaration lets methods of this class attach to each control's events with
    ''' Handles clauses, and Friend access makes the controls reachable from the rest of the
    ''' assembly.
    ''' </summary>
    Friend WithEvents LayoutControlItem8 As LayoutControlItem
    Friend WithEvents LayoutControlItem9 As LayoutControlItem
    Friend WithEvents LayoutControlItem10 As LayoutControlItem
    Friend WithEvents LayoutControlItem11 As LayoutControlItem
    Friend WithEvents LayoutControlItem12 As LayoutControlItem
    Friend WithEvents LayoutControlItem13 As LayoutControlItem
    Friend WithEvents LayoutControlItem14 As LayoutControlItem
    Friend WithEvents LayoutControlItem15 As LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As EmptySpaceItem
    Friend WithEvents LayoutControlItem16 As LayoutControlItem
    Friend WithEvents LayoutControlItem17 As LayoutControlItem
    Friend WithEvents EmptySpaceItem15 As EmptySpaceItem
    Friend WithEvents EmptySpaceItem16 As EmptySpaceItem
    Friend WithEvents LayoutControlItem18 As LayoutControlItem
    Friend WithEvents LayoutControlItem19 As LayoutControlItem
    Friend WithEvents LayoutControlItem3 As LayoutControlItem
    Friend WithEvents tabWaffenberechtigungen As LayoutControlGroup
    Friend WithEvents EmptySpaceItem12 As EmptySpaceItem
    Friend WithEvents EmptySpaceItem13 As EmptySpaceItem
    ''' <summary>
    ''' GridViewWBK is the view of this grid, and the gc columns below, including gcSiteCode, belong
    ''' to that view.
    ''' </summary>
    Friend WithEvents GridControlWBK As GridControl
    Friend WithEvents GridViewWBK As GridView
    Friend WithEvents LayoutControlItem22 As LayoutControlItem
    Friend WithEvents gcEWBId As GridColumn
    Friend WithEvents gcAdressId As GridColumn
    Friend WithEvents gcNWRErlaubnis As GridColumn
    Friend WithEvents gcEWB As GridColumn
    Friend WithEvents gcEWBNummer As GridColumn
    Friend WithEvents gcLfdNr As GridColumn
    Friend WithEvents gcGueltigVon As GridColumn
    Friend WithEvents gcGueltigBis As GridColumn
    Friend WithEvents gcAusstellungsbehoerde As GridColumn
    Friend WithEvents gcAusstellungsdatum As GridColumn
    ''' <summary>
    ''' These Ber-prefixed text and date editors sit beside the grid, where they show the fields of
    ''' one record at a time.
    ''' </summary>
    Friend WithEvents txtBerNWRErlaubnisID As TextEdit
    Friend WithEvents LayoutControlItem23 As LayoutControlItem
    Friend WithEvents EmptySpaceItem11 As EmptySpaceItem
    Friend WithEvents EmptySpaceItem18 As EmptySpaceItem
    Friend WithEvents dteBerGueltigBis As DateEdit
    Friend WithEvents dteBerGueltigVon As DateEdit
    Friend WithEvents dteBerAusstellungsdatum As DateEdit
    Friend WithEvents txtBerAusstellungsbehoerde As TextEdit
    Friend WithEvents txtBerLfdNr As TextEdit
    Friend WithEvents txtBerNummer As TextEdit
    Friend WithEvents txtBerBerechtigung As TextEdit
    Friend WithEvents LayoutControlItem24 As LayoutControlItem
    Friend WithEvents LayoutControlItem25 As LayoutControlItem
    Friend WithEvents LayoutControlItem26 As LayoutControlItem
    Friend WithEvents LayoutControlItem27 As LayoutControlItem
    Friend WithEvents LayoutControlItem28 As LayoutControlItem
    Friend WithEvents LayoutControlItem29 As LayoutControlItem
    Friend WithEvents LayoutControlItem30 As LayoutControlItem
    ''' <summary>
    ''' New, save and delete buttons for the Ber record.
    ''' </summary>
    Friend WithEvents cmdBerNeu As SimpleButton
    Friend WithEvents cmdBerSpeichern As SimpleButton
    Friend WithEvents LayoutControlItem31 As LayoutControlItem
    Friend WithEvents LayoutControlItem32 As LayoutControlItem
    Friend WithEvents cmdBerLoeschen As SimpleButton
    Friend WithEvents LayoutControlItem33 As LayoutControlItem
    Friend WithEvents txtSiteCode As TextEdit
    Friend WithEvents LayoutControlItem34 As LayoutControlItem
    Friend WithEvents EmptySpaceItem19 As EmptySpaceItem
    Friend WithEvents gcSiteCode As GridColumn
    ''' <summary>
    ''' A LookUpEdit shows a chosen value from a list source, and _dtbNWRStaatCodes is the DataTable
    ''' declared for the state codes.
    ''' </summary>
    Friend WithEvents lueNWRStaatCode As LookUpEdit
    Friend WithEvents LayoutControlItem35 As LayoutControlItem

    Private _atbAdressen As tSQLData_AdapterTableBuilder
    Private _atbBerechtigungen As tSQLData_AdapterTableBuilder
    Private _dtbNWRStaatCodes As DataTable
    ''' <summary>
    ''' Both flags start as True, and each is kept separately, so the main record and the Ber record
    ''' can be in different states at the same time.
    ''' </summary>
    Private _bNew As Boolean = True
    Private _bBerNew As Boolean = True

    'Bindungsrelevante Datenfelder
    Private _oRow As DataRow = Nothing
    ''' <summary>
    ''' Both rows start as Nothing, so any code that reads them before a row is assigned must check
    ''' for Nothing first.
    ''' </summary>
    Private _oRowBer As DataRow = Nothing


    ''' <summary>
    ''' These are plain file names with no directory, and the two names differ so that the main grid
    ''' layout and the sub grid layout never share one file.
    ''' </summary>
    Private Const GRIDLAYOUT_XMLFILE As String = "frmAdressstamm_GridLayout.dat"
    Private Const GRIDLAYOUT_XMLFILE_SUB As String = "frmAdressstammSub_GridLayout.dat"

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, because until then every
    ''' WithEvents field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, managed objects are left alone. The components container can be
        ' Nothing if the designer never created it. MyBase.Dispose runs in both cases so that the
        ' base form always releases its own resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
