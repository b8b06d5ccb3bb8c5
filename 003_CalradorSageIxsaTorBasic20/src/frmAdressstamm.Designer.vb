Partial Class frmAdressstamm
    Inherits DevExpress.XtraEditors.XtraForm

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdressstamm))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdNeu = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSpeichern = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lueNWRStaatCode = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtSiteCode = New DevExpress.XtraEditors.TextEdit()
        Me.cmdBerLoeschen = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdBerNeu = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdBerSpeichern = New DevExpress.XtraEditors.SimpleButton()
        Me.dteBerGueltigBis = New DevExpress.XtraEditors.DateEdit()
        Me.dteBerGueltigVon = New DevExpress.XtraEditors.DateEdit()
        Me.dteBerAusstellungsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.txtBerAusstellungsbehoerde = New DevExpress.XtraEditors.TextEdit()
        Me.txtBerLfdNr = New DevExpress.XtraEditors.TextEdit()
        Me.txtBerNummer = New DevExpress.XtraEditors.TextEdit()
        Me.txtBerBerechtigung = New DevExpress.XtraEditors.TextEdit()
        Me.txtBerNWRErlaubnisID = New DevExpress.XtraEditors.TextEdit()
        Me.GridControlWBK = New DevExpress.XtraGrid.GridControl()
        Me.GridViewWBK = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcEWBId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAdressId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLfdNr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNWRErlaubnis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEWB = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEWBNummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGueltigVon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGueltigBis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAusstellungsbehoerde = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAusstellungsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cboAnrede = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNWRErlaubnisId = New DevExpress.XtraEditors.TextEdit()
        Me.txtNWRPersonID = New DevExpress.XtraEditors.TextEdit()
        Me.txtGeburtsort = New DevExpress.XtraEditors.TextEdit()
        Me.dteGeburtsdatum = New DevExpress.XtraEditors.DateEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtMobilfunk = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefax = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelefon = New DevExpress.XtraEditors.TextEdit()
        Me.txtLand = New DevExpress.XtraEditors.TextEdit()
        Me.txtOrt = New DevExpress.XtraEditors.TextEdit()
        Me.txtPLZ = New DevExpress.XtraEditors.TextEdit()
        Me.txtPostfach = New DevExpress.XtraEditors.TextEdit()
        Me.txtStrasse = New DevExpress.XtraEditors.TextEdit()
        Me.txtVorname = New DevExpress.XtraEditors.TextEdit()
        Me.txtNachname = New DevExpress.XtraEditors.TextEdit()
        Me.txtFirmenname = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabAdressen = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabWaffenberechtigungen = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcAnrede = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFirmenname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNachname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcVorname = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStrasse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPostfach = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPLZ = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcOrt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcLand = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTelefon = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTelefax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMobilfunk = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGeburtsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcGeburtsort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNWRPersonID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNWRErlaubnisID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcSiteCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.lueNWRStaatCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBerGueltigBis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBerGueltigBis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBerGueltigVon.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBerGueltigVon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBerAusstellungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteBerAusstellungsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBerAusstellungsbehoerde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBerLfdNr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBerNummer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBerBerechtigung.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBerNWRErlaubnisID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlWBK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewWBK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAnrede.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRErlaubnisId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNWRPersonID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGeburtsort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteGeburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteGeburtsdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobilfunk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLand.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPLZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPostfach.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStrasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVorname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNachname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirmenname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAdressen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabWaffenberechtigungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.AllowCustomization = False
        Me.LayoutControl.Controls.Add(Me.cmdNeu)
        Me.LayoutControl.Controls.Add(Me.cmdSpeichern)
        Me.LayoutControl.Controls.Add(Me.LayoutControl1)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(1002, 686)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'cmdNeu
        '
        Me.cmdNeu.ImageOptions.Image = CType(resources.GetObject("cmdNeu.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdNeu.Location = New System.Drawing.Point(503, 642)
        Me.cmdNeu.Name = "cmdNeu"
        Me.cmdNeu.Size = New System.Drawing.Size(236, 22)
        Me.cmdNeu.StyleController = Me.LayoutControl
        Me.cmdNeu.TabIndex = 6
        Me.cmdNeu.Text = "Neuer Eintrag"
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.ImageOptions.Image = My.Resources.Resources.Save02_016x016
        Me.cmdSpeichern.Location = New System.Drawing.Point(743, 642)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(227, 22)
        Me.cmdSpeichern.StyleController = Me.LayoutControl
        Me.cmdSpeichern.TabIndex = 5
        Me.cmdSpeichern.Text = "Eintrag Speichern"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lueNWRStaatCode)
        Me.LayoutControl1.Controls.Add(Me.txtSiteCode)
        Me.LayoutControl1.Controls.Add(Me.cmdBerLoeschen)
        Me.LayoutControl1.Controls.Add(Me.cmdBerNeu)
        Me.LayoutControl1.Controls.Add(Me.cmdBerSpeichern)
        Me.LayoutControl1.Controls.Add(Me.dteBerGueltigBis)
        Me.LayoutControl1.Controls.Add(Me.dteBerGueltigVon)
        Me.LayoutControl1.Controls.Add(Me.dteBerAusstellungsdatum)
        Me.LayoutControl1.Controls.Add(Me.txtBerAusstellungsbehoerde)
        Me.LayoutControl1.Controls.Add(Me.txtBerLfdNr)
        Me.LayoutControl1.Controls.Add(Me.txtBerNummer)
        Me.LayoutControl1.Controls.Add(Me.txtBerBerechtigung)
        Me.LayoutControl1.Controls.Add(Me.txtBerNWRErlaubnisID)
        Me.LayoutControl1.Controls.Add(Me.GridControlWBK)
        Me.LayoutControl1.Controls.Add(Me.cboAnrede)
        Me.LayoutControl1.Controls.Add(Me.txtNWRErlaubnisId)
        Me.LayoutControl1.Controls.Add(Me.txtNWRPersonID)
        Me.LayoutControl1.Controls.Add(Me.txtGeburtsort)
        Me.LayoutControl1.Controls.Add(Me.dteGeburtsdatum)
        Me.LayoutControl1.Controls.Add(Me.txtEmail)
        Me.LayoutControl1.Controls.Add(Me.txtMobilfunk)
        Me.LayoutControl1.Controls.Add(Me.txtTelefax)
        Me.LayoutControl1.Controls.Add(Me.txtTelefon)
        Me.LayoutControl1.Controls.Add(Me.txtLand)
        Me.LayoutControl1.Controls.Add(Me.txtOrt)
        Me.LayoutControl1.Controls.Add(Me.txtPLZ)
        Me.LayoutControl1.Controls.Add(Me.txtPostfach)
        Me.LayoutControl1.Controls.Add(Me.txtStrasse)
        Me.LayoutControl1.Controls.Add(Me.txtVorname)
        Me.LayoutControl1.Controls.Add(Me.txtNachname)
        Me.LayoutControl1.Controls.Add(Me.txtFirmenname)
        Me.LayoutControl1.Location = New System.Drawing.Point(22, 327)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(774, 402, 250, 350))
        Me.LayoutControl1.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(958, 300)
        Me.LayoutControl1.TabIndex = 4
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lueNWRStaatCode
        '
        Me.lueNWRStaatCode.Location = New System.Drawing.Point(759, 95)
        Me.lueNWRStaatCode.Name = "lueNWRStaatCode"
        Me.lueNWRStaatCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRStaatCode.Size = New System.Drawing.Size(175, 20)
        Me.lueNWRStaatCode.StyleController = Me.LayoutControl1
        Me.lueNWRStaatCode.TabIndex = 35
        Me.lueNWRStaatCode.ToolTip = "Der StaatCode wird bei Erwerb oder Überlassungsmeldungen mit Auslandsbeteiligung " &
    "als Pflichtfeld benötigt."
        '
        'txtSiteCode
        '
        Me.txtSiteCode.Location = New System.Drawing.Point(759, 139)
        Me.txtSiteCode.Name = "txtSiteCode"
        Me.txtSiteCode.Size = New System.Drawing.Size(175, 20)
        Me.txtSiteCode.StyleController = Me.LayoutControl1
        Me.txtSiteCode.TabIndex = 34
        '
        'cmdBerLoeschen
        '
        Me.cmdBerLoeschen.ImageOptions.Image = My.Resources.Resources.Cancel_016x016
        Me.cmdBerLoeschen.Location = New System.Drawing.Point(709, 254)
        Me.cmdBerLoeschen.Name = "cmdBerLoeschen"
        Me.cmdBerLoeschen.Size = New System.Drawing.Size(225, 22)
        Me.cmdBerLoeschen.StyleController = Me.LayoutControl1
        Me.cmdBerLoeschen.TabIndex = 33
        Me.cmdBerLoeschen.Text = "Berechtigung Löschen"
        '
        'cmdBerNeu
        '
        Me.cmdBerNeu.ImageOptions.Image = CType(resources.GetObject("cmdBerNeu.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdBerNeu.Location = New System.Drawing.Point(709, 202)
        Me.cmdBerNeu.Name = "cmdBerNeu"
        Me.cmdBerNeu.Size = New System.Drawing.Size(225, 22)
        Me.cmdBerNeu.StyleController = Me.LayoutControl1
        Me.cmdBerNeu.TabIndex = 32
        Me.cmdBerNeu.Text = "Neue Berechtigung"
        '
        'cmdBerSpeichern
        '
        Me.cmdBerSpeichern.ImageOptions.Image = My.Resources.Resources.Save02_016x016
        Me.cmdBerSpeichern.Location = New System.Drawing.Point(709, 228)
        Me.cmdBerSpeichern.Name = "cmdBerSpeichern"
        Me.cmdBerSpeichern.Size = New System.Drawing.Size(225, 22)
        Me.cmdBerSpeichern.StyleController = Me.LayoutControl1
        Me.cmdBerSpeichern.TabIndex = 31
        Me.cmdBerSpeichern.Text = "Berechtigung Speichern"
        '
        'dteBerGueltigBis
        '
        Me.dteBerGueltigBis.EditValue = Nothing
        Me.dteBerGueltigBis.Location = New System.Drawing.Point(838, 119)
        Me.dteBerGueltigBis.Name = "dteBerGueltigBis"
        Me.dteBerGueltigBis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBerGueltigBis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBerGueltigBis.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteBerGueltigBis.Size = New System.Drawing.Size(96, 20)
        Me.dteBerGueltigBis.StyleController = Me.LayoutControl1
        Me.dteBerGueltigBis.TabIndex = 30
        '
        'dteBerGueltigVon
        '
        Me.dteBerGueltigVon.EditValue = Nothing
        Me.dteBerGueltigVon.Location = New System.Drawing.Point(838, 95)
        Me.dteBerGueltigVon.Name = "dteBerGueltigVon"
        Me.dteBerGueltigVon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBerGueltigVon.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBerGueltigVon.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteBerGueltigVon.Size = New System.Drawing.Size(96, 20)
        Me.dteBerGueltigVon.StyleController = Me.LayoutControl1
        Me.dteBerGueltigVon.TabIndex = 29
        '
        'dteBerAusstellungsdatum
        '
        Me.dteBerAusstellungsdatum.EditValue = Nothing
        Me.dteBerAusstellungsdatum.Location = New System.Drawing.Point(838, 71)
        Me.dteBerAusstellungsdatum.Name = "dteBerAusstellungsdatum"
        Me.dteBerAusstellungsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBerAusstellungsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBerAusstellungsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteBerAusstellungsdatum.Size = New System.Drawing.Size(96, 20)
        Me.dteBerAusstellungsdatum.StyleController = Me.LayoutControl1
        Me.dteBerAusstellungsdatum.TabIndex = 28
        '
        'txtBerAusstellungsbehoerde
        '
        Me.txtBerAusstellungsbehoerde.Location = New System.Drawing.Point(838, 47)
        Me.txtBerAusstellungsbehoerde.Name = "txtBerAusstellungsbehoerde"
        Me.txtBerAusstellungsbehoerde.Size = New System.Drawing.Size(96, 20)
        Me.txtBerAusstellungsbehoerde.StyleController = Me.LayoutControl1
        Me.txtBerAusstellungsbehoerde.TabIndex = 27
        '
        'txtBerLfdNr
        '
        Me.txtBerLfdNr.Location = New System.Drawing.Point(593, 47)
        Me.txtBerLfdNr.Name = "txtBerLfdNr"
        Me.txtBerLfdNr.Size = New System.Drawing.Size(102, 20)
        Me.txtBerLfdNr.StyleController = Me.LayoutControl1
        Me.txtBerLfdNr.TabIndex = 26
        '
        'txtBerNummer
        '
        Me.txtBerNummer.Location = New System.Drawing.Point(593, 119)
        Me.txtBerNummer.Name = "txtBerNummer"
        Me.txtBerNummer.Size = New System.Drawing.Size(102, 20)
        Me.txtBerNummer.StyleController = Me.LayoutControl1
        Me.txtBerNummer.TabIndex = 25
        '
        'txtBerBerechtigung
        '
        Me.txtBerBerechtigung.Location = New System.Drawing.Point(593, 95)
        Me.txtBerBerechtigung.Name = "txtBerBerechtigung"
        Me.txtBerBerechtigung.Size = New System.Drawing.Size(102, 20)
        Me.txtBerBerechtigung.StyleController = Me.LayoutControl1
        Me.txtBerBerechtigung.TabIndex = 24
        '
        'txtBerNWRErlaubnisID
        '
        Me.txtBerNWRErlaubnisID.Location = New System.Drawing.Point(593, 71)
        Me.txtBerNWRErlaubnisID.Name = "txtBerNWRErlaubnisID"
        Me.txtBerNWRErlaubnisID.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtBerNWRErlaubnisID.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtBerNWRErlaubnisID.Size = New System.Drawing.Size(102, 20)
        Me.txtBerNWRErlaubnisID.StyleController = Me.LayoutControl1
        Me.txtBerNWRErlaubnisID.TabIndex = 23
        '
        'GridControlWBK
        '
        Me.GridControlWBK.Location = New System.Drawing.Point(24, 47)
        Me.GridControlWBK.MainView = Me.GridViewWBK
        Me.GridControlWBK.Name = "GridControlWBK"
        Me.GridControlWBK.Size = New System.Drawing.Size(426, 229)
        Me.GridControlWBK.TabIndex = 22
        Me.GridControlWBK.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWBK})
        '
        'GridViewWBK
        '
        Me.GridViewWBK.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcEWBId, Me.gcAdressId, Me.gcLfdNr, Me.gcNWRErlaubnis, Me.gcEWB, Me.gcEWBNummer, Me.gcGueltigVon, Me.gcGueltigBis, Me.gcAusstellungsbehoerde, Me.gcAusstellungsdatum})
        Me.GridViewWBK.GridControl = Me.GridControlWBK
        Me.GridViewWBK.Name = "GridViewWBK"
        Me.GridViewWBK.OptionsBehavior.Editable = False
        Me.GridViewWBK.OptionsCustomization.AllowRowSizing = True
        Me.GridViewWBK.OptionsView.ColumnAutoWidth = False
        Me.GridViewWBK.OptionsView.ShowAutoFilterRow = True
        Me.GridViewWBK.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewWBK.OptionsView.ShowGroupExpandCollapseButtons = False
        Me.GridViewWBK.OptionsView.ShowGroupPanel = False
        '
        'gcEWBId
        '
        Me.gcEWBId.Caption = "id"
        Me.gcEWBId.FieldName = "Id"
        Me.gcEWBId.Name = "gcEWBId"
        Me.gcEWBId.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcAdressId
        '
        Me.gcAdressId.Caption = "AdressId"
        Me.gcAdressId.FieldName = "AdressId"
        Me.gcAdressId.Name = "gcAdressId"
        Me.gcAdressId.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcLfdNr
        '
        Me.gcLfdNr.Caption = "Laufende Nummer"
        Me.gcLfdNr.FieldName = "LfdNr"
        Me.gcLfdNr.Name = "gcLfdNr"
        Me.gcLfdNr.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcLfdNr.Visible = True
        Me.gcLfdNr.VisibleIndex = 0
        '
        'gcNWRErlaubnis
        '
        Me.gcNWRErlaubnis.Caption = "NWR Erlaubnis Id"
        Me.gcNWRErlaubnis.FieldName = "NWRErlaubnisId"
        Me.gcNWRErlaubnis.Name = "gcNWRErlaubnis"
        Me.gcNWRErlaubnis.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcNWRErlaubnis.Visible = True
        Me.gcNWRErlaubnis.VisibleIndex = 1
        '
        'gcEWB
        '
        Me.gcEWB.Caption = "Berechtigung"
        Me.gcEWB.FieldName = "EWB"
        Me.gcEWB.Name = "gcEWB"
        Me.gcEWB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcEWB.Visible = True
        Me.gcEWB.VisibleIndex = 2
        '
        'gcEWBNummer
        '
        Me.gcEWBNummer.Caption = "Berechtigungsnummer"
        Me.gcEWBNummer.FieldName = "EWBNummer"
        Me.gcEWBNummer.Name = "gcEWBNummer"
        Me.gcEWBNummer.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcEWBNummer.Visible = True
        Me.gcEWBNummer.VisibleIndex = 3
        '
        'gcGueltigVon
        '
        Me.gcGueltigVon.Caption = "Gültig von"
        Me.gcGueltigVon.FieldName = "GueltigVon"
        Me.gcGueltigVon.Name = "gcGueltigVon"
        Me.gcGueltigVon.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcGueltigVon.Visible = True
        Me.gcGueltigVon.VisibleIndex = 4
        '
        'gcGueltigBis
        '
        Me.gcGueltigBis.Caption = "Gültig bis"
        Me.gcGueltigBis.FieldName = "GueltigBis"
        Me.gcGueltigBis.Name = "gcGueltigBis"
        Me.gcGueltigBis.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcGueltigBis.Visible = True
        Me.gcGueltigBis.VisibleIndex = 5
        '
        'gcAusstellungsbehoerde
        '
        Me.gcAusstellungsbehoerde.Caption = "Ausstellungsbehörde"
        Me.gcAusstellungsbehoerde.FieldName = "Ausstellungsbehoerde"
        Me.gcAusstellungsbehoerde.Name = "gcAusstellungsbehoerde"
        Me.gcAusstellungsbehoerde.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcAusstellungsbehoerde.Visible = True
        Me.gcAusstellungsbehoerde.VisibleIndex = 6
        '
        'gcAusstellungsdatum
        '
        Me.gcAusstellungsdatum.Caption = "Ausstellungsdatum"
        Me.gcAusstellungsdatum.FieldName = "Ausstellungsdatum"
        Me.gcAusstellungsdatum.Name = "gcAusstellungsdatum"
        Me.gcAusstellungsdatum.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcAusstellungsdatum.Visible = True
        Me.gcAusstellungsdatum.VisibleIndex = 7
        '
        'cboAnrede
        '
        Me.cboAnrede.Location = New System.Drawing.Point(153, 47)
        Me.cboAnrede.Name = "cboAnrede"
        Me.cboAnrede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAnrede.Properties.Items.AddRange(New Object() {"Herr", "Frau", "Firma", "Verein"})
        Me.cboAnrede.Size = New System.Drawing.Size(184, 20)
        Me.cboAnrede.StyleController = Me.LayoutControl1
        Me.cboAnrede.TabIndex = 21
        '
        'txtNWRErlaubnisId
        '
        Me.txtNWRErlaubnisId.Location = New System.Drawing.Point(759, 71)
        Me.txtNWRErlaubnisId.Name = "txtNWRErlaubnisId"
        Me.txtNWRErlaubnisId.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtNWRErlaubnisId.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtNWRErlaubnisId.Size = New System.Drawing.Size(175, 20)
        Me.txtNWRErlaubnisId.StyleController = Me.LayoutControl1
        Me.txtNWRErlaubnisId.TabIndex = 20
        '
        'txtNWRPersonID
        '
        Me.txtNWRPersonID.Location = New System.Drawing.Point(759, 47)
        Me.txtNWRPersonID.Name = "txtNWRPersonID"
        Me.txtNWRPersonID.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtNWRPersonID.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtNWRPersonID.Size = New System.Drawing.Size(175, 20)
        Me.txtNWRPersonID.StyleController = Me.LayoutControl1
        Me.txtNWRPersonID.TabIndex = 19
        '
        'txtGeburtsort
        '
        Me.txtGeburtsort.Location = New System.Drawing.Point(480, 191)
        Me.txtGeburtsort.Name = "txtGeburtsort"
        Me.txtGeburtsort.Size = New System.Drawing.Size(136, 20)
        Me.txtGeburtsort.StyleController = Me.LayoutControl1
        Me.txtGeburtsort.TabIndex = 18
        '
        'dteGeburtsdatum
        '
        Me.dteGeburtsdatum.EditValue = Nothing
        Me.dteGeburtsdatum.Location = New System.Drawing.Point(480, 167)
        Me.dteGeburtsdatum.Name = "dteGeburtsdatum"
        Me.dteGeburtsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteGeburtsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteGeburtsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteGeburtsdatum.Size = New System.Drawing.Size(136, 20)
        Me.dteGeburtsdatum.StyleController = Me.LayoutControl1
        Me.dteGeburtsdatum.TabIndex = 17
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(480, 119)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(136, 20)
        Me.txtEmail.StyleController = Me.LayoutControl1
        Me.txtEmail.TabIndex = 16
        '
        'txtMobilfunk
        '
        Me.txtMobilfunk.Location = New System.Drawing.Point(480, 95)
        Me.txtMobilfunk.Name = "txtMobilfunk"
        Me.txtMobilfunk.Size = New System.Drawing.Size(136, 20)
        Me.txtMobilfunk.StyleController = Me.LayoutControl1
        Me.txtMobilfunk.TabIndex = 15
        '
        'txtTelefax
        '
        Me.txtTelefax.Location = New System.Drawing.Point(480, 71)
        Me.txtTelefax.Name = "txtTelefax"
        Me.txtTelefax.Size = New System.Drawing.Size(136, 20)
        Me.txtTelefax.StyleController = Me.LayoutControl1
        Me.txtTelefax.TabIndex = 14
        '
        'txtTelefon
        '
        Me.txtTelefon.Location = New System.Drawing.Point(480, 47)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(136, 20)
        Me.txtTelefon.StyleController = Me.LayoutControl1
        Me.txtTelefon.TabIndex = 13
        '
        'txtLand
        '
        Me.txtLand.Location = New System.Drawing.Point(153, 239)
        Me.txtLand.Name = "txtLand"
        Me.txtLand.Size = New System.Drawing.Size(184, 20)
        Me.txtLand.StyleController = Me.LayoutControl1
        Me.txtLand.TabIndex = 12
        '
        'txtOrt
        '
        Me.txtOrt.Location = New System.Drawing.Point(153, 215)
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Size = New System.Drawing.Size(184, 20)
        Me.txtOrt.StyleController = Me.LayoutControl1
        Me.txtOrt.TabIndex = 11
        '
        'txtPLZ
        '
        Me.txtPLZ.Location = New System.Drawing.Point(153, 191)
        Me.txtPLZ.Name = "txtPLZ"
        Me.txtPLZ.Size = New System.Drawing.Size(184, 20)
        Me.txtPLZ.StyleController = Me.LayoutControl1
        Me.txtPLZ.TabIndex = 10
        '
        'txtPostfach
        '
        Me.txtPostfach.Location = New System.Drawing.Point(153, 167)
        Me.txtPostfach.Name = "txtPostfach"
        Me.txtPostfach.Size = New System.Drawing.Size(184, 20)
        Me.txtPostfach.StyleController = Me.LayoutControl1
        Me.txtPostfach.TabIndex = 9
        '
        'txtStrasse
        '
        Me.txtStrasse.Location = New System.Drawing.Point(153, 143)
        Me.txtStrasse.Name = "txtStrasse"
        Me.txtStrasse.Size = New System.Drawing.Size(184, 20)
        Me.txtStrasse.StyleController = Me.LayoutControl1
        Me.txtStrasse.TabIndex = 8
        '
        'txtVorname
        '
        Me.txtVorname.Location = New System.Drawing.Point(153, 119)
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.Size = New System.Drawing.Size(184, 20)
        Me.txtVorname.StyleController = Me.LayoutControl1
        Me.txtVorname.TabIndex = 7
        '
        'txtNachname
        '
        Me.txtNachname.Location = New System.Drawing.Point(153, 95)
        Me.txtNachname.Name = "txtNachname"
        Me.txtNachname.Size = New System.Drawing.Size(184, 20)
        Me.txtNachname.StyleController = Me.LayoutControl1
        Me.txtNachname.TabIndex = 6
        '
        'txtFirmenname
        '
        Me.txtFirmenname.Location = New System.Drawing.Point(153, 71)
        Me.txtFirmenname.Name = "txtFirmenname"
        Me.txtFirmenname.Size = New System.Drawing.Size(184, 20)
        Me.txtFirmenname.StyleController = Me.LayoutControl1
        Me.txtFirmenname.TabIndex = 5
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(958, 300)
        Me.Root.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabAdressen
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(938, 280)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabAdressen, Me.tabWaffenberechtigungen})
        '
        'tabAdressen
        '
        Me.tabAdressen.CustomizationFormText = "Adressen"
        Me.tabAdressen.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem14, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem3, Me.LayoutControlItem34, Me.EmptySpaceItem19, Me.LayoutControlItem35})
        Me.tabAdressen.Location = New System.Drawing.Point(0, 0)
        Me.tabAdressen.Name = "tabAdressen"
        Me.tabAdressen.Size = New System.Drawing.Size(914, 233)
        Me.tabAdressen.Text = "Adressen"
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 216)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(317, 17)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(317, 0)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 233)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(327, 96)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(269, 24)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtFirmenname
        Me.LayoutControlItem4.CustomizationFormText = "Firmenname"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItem4.Text = "Firmenname"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtNachname
        Me.LayoutControlItem5.CustomizationFormText = "Nachname"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItem5.Text = "Nachname"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtVorname
        Me.LayoutControlItem6.CustomizationFormText = "Vorname"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItem6.Text = "Vorname"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtStrasse
        Me.LayoutControlItem7.CustomizationFormText = "Strasse"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItem7.Text = "Strasse"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtPostfach
        Me.LayoutControlItem8.CustomizationFormText = "Postfach"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItem8.Text = "Postfach"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtPLZ
        Me.LayoutControlItem9.CustomizationFormText = "Postleitzahl"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItem9.Text = "Postleitzahl"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtOrt
        Me.LayoutControlItem10.CustomizationFormText = "Ort"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItem10.Text = "Ort"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.txtLand
        Me.LayoutControlItem11.CustomizationFormText = "Land"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItem11.Text = "Land"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.txtTelefon
        Me.LayoutControlItem12.CustomizationFormText = "Telefon"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(327, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem12.Text = "Telefon"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.txtTelefax
        Me.LayoutControlItem13.CustomizationFormText = "Telefax"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(327, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem13.Text = "Telefax"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtMobilfunk
        Me.LayoutControlItem14.CustomizationFormText = "Mobilfunk"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(327, 48)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem14.Text = "Mobilfunk"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.txtEmail
        Me.LayoutControlItem15.CustomizationFormText = "E Mail"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(327, 72)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem15.Text = "E Mail"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(126, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(327, 168)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(269, 65)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.dteGeburtsdatum
        Me.LayoutControlItem16.CustomizationFormText = "Geburtsdatum"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(327, 120)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem16.Text = "Geburtsdatum"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtGeburtsort
        Me.LayoutControlItem17.CustomizationFormText = "Geburtsort"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(327, 144)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(269, 24)
        Me.LayoutControlItem17.Text = "Geburtsort"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(126, 13)
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(606, 116)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(308, 117)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(596, 0)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 233)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.txtNWRPersonID
        Me.LayoutControlItem18.CustomizationFormText = "NWR Personen-Id"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(606, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem18.Text = "NWR Personen-/Firmen-Id"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.txtNWRErlaubnisId
        Me.LayoutControlItem19.CustomizationFormText = "NWR Erlaubnis-Id"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(606, 24)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem19.Text = "NWR Erlaubnis-Id"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cboAnrede
        Me.LayoutControlItem3.CustomizationFormText = "Anrede"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(317, 24)
        Me.LayoutControlItem3.Text = "Anrede"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.txtSiteCode
        Me.LayoutControlItem34.CustomizationFormText = "SiteCode"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(606, 92)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem34.Text = "SiteCode"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(126, 13)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(606, 72)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(308, 20)
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.lueNWRStaatCode
        Me.LayoutControlItem35.CustomizationFormText = "NWR StaatCode"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(606, 48)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem35.Text = "NWR StaatCode"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(126, 13)
        '
        'tabWaffenberechtigungen
        '
        Me.tabWaffenberechtigungen.CustomizationFormText = "Waffenbesitzkarten"
        Me.tabWaffenberechtigungen.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.EmptySpaceItem11, Me.EmptySpaceItem18, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem26, Me.LayoutControlItem33})
        Me.tabWaffenberechtigungen.Location = New System.Drawing.Point(0, 0)
        Me.tabWaffenberechtigungen.Name = "tabWaffenberechtigungen"
        Me.tabWaffenberechtigungen.Size = New System.Drawing.Size(914, 233)
        Me.tabWaffenberechtigungen.Text = "Waffenberechtigungen"
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(440, 96)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(235, 137)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(430, 0)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 233)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.GridControlWBK
        Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(430, 233)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtBerNWRErlaubnisID
        Me.LayoutControlItem23.CustomizationFormText = "NWR Erlaubnis-Id"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(440, 24)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItem23.Text = "NWR Erlaubnis-Id"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(126, 13)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(675, 0)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 233)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(685, 96)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(229, 59)
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtBerBerechtigung
        Me.LayoutControlItem24.CustomizationFormText = "Berechtigung"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(440, 48)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItem24.Text = "Berechtigung"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtBerNummer
        Me.LayoutControlItem25.CustomizationFormText = "Berechtigungsnummer"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(440, 72)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItem25.Text = "Berechtigungsnummer"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtBerAusstellungsbehoerde
        Me.LayoutControlItem27.CustomizationFormText = "Ausstellungsbehörde"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(685, 0)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem27.Text = "Ausstellungsbehörde"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.dteBerAusstellungsdatum
        Me.LayoutControlItem28.CustomizationFormText = "Ausstellungsdatum"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(685, 24)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem28.Text = "Ausstellungsdatum"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.dteBerGueltigVon
        Me.LayoutControlItem29.CustomizationFormText = "Gültig von"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(685, 48)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem29.Text = "Gültig von"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.dteBerGueltigBis
        Me.LayoutControlItem30.CustomizationFormText = "Gültig bis"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(685, 72)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(229, 24)
        Me.LayoutControlItem30.Text = "Gültig bis"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cmdBerSpeichern
        Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(685, 181)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(229, 26)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem31.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.cmdBerNeu
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(685, 155)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(229, 26)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.txtBerLfdNr
        Me.LayoutControlItem26.CustomizationFormText = "Laufende Nummer"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(440, 0)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(235, 24)
        Me.LayoutControlItem26.Text = "Laufende Nummer"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(126, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.cmdBerLoeschen
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(685, 207)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(229, 26)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(22, 38)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(958, 275)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcAnrede, Me.gcFirmenname, Me.gcNachname, Me.gcVorname, Me.gcStrasse, Me.gcPostfach, Me.gcPLZ, Me.gcOrt, Me.gcLand, Me.gcTelefon, Me.gcTelefax, Me.gcMobilfunk, Me.gcEmail, Me.gcGeburtsdatum, Me.gcGeburtsort, Me.gcNWRPersonID, Me.gcNWRErlaubnisID, Me.gcSiteCode})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcNachname, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gcVorname, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'gcAnrede
        '
        Me.gcAnrede.Caption = "Anrede"
        Me.gcAnrede.FieldName = "Anrede"
        Me.gcAnrede.Name = "gcAnrede"
        Me.gcAnrede.Visible = True
        Me.gcAnrede.VisibleIndex = 0
        Me.gcAnrede.Width = 65
        '
        'gcFirmenname
        '
        Me.gcFirmenname.Caption = "Firmenname"
        Me.gcFirmenname.FieldName = "Firmenname"
        Me.gcFirmenname.Name = "gcFirmenname"
        Me.gcFirmenname.Visible = True
        Me.gcFirmenname.VisibleIndex = 1
        Me.gcFirmenname.Width = 173
        '
        'gcNachname
        '
        Me.gcNachname.Caption = "Nachname"
        Me.gcNachname.FieldName = "Nachname"
        Me.gcNachname.Name = "gcNachname"
        Me.gcNachname.Visible = True
        Me.gcNachname.VisibleIndex = 2
        Me.gcNachname.Width = 150
        '
        'gcVorname
        '
        Me.gcVorname.Caption = "Vorname"
        Me.gcVorname.FieldName = "Vorname"
        Me.gcVorname.Name = "gcVorname"
        Me.gcVorname.Visible = True
        Me.gcVorname.VisibleIndex = 3
        Me.gcVorname.Width = 150
        '
        'gcStrasse
        '
        Me.gcStrasse.Caption = "Strasse"
        Me.gcStrasse.FieldName = "Strasse"
        Me.gcStrasse.Name = "gcStrasse"
        Me.gcStrasse.Visible = True
        Me.gcStrasse.VisibleIndex = 4
        Me.gcStrasse.Width = 150
        '
        'gcPostfach
        '
        Me.gcPostfach.Caption = "Postfach"
        Me.gcPostfach.FieldName = "Postfach"
        Me.gcPostfach.Name = "gcPostfach"
        Me.gcPostfach.Visible = True
        Me.gcPostfach.VisibleIndex = 5
        '
        'gcPLZ
        '
        Me.gcPLZ.Caption = "PLZ"
        Me.gcPLZ.FieldName = "PLZ"
        Me.gcPLZ.Name = "gcPLZ"
        Me.gcPLZ.Visible = True
        Me.gcPLZ.VisibleIndex = 6
        Me.gcPLZ.Width = 50
        '
        'gcOrt
        '
        Me.gcOrt.Caption = "Ort"
        Me.gcOrt.FieldName = "Ort"
        Me.gcOrt.Name = "gcOrt"
        Me.gcOrt.Visible = True
        Me.gcOrt.VisibleIndex = 7
        Me.gcOrt.Width = 150
        '
        'gcLand
        '
        Me.gcLand.Caption = "Land"
        Me.gcLand.FieldName = "Land"
        Me.gcLand.Name = "gcLand"
        Me.gcLand.Visible = True
        Me.gcLand.VisibleIndex = 8
        Me.gcLand.Width = 80
        '
        'gcTelefon
        '
        Me.gcTelefon.Caption = "Telefon"
        Me.gcTelefon.FieldName = "Telefon"
        Me.gcTelefon.Name = "gcTelefon"
        Me.gcTelefon.Visible = True
        Me.gcTelefon.VisibleIndex = 9
        Me.gcTelefon.Width = 110
        '
        'gcTelefax
        '
        Me.gcTelefax.Caption = "Fax"
        Me.gcTelefax.FieldName = "Telefax"
        Me.gcTelefax.Name = "gcTelefax"
        Me.gcTelefax.Visible = True
        Me.gcTelefax.VisibleIndex = 10
        Me.gcTelefax.Width = 110
        '
        'gcMobilfunk
        '
        Me.gcMobilfunk.Caption = "Mobilfunk"
        Me.gcMobilfunk.FieldName = "Mobilfunk"
        Me.gcMobilfunk.Name = "gcMobilfunk"
        Me.gcMobilfunk.Visible = True
        Me.gcMobilfunk.VisibleIndex = 11
        Me.gcMobilfunk.Width = 110
        '
        'gcEmail
        '
        Me.gcEmail.Caption = "E-Mail"
        Me.gcEmail.FieldName = "Email"
        Me.gcEmail.Name = "gcEmail"
        Me.gcEmail.Visible = True
        Me.gcEmail.VisibleIndex = 12
        Me.gcEmail.Width = 150
        '
        'gcGeburtsdatum
        '
        Me.gcGeburtsdatum.Caption = "Geburtsdatum"
        Me.gcGeburtsdatum.FieldName = "Geburtsdatum"
        Me.gcGeburtsdatum.Name = "gcGeburtsdatum"
        Me.gcGeburtsdatum.Visible = True
        Me.gcGeburtsdatum.VisibleIndex = 13
        Me.gcGeburtsdatum.Width = 100
        '
        'gcGeburtsort
        '
        Me.gcGeburtsort.Caption = "Geburtsort"
        Me.gcGeburtsort.FieldName = "Geburtsort"
        Me.gcGeburtsort.Name = "gcGeburtsort"
        Me.gcGeburtsort.Visible = True
        Me.gcGeburtsort.VisibleIndex = 14
        Me.gcGeburtsort.Width = 150
        '
        'gcNWRPersonID
        '
        Me.gcNWRPersonID.Caption = "NWR Personen-/Firmen-Id"
        Me.gcNWRPersonID.FieldName = "NWRPersonID"
        Me.gcNWRPersonID.Name = "gcNWRPersonID"
        Me.gcNWRPersonID.Visible = True
        Me.gcNWRPersonID.VisibleIndex = 15
        '
        'gcNWRErlaubnisID
        '
        Me.gcNWRErlaubnisID.Caption = "NWR Erlaubnis-Id"
        Me.gcNWRErlaubnisID.FieldName = "NWRErlaubnisID"
        Me.gcNWRErlaubnisID.Name = "gcNWRErlaubnisID"
        Me.gcNWRErlaubnisID.Visible = True
        Me.gcNWRErlaubnisID.VisibleIndex = 16
        '
        'gcSiteCode
        '
        Me.gcSiteCode.Caption = "SiteCode"
        Me.gcSiteCode.FieldName = "SiteCode"
        Me.gcSiteCode.Name = "gcSiteCode"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.EmptySpaceItem5, Me.LayoutControlItem2, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.EmptySpaceItem17})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1002, 686)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(972, 10)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 646)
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 646)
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
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(982, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 656)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(982, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl
        Me.LayoutControlItem1.CustomizationFormText = "Behördenstamm"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(962, 295)
        Me.LayoutControlItem1.Text = "Adressstamm"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(10, 630)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(481, 26)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LayoutControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 315)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(962, 304)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(10, 305)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(962, 10)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(10, 619)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(962, 11)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.cmdSpeichern
        Me.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(731, 630)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(231, 26)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.cmdNeu
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(491, 630)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(240, 26)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(962, 630)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(10, 26)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmAdressstamm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1002, 686)
        Me.Controls.Add(Me.LayoutControl)
        Me.IconOptions.Icon = CType(resources.GetObject("frmAdressstamm.IconOptions.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmAdressstamm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adressstamm - CALRADOR IxsaTor Basic"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.lueNWRStaatCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBerGueltigBis.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBerGueltigBis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBerGueltigVon.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBerGueltigVon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBerAusstellungsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteBerAusstellungsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBerAusstellungsbehoerde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBerLfdNr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBerNummer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBerBerechtigung.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBerNWRErlaubnisID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlWBK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewWBK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAnrede.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRErlaubnisId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNWRPersonID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGeburtsort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGeburtsdatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteGeburtsdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobilfunk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLand.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPLZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPostfach.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStrasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVorname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNachname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirmenname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabAdressen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabWaffenberechtigungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
