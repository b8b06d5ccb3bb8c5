<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNWRUmbauMeldung
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lblAltWaffe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblNeuWaffe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNWRIdAlt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtSeriennrAlt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lueNWRwaffenkategorieAlt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRwaffentypAnlage1Alt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRwaffentypFeingliederungAlt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRwaffentechnischeAusfuehrungAlt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRKaliber4Alt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRKaliber3Alt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRKaliber2Alt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRKaliber1Alt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtNWRModellbezeichnungAlt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNWRHerstellerbezTextAlt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lueNWRHerstellerbezAlt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRWesentlichesWTAlt As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciNWRWesentlichesWTAlt As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSeriennrNeu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNWRIdNeu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lueNWRwaffenkategorieNeu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRwaffentypAnlage1Neu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRwaffentypFeingliederungNeu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRwaffentechnischeAusfuehrungNeu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRKaliber4Neu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRKaliber3Neu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRKaliber2Neu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRKaliber1Neu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtNWRModellbezeichnungNeu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNWRHerstellerbezTextNeu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lueNWRHerstellerbezNeu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueNWRWesentlichesWTNeu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciNWRWesentlichesWTNeu As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblWaffenteile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridControlWaffenteile As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewWaffenteile As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcWTId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTWaBuch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTWaBuLfdNr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTBezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTSeriennummer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTBemerkung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTNWRWaffenteilID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTNWRWesentlichesWaffenteil As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTNWRHerstellerbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTNWRHerstellerbezeichnungText As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcWTNWRModellbezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdAbort As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
End Class
