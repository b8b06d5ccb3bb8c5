' Declares controls and layout items of the DevExpress XtraForm frmGrundlagen, among them a button
' and a text editor, plus two private tSQLData_AdapterTableBuilder fields and a DataTable kept as
' form-level state.
Imports Calrador.Common
Imports Microsoft.AspNet.SignalR.Client

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmGrundlagen
    Inherits DevExpress.XtraEditors.XtraForm

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in the class attach to these controls' events.
    ''' </summary>
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmdImportMatrix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSiteCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' These fields are Private, so only code in frmGrundlagen itself can use them.
    ''' </summary>
    Private _atbWaffendetails As tSQLData_AdapterTableBuilder
    Private _atbXWaffeKatalog As tSQLData_AdapterTableBuilder
    Private _dtbXWaffeKatalogAuswahl As DataTable 'Daten zur Ausgabe aller Kataloggruppen ungeachtet des aktuell im XWaffeKatalog vorhanden Sortiments.

End Class
