Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting.BarCode

Partial Class frmGrundlagen
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim QrCode1 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrundlagen))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSiteCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmdImportMatrix = New DevExpress.XtraEditors.SimpleButton()
        Me.chkAdressSync = New DevExpress.XtraEditors.CheckEdit()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.txtBarCode = New DevExpress.XtraEditors.BarCodeControl()
        Me.chkSignalRAktiv = New DevExpress.XtraEditors.CheckEdit()
        Me.cboBehoerdenmeldung_Sonderlayout = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtS50Port = New DevExpress.XtraEditors.TextEdit()
        Me.chkS50MySQL = New DevExpress.XtraEditors.CheckEdit()
        Me.btnLizenzaktivierung = New DevExpress.XtraEditors.SimpleButton()
        Me.lblLizenzAktiv = New DevExpress.XtraEditors.LabelControl()
        Me.cmdReloadXWaffe = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlXWaffeKatalog = New DevExpress.XtraGrid.GridControl()
        Me.GridViewXWaffeKatalog = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcShortName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCodeName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cboXWaffeShortName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControl3 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNWRGetZert = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNWRZertifikat = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWREinfuhrerlaubnisId = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWRAusfuhrerlaubnisId = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWRErlaubnisId = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWRPersonenId = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWRPin = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWRAnwenderkennung = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnLoad = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDBAutoSicherung = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtMaxBelId = New DevExpress.XtraEditors.TextEdit()
        Me.txtS50Pass = New DevExpress.XtraEditors.TextEdit()
        Me.txtS50User = New DevExpress.XtraEditors.TextEdit()
        Me.txtS50Database = New DevExpress.XtraEditors.TextEdit()
        Me.txtS50Server = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtPasswortNeu2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPasswortNeu1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPasswortAlt = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkBehoerdenmeldung_AndruckWBKEintragung = New System.Windows.Forms.CheckBox()
        Me.txtVDB_APIKey = New DevExpress.XtraEditors.TextEdit()
        Me.txtVDB_Mitgliedsnummer = New DevExpress.XtraEditors.TextEdit()
        Me.cboBehoerdenmeldung_Meldungstyp = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtBehoerdenmeldung_Ort = New DevExpress.XtraEditors.TextEdit()
        Me.txtBehoerdenmeldung_PLZ = New DevExpress.XtraEditors.TextEdit()
        Me.txtBehoerdenmeldung_Land = New DevExpress.XtraEditors.TextEdit()
        Me.txtBehoerdenmeldung_Strasse = New DevExpress.XtraEditors.TextEdit()
        Me.txtBehoerdenmeldung_Firma = New DevExpress.XtraEditors.TextEdit()
        Me.GridControlWaffendetails = New DevExpress.XtraGrid.GridControl()
        Me.GridViewWaffendetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcGruppe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcBezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riBezeichnung = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.cboGruppe = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.TabbedControlGroupGrundlagen = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabGrundlagenNWR = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabBehoerdenmeldung = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabWaffendetails = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabVDBSchnittstelle = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.tabPasswort = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabSage50 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabDBSicherung = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabXWaffeKatalog = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabMobileApp = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.txtSiteCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAdressSync.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSignalRAktiv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBehoerdenmeldung_Sonderlayout.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS50Port.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkS50MySQL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlXWaffeKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewXWaffeKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboXWaffeShortName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl3.SuspendLayout()
        CType(Me.txtNWRZertifikat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWREinfuhrerlaubnisId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRAusfuhrerlaubnisId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRErlaubnisId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRPersonenId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRPin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRAnwenderkennung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.txtDBAutoSicherung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxBelId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS50Pass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS50User.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS50Database.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtS50Server.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtPasswortNeu2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasswortNeu1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasswortAlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVDB_APIKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVDB_Mitgliedsnummer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBehoerdenmeldung_Meldungstyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBehoerdenmeldung_Ort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBehoerdenmeldung_PLZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBehoerdenmeldung_Land.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBehoerdenmeldung_Strasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBehoerdenmeldung_Firma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlWaffendetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewWaffendetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riBezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGruppe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroupGrundlagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGrundlagenNWR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabBehoerdenmeldung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabWaffendetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabVDBSchnittstelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPasswort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSage50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDBSicherung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabXWaffeKatalog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabMobileApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomization = False
        Me.LayoutControl.Controls.Add(Me.txtSiteCode)
        Me.LayoutControl.Controls.Add(Me.cmdImportMatrix)
        Me.LayoutControl.Controls.Add(Me.chkAdressSync)
        Me.LayoutControl.Controls.Add(Me.lblInfo)
        Me.LayoutControl.Controls.Add(Me.txtBarCode)
        Me.LayoutControl.Controls.Add(Me.chkSignalRAktiv)
        Me.LayoutControl.Controls.Add(Me.cboBehoerdenmeldung_Sonderlayout)
        Me.LayoutControl.Controls.Add(Me.txtS50Port)
        Me.LayoutControl.Controls.Add(Me.chkS50MySQL)
        Me.LayoutControl.Controls.Add(Me.btnLizenzaktivierung)
        Me.LayoutControl.Controls.Add(Me.lblLizenzAktiv)
        Me.LayoutControl.Controls.Add(Me.cmdReloadXWaffe)
        Me.LayoutControl.Controls.Add(Me.GridControlXWaffeKatalog)
        Me.LayoutControl.Controls.Add(Me.cboXWaffeShortName)
        Me.LayoutControl.Controls.Add(Me.LayoutControl3)
        Me.LayoutControl.Controls.Add(Me.LayoutControl2)
        Me.LayoutControl.Controls.Add(Me.txtMaxBelId)
        Me.LayoutControl.Controls.Add(Me.txtS50Pass)
        Me.LayoutControl.Controls.Add(Me.txtS50User)
        Me.LayoutControl.Controls.Add(Me.txtS50Database)
        Me.LayoutControl.Controls.Add(Me.txtS50Server)
        Me.LayoutControl.Controls.Add(Me.LayoutControl1)
        Me.LayoutControl.Controls.Add(Me.chkBehoerdenmeldung_AndruckWBKEintragung)
        Me.LayoutControl.Controls.Add(Me.txtVDB_APIKey)
        Me.LayoutControl.Controls.Add(Me.txtVDB_Mitgliedsnummer)
        Me.LayoutControl.Controls.Add(Me.cboBehoerdenmeldung_Meldungstyp)
        Me.LayoutControl.Controls.Add(Me.txtBehoerdenmeldung_Ort)
        Me.LayoutControl.Controls.Add(Me.txtBehoerdenmeldung_PLZ)
        Me.LayoutControl.Controls.Add(Me.txtBehoerdenmeldung_Land)
        Me.LayoutControl.Controls.Add(Me.txtBehoerdenmeldung_Strasse)
        Me.LayoutControl.Controls.Add(Me.txtBehoerdenmeldung_Firma)
        Me.LayoutControl.Controls.Add(Me.GridControlWaffendetails)
        Me.LayoutControl.Controls.Add(Me.cboGruppe)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(912, 215, 706, 539))
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(849, 446)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'txtSiteCode
        '
        Me.txtSiteCode.Location = New System.Drawing.Point(194, 201)
        Me.txtSiteCode.Name = "txtSiteCode"
        Me.txtSiteCode.Size = New System.Drawing.Size(631, 20)
        Me.txtSiteCode.StyleController = Me.LayoutControl
        Me.txtSiteCode.TabIndex = 34
        '
        'cmdImportMatrix
        '
        Me.cmdImportMatrix.Location = New System.Drawing.Point(691, 57)
        Me.cmdImportMatrix.Name = "cmdImportMatrix"
        Me.cmdImportMatrix.Size = New System.Drawing.Size(121, 22)
        Me.cmdImportMatrix.StyleController = Me.LayoutControl
        Me.cmdImportMatrix.TabIndex = 33
        Me.cmdImportMatrix.Text = "Importiere Matrix"
        '
        'chkAdressSync
        '
        Me.chkAdressSync.Location = New System.Drawing.Point(24, 225)
        Me.chkAdressSync.Name = "chkAdressSync"
        Me.chkAdressSync.Properties.Caption = "Mit AdressSync"
        Me.chkAdressSync.Size = New System.Drawing.Size(801, 20)
        Me.chkAdressSync.StyleController = Me.LayoutControl
        Me.chkAdressSync.TabIndex = 32
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(24, 251)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(801, 13)
        Me.lblInfo.StyleController = Me.LayoutControl
        Me.lblInfo.TabIndex = 31
        Me.lblInfo.Text = "Bitte Scannen Sie den oben angezeigten QR Code ein um sich mit ihrem Mobilgerät z" &
    "u identifizieren"
        '
        'txtBarCode
        '
        Me.txtBarCode.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBarCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtBarCode.Appearance.Options.UseBackColor = True
        Me.txtBarCode.Appearance.Options.UseForeColor = True
        Me.txtBarCode.Location = New System.Drawing.Point(24, 81)
        Me.txtBarCode.Module = 6R
        Me.txtBarCode.Name = "txtBarCode"
        Me.txtBarCode.Padding = New System.Windows.Forms.Padding(10, 2, 10, 0)
        Me.txtBarCode.ShowText = False
        Me.txtBarCode.Size = New System.Drawing.Size(180, 166)
        Me.txtBarCode.StyleController = Me.LayoutControl
        QrCode1.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version2
        Me.txtBarCode.Symbology = QrCode1
        Me.txtBarCode.TabIndex = 30
        Me.txtBarCode.Text = "9396DBB7-E6C8-4DFE-AC0E-3A156FEBCBA5"
        '
        'chkSignalRAktiv
        '
        Me.chkSignalRAktiv.Location = New System.Drawing.Point(24, 57)
        Me.chkSignalRAktiv.Name = "chkSignalRAktiv"
        Me.chkSignalRAktiv.Properties.Caption = "Verbindung Mobile App Aktiv"
        Me.chkSignalRAktiv.Size = New System.Drawing.Size(801, 20)
        Me.chkSignalRAktiv.StyleController = Me.LayoutControl
        Me.chkSignalRAktiv.TabIndex = 29
        '
        'cboBehoerdenmeldung_Sonderlayout
        '
        Me.cboBehoerdenmeldung_Sonderlayout.EditValue = "(Kein)"
        Me.cboBehoerdenmeldung_Sonderlayout.Location = New System.Drawing.Point(194, 225)
        Me.cboBehoerdenmeldung_Sonderlayout.Name = "cboBehoerdenmeldung_Sonderlayout"
        Me.cboBehoerdenmeldung_Sonderlayout.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBehoerdenmeldung_Sonderlayout.Properties.Items.AddRange(New Object() {"(Kein)", "Sonderlayout 1"})
        Me.cboBehoerdenmeldung_Sonderlayout.Size = New System.Drawing.Size(631, 20)
        Me.cboBehoerdenmeldung_Sonderlayout.StyleController = Me.LayoutControl
        Me.cboBehoerdenmeldung_Sonderlayout.TabIndex = 28
        '
        'txtS50Port
        '
        Me.txtS50Port.Location = New System.Drawing.Point(194, 81)
        Me.txtS50Port.Name = "txtS50Port"
        Me.txtS50Port.Size = New System.Drawing.Size(631, 20)
        Me.txtS50Port.StyleController = Me.LayoutControl
        Me.txtS50Port.TabIndex = 27
        '
        'chkS50MySQL
        '
        Me.chkS50MySQL.Location = New System.Drawing.Point(24, 201)
        Me.chkS50MySQL.Name = "chkS50MySQL"
        Me.chkS50MySQL.Properties.Caption = "Sage DB/MySQL"
        Me.chkS50MySQL.Size = New System.Drawing.Size(801, 20)
        Me.chkS50MySQL.StyleController = Me.LayoutControl
        Me.chkS50MySQL.TabIndex = 26
        '
        'btnLizenzaktivierung
        '
        Me.btnLizenzaktivierung.Location = New System.Drawing.Point(24, 74)
        Me.btnLizenzaktivierung.Name = "btnLizenzaktivierung"
        Me.btnLizenzaktivierung.Size = New System.Drawing.Size(801, 22)
        Me.btnLizenzaktivierung.StyleController = Me.LayoutControl
        Me.btnLizenzaktivierung.TabIndex = 25
        Me.btnLizenzaktivierung.Text = "Hier Lizenz aktivieren"
        '
        'lblLizenzAktiv
        '
        Me.lblLizenzAktiv.Location = New System.Drawing.Point(24, 57)
        Me.lblLizenzAktiv.Name = "lblLizenzAktiv"
        Me.lblLizenzAktiv.Size = New System.Drawing.Size(147, 13)
        Me.lblLizenzAktiv.StyleController = Me.LayoutControl
        Me.lblLizenzAktiv.TabIndex = 14
        Me.lblLizenzAktiv.Text = "Die Lizenz für NWR ist aktiviert"
        '
        'cmdReloadXWaffe
        '
        Me.cmdReloadXWaffe.Location = New System.Drawing.Point(531, 57)
        Me.cmdReloadXWaffe.Name = "cmdReloadXWaffe"
        Me.cmdReloadXWaffe.Size = New System.Drawing.Size(156, 22)
        Me.cmdReloadXWaffe.StyleController = Me.LayoutControl
        Me.cmdReloadXWaffe.TabIndex = 24
        Me.cmdReloadXWaffe.Text = "XWaffe Katalog Import"
        '
        'GridControlXWaffeKatalog
        '
        Me.GridControlXWaffeKatalog.Location = New System.Drawing.Point(24, 83)
        Me.GridControlXWaffeKatalog.MainView = Me.GridViewXWaffeKatalog
        Me.GridControlXWaffeKatalog.Name = "GridControlXWaffeKatalog"
        Me.GridControlXWaffeKatalog.Size = New System.Drawing.Size(801, 325)
        Me.GridControlXWaffeKatalog.TabIndex = 23
        Me.GridControlXWaffeKatalog.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewXWaffeKatalog})
        '
        'GridViewXWaffeKatalog
        '
        Me.GridViewXWaffeKatalog.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcShortName, Me.gcCode, Me.gcCodeName})
        Me.GridViewXWaffeKatalog.GridControl = Me.GridControlXWaffeKatalog
        Me.GridViewXWaffeKatalog.Name = "GridViewXWaffeKatalog"
        Me.GridViewXWaffeKatalog.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewXWaffeKatalog.OptionsView.ShowGroupPanel = False
        '
        'gcShortName
        '
        Me.gcShortName.Caption = "Short Name"
        Me.gcShortName.FieldName = "xw_ShortName"
        Me.gcShortName.Name = "gcShortName"
        Me.gcShortName.Width = 229
        '
        'gcCode
        '
        Me.gcCode.Caption = "Code"
        Me.gcCode.FieldName = "xw_Code"
        Me.gcCode.Name = "gcCode"
        Me.gcCode.OptionsColumn.AllowEdit = False
        Me.gcCode.Visible = True
        Me.gcCode.VisibleIndex = 0
        Me.gcCode.Width = 88
        '
        'gcCodeName
        '
        Me.gcCodeName.Caption = "Code Name"
        Me.gcCodeName.FieldName = "xw_CodeName"
        Me.gcCodeName.Name = "gcCodeName"
        Me.gcCodeName.OptionsColumn.AllowEdit = False
        Me.gcCodeName.Visible = True
        Me.gcCodeName.VisibleIndex = 1
        Me.gcCodeName.Width = 405
        '
        'cboXWaffeShortName
        '
        Me.cboXWaffeShortName.Location = New System.Drawing.Point(194, 57)
        Me.cboXWaffeShortName.Name = "cboXWaffeShortName"
        Me.cboXWaffeShortName.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.cboXWaffeShortName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboXWaffeShortName.Size = New System.Drawing.Size(333, 20)
        Me.cboXWaffeShortName.StyleController = Me.LayoutControl
        Me.cboXWaffeShortName.TabIndex = 22
        '
        'LayoutControl3
        '
        Me.LayoutControl3.Controls.Add(Me.btnNWRGetZert)
        Me.LayoutControl3.Controls.Add(Me.txtNWRZertifikat)
        Me.LayoutControl3.Controls.Add(Me.txtNWREinfuhrerlaubnisId)
        Me.LayoutControl3.Controls.Add(Me.txtNWRAusfuhrerlaubnisId)
        Me.LayoutControl3.Controls.Add(Me.txtNWRErlaubnisId)
        Me.LayoutControl3.Controls.Add(Me.txtNWRPersonenId)
        Me.LayoutControl3.Controls.Add(Me.txtNWRPin)
        Me.LayoutControl3.Controls.Add(Me.txtNWRAnwenderkennung)
        Me.LayoutControl3.Location = New System.Drawing.Point(24, 100)
        Me.LayoutControl3.Name = "LayoutControl3"
        Me.LayoutControl3.Root = Me.LayoutControlGroup3
        Me.LayoutControl3.Size = New System.Drawing.Size(801, 322)
        Me.LayoutControl3.TabIndex = 21
        Me.LayoutControl3.Text = "LayoutControl3"
        '
        'btnNWRGetZert
        '
        Me.btnNWRGetZert.Location = New System.Drawing.Point(708, 156)
        Me.btnNWRGetZert.Name = "btnNWRGetZert"
        Me.btnNWRGetZert.Size = New System.Drawing.Size(81, 22)
        Me.btnNWRGetZert.StyleController = Me.LayoutControl3
        Me.btnNWRGetZert.TabIndex = 13
        Me.btnNWRGetZert.Text = "..."
        '
        'txtNWRZertifikat
        '
        Me.txtNWRZertifikat.Location = New System.Drawing.Point(196, 156)
        Me.txtNWRZertifikat.Name = "txtNWRZertifikat"
        Me.txtNWRZertifikat.Size = New System.Drawing.Size(508, 20)
        Me.txtNWRZertifikat.StyleController = Me.LayoutControl3
        Me.txtNWRZertifikat.TabIndex = 12
        '
        'txtNWREinfuhrerlaubnisId
        '
        Me.txtNWREinfuhrerlaubnisId.Location = New System.Drawing.Point(196, 108)
        Me.txtNWREinfuhrerlaubnisId.Name = "txtNWREinfuhrerlaubnisId"
        Me.txtNWREinfuhrerlaubnisId.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtNWREinfuhrerlaubnisId.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtNWREinfuhrerlaubnisId.Size = New System.Drawing.Size(593, 20)
        Me.txtNWREinfuhrerlaubnisId.StyleController = Me.LayoutControl3
        Me.txtNWREinfuhrerlaubnisId.TabIndex = 11
        '
        'txtNWRAusfuhrerlaubnisId
        '
        Me.txtNWRAusfuhrerlaubnisId.Location = New System.Drawing.Point(196, 84)
        Me.txtNWRAusfuhrerlaubnisId.Name = "txtNWRAusfuhrerlaubnisId"
        Me.txtNWRAusfuhrerlaubnisId.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtNWRAusfuhrerlaubnisId.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtNWRAusfuhrerlaubnisId.Size = New System.Drawing.Size(593, 20)
        Me.txtNWRAusfuhrerlaubnisId.StyleController = Me.LayoutControl3
        Me.txtNWRAusfuhrerlaubnisId.TabIndex = 10
        '
        'txtNWRErlaubnisId
        '
        Me.txtNWRErlaubnisId.Location = New System.Drawing.Point(196, 60)
        Me.txtNWRErlaubnisId.Name = "txtNWRErlaubnisId"
        Me.txtNWRErlaubnisId.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtNWRErlaubnisId.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtNWRErlaubnisId.Size = New System.Drawing.Size(593, 20)
        Me.txtNWRErlaubnisId.StyleController = Me.LayoutControl3
        Me.txtNWRErlaubnisId.TabIndex = 9
        '
        'txtNWRPersonenId
        '
        Me.txtNWRPersonenId.Location = New System.Drawing.Point(196, 36)
        Me.txtNWRPersonenId.Name = "txtNWRPersonenId"
        Me.txtNWRPersonenId.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtNWRPersonenId.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtNWRPersonenId.Size = New System.Drawing.Size(593, 20)
        Me.txtNWRPersonenId.StyleController = Me.LayoutControl3
        Me.txtNWRPersonenId.TabIndex = 8
        '
        'txtNWRPin
        '
        Me.txtNWRPin.Location = New System.Drawing.Point(196, 182)
        Me.txtNWRPin.Name = "txtNWRPin"
        Me.txtNWRPin.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNWRPin.Size = New System.Drawing.Size(593, 20)
        Me.txtNWRPin.StyleController = Me.LayoutControl3
        Me.txtNWRPin.TabIndex = 7
        '
        'txtNWRAnwenderkennung
        '
        Me.txtNWRAnwenderkennung.Location = New System.Drawing.Point(196, 12)
        Me.txtNWRAnwenderkennung.Name = "txtNWRAnwenderkennung"
        Me.txtNWRAnwenderkennung.Size = New System.Drawing.Size(593, 20)
        Me.txtNWRAnwenderkennung.StyleController = Me.LayoutControl3
        Me.txtNWRAnwenderkennung.TabIndex = 6
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem27, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.EmptySpaceItem12, Me.LayoutControlItem33, Me.EmptySpaceItem13, Me.LayoutControlItem28, Me.LayoutControlItem34})
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(801, 322)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtNWRAnwenderkennung
        Me.LayoutControlItem27.CustomizationFormText = "Anwenderkennung"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(781, 24)
        Me.LayoutControlItem27.Text = "Anwenderkennung"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(181, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.txtNWRPersonenId
        Me.LayoutControlItem29.CustomizationFormText = "Personen-Id Erlaubnisinhaber"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(781, 24)
        Me.LayoutControlItem29.Text = "Personen-/Firmen-Id Erlaubnisinhaber"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(181, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtNWRErlaubnisId
        Me.LayoutControlItem30.CustomizationFormText = "Erlaubnis-Id"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(781, 24)
        Me.LayoutControlItem30.Text = "Erlaubnis-Id"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(181, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.txtNWRAusfuhrerlaubnisId
        Me.LayoutControlItem31.CustomizationFormText = "Ausfuhrerlaubnis HuH Id"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(781, 24)
        Me.LayoutControlItem31.Text = "Ausfuhrerlaubnis HuH Id"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(181, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.txtNWREinfuhrerlaubnisId
        Me.LayoutControlItem32.CustomizationFormText = "Einfuhrerlaubnis HuH Id"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(781, 24)
        Me.LayoutControlItem32.Text = "Einfuhrerlaubnis HuH Id"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(181, 13)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(781, 24)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.txtNWRZertifikat
        Me.LayoutControlItem33.CustomizationFormText = "Zertifikatsdatei"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(696, 26)
        Me.LayoutControlItem33.Text = "Zertifikatsdatei"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(181, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 194)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(781, 108)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.txtNWRPin
        Me.LayoutControlItem28.CustomizationFormText = "PIN"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 170)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(781, 24)
        Me.LayoutControlItem28.Text = "PIN"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(181, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.btnNWRGetZert
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(696, 144)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(85, 26)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.btnLoad)
        Me.LayoutControl2.Controls.Add(Me.txtDBAutoSicherung)
        Me.LayoutControl2.Location = New System.Drawing.Point(24, 57)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(801, 365)
        Me.LayoutControl2.TabIndex = 20
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(661, 12)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(128, 22)
        Me.btnLoad.StyleController = Me.LayoutControl2
        Me.btnLoad.TabIndex = 5
        Me.btnLoad.Text = "..."
        '
        'txtDBAutoSicherung
        '
        Me.txtDBAutoSicherung.Location = New System.Drawing.Point(105, 12)
        Me.txtDBAutoSicherung.Name = "txtDBAutoSicherung"
        Me.txtDBAutoSicherung.Size = New System.Drawing.Size(552, 20)
        Me.txtDBAutoSicherung.StyleController = Me.LayoutControl2
        Me.txtDBAutoSicherung.TabIndex = 4
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.EmptySpaceItem10, Me.LayoutControlItem23})
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(801, 365)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtDBAutoSicherung
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(649, 26)
        Me.LayoutControlItem22.Text = "DB Sicherungspfad"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 26)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(781, 319)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.btnLoad
        Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(649, 0)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(132, 26)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'txtMaxBelId
        '
        Me.txtMaxBelId.Location = New System.Drawing.Point(194, 177)
        Me.txtMaxBelId.Name = "txtMaxBelId"
        Me.txtMaxBelId.Size = New System.Drawing.Size(631, 20)
        Me.txtMaxBelId.StyleController = Me.LayoutControl
        Me.txtMaxBelId.TabIndex = 19
        '
        'txtS50Pass
        '
        Me.txtS50Pass.Location = New System.Drawing.Point(194, 153)
        Me.txtS50Pass.Name = "txtS50Pass"
        Me.txtS50Pass.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtS50Pass.Size = New System.Drawing.Size(631, 20)
        Me.txtS50Pass.StyleController = Me.LayoutControl
        Me.txtS50Pass.TabIndex = 18
        '
        'txtS50User
        '
        Me.txtS50User.Location = New System.Drawing.Point(194, 129)
        Me.txtS50User.Name = "txtS50User"
        Me.txtS50User.Size = New System.Drawing.Size(631, 20)
        Me.txtS50User.StyleController = Me.LayoutControl
        Me.txtS50User.TabIndex = 17
        '
        'txtS50Database
        '
        Me.txtS50Database.Location = New System.Drawing.Point(194, 105)
        Me.txtS50Database.Name = "txtS50Database"
        Me.txtS50Database.Size = New System.Drawing.Size(631, 20)
        Me.txtS50Database.StyleController = Me.LayoutControl
        Me.txtS50Database.TabIndex = 16
        '
        'txtS50Server
        '
        Me.txtS50Server.Location = New System.Drawing.Point(194, 57)
        Me.txtS50Server.Name = "txtS50Server"
        Me.txtS50Server.Size = New System.Drawing.Size(631, 20)
        Me.txtS50Server.StyleController = Me.LayoutControl
        Me.txtS50Server.TabIndex = 15
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtPasswortNeu2)
        Me.LayoutControl1.Controls.Add(Me.txtPasswortNeu1)
        Me.LayoutControl1.Controls.Add(Me.txtPasswortAlt)
        Me.LayoutControl1.Location = New System.Drawing.Point(24, 57)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(520, 213, 250, 350))
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(801, 365)
        Me.LayoutControl1.TabIndex = 14
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtPasswortNeu2
        '
        Me.txtPasswortNeu2.Location = New System.Drawing.Point(155, 60)
        Me.txtPasswortNeu2.Name = "txtPasswortNeu2"
        Me.txtPasswortNeu2.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswortNeu2.Size = New System.Drawing.Size(634, 20)
        Me.txtPasswortNeu2.StyleController = Me.LayoutControl1
        Me.txtPasswortNeu2.TabIndex = 6
        '
        'txtPasswortNeu1
        '
        Me.txtPasswortNeu1.Location = New System.Drawing.Point(155, 36)
        Me.txtPasswortNeu1.Name = "txtPasswortNeu1"
        Me.txtPasswortNeu1.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswortNeu1.Size = New System.Drawing.Size(634, 20)
        Me.txtPasswortNeu1.StyleController = Me.LayoutControl1
        Me.txtPasswortNeu1.TabIndex = 5
        '
        'txtPasswortAlt
        '
        Me.txtPasswortAlt.Location = New System.Drawing.Point(155, 12)
        Me.txtPasswortAlt.Name = "txtPasswortAlt"
        Me.txtPasswortAlt.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswortAlt.Size = New System.Drawing.Size(634, 20)
        Me.txtPasswortAlt.StyleController = Me.LayoutControl1
        Me.txtPasswortAlt.TabIndex = 4
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(801, 365)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtPasswortAlt
        Me.LayoutControlItem13.CustomizationFormText = "Altes Passwort"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(781, 24)
        Me.LayoutControlItem13.Text = "Altes Passwort"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(140, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtPasswortNeu1
        Me.LayoutControlItem14.CustomizationFormText = "Neues Passwort"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(781, 24)
        Me.LayoutControlItem14.Text = "Neues Passwort"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(140, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtPasswortNeu2
        Me.LayoutControlItem15.CustomizationFormText = "Neues Passwort Wiederholen"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(781, 297)
        Me.LayoutControlItem15.Text = "Neues Passwort Wiederholen"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(140, 13)
        '
        'chkBehoerdenmeldung_AndruckWBKEintragung
        '
        Me.chkBehoerdenmeldung_AndruckWBKEintragung.Location = New System.Drawing.Point(377, 249)
        Me.chkBehoerdenmeldung_AndruckWBKEintragung.Name = "chkBehoerdenmeldung_AndruckWBKEintragung"
        Me.chkBehoerdenmeldung_AndruckWBKEintragung.Size = New System.Drawing.Size(448, 20)
        Me.chkBehoerdenmeldung_AndruckWBKEintragung.TabIndex = 13
        Me.chkBehoerdenmeldung_AndruckWBKEintragung.Text = "Andruck WBK Eintragung"
        Me.chkBehoerdenmeldung_AndruckWBKEintragung.UseVisualStyleBackColor = True
        '
        'txtVDB_APIKey
        '
        Me.txtVDB_APIKey.Location = New System.Drawing.Point(194, 81)
        Me.txtVDB_APIKey.Name = "txtVDB_APIKey"
        Me.txtVDB_APIKey.Size = New System.Drawing.Size(631, 20)
        Me.txtVDB_APIKey.StyleController = Me.LayoutControl
        Me.txtVDB_APIKey.TabIndex = 12
        '
        'txtVDB_Mitgliedsnummer
        '
        Me.txtVDB_Mitgliedsnummer.Location = New System.Drawing.Point(194, 57)
        Me.txtVDB_Mitgliedsnummer.Name = "txtVDB_Mitgliedsnummer"
        Me.txtVDB_Mitgliedsnummer.Size = New System.Drawing.Size(631, 20)
        Me.txtVDB_Mitgliedsnummer.StyleController = Me.LayoutControl
        Me.txtVDB_Mitgliedsnummer.TabIndex = 11
        '
        'cboBehoerdenmeldung_Meldungstyp
        '
        Me.cboBehoerdenmeldung_Meldungstyp.Location = New System.Drawing.Point(194, 177)
        Me.cboBehoerdenmeldung_Meldungstyp.Name = "cboBehoerdenmeldung_Meldungstyp"
        Me.cboBehoerdenmeldung_Meldungstyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBehoerdenmeldung_Meldungstyp.Properties.Items.AddRange(New Object() {"DE", "AT"})
        Me.cboBehoerdenmeldung_Meldungstyp.Size = New System.Drawing.Size(631, 20)
        Me.cboBehoerdenmeldung_Meldungstyp.StyleController = Me.LayoutControl
        Me.cboBehoerdenmeldung_Meldungstyp.TabIndex = 9
        '
        'txtBehoerdenmeldung_Ort
        '
        Me.txtBehoerdenmeldung_Ort.Location = New System.Drawing.Point(194, 129)
        Me.txtBehoerdenmeldung_Ort.Name = "txtBehoerdenmeldung_Ort"
        Me.txtBehoerdenmeldung_Ort.Size = New System.Drawing.Size(631, 20)
        Me.txtBehoerdenmeldung_Ort.StyleController = Me.LayoutControl
        Me.txtBehoerdenmeldung_Ort.TabIndex = 10
        '
        'txtBehoerdenmeldung_PLZ
        '
        Me.txtBehoerdenmeldung_PLZ.Location = New System.Drawing.Point(194, 105)
        Me.txtBehoerdenmeldung_PLZ.Name = "txtBehoerdenmeldung_PLZ"
        Me.txtBehoerdenmeldung_PLZ.Size = New System.Drawing.Size(631, 20)
        Me.txtBehoerdenmeldung_PLZ.StyleController = Me.LayoutControl
        Me.txtBehoerdenmeldung_PLZ.TabIndex = 9
        '
        'txtBehoerdenmeldung_Land
        '
        Me.txtBehoerdenmeldung_Land.Location = New System.Drawing.Point(194, 153)
        Me.txtBehoerdenmeldung_Land.Name = "txtBehoerdenmeldung_Land"
        Me.txtBehoerdenmeldung_Land.Size = New System.Drawing.Size(631, 20)
        Me.txtBehoerdenmeldung_Land.StyleController = Me.LayoutControl
        Me.txtBehoerdenmeldung_Land.TabIndex = 8
        '
        'txtBehoerdenmeldung_Strasse
        '
        Me.txtBehoerdenmeldung_Strasse.Location = New System.Drawing.Point(194, 81)
        Me.txtBehoerdenmeldung_Strasse.Name = "txtBehoerdenmeldung_Strasse"
        Me.txtBehoerdenmeldung_Strasse.Size = New System.Drawing.Size(631, 20)
        Me.txtBehoerdenmeldung_Strasse.StyleController = Me.LayoutControl
        Me.txtBehoerdenmeldung_Strasse.TabIndex = 7
        '
        'txtBehoerdenmeldung_Firma
        '
        Me.txtBehoerdenmeldung_Firma.Location = New System.Drawing.Point(194, 57)
        Me.txtBehoerdenmeldung_Firma.Name = "txtBehoerdenmeldung_Firma"
        Me.txtBehoerdenmeldung_Firma.Size = New System.Drawing.Size(631, 20)
        Me.txtBehoerdenmeldung_Firma.StyleController = Me.LayoutControl
        Me.txtBehoerdenmeldung_Firma.TabIndex = 6
        '
        'GridControlWaffendetails
        '
        Me.GridControlWaffendetails.Location = New System.Drawing.Point(24, 81)
        Me.GridControlWaffendetails.MainView = Me.GridViewWaffendetails
        Me.GridControlWaffendetails.Name = "GridControlWaffendetails"
        Me.GridControlWaffendetails.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.riBezeichnung})
        Me.GridControlWaffendetails.Size = New System.Drawing.Size(801, 327)
        Me.GridControlWaffendetails.TabIndex = 5
        Me.GridControlWaffendetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWaffendetails})
        '
        'GridViewWaffendetails
        '
        Me.GridViewWaffendetails.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcGruppe, Me.gcBezeichnung})
        Me.GridViewWaffendetails.GridControl = Me.GridControlWaffendetails
        Me.GridViewWaffendetails.Name = "GridViewWaffendetails"
        Me.GridViewWaffendetails.NewItemRowText = "- Hier klicken, um einen neuen Datensatz zu erfassen! -"
        Me.GridViewWaffendetails.OptionsFilter.AllowColumnMRUFilterList = False
        Me.GridViewWaffendetails.OptionsFilter.AllowFilterEditor = False
        Me.GridViewWaffendetails.OptionsFilter.AllowMRUFilterList = False
        Me.GridViewWaffendetails.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridViewWaffendetails.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewWaffendetails.OptionsView.ShowGroupPanel = False
        Me.GridViewWaffendetails.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcBezeichnung, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gcGruppe
        '
        Me.gcGruppe.Caption = "Gruppe"
        Me.gcGruppe.FieldName = "Gruppe"
        Me.gcGruppe.Name = "gcGruppe"
        Me.gcGruppe.Width = 100
        '
        'gcBezeichnung
        '
        Me.gcBezeichnung.Caption = "Bezeichnung"
        Me.gcBezeichnung.ColumnEdit = Me.riBezeichnung
        Me.gcBezeichnung.FieldName = "Bezeichnung"
        Me.gcBezeichnung.Name = "gcBezeichnung"
        Me.gcBezeichnung.Visible = True
        Me.gcBezeichnung.VisibleIndex = 0
        Me.gcBezeichnung.Width = 200
        '
        'riBezeichnung
        '
        Me.riBezeichnung.AutoHeight = False
        Me.riBezeichnung.MaxLength = 100
        Me.riBezeichnung.Name = "riBezeichnung"
        '
        'cboGruppe
        '
        Me.cboGruppe.EditValue = "Art"
        Me.cboGruppe.Location = New System.Drawing.Point(194, 57)
        Me.cboGruppe.Name = "cboGruppe"
        Me.cboGruppe.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.cboGruppe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGruppe.Properties.Items.AddRange(New Object() {"Art", "Fabrikat", "Hersteller", "Kaliber", "Zustand"})
        Me.cboGruppe.Properties.Sorted = True
        Me.cboGruppe.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboGruppe.Size = New System.Drawing.Size(389, 20)
        Me.cboGruppe.StyleController = Me.LayoutControl
        Me.cboGruppe.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.TabbedControlGroupGrundlagen})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(849, 446)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(829, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedControlGroupGrundlagen
        '
        Me.TabbedControlGroupGrundlagen.CustomizationFormText = "TabbedControlGroupGrundlagen"
        Me.TabbedControlGroupGrundlagen.Location = New System.Drawing.Point(0, 10)
        Me.TabbedControlGroupGrundlagen.Name = "TabbedControlGroupGrundlagen"
        Me.TabbedControlGroupGrundlagen.SelectedTabPage = Me.tabGrundlagenNWR
        Me.TabbedControlGroupGrundlagen.Size = New System.Drawing.Size(829, 416)
        Me.TabbedControlGroupGrundlagen.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabBehoerdenmeldung, Me.tabWaffendetails, Me.tabVDBSchnittstelle, Me.tabPasswort, Me.tabSage50, Me.tabDBSicherung, Me.tabGrundlagenNWR, Me.tabXWaffeKatalog, Me.tabMobileApp})
        Me.TabbedControlGroupGrundlagen.Text = "tabSage50"
        '
        'tabGrundlagenNWR
        '
        Me.tabGrundlagenNWR.CustomizationFormText = "Grundlagen NWR"
        Me.tabGrundlagenNWR.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26})
        Me.tabGrundlagenNWR.Location = New System.Drawing.Point(0, 0)
        Me.tabGrundlagenNWR.Name = "tabGrundlagenNWR"
        Me.tabGrundlagenNWR.Size = New System.Drawing.Size(805, 369)
        Me.tabGrundlagenNWR.Text = "Grundlagen NWR"
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.LayoutControl3
        Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 43)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(805, 326)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.lblLizenzAktiv
        Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(805, 17)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.btnLizenzaktivierung
        Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(805, 26)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem26.TextVisible = False
        '
        'tabBehoerdenmeldung
        '
        Me.tabBehoerdenmeldung.CustomizationFormText = "Behördenmeldung"
        Me.tabBehoerdenmeldung.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem7, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.EmptySpaceItem9, Me.LayoutControlItem40, Me.LayoutControlItem46})
        Me.tabBehoerdenmeldung.Location = New System.Drawing.Point(0, 0)
        Me.tabBehoerdenmeldung.Name = "tabBehoerdenmeldung"
        Me.tabBehoerdenmeldung.Size = New System.Drawing.Size(805, 369)
        Me.tabBehoerdenmeldung.Text = "Behördenmeldung"
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 216)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(805, 153)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtBehoerdenmeldung_Firma
        Me.LayoutControlItem3.CustomizationFormText = "Name / Firma"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem3.Text = "Name / Firma"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtBehoerdenmeldung_Strasse
        Me.LayoutControlItem4.CustomizationFormText = "Straße / Hausnummer"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem4.Text = "Straße"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtBehoerdenmeldung_PLZ
        Me.LayoutControlItem6.CustomizationFormText = "PLZ / Ort"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem6.Text = "PLZ"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtBehoerdenmeldung_Ort
        Me.LayoutControlItem7.CustomizationFormText = "Ort"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem7.Text = "Ort"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtBehoerdenmeldung_Land
        Me.LayoutControlItem5.CustomizationFormText = "Landerkürzel"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem5.Text = "Landerkürzel"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cboBehoerdenmeldung_Meldungstyp
        Me.LayoutControlItem8.CustomizationFormText = "Meldungstyp"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem8.Text = "Meldungstyp"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.chkBehoerdenmeldung_AndruckWBKEintragung
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(353, 192)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(452, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(353, 24)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.cboBehoerdenmeldung_Sonderlayout
        Me.LayoutControlItem40.CustomizationFormText = "Sonderlayout"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem40.Text = "Sonderlayout"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.txtSiteCode
        Me.LayoutControlItem46.CustomizationFormText = "Site Code"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem46.Text = "Site Code"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(167, 13)
        '
        'tabWaffendetails
        '
        Me.tabWaffendetails.CustomizationFormText = "Erfassung"
        Me.tabWaffendetails.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.LayoutControlItem1, Me.EmptySpaceItem6, Me.LayoutControlItem2})
        Me.tabWaffendetails.Location = New System.Drawing.Point(0, 0)
        Me.tabWaffendetails.Name = "tabWaffendetails"
        Me.tabWaffendetails.Size = New System.Drawing.Size(805, 369)
        Me.tabWaffendetails.Text = "Waffendetails"
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 355)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(805, 14)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cboGruppe
        Me.LayoutControlItem1.CustomizationFormText = "Gruppe"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(563, 24)
        Me.LayoutControlItem1.Text = "Gruppe"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(167, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(563, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(242, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridControlWaffendetails
        Me.LayoutControlItem2.CustomizationFormText = "Waffendetails"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(805, 331)
        Me.LayoutControlItem2.Text = "Waffendetails"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'tabVDBSchnittstelle
        '
        Me.tabVDBSchnittstelle.CustomizationFormText = "VDB-Schnittstelle"
        Me.tabVDBSchnittstelle.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.EmptySpaceItem8})
        Me.tabVDBSchnittstelle.Location = New System.Drawing.Point(0, 0)
        Me.tabVDBSchnittstelle.Name = "tabVDBSchnittstelle"
        Me.tabVDBSchnittstelle.Size = New System.Drawing.Size(805, 369)
        Me.tabVDBSchnittstelle.Text = "VDB-Schnittstelle"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtVDB_Mitgliedsnummer
        Me.LayoutControlItem9.CustomizationFormText = "Mitgliedernummer"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem9.Text = "Mitgliedsnummer"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtVDB_APIKey
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem10.Text = "API Schlüssel"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(167, 13)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(805, 321)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabPasswort
        '
        Me.tabPasswort.CustomizationFormText = "Passwort"
        Me.tabPasswort.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.tabPasswort.Location = New System.Drawing.Point(0, 0)
        Me.tabPasswort.Name = "tabPasswort"
        Me.tabPasswort.Size = New System.Drawing.Size(805, 369)
        Me.tabPasswort.Text = "Passwort"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.LayoutControl1
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(805, 369)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'tabSage50
        '
        Me.tabSage50.CustomizationFormText = "LayoutControlGroup2"
        Me.tabSage50.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem44})
        Me.tabSage50.Location = New System.Drawing.Point(0, 0)
        Me.tabSage50.Name = "tabSage50"
        Me.tabSage50.Size = New System.Drawing.Size(805, 369)
        Me.tabSage50.Text = "Sage 50"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.txtS50Server
        Me.LayoutControlItem16.CustomizationFormText = "Sage 50 DB Server"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem16.Text = "Sage 50 DB Server"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtS50Database
        Me.LayoutControlItem17.CustomizationFormText = "Sage 50 Datenbank"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem17.Text = "Sage 50 Datenbank"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtS50User
        Me.LayoutControlItem18.CustomizationFormText = "Sage 50 Benutzer"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem18.Text = "Sage 50 Benutzer"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtS50Pass
        Me.LayoutControlItem19.CustomizationFormText = "Sage 50 Passwort"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem19.Text = "Sage 50 Passwort"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtMaxBelId
        Me.LayoutControlItem20.CustomizationFormText = "Maximale Beleg ID"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem20.Text = "Maximale Beleg ID"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.chkS50MySQL
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.txtS50Port
        Me.LayoutControlItem39.CustomizationFormText = "Sage 50 Port (Nur Sage DB/MySQL)"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem39.Text = "Sage 50 Port (Nur SageDB/MySQL)"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.chkAdressSync
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(805, 201)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'tabDBSicherung
        '
        Me.tabDBSicherung.CustomizationFormText = "Auto DB Sicherung"
        Me.tabDBSicherung.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21})
        Me.tabDBSicherung.Location = New System.Drawing.Point(0, 0)
        Me.tabDBSicherung.Name = "tabDBSicherung"
        Me.tabDBSicherung.Size = New System.Drawing.Size(805, 369)
        Me.tabDBSicherung.Text = "Auto DB Sicherung"
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.LayoutControl2
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(805, 369)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'tabXWaffeKatalog
        '
        Me.tabXWaffeKatalog.CustomizationFormText = "XWaffe Katalog"
        Me.tabXWaffeKatalog.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem14, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.EmptySpaceItem15, Me.LayoutControlItem37, Me.LayoutControlItem45})
        Me.tabXWaffeKatalog.Location = New System.Drawing.Point(0, 0)
        Me.tabXWaffeKatalog.Name = "tabXWaffeKatalog"
        Me.tabXWaffeKatalog.Size = New System.Drawing.Size(805, 369)
        Me.tabXWaffeKatalog.Text = "XWaffe Kataloge"
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(792, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(13, 26)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.cboXWaffeShortName
        Me.LayoutControlItem35.CustomizationFormText = "Kurzbezeichnung"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(507, 26)
        Me.LayoutControlItem35.Text = "XWaffe Katalog"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(167, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.GridControlXWaffeKatalog
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(805, 329)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(0, 355)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(805, 14)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.cmdReloadXWaffe
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(507, 0)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(160, 26)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.cmdImportMatrix
        Me.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(667, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(125, 26)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'tabMobileApp
        '
        Me.tabMobileApp.CustomizationFormText = "Mobile App"
        Me.tabMobileApp.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem41, Me.LayoutControlItem42, Me.EmptySpaceItem3, Me.LayoutControlItem43, Me.EmptySpaceItem16})
        Me.tabMobileApp.Location = New System.Drawing.Point(0, 0)
        Me.tabMobileApp.Name = "tabMobileApp"
        Me.tabMobileApp.Size = New System.Drawing.Size(805, 369)
        Me.tabMobileApp.Text = "Mobile App"
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.chkSignalRAktiv
        Me.LayoutControlItem41.CustomizationFormText = "LayoutControlItem41"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(805, 24)
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem41.TextVisible = False
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.txtBarCode
        Me.LayoutControlItem42.CustomizationFormText = "LayoutControlItem42"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem42.MinSize = New System.Drawing.Size(54, 20)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(184, 170)
        Me.LayoutControlItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 211)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(805, 158)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.lblInfo
        Me.LayoutControlItem43.CustomizationFormText = "LayoutControlItem43"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 194)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(805, 17)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem43.TextVisible = False
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(184, 24)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(621, 170)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(10, 120)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(444, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 26)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(491, 327)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmGrundlagen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 446)
        Me.Controls.Add(Me.LayoutControl)
        Me.IconOptions.Icon = CType(resources.GetObject("frmGrundlagen.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGrundlagen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grundlagen - CALRADOR IxsaTor Basic"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.txtSiteCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAdressSync.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSignalRAktiv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBehoerdenmeldung_Sonderlayout.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS50Port.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkS50MySQL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlXWaffeKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewXWaffeKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboXWaffeShortName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl3.ResumeLayout(False)
        CType(Me.txtNWRZertifikat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWREinfuhrerlaubnisId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRAusfuhrerlaubnisId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRErlaubnisId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRPersonenId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRPin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRAnwenderkennung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.txtDBAutoSicherung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxBelId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS50Pass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS50User.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS50Database.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtS50Server.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtPasswortNeu2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasswortNeu1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasswortAlt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVDB_APIKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVDB_Mitgliedsnummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBehoerdenmeldung_Meldungstyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBehoerdenmeldung_Ort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBehoerdenmeldung_PLZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBehoerdenmeldung_Land.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBehoerdenmeldung_Strasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBehoerdenmeldung_Firma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlWaffendetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWaffendetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riBezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGruppe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroupGrundlagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGrundlagenNWR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabBehoerdenmeldung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabWaffendetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabVDBSchnittstelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPasswort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSage50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabDBSicherung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabXWaffeKatalog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMobileApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
