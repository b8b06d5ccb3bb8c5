' Declares the designer-generated fields of a form that derives from the DevExpress XtraForm.
' These are toolbar items, a memo editor, buttons and layout items, all declared WithEvents. It
' also declares private state for the form: two adapter table builders, a set of DataTable fields,
' two DataRow references, a date and two layout file names.
Imports DevExpress.XtraTab
Imports Calrador.Shared.DevExpress.XtraReportsTools
Imports Calrador.Sage.IxsaTor.ConnectorNWR


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CustomInstaller1 As MySql.Data.MySqlClient.CustomInstaller
    ''' <summary>
    ''' Because these controls are declared WithEvents, methods with a Handles clause for them
    ''' receive their events. Assigning a new instance to one of these fields moves those handlers
    ''' to the new instance.
    ''' </summary>
    Friend WithEvents BarButtonItemWaffenteilUebernehmen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAktualisiereXWaffeBuch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItemAktualisiereXWaffeBuch As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemAktualisiereXWaffeEintrag As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtMeldebehoerde As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem100 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem38 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmdBehoerdenauswahl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem101 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarButtonItemBehoerdenmeldungDrucken As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemWTBegleitscheinEingang As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemWTBegleitscheinAusgang As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdWerkstattNachmeldenWT As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem102 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdDatenKorrektur As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem105 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Each of these reference fields starts as Nothing until it is assigned, so code that reads
    ''' them must run after they are set.
    ''' </summary>
    Private _atbWTBuch As tSQLData_AdapterTableBuilder
    Private _atbSubWTBuch As tSQLData_AdapterTableBuilder
    Private _dtbNWRWesentlichesWaffenteil As DataTable
    Private _dtbNWRHerstellerbezeichnung As DataTable
    Private _dtbNWRKaliber As DataTable
    Private _dtbNWRWaffentechnischeAusfuehrung As DataTable
    Private _dtbNWRWaffenkategorie As DataTable
    Private _dtbNWRWaffentyp As DataTable
    Private _dtbNWRWaffentypFeingliederung As DataTable
    Private _dtbNWRStaatCodes As DataTable
    Private _dtbWaffenteilebuecher As DataTable

    Private _oRow As DataRow
    Private _oRowWT As DataRow
    ''' <summary>
    ''' Date is a value type, so this field holds Date.MinValue rather than Nothing until it is
    ''' assigned.
    ''' </summary>
    Private _dtEroeffnungsdatum As Date

    ''' <summary>
    ''' The two constants give different file names, so the main grid layout and the sub grid layout
    ''' never share a file.
    ''' </summary>
    Private Const GRIDLAYOUT_XMLFILE As String = "frmWaffenteilebuch_GridLayout.dat"
    Private Const GRIDLAYOUT_XMLFILE_SUB As String = "frmWaffenteilebuchSubWT_GridLayout.dat"

End Class
