Friend Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, Nothing, True, True)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdTeileverwaltung = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNWRMeldecenter = New DevExpress.XtraEditors.SimpleButton()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.picMain = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdBuchverwaltung = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPulverbuch = New DevExpress.XtraEditors.SimpleButton()
        Me.Munitionsbuch = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdWaffenbuch = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.MenuBarSubItemProgramm = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemLizenzFreischalten = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemInfo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEnde = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuBarSubItemEinstellungen = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemGrundlagen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDarstellung = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBehoerdenstamm = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAdressstamm = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuBarSubItemDatenbank = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemSicherung = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRuecksicherung = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemBuecherLoeschen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPulverbuchHistorisch = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuBarSubItemHilfe = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemVideos = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTicket = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLinkBlog = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDownloadTV = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuBarSubItemS50Abruf = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageCollection_016x016 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarToolbarsListItem1 = New DevExpress.XtraBars.BarToolbarsListItem()
        Me.RepositoryItemComboBoxStyle = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.picMain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection_016x016, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomization = False
        Me.LayoutControl.Controls.Add(Me.cmdTeileverwaltung)
        Me.LayoutControl.Controls.Add(Me.cmdNWRMeldecenter)
        Me.LayoutControl.Controls.Add(Me.WebBrowser1)
        Me.LayoutControl.Controls.Add(Me.picMain)
        Me.LayoutControl.Controls.Add(Me.cmdBuchverwaltung)
        Me.LayoutControl.Controls.Add(Me.cmdPulverbuch)
        Me.LayoutControl.Controls.Add(Me.Munitionsbuch)
        Me.LayoutControl.Controls.Add(Me.cmdWaffenbuch)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 22)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(1189, 800)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl"
        '
        'cmdTeileverwaltung
        '
        Me.cmdTeileverwaltung.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdTeileverwaltung.Appearance.Options.UseFont = True
        Me.cmdTeileverwaltung.ImageOptions.Image = My.Resources.Resources.zahnrad
        Me.cmdTeileverwaltung.Location = New System.Drawing.Point(176, 556)
        Me.cmdTeileverwaltung.Name = "cmdTeileverwaltung"
        Me.cmdTeileverwaltung.Size = New System.Drawing.Size(390, 134)
        Me.cmdTeileverwaltung.StyleController = Me.LayoutControl
        Me.cmdTeileverwaltung.TabIndex = 1003
        Me.cmdTeileverwaltung.Text = "Waffenteilebuch (F5)"
        '
        'cmdNWRMeldecenter
        '
        Me.cmdNWRMeldecenter.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdNWRMeldecenter.Appearance.Options.UseFont = True
        Me.cmdNWRMeldecenter.ImageOptions.Image = My.Resources.Resources.nwr_128x128
        Me.cmdNWRMeldecenter.Location = New System.Drawing.Point(580, 556)
        Me.cmdNWRMeldecenter.Name = "cmdNWRMeldecenter"
        Me.cmdNWRMeldecenter.Size = New System.Drawing.Size(380, 134)
        Me.cmdNWRMeldecenter.StyleController = Me.LayoutControl
        Me.cmdNWRMeldecenter.TabIndex = 1002
        Me.cmdNWRMeldecenter.Text = "NWR Meldecenter (F6)"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(974, 235)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(193, 543)
        Me.WebBrowser1.TabIndex = 1001
        Me.WebBrowser1.Url = New System.Uri("http://download.example/SLBASIC_SW_NFO_STREAM.html", System.UriKind.Absolute)
        '
        'picMain
        '
        Me.picMain.EditValue = My.Resources.Resources.Logo
        Me.picMain.Location = New System.Drawing.Point(22, 22)
        Me.picMain.Name = "picMain"
        Me.picMain.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picMain.Properties.Appearance.Options.UseBackColor = True
        Me.picMain.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picMain.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picMain.Size = New System.Drawing.Size(1145, 209)
        Me.picMain.StyleController = Me.LayoutControl
        Me.picMain.TabIndex = 1000
        '
        'cmdBuchverwaltung
        '
        Me.cmdBuchverwaltung.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuchverwaltung.Appearance.Options.UseFont = True
        Me.cmdBuchverwaltung.ImageOptions.Image = My.Resources.Resources.buchverwaltung_128x128
        Me.cmdBuchverwaltung.Location = New System.Drawing.Point(176, 254)
        Me.cmdBuchverwaltung.Name = "cmdBuchverwaltung"
        Me.cmdBuchverwaltung.Size = New System.Drawing.Size(390, 132)
        Me.cmdBuchverwaltung.StyleController = Me.LayoutControl
        Me.cmdBuchverwaltung.TabIndex = 4
        Me.cmdBuchverwaltung.Text = "Buchverwaltung (F1)"
        '
        'cmdPulverbuch
        '
        Me.cmdPulverbuch.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPulverbuch.Appearance.Options.UseFont = True
        Me.cmdPulverbuch.ImageOptions.Image = My.Resources.Resources.pulverbuch_128x128
        Me.cmdPulverbuch.Location = New System.Drawing.Point(580, 409)
        Me.cmdPulverbuch.Name = "cmdPulverbuch"
        Me.cmdPulverbuch.Size = New System.Drawing.Size(380, 132)
        Me.cmdPulverbuch.StyleController = Me.LayoutControl
        Me.cmdPulverbuch.TabIndex = 7
        Me.cmdPulverbuch.Text = "Pulverbuch (F4)"
        '
        'Munitionsbuch
        '
        Me.Munitionsbuch.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Munitionsbuch.Appearance.Options.UseFont = True
        Me.Munitionsbuch.ImageOptions.Image = My.Resources.Resources.munitionsbuch_128x128
        Me.Munitionsbuch.Location = New System.Drawing.Point(176, 409)
        Me.Munitionsbuch.Name = "Munitionsbuch"
        Me.Munitionsbuch.Size = New System.Drawing.Size(390, 132)
        Me.Munitionsbuch.StyleController = Me.LayoutControl
        Me.Munitionsbuch.TabIndex = 6
        Me.Munitionsbuch.Text = "Munitionsbuch (F3)"
        '
        'cmdWaffenbuch
        '
        Me.cmdWaffenbuch.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWaffenbuch.Appearance.Options.UseFont = True
        Me.cmdWaffenbuch.ImageOptions.Image = My.Resources.Resources.waffenbuch_128x128
        Me.cmdWaffenbuch.Location = New System.Drawing.Point(580, 254)
        Me.cmdWaffenbuch.Name = "cmdWaffenbuch"
        Me.cmdWaffenbuch.Size = New System.Drawing.Size(380, 132)
        Me.cmdWaffenbuch.StyleController = Me.LayoutControl
        Me.cmdWaffenbuch.TabIndex = 5
        Me.cmdWaffenbuch.Text = "Waffenbuch (F2)"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem6, Me.LayoutControlItem8, Me.LayoutControlItem7, Me.EmptySpaceItem15, Me.EmptySpaceItem5, Me.EmptySpaceItem14, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1189, 800)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 10)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 760)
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
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(1169, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(1159, 10)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 760)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 770)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(1169, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdBuchverwaltung
        Me.LayoutControlItem4.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.FillControlToClientArea = False
        Me.LayoutControlItem4.Location = New System.Drawing.Point(164, 235)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(366, 138)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(394, 151)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.Munitionsbuch
        Me.LayoutControlItem2.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.FillControlToClientArea = False
        Me.LayoutControlItem2.Location = New System.Drawing.Point(164, 396)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(301, 138)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(394, 138)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.picMain
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(31, 31)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1149, 213)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdWaffenbuch
        Me.LayoutControlItem1.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.FillControlToClientArea = False
        Me.LayoutControlItem1.Location = New System.Drawing.Point(568, 235)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(366, 138)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(384, 151)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdPulverbuch
        Me.LayoutControlItem3.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.FillControlToClientArea = False
        Me.LayoutControlItem3.Location = New System.Drawing.Point(568, 396)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(274, 138)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(384, 138)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(558, 235)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 447)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(10, 223)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(154, 547)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(952, 223)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 547)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(164, 223)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(788, 12)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(164, 692)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(788, 78)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmdTeileverwaltung
        Me.LayoutControlItem8.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(164, 544)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 138)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(301, 138)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(394, 138)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmdNWRMeldecenter
        Me.LayoutControlItem7.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(568, 544)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 138)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(301, 138)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(384, 138)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(164, 386)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(394, 10)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(164, 682)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(788, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(568, 534)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(384, 10)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(164, 534)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(394, 10)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(568, 386)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(384, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.WebBrowser1
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(962, 223)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(197, 547)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BarManager
        '
        Me.BarManager.AllowCustomization = False
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MenuBar})
        Me.BarManager.DockControls.Add(Me.barDockControlTop)
        Me.BarManager.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager.DockControls.Add(Me.barDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Images = Me.ImageCollection_016x016
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.MenuBarSubItemProgramm, Me.BarButtonItemEnde, Me.BarButtonItemInfo, Me.MenuBarSubItemEinstellungen, Me.BarButtonItemGrundlagen, Me.BarButtonItemBehoerdenstamm, Me.MenuBarSubItemDatenbank, Me.BarButtonItemSicherung, Me.BarButtonItemRuecksicherung, Me.BarButtonItemLizenzFreischalten, Me.BarButtonItemAdressstamm, Me.BarButtonItemBuecherLoeschen, Me.MenuBarSubItemHilfe, Me.BarButtonItemVideos, Me.BarSubItem1, Me.BarButtonItemPulverbuchHistorisch, Me.MenuBarSubItemS50Abruf, Me.BarToolbarsListItem1, Me.BarButtonItemDarstellung, Me.BarButtonItemLinkBlog, Me.BarButtonItemTicket, Me.BarButtonItemDownloadTV})
        Me.BarManager.MainMenu = Me.MenuBar
        Me.BarManager.MaxItemId = 29
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxStyle})
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Main menu"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MenuBarSubItemProgramm, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuBarSubItemEinstellungen), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuBarSubItemDatenbank), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuBarSubItemHilfe), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuBarSubItemS50Abruf)})
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Main menu"
        '
        'MenuBarSubItemProgramm
        '
        Me.MenuBarSubItemProgramm.Caption = "Programm"
        Me.MenuBarSubItemProgramm.Id = 0
        Me.MenuBarSubItemProgramm.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemLizenzFreischalten), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemInfo), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemEnde, DevExpress.XtraBars.BarItemPaintStyle.Standard)})
        Me.MenuBarSubItemProgramm.Name = "MenuBarSubItemProgramm"
        '
        'BarButtonItemLizenzFreischalten
        '
        Me.BarButtonItemLizenzFreischalten.Caption = "Lizenz freischalten"
        Me.BarButtonItemLizenzFreischalten.Id = 11
        Me.BarButtonItemLizenzFreischalten.ImageOptions.ImageIndex = 6
        Me.BarButtonItemLizenzFreischalten.Name = "BarButtonItemLizenzFreischalten"
        '
        'BarButtonItemInfo
        '
        Me.BarButtonItemInfo.Caption = "Info"
        Me.BarButtonItemInfo.Id = 2
        Me.BarButtonItemInfo.ImageOptions.ImageIndex = 5
        Me.BarButtonItemInfo.Name = "BarButtonItemInfo"
        '
        'BarButtonItemEnde
        '
        Me.BarButtonItemEnde.Caption = "Programm beenden"
        Me.BarButtonItemEnde.Id = 1
        Me.BarButtonItemEnde.ImageOptions.ImageIndex = 3
        Me.BarButtonItemEnde.Name = "BarButtonItemEnde"
        '
        'MenuBarSubItemEinstellungen
        '
        Me.MenuBarSubItemEinstellungen.Caption = "Einstellungen"
        Me.MenuBarSubItemEinstellungen.Id = 3
        Me.MenuBarSubItemEinstellungen.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGrundlagen), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDarstellung), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBehoerdenstamm), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAdressstamm)})
        Me.MenuBarSubItemEinstellungen.Name = "MenuBarSubItemEinstellungen"
        '
        'BarButtonItemGrundlagen
        '
        Me.BarButtonItemGrundlagen.Caption = "Grundlagen"
        Me.BarButtonItemGrundlagen.Id = 4
        Me.BarButtonItemGrundlagen.ImageOptions.ImageIndex = 2
        Me.BarButtonItemGrundlagen.Name = "BarButtonItemGrundlagen"
        '
        'BarButtonItemDarstellung
        '
        Me.BarButtonItemDarstellung.Caption = "Darstellung"
        Me.BarButtonItemDarstellung.Id = 25
        Me.BarButtonItemDarstellung.ImageOptions.ImageIndex = 2
        Me.BarButtonItemDarstellung.Name = "BarButtonItemDarstellung"
        '
        'BarButtonItemBehoerdenstamm
        '
        Me.BarButtonItemBehoerdenstamm.Caption = "Behördenstamm"
        Me.BarButtonItemBehoerdenstamm.Id = 6
        Me.BarButtonItemBehoerdenstamm.ImageOptions.ImageIndex = 0
        Me.BarButtonItemBehoerdenstamm.Name = "BarButtonItemBehoerdenstamm"
        '
        'BarButtonItemAdressstamm
        '
        Me.BarButtonItemAdressstamm.Caption = "Adressstamm"
        Me.BarButtonItemAdressstamm.Id = 12
        Me.BarButtonItemAdressstamm.ImageOptions.ImageIndex = 0
        Me.BarButtonItemAdressstamm.Name = "BarButtonItemAdressstamm"
        '
        'MenuBarSubItemDatenbank
        '
        Me.MenuBarSubItemDatenbank.Caption = "Datenbank"
        Me.MenuBarSubItemDatenbank.Id = 8
        Me.MenuBarSubItemDatenbank.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSicherung), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRuecksicherung), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemBuecherLoeschen, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.MenuBarSubItemDatenbank.Name = "MenuBarSubItemDatenbank"
        '
        'BarButtonItemSicherung
        '
        Me.BarButtonItemSicherung.Caption = "Sicherung"
        Me.BarButtonItemSicherung.Id = 9
        Me.BarButtonItemSicherung.ImageOptions.ImageIndex = 4
        Me.BarButtonItemSicherung.Name = "BarButtonItemSicherung"
        '
        'BarButtonItemRuecksicherung
        '
        Me.BarButtonItemRuecksicherung.Caption = "Rücksicherung"
        Me.BarButtonItemRuecksicherung.Id = 10
        Me.BarButtonItemRuecksicherung.ImageOptions.ImageIndex = 4
        Me.BarButtonItemRuecksicherung.Name = "BarButtonItemRuecksicherung"
        '
        'BarButtonItemBuecherLoeschen
        '
        Me.BarButtonItemBuecherLoeschen.Caption = "Bücher und Buchdaten löschen"
        Me.BarButtonItemBuecherLoeschen.Id = 13
        Me.BarButtonItemBuecherLoeschen.ImageOptions.ImageIndex = 1
        Me.BarButtonItemBuecherLoeschen.Name = "BarButtonItemBuecherLoeschen"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Altdaten"
        Me.BarSubItem1.Id = 17
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPulverbuchHistorisch)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItemPulverbuchHistorisch
        '
        Me.BarButtonItemPulverbuchHistorisch.Caption = "Pulverbuch 1.0"
        Me.BarButtonItemPulverbuchHistorisch.Id = 18
        Me.BarButtonItemPulverbuchHistorisch.ImageOptions.ImageIndex = 0
        Me.BarButtonItemPulverbuchHistorisch.Name = "BarButtonItemPulverbuchHistorisch"
        '
        'MenuBarSubItemHilfe
        '
        Me.MenuBarSubItemHilfe.Caption = "Support"
        Me.MenuBarSubItemHilfe.Id = 15
        Me.MenuBarSubItemHilfe.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVideos), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTicket), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemLinkBlog), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDownloadTV)})
        Me.MenuBarSubItemHilfe.Name = "MenuBarSubItemHilfe"
        '
        'BarButtonItemVideos
        '
        Me.BarButtonItemVideos.Caption = "Videos im WWW"
        Me.BarButtonItemVideos.Id = 16
        Me.BarButtonItemVideos.ImageOptions.ImageIndex = 7
        Me.BarButtonItemVideos.Name = "BarButtonItemVideos"
        Me.BarButtonItemVideos.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItemTicket
        '
        Me.BarButtonItemTicket.Caption = "Support-Ticket melden"
        Me.BarButtonItemTicket.Id = 27
        Me.BarButtonItemTicket.ImageOptions.ImageIndex = 7
        Me.BarButtonItemTicket.Name = "BarButtonItemTicket"
        '
        'BarButtonItemLinkBlog
        '
        Me.BarButtonItemLinkBlog.Caption = "Link zum Ixsator-Blog"
        Me.BarButtonItemLinkBlog.Id = 26
        Me.BarButtonItemLinkBlog.ImageOptions.ImageIndex = 7
        Me.BarButtonItemLinkBlog.Name = "BarButtonItemLinkBlog"
        '
        'BarButtonItemDownloadTV
        '
        Me.BarButtonItemDownloadTV.Caption = "Fernwartung"
        Me.BarButtonItemDownloadTV.Id = 28
        Me.BarButtonItemDownloadTV.ImageOptions.ImageIndex = 7
        Me.BarButtonItemDownloadTV.Name = "BarButtonItemDownloadTV"
        '
        'MenuBarSubItemS50Abruf
        '
        Me.MenuBarSubItemS50Abruf.Caption = "Sage 50 Abruf"
        Me.MenuBarSubItemS50Abruf.Id = 19
        Me.MenuBarSubItemS50Abruf.Name = "MenuBarSubItemS50Abruf"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager
        Me.barDockControlTop.Size = New System.Drawing.Size(1189, 22)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 822)
        Me.barDockControlBottom.Manager = Me.BarManager
        Me.barDockControlBottom.Size = New System.Drawing.Size(1189, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 22)
        Me.barDockControlLeft.Manager = Me.BarManager
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 800)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1189, 22)
        Me.barDockControlRight.Manager = Me.BarManager
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 800)
        '
        'ImageCollection_016x016
        '
        Me.ImageCollection_016x016.ImageStream = CType(resources.GetObject("ImageCollection_016x016.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'BarToolbarsListItem1
        '
        Me.BarToolbarsListItem1.Caption = "BarToolbarsListItem1"
        Me.BarToolbarsListItem1.Id = 22
        Me.BarToolbarsListItem1.Name = "BarToolbarsListItem1"
        '
        'RepositoryItemComboBoxStyle
        '
        Me.RepositoryItemComboBoxStyle.AutoHeight = False
        Me.RepositoryItemComboBoxStyle.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxStyle.Items.AddRange(New Object() {"Standard Hell", "Standard Dunkel"})
        Me.RepositoryItemComboBoxStyle.Name = "RepositoryItemComboBoxStyle"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013 Light Gray"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1189, 822)
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("frmMain.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hauptmenü - CALRADOR IxsaTor Basic"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.picMain.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection_016x016, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
