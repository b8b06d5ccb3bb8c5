Partial Class frmMunitionsbuch
    Inherits DevExpress.XtraEditors.XtraForm

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMunitionsbuch))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdAdresseSpeichern = New DevExpress.XtraEditors.SimpleButton()
        Me.txtFirmenname = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.ImageCollection_016x016 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarButtonItemPrintMunitionsbuch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrintEntry = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMunitionsbuchabschluss = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExcelImport = New DevExpress.XtraBars.BarButtonItem()
        Me.ceBuchungsmenge = New DevExpress.XtraEditors.CalcEdit()
        Me.cmdAdresse = New DevExpress.XtraEditors.SimpleButton()
        Me.txtGeburtsort = New DevExpress.XtraEditors.TextEdit()
        Me.ddbOptions = New DevExpress.XtraEditors.DropDownButton()
        Me.ppmOptions = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.dteBuchungsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.cboBuchungsart = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtEWB_Nummer = New DevExpress.XtraEditors.TextEdit()
        Me.txtGeaendertAm = New DevExpress.XtraEditors.TextEdit()
        Me.txtErstelltAm = New DevExpress.XtraEditors.TextEdit()
        Me.dteEWB_Ausstellungsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.txtEWB_LfdNr = New DevExpress.XtraEditors.TextEdit()
        Me.txtEWB_Ausstellungsbehoerde = New DevExpress.XtraEditors.TextEdit()
        Me.dteEWB_GueltigBis = New DevExpress.XtraEditors.DateEdit()
        Me.dteEWB_GueltigVon = New DevExpress.XtraEditors.DateEdit()
        Me.txtEWB = New DevExpress.XtraEditors.TextEdit()
        Me.txtLand = New DevExpress.XtraEditors.TextEdit()
        Me.txtOrt = New DevExpress.XtraEditors.TextEdit()
        Me.txtPLZ = New DevExpress.XtraEditors.TextEdit()
        Me.txtStrasse = New DevExpress.XtraEditors.TextEdit()
        Me.dteGeburtsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.txtNachname = New DevExpress.XtraEditors.TextEdit()
        Me.txtVorname = New DevExpress.XtraEditors.TextEdit()
        Me.cboAnrede = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtProtokoll = New DevExpress.XtraEditors.MemoEdit()
        Me.txtBuchungsbemerkung = New DevExpress.XtraEditors.MemoEdit()
        Me.txtMunitionsbezeichnung = New DevExpress.XtraEditors.TextEdit()
        Me.txtLfdNr = New DevExpress.XtraEditors.TextEdit()
        Me.cmdSave = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNew = New DevExpress.XtraEditors.SimpleButton()
        Me.lueBuch = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcLfdNr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBuchungsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMunitionsbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBuchungsmenge = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBuchungsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedGroupMunitionsbuch = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabBuchungsdaten = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem25 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem27 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem30 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabMunitionsdaten = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem28 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabZusatzdaten = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem32 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem31 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem34 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabProtokoll = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.txtFirmenname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection_016x016, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceBuchungsmenge.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGeburtsort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ppmOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBuchungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBuchungsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBuchungsart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEWB_Nummer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGeaendertAm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtErstelltAm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEWB_Ausstellungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEWB_Ausstellungsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEWB_LfdNr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEWB_Ausstellungsbehoerde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEWB_GueltigBis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEWB_GueltigBis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEWB_GueltigVon.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteEWB_GueltigVon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEWB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPLZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStrasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteGeburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteGeburtsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNachname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVorname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAnrede.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProtokoll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuchungsbemerkung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMunitionsbezeichnung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLfdNr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueBuch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedGroupMunitionsbuch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBuchungsdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMunitionsdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabZusatzdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabProtokoll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomizationMenu = False
        Me.LayoutControl.Controls.Add(Me.cmdAdresseSpeichern)
        Me.LayoutControl.Controls.Add(Me.txtFirmenname)
        Me.LayoutControl.Controls.Add(Me.ceBuchungsmenge)
        Me.LayoutControl.Controls.Add(Me.cmdAdresse)
        Me.LayoutControl.Controls.Add(Me.txtGeburtsort)
        Me.LayoutControl.Controls.Add(Me.ddbOptions)
        Me.LayoutControl.Controls.Add(Me.dteBuchungsdatum)
        Me.LayoutControl.Controls.Add(Me.cboBuchungsart)
        Me.LayoutControl.Controls.Add(Me.txtEWB_Nummer)
        Me.LayoutControl.Controls.Add(Me.txtGeaendertAm)
        Me.LayoutControl.Controls.Add(Me.txtErstelltAm)
        Me.LayoutControl.Controls.Add(Me.dteEWB_Ausstellungsdatum)
        Me.LayoutControl.Controls.Add(Me.txtEWB_LfdNr)
        Me.LayoutControl.Controls.Add(Me.txtEWB_Ausstellungsbehoerde)
        Me.LayoutControl.Controls.Add(Me.dteEWB_GueltigBis)
        Me.LayoutControl.Controls.Add(Me.dteEWB_GueltigVon)
        Me.LayoutControl.Controls.Add(Me.txtEWB)
        Me.LayoutControl.Controls.Add(Me.txtLand)
        Me.LayoutControl.Controls.Add(Me.txtOrt)
        Me.LayoutControl.Controls.Add(Me.txtPLZ)
        Me.LayoutControl.Controls.Add(Me.txtStrasse)
        Me.LayoutControl.Controls.Add(Me.dteGeburtsdatum)
        Me.LayoutControl.Controls.Add(Me.txtNachname)
        Me.LayoutControl.Controls.Add(Me.txtVorname)
        Me.LayoutControl.Controls.Add(Me.cboAnrede)
        Me.LayoutControl.Controls.Add(Me.txtProtokoll)
        Me.LayoutControl.Controls.Add(Me.txtBuchungsbemerkung)
        Me.LayoutControl.Controls.Add(Me.txtMunitionsbezeichnung)
        Me.LayoutControl.Controls.Add(Me.txtLfdNr)
        Me.LayoutControl.Controls.Add(Me.cmdSave)
        Me.LayoutControl.Controls.Add(Me.cmdNew)
        Me.LayoutControl.Controls.Add(Me.lueBuch)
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
        'cmdAdresseSpeichern
        '
        Me.cmdAdresseSpeichern.Image = My.Resources.Resources.Save02_016x016
        Me.cmdAdresseSpeichern.Location = New System.Drawing.Point(338, 611)
        Me.cmdAdresseSpeichern.Name = "cmdAdresseSpeichern"
        Me.cmdAdresseSpeichern.Size = New System.Drawing.Size(289, 22)
        Me.cmdAdresseSpeichern.StyleController = Me.LayoutControl
        Me.cmdAdresseSpeichern.TabIndex = 106
        Me.cmdAdresseSpeichern.Text = "Adresse speichern"
        '
        'txtFirmenname
        '
        Me.txtFirmenname.Location = New System.Drawing.Point(143, 395)
        Me.txtFirmenname.MenuManager = Me.BarManager
        Me.txtFirmenname.Name = "txtFirmenname"
        Me.txtFirmenname.Size = New System.Drawing.Size(181, 20)
        Me.txtFirmenname.StyleController = Me.LayoutControl
        Me.txtFirmenname.TabIndex = 105
        '
        'BarManager
        '
        Me.BarManager.DockControls.Add(Me.barDockControlTop)
        Me.BarManager.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager.DockControls.Add(Me.barDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Images = Me.ImageCollection_016x016
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemPrintMunitionsbuch, Me.BarButtonItemPrintEntry, Me.BarButtonItemMunitionsbuchabschluss, Me.BarButtonItemExcelImport})
        Me.BarManager.MaxItemId = 5
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1016, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 693)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1016, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 693)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1016, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 693)
        '
        'ImageCollection_016x016
        '
        Me.ImageCollection_016x016.ImageStream = CType(resources.GetObject("ImageCollection_016x016.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'BarButtonItemPrintMunitionsbuch
        '
        Me.BarButtonItemPrintMunitionsbuch.Caption = "Munitionsbuch drucken"
        Me.BarButtonItemPrintMunitionsbuch.Id = 0
        Me.BarButtonItemPrintMunitionsbuch.ImageIndex = 0
        Me.BarButtonItemPrintMunitionsbuch.Name = "BarButtonItemPrintMunitionsbuch"
        '
        'BarButtonItemPrintEntry
        '
        Me.BarButtonItemPrintEntry.Caption = "Eintrag drucken"
        Me.BarButtonItemPrintEntry.Id = 1
        Me.BarButtonItemPrintEntry.ImageIndex = 0
        Me.BarButtonItemPrintEntry.Name = "BarButtonItemPrintEntry"
        '
        'BarButtonItemMunitionsbuchabschluss
        '
        Me.BarButtonItemMunitionsbuchabschluss.Caption = "Munitionsbuch abschließen"
        Me.BarButtonItemMunitionsbuchabschluss.Id = 3
        Me.BarButtonItemMunitionsbuchabschluss.ImageIndex = 1
        Me.BarButtonItemMunitionsbuchabschluss.Name = "BarButtonItemMunitionsbuchabschluss"
        '
        'BarButtonItemExcelImport
        '
        Me.BarButtonItemExcelImport.Caption = "Excel Import"
        Me.BarButtonItemExcelImport.Id = 4
        Me.BarButtonItemExcelImport.ImageIndex = 1
        Me.BarButtonItemExcelImport.Name = "BarButtonItemExcelImport"
        '
        'ceBuchungsmenge
        '
        Me.ceBuchungsmenge.Location = New System.Drawing.Point(143, 474)
        Me.ceBuchungsmenge.MenuManager = Me.BarManager
        Me.ceBuchungsmenge.Name = "ceBuchungsmenge"
        Me.ceBuchungsmenge.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ceBuchungsmenge.Properties.Mask.EditMask = "n3"
        Me.ceBuchungsmenge.Size = New System.Drawing.Size(181, 20)
        Me.ceBuchungsmenge.StyleController = Me.LayoutControl
        Me.ceBuchungsmenge.TabIndex = 104
        '
        'cmdAdresse
        '
        Me.cmdAdresse.Image = My.Resources.Resources.Search_016x016
        Me.cmdAdresse.Location = New System.Drawing.Point(34, 611)
        Me.cmdAdresse.Name = "cmdAdresse"
        Me.cmdAdresse.Size = New System.Drawing.Size(290, 22)
        Me.cmdAdresse.StyleController = Me.LayoutControl
        Me.cmdAdresse.TabIndex = 39
        Me.cmdAdresse.Text = "Adresse auswählen"
        '
        'txtGeburtsort
        '
        Me.txtGeburtsort.Location = New System.Drawing.Point(143, 467)
        Me.txtGeburtsort.Name = "txtGeburtsort"
        Me.txtGeburtsort.Properties.MaxLength = 100
        Me.txtGeburtsort.Size = New System.Drawing.Size(181, 20)
        Me.txtGeburtsort.StyleController = Me.LayoutControl
        Me.txtGeburtsort.TabIndex = 33
        '
        'ddbOptions
        '
        Me.ddbOptions.DropDownControl = Me.ppmOptions
        Me.ddbOptions.Enabled = False
        Me.ddbOptions.Location = New System.Drawing.Point(861, 649)
        Me.ddbOptions.Name = "ddbOptions"
        Me.ddbOptions.Size = New System.Drawing.Size(133, 22)
        Me.ddbOptions.StyleController = Me.LayoutControl
        Me.ddbOptions.TabIndex = 103
        Me.ddbOptions.Text = "Optionen"
        '
        'ppmOptions
        '
        Me.ppmOptions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrintMunitionsbuch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrintEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMunitionsbuchabschluss), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelImport)})
        Me.ppmOptions.Manager = Me.BarManager
        Me.ppmOptions.Name = "ppmOptions"
        '
        'dteBuchungsdatum
        '
        Me.dteBuchungsdatum.EditValue = Nothing
        Me.dteBuchungsdatum.Location = New System.Drawing.Point(143, 498)
        Me.dteBuchungsdatum.Name = "dteBuchungsdatum"
        Me.dteBuchungsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBuchungsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteBuchungsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteBuchungsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteBuchungsdatum.Properties.MinValue = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.dteBuchungsdatum.Size = New System.Drawing.Size(181, 20)
        Me.dteBuchungsdatum.StyleController = Me.LayoutControl
        Me.dteBuchungsdatum.TabIndex = 14
        '
        'cboBuchungsart
        '
        Me.cboBuchungsart.EditValue = "Eingang"
        Me.cboBuchungsart.Location = New System.Drawing.Point(143, 395)
        Me.cboBuchungsart.Name = "cboBuchungsart"
        Me.cboBuchungsart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBuchungsart.Properties.Items.AddRange(New Object() {"Ausgang", "Eingang"})
        Me.cboBuchungsart.Properties.MaxLength = 20
        Me.cboBuchungsart.Properties.Sorted = True
        Me.cboBuchungsart.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboBuchungsart.Size = New System.Drawing.Size(181, 20)
        Me.cboBuchungsart.StyleController = Me.LayoutControl
        Me.cboBuchungsart.TabIndex = 11
        '
        'txtEWB_Nummer
        '
        Me.txtEWB_Nummer.Location = New System.Drawing.Point(447, 395)
        Me.txtEWB_Nummer.Name = "txtEWB_Nummer"
        Me.txtEWB_Nummer.Properties.MaxLength = 50
        Me.txtEWB_Nummer.Size = New System.Drawing.Size(180, 20)
        Me.txtEWB_Nummer.StyleController = Me.LayoutControl
        Me.txtEWB_Nummer.TabIndex = 40
        '
        'txtGeaendertAm
        '
        Me.txtGeaendertAm.EditValue = "(neu)"
        Me.txtGeaendertAm.Location = New System.Drawing.Point(143, 395)
        Me.txtGeaendertAm.Name = "txtGeaendertAm"
        Me.txtGeaendertAm.Properties.ReadOnly = True
        Me.txtGeaendertAm.Size = New System.Drawing.Size(180, 20)
        Me.txtGeaendertAm.StyleController = Me.LayoutControl
        Me.txtGeaendertAm.TabIndex = 71
        Me.txtGeaendertAm.TabStop = False
        '
        'txtErstelltAm
        '
        Me.txtErstelltAm.EditValue = "(neu)"
        Me.txtErstelltAm.Location = New System.Drawing.Point(143, 371)
        Me.txtErstelltAm.Name = "txtErstelltAm"
        Me.txtErstelltAm.Properties.ReadOnly = True
        Me.txtErstelltAm.Size = New System.Drawing.Size(180, 20)
        Me.txtErstelltAm.StyleController = Me.LayoutControl
        Me.txtErstelltAm.TabIndex = 70
        Me.txtErstelltAm.TabStop = False
        '
        'dteEWB_Ausstellungsdatum
        '
        Me.dteEWB_Ausstellungsdatum.EditValue = Nothing
        Me.dteEWB_Ausstellungsdatum.Location = New System.Drawing.Point(447, 467)
        Me.dteEWB_Ausstellungsdatum.Name = "dteEWB_Ausstellungsdatum"
        Me.dteEWB_Ausstellungsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEWB_Ausstellungsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEWB_Ausstellungsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteEWB_Ausstellungsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteEWB_Ausstellungsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteEWB_Ausstellungsdatum.Size = New System.Drawing.Size(180, 20)
        Me.dteEWB_Ausstellungsdatum.StyleController = Me.LayoutControl
        Me.dteEWB_Ausstellungsdatum.TabIndex = 43
        '
        'txtEWB_LfdNr
        '
        Me.txtEWB_LfdNr.Location = New System.Drawing.Point(447, 419)
        Me.txtEWB_LfdNr.Name = "txtEWB_LfdNr"
        Me.txtEWB_LfdNr.Properties.MaxLength = 10
        Me.txtEWB_LfdNr.Size = New System.Drawing.Size(60, 20)
        Me.txtEWB_LfdNr.StyleController = Me.LayoutControl
        Me.txtEWB_LfdNr.TabIndex = 41
        '
        'txtEWB_Ausstellungsbehoerde
        '
        Me.txtEWB_Ausstellungsbehoerde.Location = New System.Drawing.Point(447, 443)
        Me.txtEWB_Ausstellungsbehoerde.Name = "txtEWB_Ausstellungsbehoerde"
        Me.txtEWB_Ausstellungsbehoerde.Properties.MaxLength = 100
        Me.txtEWB_Ausstellungsbehoerde.Size = New System.Drawing.Size(180, 20)
        Me.txtEWB_Ausstellungsbehoerde.StyleController = Me.LayoutControl
        Me.txtEWB_Ausstellungsbehoerde.TabIndex = 42
        '
        'dteEWB_GueltigBis
        '
        Me.dteEWB_GueltigBis.EditValue = Nothing
        Me.dteEWB_GueltigBis.Location = New System.Drawing.Point(447, 515)
        Me.dteEWB_GueltigBis.Name = "dteEWB_GueltigBis"
        Me.dteEWB_GueltigBis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEWB_GueltigBis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEWB_GueltigBis.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteEWB_GueltigBis.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteEWB_GueltigBis.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteEWB_GueltigBis.Size = New System.Drawing.Size(180, 20)
        Me.dteEWB_GueltigBis.StyleController = Me.LayoutControl
        Me.dteEWB_GueltigBis.TabIndex = 45
        '
        'dteEWB_GueltigVon
        '
        Me.dteEWB_GueltigVon.EditValue = Nothing
        Me.dteEWB_GueltigVon.Location = New System.Drawing.Point(447, 491)
        Me.dteEWB_GueltigVon.Name = "dteEWB_GueltigVon"
        Me.dteEWB_GueltigVon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEWB_GueltigVon.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEWB_GueltigVon.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteEWB_GueltigVon.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteEWB_GueltigVon.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteEWB_GueltigVon.Size = New System.Drawing.Size(180, 20)
        Me.dteEWB_GueltigVon.StyleController = Me.LayoutControl
        Me.dteEWB_GueltigVon.TabIndex = 44
        '
        'txtEWB
        '
        Me.txtEWB.Location = New System.Drawing.Point(447, 371)
        Me.txtEWB.Name = "txtEWB"
        Me.txtEWB.Properties.MaxLength = 100
        Me.txtEWB.Size = New System.Drawing.Size(180, 20)
        Me.txtEWB.StyleController = Me.LayoutControl
        Me.txtEWB.TabIndex = 39
        '
        'txtLand
        '
        Me.txtLand.Location = New System.Drawing.Point(143, 587)
        Me.txtLand.Name = "txtLand"
        Me.txtLand.Properties.MaxLength = 100
        Me.txtLand.Size = New System.Drawing.Size(181, 20)
        Me.txtLand.StyleController = Me.LayoutControl
        Me.txtLand.TabIndex = 38
        '
        'txtOrt
        '
        Me.txtOrt.Location = New System.Drawing.Point(143, 563)
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Properties.MaxLength = 100
        Me.txtOrt.Size = New System.Drawing.Size(181, 20)
        Me.txtOrt.StyleController = Me.LayoutControl
        Me.txtOrt.TabIndex = 37
        '
        'txtPLZ
        '
        Me.txtPLZ.Location = New System.Drawing.Point(143, 539)
        Me.txtPLZ.Name = "txtPLZ"
        Me.txtPLZ.Properties.MaxLength = 10
        Me.txtPLZ.Size = New System.Drawing.Size(181, 20)
        Me.txtPLZ.StyleController = Me.LayoutControl
        Me.txtPLZ.TabIndex = 36
        '
        'txtStrasse
        '
        Me.txtStrasse.Location = New System.Drawing.Point(143, 515)
        Me.txtStrasse.Name = "txtStrasse"
        Me.txtStrasse.Properties.MaxLength = 100
        Me.txtStrasse.Size = New System.Drawing.Size(181, 20)
        Me.txtStrasse.StyleController = Me.LayoutControl
        Me.txtStrasse.TabIndex = 35
        '
        'dteGeburtsdatum
        '
        Me.dteGeburtsdatum.EditValue = Nothing
        Me.dteGeburtsdatum.Location = New System.Drawing.Point(143, 491)
        Me.dteGeburtsdatum.Name = "dteGeburtsdatum"
        Me.dteGeburtsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteGeburtsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteGeburtsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteGeburtsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteGeburtsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteGeburtsdatum.Size = New System.Drawing.Size(181, 20)
        Me.dteGeburtsdatum.StyleController = Me.LayoutControl
        Me.dteGeburtsdatum.TabIndex = 34
        '
        'txtNachname
        '
        Me.txtNachname.Location = New System.Drawing.Point(143, 443)
        Me.txtNachname.Name = "txtNachname"
        Me.txtNachname.Properties.MaxLength = 100
        Me.txtNachname.Size = New System.Drawing.Size(181, 20)
        Me.txtNachname.StyleController = Me.LayoutControl
        Me.txtNachname.TabIndex = 32
        '
        'txtVorname
        '
        Me.txtVorname.Location = New System.Drawing.Point(143, 419)
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.Properties.MaxLength = 100
        Me.txtVorname.Size = New System.Drawing.Size(181, 20)
        Me.txtVorname.StyleController = Me.LayoutControl
        Me.txtVorname.TabIndex = 31
        '
        'cboAnrede
        '
        Me.cboAnrede.Location = New System.Drawing.Point(143, 371)
        Me.cboAnrede.Name = "cboAnrede"
        Me.cboAnrede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAnrede.Properties.Items.AddRange(New Object() {"Herr", "Frau", "Firma", "Verein"})
        Me.cboAnrede.Properties.MaxLength = 15
        Me.cboAnrede.Size = New System.Drawing.Size(181, 20)
        Me.cboAnrede.StyleController = Me.LayoutControl
        Me.cboAnrede.TabIndex = 30
        '
        'txtProtokoll
        '
        Me.txtProtokoll.Location = New System.Drawing.Point(34, 371)
        Me.txtProtokoll.Name = "txtProtokoll"
        Me.txtProtokoll.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProtokoll.Properties.Appearance.Options.UseFont = True
        Me.txtProtokoll.Properties.ReadOnly = True
        Me.txtProtokoll.Size = New System.Drawing.Size(948, 262)
        Me.txtProtokoll.StyleController = Me.LayoutControl
        Me.txtProtokoll.TabIndex = 90
        Me.txtProtokoll.UseOptimizedRendering = True
        '
        'txtBuchungsbemerkung
        '
        Me.txtBuchungsbemerkung.Location = New System.Drawing.Point(338, 387)
        Me.txtBuchungsbemerkung.Name = "txtBuchungsbemerkung"
        Me.txtBuchungsbemerkung.Size = New System.Drawing.Size(331, 81)
        Me.txtBuchungsbemerkung.StyleController = Me.LayoutControl
        Me.txtBuchungsbemerkung.TabIndex = 15
        Me.txtBuchungsbemerkung.UseOptimizedRendering = True
        '
        'txtMunitionsbezeichnung
        '
        Me.txtMunitionsbezeichnung.Location = New System.Drawing.Point(143, 450)
        Me.txtMunitionsbezeichnung.Name = "txtMunitionsbezeichnung"
        Me.txtMunitionsbezeichnung.Properties.MaxLength = 100
        Me.txtMunitionsbezeichnung.Size = New System.Drawing.Size(181, 20)
        Me.txtMunitionsbezeichnung.StyleController = Me.LayoutControl
        Me.txtMunitionsbezeichnung.TabIndex = 12
        '
        'txtLfdNr
        '
        Me.txtLfdNr.EditValue = "(neu)"
        Me.txtLfdNr.Location = New System.Drawing.Point(143, 371)
        Me.txtLfdNr.Name = "txtLfdNr"
        Me.txtLfdNr.Properties.ReadOnly = True
        Me.txtLfdNr.Size = New System.Drawing.Size(181, 20)
        Me.txtLfdNr.StyleController = Me.LayoutControl
        Me.txtLfdNr.TabIndex = 10
        Me.txtLfdNr.TabStop = False
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Image = My.Resources.Resources.Save02_016x016
        Me.cmdSave.Location = New System.Drawing.Point(724, 649)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(133, 22)
        Me.cmdSave.StyleController = Me.LayoutControl
        Me.cmdSave.TabIndex = 102
        Me.cmdSave.Text = "Eintrag speichern"
        '
        'cmdNew
        '
        Me.cmdNew.Enabled = False
        Me.cmdNew.Image = My.Resources.Resources.Munition_016x016
        Me.cmdNew.Location = New System.Drawing.Point(586, 649)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(134, 22)
        Me.cmdNew.StyleController = Me.LayoutControl
        Me.cmdNew.TabIndex = 101
        Me.cmdNew.Text = "Neuer Eintrag"
        '
        'lueBuch
        '
        Me.lueBuch.Location = New System.Drawing.Point(131, 22)
        Me.lueBuch.Name = "lueBuch"
        Me.lueBuch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueBuch.Properties.NullText = " - Munitionsbuch auswählen -"
        Me.lueBuch.Properties.PopupWidth = 200
        Me.lueBuch.Properties.ShowFooter = False
        Me.lueBuch.Properties.ShowHeader = False
        Me.lueBuch.Size = New System.Drawing.Size(179, 20)
        Me.lueBuch.StyleController = Me.LayoutControl
        Me.lueBuch.TabIndex = 1
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(22, 46)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(972, 276)
        Me.GridControl.TabIndex = 2
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcLfdNr, Me.gcBuchungsart, Me.gcMunitionsbezeichnung, Me.gcBuchungsmenge, Me.gcBuchungsdatum})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "", Me.gcLfdNr, "")})
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsLayout.Columns.StoreAllOptions = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gcLfdNr
        '
        Me.gcLfdNr.Caption = "Eintrags-Nr."
        Me.gcLfdNr.FieldName = "LfdNr"
        Me.gcLfdNr.Name = "gcLfdNr"
        Me.gcLfdNr.Visible = True
        Me.gcLfdNr.VisibleIndex = 0
        Me.gcLfdNr.Width = 80
        '
        'gcBuchungsart
        '
        Me.gcBuchungsart.Caption = "Buchungsart"
        Me.gcBuchungsart.FieldName = "Buchungsart"
        Me.gcBuchungsart.Name = "gcBuchungsart"
        Me.gcBuchungsart.Visible = True
        Me.gcBuchungsart.VisibleIndex = 1
        Me.gcBuchungsart.Width = 120
        '
        'gcMunitionsbezeichnung
        '
        Me.gcMunitionsbezeichnung.Caption = "Munitionsbezeichnung"
        Me.gcMunitionsbezeichnung.FieldName = "Munitionsbezeichnung"
        Me.gcMunitionsbezeichnung.Name = "gcMunitionsbezeichnung"
        Me.gcMunitionsbezeichnung.Visible = True
        Me.gcMunitionsbezeichnung.VisibleIndex = 2
        Me.gcMunitionsbezeichnung.Width = 180
        '
        'gcBuchungsmenge
        '
        Me.gcBuchungsmenge.Caption = "Buchungsmenge"
        Me.gcBuchungsmenge.FieldName = "Buchungsmenge"
        Me.gcBuchungsmenge.Name = "gcBuchungsmenge"
        Me.gcBuchungsmenge.Visible = True
        Me.gcBuchungsmenge.VisibleIndex = 3
        Me.gcBuchungsmenge.Width = 100
        '
        'gcBuchungsdatum
        '
        Me.gcBuchungsdatum.Caption = "Buchungsdatum"
        Me.gcBuchungsdatum.FieldName = "Buchungsdatum"
        Me.gcBuchungsdatum.Name = "gcBuchungsdatum"
        Me.gcBuchungsdatum.Visible = True
        Me.gcBuchungsdatum.VisibleIndex = 4
        Me.gcBuchungsdatum.Width = 100
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem6, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.TabbedGroupMunitionsbuch, Me.EmptySpaceItem7, Me.EmptySpaceItem12, Me.LayoutControlItem4, Me.LayoutControlItem3, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1016, 693)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 653)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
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
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl
        Me.LayoutControlItem1.CustomizationFormText = "Buch"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 34)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(111, 240)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(976, 280)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Buch"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lueBuch
        Me.LayoutControlItem2.CustomizationFormText = "Waffenbuch"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(292, 24)
        Me.LayoutControlItem2.Text = "Munitionsbuch"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(302, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(684, 24)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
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
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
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
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedGroupMunitionsbuch
        '
        Me.TabbedGroupMunitionsbuch.CustomizationFormText = "TabbedGroupWaffenbuch"
        Me.TabbedGroupMunitionsbuch.Location = New System.Drawing.Point(10, 324)
        Me.TabbedGroupMunitionsbuch.Name = "TabbedGroupWaffenbuch"
        Me.TabbedGroupMunitionsbuch.SelectedTabPage = Me.tabBuchungsdaten
        Me.TabbedGroupMunitionsbuch.SelectedTabPageIndex = 1
        Me.TabbedGroupMunitionsbuch.Size = New System.Drawing.Size(976, 313)
        Me.TabbedGroupMunitionsbuch.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabMunitionsdaten, Me.tabBuchungsdaten, Me.tabZusatzdaten, Me.tabProtokoll})
        Me.TabbedGroupMunitionsbuch.Text = "TabbedGroupWaffenbuch"
        Me.TabbedGroupMunitionsbuch.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'tabBuchungsdaten
        '
        Me.tabBuchungsdaten.CustomizationFormText = "Erwerberdaten"
        Me.tabBuchungsdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem25, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.EmptySpaceItem14, Me.EmptySpaceItem27, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem49, Me.LayoutControlItem43, Me.EmptySpaceItem30, Me.LayoutControlItem42, Me.LayoutControlItem44, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem7, Me.LayoutControlItem16})
        Me.tabBuchungsdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabBuchungsdaten.Name = "tabBuchungsdaten"
        Me.tabBuchungsdaten.Size = New System.Drawing.Size(952, 266)
        Me.tabBuchungsdaten.Text = "Buchungsdaten"
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.AllowHotTrack = False
        Me.EmptySpaceItem25.CustomizationFormText = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(304, 168)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(293, 72)
        Me.EmptySpaceItem25.Text = "EmptySpaceItem25"
        Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cboAnrede
        Me.LayoutControlItem31.CustomizationFormText = "Anrede"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem31.Text = "Anrede"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.txtVorname
        Me.LayoutControlItem32.CustomizationFormText = "Name"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem32.Text = "Vorname"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.txtNachname
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem33.Text = "Nachname"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.dteGeburtsdatum
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem34.Text = "Geburtsdatum"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.txtStrasse
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem35.Text = "Strasse"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtPLZ
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem36.Text = "PLZ"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.txtOrt
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem37.Text = "Ort"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.txtLand
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem38.Text = "Land"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.txtEWB
        Me.LayoutControlItem39.CustomizationFormText = "Erwerbsberechtigung"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(304, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem39.Text = "Erwerbsberechtigung"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(597, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(355, 266)
        Me.EmptySpaceItem14.Text = "EmptySpaceItem14"
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.CustomizationFormText = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(294, 0)
        Me.EmptySpaceItem27.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem27.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(10, 266)
        Me.EmptySpaceItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem27.Text = "EmptySpaceItem27"
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.dteEWB_GueltigVon
        Me.LayoutControlItem40.CustomizationFormText = "Gültig ab"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(304, 120)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem40.Text = "Gültig von"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.dteEWB_GueltigBis
        Me.LayoutControlItem41.CustomizationFormText = "Gültig bis"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(304, 144)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem41.Text = "Gültig bis"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.txtEWB_Nummer
        Me.LayoutControlItem49.CustomizationFormText = "Berechtigungsnummer"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(304, 24)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem49.Text = "Berechtigungsnummer"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.txtEWB_LfdNr
        Me.LayoutControlItem43.CustomizationFormText = "Laufende Nummer"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(304, 48)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem43.Text = "Laufende Nummer"
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem30
        '
        Me.EmptySpaceItem30.AllowHotTrack = False
        Me.EmptySpaceItem30.CustomizationFormText = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(477, 48)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(120, 24)
        Me.EmptySpaceItem30.Text = "EmptySpaceItem30"
        Me.EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.txtEWB_Ausstellungsbehoerde
        Me.LayoutControlItem42.CustomizationFormText = "Ausstellungsbehörde"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(304, 72)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem42.Text = "Ausstellungsbehörde"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.dteEWB_Ausstellungsdatum
        Me.LayoutControlItem44.CustomizationFormText = "Ausstellungsdatum"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(304, 96)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem44.Text = "Ausstellungsdatum"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtGeburtsort
        Me.LayoutControlItem11.CustomizationFormText = "Geburtsort"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem11.Text = "Geburtsort"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cmdAdresse
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(294, 26)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtFirmenname
        Me.LayoutControlItem7.CustomizationFormText = "Firmenname"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem7.Text = "Firmenname"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.cmdAdresseSpeichern
        Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(304, 240)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(293, 26)
        Me.LayoutControlItem16.Text = "LayoutControlItem16"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'tabMunitionsdaten
        '
        Me.tabMunitionsdaten.CustomizationFormText = "Waffendaten"
        Me.tabMunitionsdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem13, Me.EmptySpaceItem15, Me.EmptySpaceItem28, Me.EmptySpaceItem5, Me.EmptySpaceItem9, Me.EmptySpaceItem8, Me.LayoutControlItem9, Me.LayoutControlItem8, Me.EmptySpaceItem11, Me.LayoutControlItem15})
        Me.tabMunitionsdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabMunitionsdaten.Name = "tabMunitionsdaten"
        Me.tabMunitionsdaten.Size = New System.Drawing.Size(952, 266)
        Me.tabMunitionsdaten.Text = "Munitionsdaten"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtLfdNr
        Me.LayoutControlItem5.CustomizationFormText = "Eintrags-Nr."
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem5.Text = "Eintrags-Nr."
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtMunitionsbezeichnung
        Me.LayoutControlItem6.CustomizationFormText = "Waffenname"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 79)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem6.Text = "Munitionsbezeichnung"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtBuchungsbemerkung
        Me.LayoutControlItem13.CustomizationFormText = "Bemerkung"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(304, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(335, 101)
        Me.LayoutControlItem13.Text = "Bemerkung"
        Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(294, 0)
        Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 151)
        Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem15.Text = "EmptySpaceItem15"
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.AllowHotTrack = False
        Me.EmptySpaceItem28.CustomizationFormText = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(639, 0)
        Me.EmptySpaceItem28.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem28.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(10, 151)
        Me.EmptySpaceItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem28.Text = "EmptySpaceItem28"
        Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(649, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(303, 151)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 151)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 82)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 82)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(952, 115)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.Text = "EmptySpaceItem9"
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(304, 101)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(335, 50)
        Me.EmptySpaceItem8.Text = "EmptySpaceItem8"
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.dteBuchungsdatum
        Me.LayoutControlItem9.CustomizationFormText = "Buchungsdatum"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 127)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem9.Text = "Buchungsdatum"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cboBuchungsart
        Me.LayoutControlItem8.CustomizationFormText = "Buchungsart"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem8.Text = "Buchungsart"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 31)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 31)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(294, 31)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.Text = "EmptySpaceItem11"
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.ceBuchungsmenge
        Me.LayoutControlItem15.CustomizationFormText = "Buchungsmenge"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 103)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(294, 24)
        Me.LayoutControlItem15.Text = "Buchungsmenge"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(106, 13)
        '
        'tabZusatzdaten
        '
        Me.tabZusatzdaten.CustomizationFormText = "Zusatzdaten"
        Me.tabZusatzdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem45, Me.LayoutControlItem46, Me.EmptySpaceItem32, Me.EmptySpaceItem31, Me.EmptySpaceItem10, Me.EmptySpaceItem34})
        Me.tabZusatzdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabZusatzdaten.Name = "tabZusatzdaten"
        Me.tabZusatzdaten.Size = New System.Drawing.Size(952, 266)
        Me.tabZusatzdaten.Text = "Zusatzdaten"
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.txtErstelltAm
        Me.LayoutControlItem45.CustomizationFormText = "Erstellt am"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem45.Text = "Erstellt am"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(106, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.txtGeaendertAm
        Me.LayoutControlItem46.CustomizationFormText = "Geändert am"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(293, 24)
        Me.LayoutControlItem46.Text = "Geändert am"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem32
        '
        Me.EmptySpaceItem32.AllowHotTrack = False
        Me.EmptySpaceItem32.CustomizationFormText = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Location = New System.Drawing.Point(303, 0)
        Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Size = New System.Drawing.Size(649, 172)
        Me.EmptySpaceItem32.Text = "EmptySpaceItem32"
        Me.EmptySpaceItem32.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem31
        '
        Me.EmptySpaceItem31.AllowHotTrack = False
        Me.EmptySpaceItem31.CustomizationFormText = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(293, 0)
        Me.EmptySpaceItem31.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem31.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(10, 172)
        Me.EmptySpaceItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem31.Text = "EmptySpaceItem31"
        Me.EmptySpaceItem31.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(293, 124)
        Me.EmptySpaceItem10.Text = "EmptySpaceItem10"
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.AllowHotTrack = False
        Me.EmptySpaceItem34.CustomizationFormText = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(0, 172)
        Me.EmptySpaceItem34.MaxSize = New System.Drawing.Size(0, 94)
        Me.EmptySpaceItem34.MinSize = New System.Drawing.Size(10, 94)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(952, 94)
        Me.EmptySpaceItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem34.Text = "EmptySpaceItem34"
        Me.EmptySpaceItem34.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabProtokoll
        '
        Me.tabProtokoll.CustomizationFormText = "Protokoll"
        Me.tabProtokoll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.tabProtokoll.Location = New System.Drawing.Point(0, 0)
        Me.tabProtokoll.Name = "tabProtokoll"
        Me.tabProtokoll.Size = New System.Drawing.Size(952, 266)
        Me.tabProtokoll.Text = "Protokoll"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtProtokoll
        Me.LayoutControlItem14.CustomizationFormText = "Protokoll"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(952, 266)
        Me.LayoutControlItem14.Text = "Protokoll"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(10, 637)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(564, 26)
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(10, 314)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(976, 10)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.Text = "EmptySpaceItem12"
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdSave
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(712, 637)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(137, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdNew
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(574, 637)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(138, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.ddbOptions
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(849, 637)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(137, 26)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'frmMunitionsbuch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 693)
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMunitionsbuch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Munitionsbuch - CALRADOR IxsaTor Basic"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.txtFirmenname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection_016x016, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceBuchungsmenge.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGeburtsort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ppmOptions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBuchungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBuchungsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBuchungsart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEWB_Nummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGeaendertAm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtErstelltAm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEWB_Ausstellungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEWB_Ausstellungsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEWB_LfdNr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEWB_Ausstellungsbehoerde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEWB_GueltigBis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEWB_GueltigBis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEWB_GueltigVon.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteEWB_GueltigVon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEWB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPLZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStrasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGeburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGeburtsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNachname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVorname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAnrede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProtokoll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuchungsbemerkung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMunitionsbezeichnung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLfdNr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueBuch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedGroupMunitionsbuch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBuchungsdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMunitionsdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabZusatzdaten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabProtokoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
