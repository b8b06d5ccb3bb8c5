<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVDBSchnittstelle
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

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVDBSchnittstelle))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.lueUnterkategorie = New DevExpress.XtraEditors.LookUpEdit()
        Me.lstBilder = New DevExpress.XtraEditors.ListBoxControl()
        Me.txtUniqueID = New DevExpress.XtraEditors.TextEdit()
        Me.txtSonstiges = New DevExpress.XtraEditors.TextEdit()
        Me.txtBeschreibung = New DevExpress.XtraEditors.TextEdit()
        Me.chkDifferenzbesteuerung = New DevExpress.XtraEditors.CheckEdit()
        Me.txtWaffenbuchnummer = New DevExpress.XtraEditors.TextEdit()
        Me.txtPreisbeschreibung = New DevExpress.XtraEditors.TextEdit()
        Me.chkErwerbserlaubnis = New DevExpress.XtraEditors.CheckEdit()
        Me.txtArtikelnummer = New DevExpress.XtraEditors.TextEdit()
        Me.txtZustand = New DevExpress.XtraEditors.TextEdit()
        Me.txtKaliber = New DevExpress.XtraEditors.TextEdit()
        Me.txtPreis = New DevExpress.XtraEditors.TextEdit()
        Me.txtAPIKey = New DevExpress.XtraEditors.TextEdit()
        Me.txtMitgliedsnummer = New DevExpress.XtraEditors.TextEdit()
        Me.txtModell = New DevExpress.XtraEditors.TextEdit()
        Me.txtHersteller = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.cmdBildDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdBildAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAbort = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.lueUnterkategorie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstBilder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUniqueID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSonstiges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBeschreibung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDifferenzbesteuerung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWaffenbuchnummer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPreisbeschreibung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkErwerbserlaubnis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArtikelnummer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZustand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKaliber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPreis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAPIKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMitgliedsnummer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModell.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHersteller.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomizationMenu = False
        Me.LayoutControl.Controls.Add(Me.lueUnterkategorie)
        Me.LayoutControl.Controls.Add(Me.cmdBildDelete)
        Me.LayoutControl.Controls.Add(Me.cmdBildAdd)
        Me.LayoutControl.Controls.Add(Me.cmdAbort)
        Me.LayoutControl.Controls.Add(Me.cmdOK)
        Me.LayoutControl.Controls.Add(Me.lstBilder)
        Me.LayoutControl.Controls.Add(Me.txtUniqueID)
        Me.LayoutControl.Controls.Add(Me.txtSonstiges)
        Me.LayoutControl.Controls.Add(Me.txtBeschreibung)
        Me.LayoutControl.Controls.Add(Me.chkDifferenzbesteuerung)
        Me.LayoutControl.Controls.Add(Me.txtWaffenbuchnummer)
        Me.LayoutControl.Controls.Add(Me.txtPreisbeschreibung)
        Me.LayoutControl.Controls.Add(Me.chkErwerbserlaubnis)
        Me.LayoutControl.Controls.Add(Me.txtArtikelnummer)
        Me.LayoutControl.Controls.Add(Me.txtZustand)
        Me.LayoutControl.Controls.Add(Me.txtKaliber)
        Me.LayoutControl.Controls.Add(Me.txtPreis)
        Me.LayoutControl.Controls.Add(Me.txtAPIKey)
        Me.LayoutControl.Controls.Add(Me.txtMitgliedsnummer)
        Me.LayoutControl.Controls.Add(Me.txtModell)
        Me.LayoutControl.Controls.Add(Me.txtHersteller)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(692, 573)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'lueUnterkategorie
        '
        Me.lueUnterkategorie.Location = New System.Drawing.Point(134, 250)
        Me.lueUnterkategorie.Name = "lueUnterkategorie"
        Me.lueUnterkategorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueUnterkategorie.Properties.NullText = ""
        Me.lueUnterkategorie.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueUnterkategorie.Size = New System.Drawing.Size(546, 20)
        Me.lueUnterkategorie.StyleController = Me.LayoutControl
        Me.lueUnterkategorie.TabIndex = 18
        '
        'lstBilder
        '
        Me.lstBilder.Location = New System.Drawing.Point(134, 345)
        Me.lstBilder.Name = "lstBilder"
        Me.lstBilder.Size = New System.Drawing.Size(415, 140)
        Me.lstBilder.StyleController = Me.LayoutControl
        Me.lstBilder.TabIndex = 32
        '
        'txtUniqueID
        '
        Me.txtUniqueID.Location = New System.Drawing.Point(134, 130)
        Me.txtUniqueID.Name = "txtUniqueID"
        Me.txtUniqueID.Properties.ReadOnly = True
        Me.txtUniqueID.Size = New System.Drawing.Size(546, 20)
        Me.txtUniqueID.StyleController = Me.LayoutControl
        Me.txtUniqueID.TabIndex = 2
        Me.txtUniqueID.TabStop = False
        '
        'txtSonstiges
        '
        Me.txtSonstiges.Location = New System.Drawing.Point(134, 298)
        Me.txtSonstiges.Name = "txtSonstiges"
        Me.txtSonstiges.Size = New System.Drawing.Size(546, 20)
        Me.txtSonstiges.StyleController = Me.LayoutControl
        Me.txtSonstiges.TabIndex = 20
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.Location = New System.Drawing.Point(134, 274)
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.Size = New System.Drawing.Size(546, 20)
        Me.txtBeschreibung.StyleController = Me.LayoutControl
        Me.txtBeschreibung.TabIndex = 19
        '
        'chkDifferenzbesteuerung
        '
        Me.chkDifferenzbesteuerung.Location = New System.Drawing.Point(359, 322)
        Me.chkDifferenzbesteuerung.Name = "chkDifferenzbesteuerung"
        Me.chkDifferenzbesteuerung.Properties.Caption = "Differenzbesteuert"
        Me.chkDifferenzbesteuerung.Size = New System.Drawing.Size(321, 19)
        Me.chkDifferenzbesteuerung.StyleController = Me.LayoutControl
        Me.chkDifferenzbesteuerung.TabIndex = 31
        '
        'txtWaffenbuchnummer
        '
        Me.txtWaffenbuchnummer.Location = New System.Drawing.Point(459, 226)
        Me.txtWaffenbuchnummer.Name = "txtWaffenbuchnummer"
        Me.txtWaffenbuchnummer.Size = New System.Drawing.Size(221, 20)
        Me.txtWaffenbuchnummer.StyleController = Me.LayoutControl
        Me.txtWaffenbuchnummer.TabIndex = 17
        '
        'txtPreisbeschreibung
        '
        Me.txtPreisbeschreibung.Location = New System.Drawing.Point(459, 154)
        Me.txtPreisbeschreibung.Name = "txtPreisbeschreibung"
        Me.txtPreisbeschreibung.Size = New System.Drawing.Size(221, 20)
        Me.txtPreisbeschreibung.StyleController = Me.LayoutControl
        Me.txtPreisbeschreibung.TabIndex = 11
        '
        'chkErwerbserlaubnis
        '
        Me.chkErwerbserlaubnis.Location = New System.Drawing.Point(34, 322)
        Me.chkErwerbserlaubnis.Name = "chkErwerbserlaubnis"
        Me.chkErwerbserlaubnis.Properties.Caption = "Erwerbserlaubnis notwendig"
        Me.chkErwerbserlaubnis.Size = New System.Drawing.Size(321, 19)
        Me.chkErwerbserlaubnis.StyleController = Me.LayoutControl
        Me.chkErwerbserlaubnis.TabIndex = 30
        '
        'txtArtikelnummer
        '
        Me.txtArtikelnummer.Location = New System.Drawing.Point(134, 226)
        Me.txtArtikelnummer.Name = "txtArtikelnummer"
        Me.txtArtikelnummer.Size = New System.Drawing.Size(221, 20)
        Me.txtArtikelnummer.StyleController = Me.LayoutControl
        Me.txtArtikelnummer.TabIndex = 16
        '
        'txtZustand
        '
        Me.txtZustand.Location = New System.Drawing.Point(459, 202)
        Me.txtZustand.Name = "txtZustand"
        Me.txtZustand.Size = New System.Drawing.Size(221, 20)
        Me.txtZustand.StyleController = Me.LayoutControl
        Me.txtZustand.TabIndex = 15
        '
        'txtKaliber
        '
        Me.txtKaliber.Location = New System.Drawing.Point(134, 202)
        Me.txtKaliber.Name = "txtKaliber"
        Me.txtKaliber.Size = New System.Drawing.Size(221, 20)
        Me.txtKaliber.StyleController = Me.LayoutControl
        Me.txtKaliber.TabIndex = 14
        '
        'txtPreis
        '
        Me.txtPreis.Location = New System.Drawing.Point(134, 154)
        Me.txtPreis.Name = "txtPreis"
        Me.txtPreis.Size = New System.Drawing.Size(221, 20)
        Me.txtPreis.StyleController = Me.LayoutControl
        Me.txtPreis.TabIndex = 10
        '
        'txtAPIKey
        '
        Me.txtAPIKey.Location = New System.Drawing.Point(459, 53)
        Me.txtAPIKey.Name = "txtAPIKey"
        Me.txtAPIKey.Properties.ReadOnly = True
        Me.txtAPIKey.Size = New System.Drawing.Size(221, 20)
        Me.txtAPIKey.StyleController = Me.LayoutControl
        Me.txtAPIKey.TabIndex = 1
        Me.txtAPIKey.TabStop = False
        '
        'txtMitgliedsnummer
        '
        Me.txtMitgliedsnummer.Location = New System.Drawing.Point(134, 53)
        Me.txtMitgliedsnummer.Name = "txtMitgliedsnummer"
        Me.txtMitgliedsnummer.Properties.ReadOnly = True
        Me.txtMitgliedsnummer.Size = New System.Drawing.Size(221, 20)
        Me.txtMitgliedsnummer.StyleController = Me.LayoutControl
        Me.txtMitgliedsnummer.TabIndex = 0
        Me.txtMitgliedsnummer.TabStop = False
        '
        'txtModell
        '
        Me.txtModell.Location = New System.Drawing.Point(459, 178)
        Me.txtModell.Name = "txtModell"
        Me.txtModell.Size = New System.Drawing.Size(221, 20)
        Me.txtModell.StyleController = Me.LayoutControl
        Me.txtModell.TabIndex = 13
        '
        'txtHersteller
        '
        Me.txtHersteller.Location = New System.Drawing.Point(134, 178)
        Me.txtHersteller.Name = "txtHersteller"
        Me.txtHersteller.Size = New System.Drawing.Size(221, 20)
        Me.txtHersteller.StyleController = Me.LayoutControl
        Me.txtHersteller.TabIndex = 12
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.LayoutControlGroup2, Me.EmptySpaceItem5, Me.LayoutControlGroup3, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.EmptySpaceItem7})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(714, 556)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(684, 10)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 516)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 516)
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
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(694, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 526)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(694, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.Text = "EmptySpaceItem4"
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "VDB Schnittstellenparameter"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(674, 67)
        Me.LayoutControlGroup2.Text = "VDB Schnittstellenparameter"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtMitgliedsnummer
        Me.LayoutControlItem4.CustomizationFormText = "Mitgliedsnummer"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem4.Text = "Mitgliedsnummer"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtAPIKey
        Me.LayoutControlItem5.CustomizationFormText = "API Schlüssel"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(325, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem5.Text = "API Schlüssel"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(97, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(10, 77)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(674, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.Text = "EmptySpaceItem5"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Angaben"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem13, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem6, Me.LayoutControlItem12, Me.LayoutControlItem1, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.EmptySpaceItem6, Me.LayoutControlItem14, Me.LayoutControlItem21})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(10, 87)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(674, 402)
        Me.LayoutControlGroup3.Text = "Angaben"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtHersteller
        Me.LayoutControlItem2.CustomizationFormText = "Hersteller"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem2.Text = "Hersteller"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtModell
        Me.LayoutControlItem3.CustomizationFormText = "Modell"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(325, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem3.Text = "Modell"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtKaliber
        Me.LayoutControlItem7.CustomizationFormText = "Kaliber"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem7.Text = "Kaliber"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtZustand
        Me.LayoutControlItem8.CustomizationFormText = "Zustand"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(325, 72)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem8.Text = "Zustand"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtArtikelnummer
        Me.LayoutControlItem9.CustomizationFormText = "Artikelnummer"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem9.Text = "Artikelnummer"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.chkDifferenzbesteuerung
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(325, 192)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(325, 23)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtBeschreibung
        Me.LayoutControlItem10.CustomizationFormText = "Beschreibung"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(650, 24)
        Me.LayoutControlItem10.Text = "Beschreibung"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtSonstiges
        Me.LayoutControlItem11.CustomizationFormText = "Sonstiges"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(650, 24)
        Me.LayoutControlItem11.Text = "Sonstiges"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtPreis
        Me.LayoutControlItem6.CustomizationFormText = "Preis"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem6.Text = "Preis"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtWaffenbuchnummer
        Me.LayoutControlItem12.CustomizationFormText = "Waffenbuchnummer"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(325, 96)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem12.Text = "Waffenbuchnummer"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtPreisbeschreibung
        Me.LayoutControlItem1.CustomizationFormText = "Preisbeschreibung"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(325, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(325, 24)
        Me.LayoutControlItem1.Text = "Preisbeschreibung"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtUniqueID
        Me.LayoutControlItem15.CustomizationFormText = "Unique ID"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(650, 24)
        Me.LayoutControlItem15.Text = "Unique ID"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lstBilder
        Me.LayoutControlItem16.CustomizationFormText = "Bilder"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 215)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(519, 144)
        Me.LayoutControlItem16.Text = "Bilder"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(97, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(519, 267)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(131, 92)
        Me.EmptySpaceItem6.Text = "EmptySpaceItem6"
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.chkErwerbserlaubnis
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(325, 23)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.lueUnterkategorie
        Me.LayoutControlItem21.CustomizationFormText = "Unterkategorie"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(650, 24)
        Me.LayoutControlItem21.Text = "Unterkategorie"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(97, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(10, 489)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 11)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 11)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(674, 11)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'cmdBildDelete
        '
        Me.cmdBildDelete.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Cancel_016x016
        Me.cmdBildDelete.Location = New System.Drawing.Point(553, 371)
        Me.cmdBildDelete.Name = "cmdBildDelete"
        Me.cmdBildDelete.Size = New System.Drawing.Size(127, 22)
        Me.cmdBildDelete.StyleController = Me.LayoutControl
        Me.cmdBildDelete.TabIndex = 34
        Me.cmdBildDelete.Text = "Bild entfernen"
        '
        'cmdBildAdd
        '
        Me.cmdBildAdd.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Search_016x016
        Me.cmdBildAdd.Location = New System.Drawing.Point(553, 345)
        Me.cmdBildAdd.Name = "cmdBildAdd"
        Me.cmdBildAdd.Size = New System.Drawing.Size(127, 22)
        Me.cmdBildAdd.StyleController = Me.LayoutControl
        Me.cmdBildAdd.TabIndex = 33
        Me.cmdBildAdd.Text = "Bild hinzufügen"
        '
        'cmdAbort
        '
        Me.cmdAbort.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Cancel_016x016
        Me.cmdAbort.Location = New System.Drawing.Point(359, 512)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(333, 22)
        Me.cmdAbort.StyleController = Me.LayoutControl
        Me.cmdAbort.TabIndex = 51
        Me.cmdAbort.Text = "Abbrechen"
        '
        'cmdOK
        '
        Me.cmdOK.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.OK_016x016
        Me.cmdOK.Location = New System.Drawing.Point(22, 512)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(333, 22)
        Me.cmdOK.StyleController = Me.LayoutControl
        Me.cmdOK.TabIndex = 50
        Me.cmdOK.Text = "Übermitteln"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.cmdBildAdd
        Me.LayoutControlItem19.CustomizationFormText = "LayoutControlItem19"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(519, 215)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem19.Text = "LayoutControlItem19"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextToControlDistance = 0
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.cmdBildDelete
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(519, 241)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(131, 26)
        Me.LayoutControlItem20.Text = "LayoutControlItem20"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextToControlDistance = 0
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.cmdOK
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(10, 500)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(337, 26)
        Me.LayoutControlItem17.Text = "LayoutControlItem17"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.cmdAbort
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(347, 500)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(337, 26)
        Me.LayoutControlItem18.Text = "LayoutControlItem18"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextToControlDistance = 0
        Me.LayoutControlItem18.TextVisible = False
        '
        'frmVDBSchnittstelle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.LayoutControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVDBSchnittstelle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VDB Schnittstelle - CALRADOR IxsaTor Basic"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.lueUnterkategorie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstBilder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUniqueID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSonstiges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBeschreibung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDifferenzbesteuerung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWaffenbuchnummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPreisbeschreibung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkErwerbserlaubnis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArtikelnummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZustand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKaliber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPreis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAPIKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMitgliedsnummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModell.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHersteller.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtAPIKey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMitgliedsnummer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtModell As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHersteller As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtKaliber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPreis As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtArtikelnummer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtZustand As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkErwerbserlaubnis As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDifferenzbesteuerung As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtWaffenbuchnummer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPreisbeschreibung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSonstiges As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBeschreibung As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtUniqueID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lstBilder As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdAbort As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmdBildDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBildAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lueUnterkategorie As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
End Class
