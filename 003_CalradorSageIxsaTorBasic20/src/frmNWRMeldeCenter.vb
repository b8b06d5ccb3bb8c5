' Declares the fields of a DevExpress XtraForm: grid columns for weapon, weapon-part, message,
' status and result data, a layout control with a tabbed group, two buttons, three DataTables, a
' Thread and three grid-layout file names. The System.Threading import exists for the Thread
' field. Every control field is declared Friend WithEvents, so code in the same assembly can reach
' it and Handles clauses can bind to its events.
Imports System.Threading

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmNWRMeldeCenter
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The designer pattern uses this IContainer to collect non-visual components that belong to
    ''' the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents means a Handles clause can attach handlers to a column's events. Renaming
    ''' a field therefore also means renaming every Handles reference to it.
    ''' </summary>
    Friend WithEvents gcWTK_seriennummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTK_waffentechnischeAusfuehrung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTK_waffenkategorie As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTK_waffentypAnlage1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTK_waffentypFeingliederung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTK_laufendeNummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTK_istEingebaut As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcSlOutID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMeldungID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcTransaktionsID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMeldungsart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNWRFehlercode As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' The five part ID columns line up with the five TeilCode columns further down, one pair for
    ''' each part slot.
    ''' </summary>
    Friend WithEvents gcWaffenteil1ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteil2ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteil3ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteil4ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteil5ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNWRFehlertext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcNachrichtenID As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This is a GridColumn like its neighbours, even though its prefix is cg and not gc.
    ''' </summary>
    Friend WithEvents cgVerarbeitungscode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcVerarbeitungstext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcAenderungsdatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStatuscode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcStatustext As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl4 As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Root is the top LayoutControlGroup of LayoutControl4, and TabbedControlGroup1 holds tab
    ''' groups.
    ''' </summary>
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    ''' <summary>
    ''' tabPositionen and tabErgebnisse are LayoutControlGroup fields, the type a TabbedControlGroup
    ''' shows as pages.
    ''' </summary>
    Friend WithEvents tabPositionen As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciPositionen As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabErgebnisse As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdRueckabwicklung As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' gc_Meldungsart and gcMeldungsart are two separate columns, so a change to one leaves the
    ''' other untouched.
    ''' </summary>
    Friend WithEvents gc_Meldungsart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gc_Hersteller As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKaliber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffendaten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteildaten As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcHersteller As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcKaliber1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcMeldungsartText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcErgebnisdatum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWeitereInformationen As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcFehlerCodeText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcUeberlassungsabsichtText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdProtokollDrucken As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' cmdProtokollDruck is an EmptySpaceItem, not a button. The clickable control is
    ''' cmdProtokollDrucken, so events must be wired to that one.
    ''' </summary>
    Friend WithEvents cmdProtokollDruck As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Each TeilCode column matches, by its number, the Waffenteil ID column with the same number.
    ''' </summary>
    Friend WithEvents gcWaffenteil1TeilCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteil2TeilCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteil3TeilCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteil4TeilCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWaffenteil5TeilCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcIDUrspruenglicheErlaubnis As DevExpress.XtraGrid.Columns.GridColumn

#Region " Variablen "

    ''' <summary>
    ''' These three DataTables stay Nothing until they are assigned, so any code that reads them
    ''' must run after they are loaded.
    ''' </summary>
    Private _dtSlIn As DataTable
    Private _dtSlInWT As DataTable
    Private _dtSlOut As DataTable

    ''' <summary>
    ''' This Thread reference is Nothing until a thread is created and assigned to it.
    ''' </summary>
    Private oThread As Thread

    ''' <summary>
    ''' Const values are fixed at compile time. Each of the three constants holds a different .dat
    ''' file name, so layouts stored under these names do not overwrite one another.
    ''' </summary>
    Private Const GRIDLAYOUT_XMLFILE As String = "frmNWRMeldeCenter_GridLayout.dat"
    Private Const GRIDLAYOUT_XMLFILE_SUB As String = "frmNWRMeldeCenterSLOut_GridLayout.dat"
    Private Const GRIDLAYOUT_XMLFILE_SUB2 As String = "frmNWRMeldeCenterSlInWT_GridLayout.dat"

#End Region

End Class
