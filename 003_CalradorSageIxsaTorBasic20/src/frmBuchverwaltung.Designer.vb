<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBuchverwaltung
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim gcEroeffnungsdatum As DevExpress.XtraGrid.Columns.GridColumn
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuchverwaltung))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.txtS50Where = New DevExpress.XtraEditors.TextEdit()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cboBuchart = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.dteEroeffnungsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.txtBezeichnung = New DevExpress.XtraEditors.TextEdit()
        Me.txtBuch = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcBuch = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBuchart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedGroupBuch = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabBuchdaten = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabSage50 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        gcEroeffnungsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.txtS50Where.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBuchart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEroeffnungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEroeffnungsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBezeichnung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedGroupBuch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBuchdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSage50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gcEroeffnungsdatum
        '
        gcEroeffnungsdatum.Caption = "Eröffnungsdatum"
        gcEroeffnungsdatum.DisplayFormat.FormatString = "d"
        gcEroeffnungsdatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        gcEroeffnungsdatum.FieldName = "Eroeffnungsdatum"
        gcEroeffnungsdatum.Name = "gcEroeffnungsdatum"
        gcEroeffnungsdatum.Visible = True
        gcEroeffnungsdatum.VisibleIndex = 2
        gcEroeffnungsdatum.Width = 150
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomization = False
        Me.LayoutControl.Controls.Add(Me.cmdDelete)
        Me.LayoutControl.Controls.Add(Me.txtS50Where)
        Me.LayoutControl.Controls.Add(Me.cmdSave)
        Me.LayoutControl.Controls.Add(Me.cboBuchart)
        Me.LayoutControl.Controls.Add(Me.txtMemo)
        Me.LayoutControl.Controls.Add(Me.dteEroeffnungsdatum)
        Me.LayoutControl.Controls.Add(Me.cmdNew)
        Me.LayoutControl.Controls.Add(Me.txtBezeichnung)
        Me.LayoutControl.Controls.Add(Me.txtBuch)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(1016, 693)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'cmdDelete
        '
        Me.cmdDelete.ImageOptions.Image = My.Resources.Resources.Cancel_016x016
        Me.cmdDelete.Location = New System.Drawing.Point(892, 649)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(102, 22)
        Me.cmdDelete.StyleController = Me.LayoutControl
        Me.cmdDelete.TabIndex = 53
        Me.cmdDelete.Text = "Buch entfernen"
        '
        'txtS50Where
        '
        Me.txtS50Where.Location = New System.Drawing.Point(147, 531)
        Me.txtS50Where.Name = "txtS50Where"
        Me.txtS50Where.Size = New System.Drawing.Size(835, 20)
        Me.txtS50Where.StyleController = Me.LayoutControl
        Me.txtS50Where.TabIndex = 52
        '
        'cmdSave
        '
        Me.cmdSave.ImageOptions.Image = My.Resources.Resources.Save02_016x016
        Me.cmdSave.Location = New System.Drawing.Point(780, 649)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(108, 22)
        Me.cmdSave.StyleController = Me.LayoutControl
        Me.cmdSave.TabIndex = 51
        Me.cmdSave.Text = "Buch speichern"
        '
        'cboBuchart
        '
        Me.cboBuchart.EditValue = "Waffenbuch"
        Me.cboBuchart.Location = New System.Drawing.Point(147, 579)
        Me.cboBuchart.Name = "cboBuchart"
        Me.cboBuchart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBuchart.Properties.Items.AddRange(New Object() {"Waffenbuch", "Munitionsbuch", "Pulverbuch", "Waffenteilebuch"})
        Me.cboBuchart.Properties.MaxLength = 20
        Me.cboBuchart.Size = New System.Drawing.Size(176, 20)
        Me.cboBuchart.StyleController = Me.LayoutControl
        Me.cboBuchart.TabIndex = 7
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(440, 531)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(220, 92)
        Me.txtMemo.StyleController = Me.LayoutControl
        Me.txtMemo.TabIndex = 9
        '
        'dteEroeffnungsdatum
        '
        Me.dteEroeffnungsdatum.EditValue = Nothing
        Me.dteEroeffnungsdatum.Location = New System.Drawing.Point(147, 603)
        Me.dteEroeffnungsdatum.Name = "dteEroeffnungsdatum"
        Me.dteEroeffnungsdatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dteEroeffnungsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEroeffnungsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEroeffnungsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteEroeffnungsdatum.Size = New System.Drawing.Size(176, 20)
        Me.dteEroeffnungsdatum.StyleController = Me.LayoutControl
        Me.dteEroeffnungsdatum.TabIndex = 8
        '
        'cmdNew
        '
        Me.cmdNew.ImageOptions.Image = My.Resources.Resources.Buch02_016x016
        Me.cmdNew.Location = New System.Drawing.Point(659, 649)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(117, 22)
        Me.cmdNew.StyleController = Me.LayoutControl
        Me.cmdNew.TabIndex = 50
        Me.cmdNew.Text = "Neues Buch"
        '
        'txtBezeichnung
        '
        Me.txtBezeichnung.Location = New System.Drawing.Point(147, 555)
        Me.txtBezeichnung.Name = "txtBezeichnung"
        Me.txtBezeichnung.Properties.MaxLength = 50
        Me.txtBezeichnung.Size = New System.Drawing.Size(176, 20)
        Me.txtBezeichnung.StyleController = Me.LayoutControl
        Me.txtBezeichnung.TabIndex = 6
        '
        'txtBuch
        '
        Me.txtBuch.Location = New System.Drawing.Point(147, 531)
        Me.txtBuch.Name = "txtBuch"
        Me.txtBuch.Properties.MaxLength = 10
        Me.txtBuch.Size = New System.Drawing.Size(176, 20)
        Me.txtBuch.StyleController = Me.LayoutControl
        Me.txtBuch.TabIndex = 5
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(22, 22)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(972, 460)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcBuch, Me.gcBezeichnung, Me.gcBuchart, gcEroeffnungsdatum})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.GroupCount = 1
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsLayout.Columns.StoreAllOptions = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcBuchart, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gcBuch
        '
        Me.gcBuch.Caption = "Buch"
        Me.gcBuch.FieldName = "Buch"
        Me.gcBuch.Name = "gcBuch"
        Me.gcBuch.Visible = True
        Me.gcBuch.VisibleIndex = 0
        Me.gcBuch.Width = 160
        '
        'gcBezeichnung
        '
        Me.gcBezeichnung.Caption = "Bezeichnung"
        Me.gcBezeichnung.FieldName = "Bezeichnung"
        Me.gcBezeichnung.Name = "gcBezeichnung"
        Me.gcBezeichnung.Visible = True
        Me.gcBezeichnung.VisibleIndex = 1
        Me.gcBezeichnung.Width = 350
        '
        'gcBuchart
        '
        Me.gcBuchart.Caption = "Buchart"
        Me.gcBuchart.FieldName = "Buchart"
        Me.gcBuchart.Name = "gcBuchart"
        Me.gcBuchart.Visible = True
        Me.gcBuchart.VisibleIndex = 2
        Me.gcBuchart.Width = 220
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.TabbedGroupBuch, Me.LayoutControlItem8, Me.EmptySpaceItem7, Me.LayoutControlItem7, Me.EmptySpaceItem6, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1016, 693)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(986, 10)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 653)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 10)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 653)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(996, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 663)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(996, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(976, 464)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'TabbedGroupBuch
        '
        Me.TabbedGroupBuch.CustomizationFormText = "TabGroupBuch"
        Me.TabbedGroupBuch.Location = New System.Drawing.Point(10, 484)
        Me.TabbedGroupBuch.Name = "TabbedGroupBuch"
        Me.TabbedGroupBuch.SelectedTabPage = Me.tabBuchdaten
        Me.TabbedGroupBuch.Size = New System.Drawing.Size(976, 153)
        Me.TabbedGroupBuch.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabBuchdaten, Me.tabSage50})
        '
        'tabBuchdaten
        '
        Me.tabBuchdaten.CustomizationFormText = "Buchdaten"
        Me.tabBuchdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.EmptySpaceItem8, Me.EmptySpaceItem5})
        Me.tabBuchdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabBuchdaten.Name = "tabBuchdaten"
        Me.tabBuchdaten.Size = New System.Drawing.Size(952, 106)
        Me.tabBuchdaten.Text = "Buchdaten"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtBuch
        Me.LayoutControlItem2.CustomizationFormText = "Buch"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem2.Text = "Buch"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtBezeichnung
        Me.LayoutControlItem3.CustomizationFormText = "Bezeichnung"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem3.Text = "Bezeichnung"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.dteEroeffnungsdatum
        Me.LayoutControlItem5.CustomizationFormText = "Eröffnungsdatum"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem5.Text = "Eröffnungsdatum"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cboBuchart
        Me.LayoutControlItem4.CustomizationFormText = "Buchart"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem4.Text = "Buchart"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtMemo
        Me.LayoutControlItem6.CustomizationFormText = "Memo"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(293, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(337, 96)
        Me.LayoutControlItem6.Text = "Memo"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(110, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(952, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(630, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(322, 96)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabSage50
        '
        Me.tabSage50.CustomizationFormText = "Sage 50"
        Me.tabSage50.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.tabSage50.Location = New System.Drawing.Point(0, 0)
        Me.tabSage50.Name = "tabSage50"
        Me.tabSage50.Size = New System.Drawing.Size(952, 106)
        Me.tabSage50.Text = "Sage 50"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtS50Where
        Me.LayoutControlItem9.CustomizationFormText = "Sage 50 Where-Clause"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(952, 106)
        Me.LayoutControlItem9.Text = "Sage 50 Where-Clause"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(110, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmdSave
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(768, 637)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(112, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(10, 637)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(637, 26)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmdNew
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(647, 637)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(121, 26)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(10, 474)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(976, 10)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.cmdDelete
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(880, 637)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(106, 26)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'frmBuchverwaltung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 693)
        Me.Controls.Add(Me.LayoutControl)
        Me.IconOptions.Icon = CType(resources.GetObject("frmBuchverwaltung.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "frmBuchverwaltung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buchverwaltung - CALRADOR IxsaTor Basic"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.txtS50Where.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBuchart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEroeffnungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEroeffnungsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBezeichnung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedGroupBuch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBuchdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSage50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtBuch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabbedGroupBuch As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabBuchdaten As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dteEroeffnungsdatum As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtBezeichnung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboBuchart As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcBuch As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBezeichnung As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcBuchart As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtS50Where As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tabSage50 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
End Class
