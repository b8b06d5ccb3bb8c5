' Declares the designer controls and form-wide state for a DevExpress form: buttons and layout
' items, two adapter/table builders, the data tables for lookup lists and the NWR tables, two
' current rows, an opening date, and file names for saved grid layouts.
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarButtonItemWaffenbegleitscheinAusgang As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdWerkstattWaffenteilNachmelden As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem108 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdDatenKorrektur As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem109 As DevExpress.XtraLayout.LayoutControlItem

#Region "Modulweite Variablendeklarationen"

    ''' <summary>
    ''' This builder is a separate field from _atbWTBuch, so each one keeps its own adapter and
    ''' table.
    ''' </summary>
    Private _atbWaffenbuch As tSQLData_AdapterTableBuilder
    Private _atbWTBuch As tSQLData_AdapterTableBuilder
    Private _dtbWaffenbuecher As DataTable
    Private _dtbWaffenarten As DataTable
    Private _dtbWaffenhersteller As DataTable
    Private _dtbWaffenfabrikate As DataTable
    Private _dtbWaffenkaliber As DataTable
    Private _dtbZustand As DataTable

    Private _dtbNWRHerstellerbezeichnung As DataTable
    Private _dtbNWRKaliber As DataTable
    Private _dtbNWRWaffentechnischeAusfuehrung As DataTable
    Private _dtbNWRWaffenkategorie As DataTable
    Private _dtbNWRWaffentyp As DataTable
    Private _dtbNWRWaffentypFeingliederung As DataTable

    Private _dtbNWRStaatCodes As DataTable

    ''' <summary>
    ''' These row references are held at form level so they stay reachable between calls. Both are
    ''' Nothing until assigned.
    ''' </summary>
    Private _oRow As DataRow
    Private _oRowWT As DataRow

    ''' <summary>
    ''' This field holds Date.MinValue until it is set.
    ''' </summary>
    Private _dtEroeffnungsdatum As Date

    ''' <summary>
    ''' The two file names differ, so layouts saved under each constant go to separate files.
    ''' </summary>
    Private Const GRIDLAYOUT_XMLFILE As String = "frmWaffenbuch_GridLayout.dat"
    Private Const GRIDLAYOUT_XMLFILE_SUB As String = "frmWaffenbuchWT_GridLayout.dat"

#End Region

End Class
