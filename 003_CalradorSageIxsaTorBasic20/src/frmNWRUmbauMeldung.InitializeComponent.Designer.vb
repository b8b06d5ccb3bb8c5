Partial Class frmNWRUmbauMeldung
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNWRUmbauMeldung))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAbort = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlWaffenteile = New DevExpress.XtraGrid.GridControl()
        Me.GridViewWaffenteile = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcWTId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTWaBuch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTWaBuLfdNr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTBezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTSeriennummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTBemerkung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTNWRWaffenteilID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTNWRWesentlichesWaffenteil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTNWRHerstellerbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTNWRHerstellerbezeichnungText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTNWRModellbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblWaffenteile = New DevExpress.XtraEditors.LabelControl()
        Me.lueNWRwaffenkategorieNeu = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRwaffentypAnlage1Neu = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRwaffentypFeingliederungNeu = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRwaffentechnischeAusfuehrungNeu = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRKaliber4Neu = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRKaliber3Neu = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRKaliber2Neu = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRKaliber1Neu = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtNWRModellbezeichnungNeu = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWRHerstellerbezTextNeu = New DevExpress.XtraEditors.TextEdit()
        Me.lueNWRHerstellerbezNeu = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRWesentlichesWTNeu = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtSeriennrNeu = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWRIdNeu = New DevExpress.XtraEditors.TextEdit()
        Me.lueNWRwaffenkategorieAlt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRwaffentypAnlage1Alt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRwaffentypFeingliederungAlt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRwaffentechnischeAusfuehrungAlt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRKaliber4Alt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRKaliber3Alt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRKaliber2Alt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRKaliber1Alt = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtNWRModellbezeichnungAlt = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWRHerstellerbezTextAlt = New DevExpress.XtraEditors.TextEdit()
        Me.lueNWRHerstellerbezAlt = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueNWRWesentlichesWTAlt = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtSeriennrAlt = New DevExpress.XtraEditors.TextEdit()
        Me.lblNeuWaffe = New DevExpress.XtraEditors.LabelControl()
        Me.txtNWRIdAlt = New DevExpress.XtraEditors.TextEdit()
        Me.lblAltWaffe = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNWRWesentlichesWTAlt = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciNWRWesentlichesWTNeu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControlWaffenteile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewWaffenteile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRwaffenkategorieNeu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRwaffentypAnlage1Neu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRwaffentypFeingliederungNeu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRwaffentechnischeAusfuehrungNeu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRKaliber4Neu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRKaliber3Neu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRKaliber2Neu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRKaliber1Neu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRModellbezeichnungNeu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRHerstellerbezTextNeu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRHerstellerbezNeu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRWesentlichesWTNeu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeriennrNeu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRIdNeu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRwaffenkategorieAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRwaffentypAnlage1Alt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRwaffentypFeingliederungAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRwaffentechnischeAusfuehrungAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRKaliber4Alt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRKaliber3Alt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRKaliber2Alt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRKaliber1Alt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRModellbezeichnungAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRHerstellerbezTextAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRHerstellerbezAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueNWRWesentlichesWTAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeriennrAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRIdAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNWRWesentlichesWTAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNWRWesentlichesWTNeu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdOK)
        Me.LayoutControl1.Controls.Add(Me.cmdAbort)
        Me.LayoutControl1.Controls.Add(Me.GridControlWaffenteile)
        Me.LayoutControl1.Controls.Add(Me.lblWaffenteile)
        Me.LayoutControl1.Controls.Add(Me.lueNWRwaffenkategorieNeu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRwaffentypAnlage1Neu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRwaffentypFeingliederungNeu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRwaffentechnischeAusfuehrungNeu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRKaliber4Neu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRKaliber3Neu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRKaliber2Neu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRKaliber1Neu)
        Me.LayoutControl1.Controls.Add(Me.txtNWRModellbezeichnungNeu)
        Me.LayoutControl1.Controls.Add(Me.txtNWRHerstellerbezTextNeu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRHerstellerbezNeu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRWesentlichesWTNeu)
        Me.LayoutControl1.Controls.Add(Me.txtSeriennrNeu)
        Me.LayoutControl1.Controls.Add(Me.txtNWRIdNeu)
        Me.LayoutControl1.Controls.Add(Me.lueNWRwaffenkategorieAlt)
        Me.LayoutControl1.Controls.Add(Me.lueNWRwaffentypAnlage1Alt)
        Me.LayoutControl1.Controls.Add(Me.lueNWRwaffentypFeingliederungAlt)
        Me.LayoutControl1.Controls.Add(Me.lueNWRwaffentechnischeAusfuehrungAlt)
        Me.LayoutControl1.Controls.Add(Me.lueNWRKaliber4Alt)
        Me.LayoutControl1.Controls.Add(Me.lueNWRKaliber3Alt)
        Me.LayoutControl1.Controls.Add(Me.lueNWRKaliber2Alt)
        Me.LayoutControl1.Controls.Add(Me.lueNWRKaliber1Alt)
        Me.LayoutControl1.Controls.Add(Me.txtNWRModellbezeichnungAlt)
        Me.LayoutControl1.Controls.Add(Me.txtNWRHerstellerbezTextAlt)
        Me.LayoutControl1.Controls.Add(Me.lueNWRHerstellerbezAlt)
        Me.LayoutControl1.Controls.Add(Me.lueNWRWesentlichesWTAlt)
        Me.LayoutControl1.Controls.Add(Me.txtSeriennrAlt)
        Me.LayoutControl1.Controls.Add(Me.lblNeuWaffe)
        Me.LayoutControl1.Controls.Add(Me.txtNWRIdAlt)
        Me.LayoutControl1.Controls.Add(Me.lblAltWaffe)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(775, 327, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1145, 526)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdOK
        '
        Me.cmdOK.ImageOptions.Image = My.Resources.Resources.OK_016x016
        Me.cmdOK.Location = New System.Drawing.Point(22, 468)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(548, 22)
        Me.cmdOK.StyleController = Me.LayoutControl1
        Me.cmdOK.TabIndex = 158
        Me.cmdOK.Text = "Versenden"
        '
        'cmdAbort
        '
        Me.cmdAbort.ImageOptions.Image = My.Resources.Resources.Cancel_016x016
        Me.cmdAbort.Location = New System.Drawing.Point(574, 468)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(549, 22)
        Me.cmdAbort.StyleController = Me.LayoutControl1
        Me.cmdAbort.TabIndex = 157
        Me.cmdAbort.Text = "Abbrechen"
        '
        'GridControlWaffenteile
        '
        Me.GridControlWaffenteile.Location = New System.Drawing.Point(685, 40)
        Me.GridControlWaffenteile.MainView = Me.GridViewWaffenteile
        Me.GridControlWaffenteile.Name = "GridControlWaffenteile"
        Me.GridControlWaffenteile.Size = New System.Drawing.Size(438, 414)
        Me.GridControlWaffenteile.TabIndex = 156
        Me.GridControlWaffenteile.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWaffenteile})
        '
        'GridViewWaffenteile
        '
        Me.GridViewWaffenteile.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcWTId, Me.gcWTWaBuch, Me.gcWTWaBuLfdNr, Me.gcWTBezeichnung, Me.gcWTSeriennummer, Me.gcWTBemerkung, Me.gcWTNWRWaffenteilID, Me.gcWTNWRWesentlichesWaffenteil, Me.gcWTNWRHerstellerbezeichnung, Me.gcWTNWRHerstellerbezeichnungText, Me.gcWTNWRModellbezeichnung})
        Me.GridViewWaffenteile.GridControl = Me.GridControlWaffenteile
        Me.GridViewWaffenteile.Name = "GridViewWaffenteile"
        Me.GridViewWaffenteile.OptionsBehavior.Editable = False
        Me.GridViewWaffenteile.OptionsCustomization.AllowRowSizing = True
        Me.GridViewWaffenteile.OptionsView.ColumnAutoWidth = False
        Me.GridViewWaffenteile.OptionsView.ShowAutoFilterRow = True
        Me.GridViewWaffenteile.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewWaffenteile.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridViewWaffenteile.OptionsView.ShowGroupPanel = False
        '
        'gcWTId
        '
        Me.gcWTId.Caption = "Id"
        Me.gcWTId.FieldName = "Id"
        Me.gcWTId.Name = "gcWTId"
        Me.gcWTId.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTId.Visible = True
        Me.gcWTId.VisibleIndex = 0
        '
        'gcWTWaBuch
        '
        Me.gcWTWaBuch.Caption = "WaBuch"
        Me.gcWTWaBuch.FieldName = "WaBuch"
        Me.gcWTWaBuch.Name = "gcWTWaBuch"
        Me.gcWTWaBuch.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTWaBuLfdNr
        '
        Me.gcWTWaBuLfdNr.Caption = "LfdNr"
        Me.gcWTWaBuLfdNr.FieldName = "LfdNr"
        Me.gcWTWaBuLfdNr.Name = "gcWTWaBuLfdNr"
        Me.gcWTWaBuLfdNr.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTBezeichnung
        '
        Me.gcWTBezeichnung.Caption = "Bezeichnung"
        Me.gcWTBezeichnung.FieldName = "Bezeichnung"
        Me.gcWTBezeichnung.Name = "gcWTBezeichnung"
        Me.gcWTBezeichnung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTBezeichnung.Visible = True
        Me.gcWTBezeichnung.VisibleIndex = 1
        '
        'gcWTSeriennummer
        '
        Me.gcWTSeriennummer.Caption = "Seriennummer"
        Me.gcWTSeriennummer.FieldName = "Seriennummer"
        Me.gcWTSeriennummer.Name = "gcWTSeriennummer"
        Me.gcWTSeriennummer.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTSeriennummer.Visible = True
        Me.gcWTSeriennummer.VisibleIndex = 2
        '
        'gcWTBemerkung
        '
        Me.gcWTBemerkung.Caption = "Bemerkung"
        Me.gcWTBemerkung.FieldName = "Bemerkung"
        Me.gcWTBemerkung.Name = "gcWTBemerkung"
        Me.gcWTBemerkung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTNWRWaffenteilID
        '
        Me.gcWTNWRWaffenteilID.Caption = "NWR Waffenteil-Id"
        Me.gcWTNWRWaffenteilID.FieldName = "NWRWaffenteilID"
        Me.gcWTNWRWaffenteilID.Name = "gcWTNWRWaffenteilID"
        Me.gcWTNWRWaffenteilID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTNWRWaffenteilID.Visible = True
        Me.gcWTNWRWaffenteilID.VisibleIndex = 3
        '
        'gcWTNWRWesentlichesWaffenteil
        '
        Me.gcWTNWRWesentlichesWaffenteil.Caption = "Wesentliches Waffenteil"
        Me.gcWTNWRWesentlichesWaffenteil.FieldName = "NWRWesentlichesWaffenteil"
        Me.gcWTNWRWesentlichesWaffenteil.Name = "gcWTNWRWesentlichesWaffenteil"
        Me.gcWTNWRWesentlichesWaffenteil.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTNWRWesentlichesWaffenteil.Visible = True
        Me.gcWTNWRWesentlichesWaffenteil.VisibleIndex = 4
        '
        'gcWTNWRHerstellerbezeichnung
        '
        Me.gcWTNWRHerstellerbezeichnung.Caption = "NWR Herstellerbezeichnung"
        Me.gcWTNWRHerstellerbezeichnung.FieldName = "NWRHerstellerbezeichnung"
        Me.gcWTNWRHerstellerbezeichnung.Name = "gcWTNWRHerstellerbezeichnung"
        Me.gcWTNWRHerstellerbezeichnung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTNWRHerstellerbezeichnungText
        '
        Me.gcWTNWRHerstellerbezeichnungText.Caption = "NWR Herstellerbezeichnung Text"
        Me.gcWTNWRHerstellerbezeichnungText.FieldName = "NWRHerstellerbezeichnungText"
        Me.gcWTNWRHerstellerbezeichnungText.Name = "gcWTNWRHerstellerbezeichnungText"
        Me.gcWTNWRHerstellerbezeichnungText.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTNWRModellbezeichnung
        '
        Me.gcWTNWRModellbezeichnung.Caption = "NWR Modellbezeichnung"
        Me.gcWTNWRModellbezeichnung.FieldName = "NWRModellbezeichnung"
        Me.gcWTNWRModellbezeichnung.Name = "gcWTNWRModellbezeichnung"
        Me.gcWTNWRModellbezeichnung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'lblWaffenteile
        '
        Me.lblWaffenteile.Location = New System.Drawing.Point(685, 22)
        Me.lblWaffenteile.Name = "lblWaffenteile"
        Me.lblWaffenteile.Size = New System.Drawing.Size(438, 14)
        Me.lblWaffenteile.StyleController = Me.LayoutControl1
        Me.lblWaffenteile.TabIndex = 38
        Me.lblWaffenteile.Text = "Waffenteile"
        '
        'lueNWRwaffenkategorieNeu
        '
        Me.lueNWRwaffenkategorieNeu.Location = New System.Drawing.Point(497, 351)
        Me.lueNWRwaffenkategorieNeu.Name = "lueNWRwaffenkategorieNeu"
        Me.lueNWRwaffenkategorieNeu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffenkategorieNeu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRwaffenkategorieNeu.StyleController = Me.LayoutControl1
        Me.lueNWRwaffenkategorieNeu.TabIndex = 35
        '
        'lueNWRwaffentypAnlage1Neu
        '
        Me.lueNWRwaffentypAnlage1Neu.Location = New System.Drawing.Point(497, 327)
        Me.lueNWRwaffentypAnlage1Neu.Name = "lueNWRwaffentypAnlage1Neu"
        Me.lueNWRwaffentypAnlage1Neu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentypAnlage1Neu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRwaffentypAnlage1Neu.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentypAnlage1Neu.TabIndex = 34
        '
        'lueNWRwaffentypFeingliederungNeu
        '
        Me.lueNWRwaffentypFeingliederungNeu.Location = New System.Drawing.Point(497, 303)
        Me.lueNWRwaffentypFeingliederungNeu.Name = "lueNWRwaffentypFeingliederungNeu"
        Me.lueNWRwaffentypFeingliederungNeu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentypFeingliederungNeu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRwaffentypFeingliederungNeu.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentypFeingliederungNeu.TabIndex = 33
        '
        'lueNWRwaffentechnischeAusfuehrungNeu
        '
        Me.lueNWRwaffentechnischeAusfuehrungNeu.Location = New System.Drawing.Point(497, 279)
        Me.lueNWRwaffentechnischeAusfuehrungNeu.Name = "lueNWRwaffentechnischeAusfuehrungNeu"
        Me.lueNWRwaffentechnischeAusfuehrungNeu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentechnischeAusfuehrungNeu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRwaffentechnischeAusfuehrungNeu.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentechnischeAusfuehrungNeu.TabIndex = 32
        '
        'lueNWRKaliber4Neu
        '
        Me.lueNWRKaliber4Neu.Location = New System.Drawing.Point(497, 255)
        Me.lueNWRKaliber4Neu.Name = "lueNWRKaliber4Neu"
        Me.lueNWRKaliber4Neu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber4Neu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRKaliber4Neu.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber4Neu.TabIndex = 31
        '
        'lueNWRKaliber3Neu
        '
        Me.lueNWRKaliber3Neu.Location = New System.Drawing.Point(497, 231)
        Me.lueNWRKaliber3Neu.Name = "lueNWRKaliber3Neu"
        Me.lueNWRKaliber3Neu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber3Neu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRKaliber3Neu.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber3Neu.TabIndex = 30
        '
        'lueNWRKaliber2Neu
        '
        Me.lueNWRKaliber2Neu.Location = New System.Drawing.Point(497, 207)
        Me.lueNWRKaliber2Neu.Name = "lueNWRKaliber2Neu"
        Me.lueNWRKaliber2Neu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber2Neu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRKaliber2Neu.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber2Neu.TabIndex = 29
        '
        'lueNWRKaliber1Neu
        '
        Me.lueNWRKaliber1Neu.Location = New System.Drawing.Point(497, 183)
        Me.lueNWRKaliber1Neu.Name = "lueNWRKaliber1Neu"
        Me.lueNWRKaliber1Neu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber1Neu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRKaliber1Neu.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber1Neu.TabIndex = 28
        '
        'txtNWRModellbezeichnungNeu
        '
        Me.txtNWRModellbezeichnungNeu.Location = New System.Drawing.Point(497, 159)
        Me.txtNWRModellbezeichnungNeu.Name = "txtNWRModellbezeichnungNeu"
        Me.txtNWRModellbezeichnungNeu.Size = New System.Drawing.Size(174, 20)
        Me.txtNWRModellbezeichnungNeu.TabIndex = 27
        '
        'txtNWRHerstellerbezTextNeu
        '
        Me.txtNWRHerstellerbezTextNeu.Location = New System.Drawing.Point(497, 135)
        Me.txtNWRHerstellerbezTextNeu.Name = "txtNWRHerstellerbezTextNeu"
        Me.txtNWRHerstellerbezTextNeu.Size = New System.Drawing.Size(174, 20)
        Me.txtNWRHerstellerbezTextNeu.StyleController = Me.LayoutControl1
        Me.txtNWRHerstellerbezTextNeu.TabIndex = 26
        '
        'lueNWRHerstellerbezNeu
        '
        Me.lueNWRHerstellerbezNeu.Location = New System.Drawing.Point(497, 111)
        Me.lueNWRHerstellerbezNeu.Name = "lueNWRHerstellerbezNeu"
        Me.lueNWRHerstellerbezNeu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRHerstellerbezNeu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRHerstellerbezNeu.StyleController = Me.LayoutControl1
        Me.lueNWRHerstellerbezNeu.TabIndex = 25
        '
        'lueNWRWesentlichesWTNeu
        '
        Me.lueNWRWesentlichesWTNeu.Location = New System.Drawing.Point(497, 87)
        Me.lueNWRWesentlichesWTNeu.Name = "lueNWRWesentlichesWTNeu"
        Me.lueNWRWesentlichesWTNeu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRWesentlichesWTNeu.Size = New System.Drawing.Size(174, 20)
        Me.lueNWRWesentlichesWTNeu.StyleController = Me.LayoutControl1
        Me.lueNWRWesentlichesWTNeu.TabIndex = 24
        '
        'txtSeriennrNeu
        '
        Me.txtSeriennrNeu.Location = New System.Drawing.Point(497, 63)
        Me.txtSeriennrNeu.Name = "txtSeriennrNeu"
        Me.txtSeriennrNeu.Size = New System.Drawing.Size(174, 20)
        Me.txtSeriennrNeu.StyleController = Me.LayoutControl1
        Me.txtSeriennrNeu.TabIndex = 23
        '
        'txtNWRIdNeu
        '
        Me.txtNWRIdNeu.Location = New System.Drawing.Point(497, 39)
        Me.txtNWRIdNeu.Name = "txtNWRIdNeu"
        Me.txtNWRIdNeu.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtNWRIdNeu.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtNWRIdNeu.Size = New System.Drawing.Size(174, 20)
        Me.txtNWRIdNeu.StyleController = Me.LayoutControl1
        Me.txtNWRIdNeu.TabIndex = 21
        '
        'lueNWRwaffenkategorieAlt
        '
        Me.lueNWRwaffenkategorieAlt.Enabled = False
        Me.lueNWRwaffenkategorieAlt.Location = New System.Drawing.Point(171, 351)
        Me.lueNWRwaffenkategorieAlt.Name = "lueNWRwaffenkategorieAlt"
        Me.lueNWRwaffenkategorieAlt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffenkategorieAlt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRwaffenkategorieAlt.StyleController = Me.LayoutControl1
        Me.lueNWRwaffenkategorieAlt.TabIndex = 20
        '
        'lueNWRwaffentypAnlage1Alt
        '
        Me.lueNWRwaffentypAnlage1Alt.Enabled = False
        Me.lueNWRwaffentypAnlage1Alt.Location = New System.Drawing.Point(171, 327)
        Me.lueNWRwaffentypAnlage1Alt.Name = "lueNWRwaffentypAnlage1Alt"
        Me.lueNWRwaffentypAnlage1Alt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentypAnlage1Alt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRwaffentypAnlage1Alt.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentypAnlage1Alt.TabIndex = 19
        '
        'lueNWRwaffentypFeingliederungAlt
        '
        Me.lueNWRwaffentypFeingliederungAlt.Enabled = False
        Me.lueNWRwaffentypFeingliederungAlt.Location = New System.Drawing.Point(171, 303)
        Me.lueNWRwaffentypFeingliederungAlt.Name = "lueNWRwaffentypFeingliederungAlt"
        Me.lueNWRwaffentypFeingliederungAlt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentypFeingliederungAlt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRwaffentypFeingliederungAlt.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentypFeingliederungAlt.TabIndex = 18
        '
        'lueNWRwaffentechnischeAusfuehrungAlt
        '
        Me.lueNWRwaffentechnischeAusfuehrungAlt.Enabled = False
        Me.lueNWRwaffentechnischeAusfuehrungAlt.Location = New System.Drawing.Point(171, 279)
        Me.lueNWRwaffentechnischeAusfuehrungAlt.Name = "lueNWRwaffentechnischeAusfuehrungAlt"
        Me.lueNWRwaffentechnischeAusfuehrungAlt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentechnischeAusfuehrungAlt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRwaffentechnischeAusfuehrungAlt.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentechnischeAusfuehrungAlt.TabIndex = 17
        '
        'lueNWRKaliber4Alt
        '
        Me.lueNWRKaliber4Alt.Enabled = False
        Me.lueNWRKaliber4Alt.Location = New System.Drawing.Point(171, 255)
        Me.lueNWRKaliber4Alt.Name = "lueNWRKaliber4Alt"
        Me.lueNWRKaliber4Alt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber4Alt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRKaliber4Alt.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber4Alt.TabIndex = 16
        '
        'lueNWRKaliber3Alt
        '
        Me.lueNWRKaliber3Alt.Enabled = False
        Me.lueNWRKaliber3Alt.Location = New System.Drawing.Point(171, 231)
        Me.lueNWRKaliber3Alt.Name = "lueNWRKaliber3Alt"
        Me.lueNWRKaliber3Alt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber3Alt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRKaliber3Alt.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber3Alt.TabIndex = 15
        '
        'lueNWRKaliber2Alt
        '
        Me.lueNWRKaliber2Alt.Enabled = False
        Me.lueNWRKaliber2Alt.Location = New System.Drawing.Point(171, 207)
        Me.lueNWRKaliber2Alt.Name = "lueNWRKaliber2Alt"
        Me.lueNWRKaliber2Alt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber2Alt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRKaliber2Alt.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber2Alt.TabIndex = 14
        '
        'lueNWRKaliber1Alt
        '
        Me.lueNWRKaliber1Alt.Enabled = False
        Me.lueNWRKaliber1Alt.Location = New System.Drawing.Point(171, 183)
        Me.lueNWRKaliber1Alt.Name = "lueNWRKaliber1Alt"
        Me.lueNWRKaliber1Alt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber1Alt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRKaliber1Alt.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber1Alt.TabIndex = 13
        '
        'txtNWRModellbezeichnungAlt
        '
        Me.txtNWRModellbezeichnungAlt.Enabled = False
        Me.txtNWRModellbezeichnungAlt.Location = New System.Drawing.Point(171, 159)
        Me.txtNWRModellbezeichnungAlt.Name = "txtNWRModellbezeichnungAlt"
        Me.txtNWRModellbezeichnungAlt.Size = New System.Drawing.Size(163, 20)
        Me.txtNWRModellbezeichnungAlt.StyleController = Me.LayoutControl1
        Me.txtNWRModellbezeichnungAlt.TabIndex = 12
        '
        'txtNWRHerstellerbezTextAlt
        '
        Me.txtNWRHerstellerbezTextAlt.Enabled = False
        Me.txtNWRHerstellerbezTextAlt.Location = New System.Drawing.Point(171, 135)
        Me.txtNWRHerstellerbezTextAlt.Name = "txtNWRHerstellerbezTextAlt"
        Me.txtNWRHerstellerbezTextAlt.Size = New System.Drawing.Size(163, 20)
        Me.txtNWRHerstellerbezTextAlt.StyleController = Me.LayoutControl1
        Me.txtNWRHerstellerbezTextAlt.TabIndex = 11
        '
        'lueNWRHerstellerbezAlt
        '
        Me.lueNWRHerstellerbezAlt.Enabled = False
        Me.lueNWRHerstellerbezAlt.Location = New System.Drawing.Point(171, 111)
        Me.lueNWRHerstellerbezAlt.Name = "lueNWRHerstellerbezAlt"
        Me.lueNWRHerstellerbezAlt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRHerstellerbezAlt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRHerstellerbezAlt.StyleController = Me.LayoutControl1
        Me.lueNWRHerstellerbezAlt.TabIndex = 10
        '
        'lueNWRWesentlichesWTAlt
        '
        Me.lueNWRWesentlichesWTAlt.Enabled = False
        Me.lueNWRWesentlichesWTAlt.Location = New System.Drawing.Point(171, 87)
        Me.lueNWRWesentlichesWTAlt.Name = "lueNWRWesentlichesWTAlt"
        Me.lueNWRWesentlichesWTAlt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRWesentlichesWTAlt.Size = New System.Drawing.Size(163, 20)
        Me.lueNWRWesentlichesWTAlt.StyleController = Me.LayoutControl1
        Me.lueNWRWesentlichesWTAlt.TabIndex = 9
        '
        'txtSeriennrAlt
        '
        Me.txtSeriennrAlt.Enabled = False
        Me.txtSeriennrAlt.Location = New System.Drawing.Point(171, 63)
        Me.txtSeriennrAlt.Name = "txtSeriennrAlt"
        Me.txtSeriennrAlt.Size = New System.Drawing.Size(163, 20)
        Me.txtSeriennrAlt.StyleController = Me.LayoutControl1
        Me.txtSeriennrAlt.TabIndex = 8
        '
        'lblNeuWaffe
        '
        Me.lblNeuWaffe.Location = New System.Drawing.Point(348, 22)
        Me.lblNeuWaffe.Name = "lblNeuWaffe"
        Me.lblNeuWaffe.Size = New System.Drawing.Size(323, 13)
        Me.lblNeuWaffe.StyleController = Me.LayoutControl1
        Me.lblNeuWaffe.TabIndex = 6
        Me.lblNeuWaffe.Text = "Neuwaffe"
        '
        'txtNWRIdAlt
        '
        Me.txtNWRIdAlt.Enabled = False
        Me.txtNWRIdAlt.Location = New System.Drawing.Point(171, 39)
        Me.txtNWRIdAlt.Name = "txtNWRIdAlt"
        Me.txtNWRIdAlt.Size = New System.Drawing.Size(163, 20)
        Me.txtNWRIdAlt.StyleController = Me.LayoutControl1
        Me.txtNWRIdAlt.TabIndex = 5
        '
        'lblAltWaffe
        '
        Me.lblAltWaffe.Location = New System.Drawing.Point(22, 22)
        Me.lblAltWaffe.Name = "lblAltWaffe"
        Me.lblAltWaffe.Size = New System.Drawing.Size(312, 13)
        Me.lblAltWaffe.StyleController = Me.LayoutControl1
        Me.lblAltWaffe.TabIndex = 4
        Me.lblAltWaffe.Text = "Altwaffe"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.LayoutControlItem1, Me.EmptySpaceItem7, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.lciNWRWesentlichesWTAlt, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem8, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem20, Me.lciNWRWesentlichesWTNeu, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem35, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.EmptySpaceItem11, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.LayoutControlItem36})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1145, 526)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(10, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1105, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(10, 446)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1105, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(336, 363)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(327, 83)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(663, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 436)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lblAltWaffe
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(45, 17)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(316, 17)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(10, 363)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(316, 83)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtNWRIdAlt
        Me.LayoutControlItem2.CustomizationFormText = "NWR-Id"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 27)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(154, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "NWR-Id"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.lblNeuWaffe
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(336, 10)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(327, 17)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtSeriennrAlt
        Me.LayoutControlItem5.CustomizationFormText = "Seriennummer"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(10, 51)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem5.Text = "Seriennummer"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(146, 13)
        '
        'lciNWRWesentlichesWTAlt
        '
        Me.lciNWRWesentlichesWTAlt.Control = Me.lueNWRWesentlichesWTAlt
        Me.lciNWRWesentlichesWTAlt.CustomizationFormText = "Wesentliches Waffenteil"
        Me.lciNWRWesentlichesWTAlt.Location = New System.Drawing.Point(10, 75)
        Me.lciNWRWesentlichesWTAlt.Name = "lciNWRWesentlichesWTAlt"
        Me.lciNWRWesentlichesWTAlt.Size = New System.Drawing.Size(316, 24)
        Me.lciNWRWesentlichesWTAlt.Text = "Wesentliches Waffenteil"
        Me.lciNWRWesentlichesWTAlt.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lueNWRHerstellerbezAlt
        Me.LayoutControlItem7.CustomizationFormText = "Herstellerbezeichnung"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(10, 99)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem7.Text = "Herstellerbezeichnung"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtNWRHerstellerbezTextAlt
        Me.LayoutControlItem8.CustomizationFormText = "Herstellerbezeichnung Text"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(10, 123)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem8.Text = "Herstellerbezeichnung Text"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtNWRModellbezeichnungAlt
        Me.LayoutControlItem9.CustomizationFormText = "Modellbezeichnung"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(10, 147)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem9.Text = "Modellbezeichnung"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(326, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 436)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.lueNWRKaliber1Alt
        Me.LayoutControlItem10.CustomizationFormText = "Kaliber 1"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(10, 171)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem10.Text = "Kaliber 1"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lueNWRKaliber2Alt
        Me.LayoutControlItem11.CustomizationFormText = "Kaliber 2"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(10, 195)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem11.Text = "Kaliber 2"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lueNWRKaliber3Alt
        Me.LayoutControlItem12.CustomizationFormText = "Kaliber 3"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(10, 219)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem12.Text = "Kaliber 3"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.lueNWRKaliber4Alt
        Me.LayoutControlItem13.CustomizationFormText = "Kaliber 4"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(10, 243)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem13.Text = "Kaliber 4"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lueNWRwaffentechnischeAusfuehrungAlt
        Me.LayoutControlItem14.CustomizationFormText = "Waffentechnische Ausführung"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(10, 267)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem14.Text = "Waffentechnische Ausführung"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lueNWRwaffentypFeingliederungAlt
        Me.LayoutControlItem15.CustomizationFormText = "Waffentyp Feingliederung"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(10, 291)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem15.Text = "Waffentyp Feingliederung"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lueNWRwaffentypAnlage1Alt
        Me.LayoutControlItem16.CustomizationFormText = "Waffentyp Anlage 1"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(10, 315)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem16.Text = "Waffentyp Anlage 1"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.lueNWRwaffenkategorieAlt
        Me.LayoutControlItem17.CustomizationFormText = "Waffenkategorie"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(10, 339)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(316, 24)
        Me.LayoutControlItem17.Text = "Waffenkategorie"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtNWRIdNeu
        Me.LayoutControlItem18.CustomizationFormText = "NWR-Id"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(336, 27)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem18.Text = "NWR-Id"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtSeriennrNeu
        Me.LayoutControlItem20.CustomizationFormText = "Seriennummer"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(336, 51)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem20.Text = "Seriennummer"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(146, 13)
        '
        'lciNWRWesentlichesWTNeu
        '
        Me.lciNWRWesentlichesWTNeu.Control = Me.lueNWRWesentlichesWTNeu
        Me.lciNWRWesentlichesWTNeu.CustomizationFormText = "Wesentliches Waffenteil"
        Me.lciNWRWesentlichesWTNeu.Location = New System.Drawing.Point(336, 75)
        Me.lciNWRWesentlichesWTNeu.Name = "lciNWRWesentlichesWTNeu"
        Me.lciNWRWesentlichesWTNeu.Size = New System.Drawing.Size(327, 24)
        Me.lciNWRWesentlichesWTNeu.Text = "Wesentliches Waffenteil"
        Me.lciNWRWesentlichesWTNeu.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.lueNWRHerstellerbezNeu
        Me.LayoutControlItem22.CustomizationFormText = "Herstellerbezeichnung"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(336, 99)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem22.Text = "Herstellerbezeichnung"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtNWRHerstellerbezTextNeu
        Me.LayoutControlItem23.CustomizationFormText = "Herstellerbezeichnung Text"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(336, 123)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem23.Text = "Herstellerbezeichnung Text"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtNWRModellbezeichnungNeu
        Me.LayoutControlItem24.CustomizationFormText = "Modellbezeichnung"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(336, 147)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem24.Text = "Modellbezeichnung"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.lueNWRKaliber1Neu
        Me.LayoutControlItem25.CustomizationFormText = "Kaliber 1"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(336, 171)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem25.Text = "Kaliber 1"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.lueNWRKaliber2Neu
        Me.LayoutControlItem26.CustomizationFormText = "Kaliber 2"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(336, 195)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem26.Text = "Kaliber 2"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.lueNWRKaliber3Neu
        Me.LayoutControlItem27.CustomizationFormText = "Kaliber 3"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(336, 219)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem27.Text = "Kaliber 3"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.lueNWRKaliber4Neu
        Me.LayoutControlItem28.CustomizationFormText = "Kaliber 4"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(336, 243)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem28.Text = "Kaliber 4"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.lueNWRwaffentechnischeAusfuehrungNeu
        Me.LayoutControlItem29.CustomizationFormText = "Waffentechnische Ausführung"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(336, 267)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem29.Text = "Waffentechnische Ausführung"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.lueNWRwaffentypFeingliederungNeu
        Me.LayoutControlItem30.CustomizationFormText = "Waffentyp Feingliederung"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(336, 291)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem30.Text = "Waffentyp Feingliederung"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.lueNWRwaffentypAnlage1Neu
        Me.LayoutControlItem31.CustomizationFormText = "Waffentyp Anlage 1"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(336, 315)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem31.Text = "Waffentyp Anlage 1"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.lueNWRwaffenkategorieNeu
        Me.LayoutControlItem32.CustomizationFormText = "Waffenkategorie"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(336, 339)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(327, 24)
        Me.LayoutControlItem32.Text = "Waffenkategorie"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.lblWaffenteile
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(673, 10)
        Me.LayoutControlItem35.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(442, 18)
        Me.LayoutControlItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.GridControlWaffenteile
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(673, 28)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(442, 418)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.cmdAbort
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(562, 456)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(553, 26)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(10, 482)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(1105, 24)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(1115, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 506)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 506)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.cmdOK
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(10, 456)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(552, 26)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'frmNWRUmbauMeldung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1145, 526)
        Me.Controls.Add(Me.LayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("frmNWRUmbauMeldung.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNWRUmbauMeldung"
        Me.Text = "Waffenumbaumeldung - CALRADOR IxsatorBasic"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControlWaffenteile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWaffenteile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffenkategorieNeu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentypAnlage1Neu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentypFeingliederungNeu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentechnischeAusfuehrungNeu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber4Neu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber3Neu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber2Neu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber1Neu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRModellbezeichnungNeu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRHerstellerbezTextNeu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRHerstellerbezNeu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRWesentlichesWTNeu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeriennrNeu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRIdNeu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffenkategorieAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentypAnlage1Alt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentypFeingliederungAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRwaffentechnischeAusfuehrungAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber4Alt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber3Alt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber2Alt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRKaliber1Alt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRModellbezeichnungAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRHerstellerbezTextAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRHerstellerbezAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueNWRWesentlichesWTAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeriennrAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRIdAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNWRWesentlichesWTAlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNWRWesentlichesWTNeu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
