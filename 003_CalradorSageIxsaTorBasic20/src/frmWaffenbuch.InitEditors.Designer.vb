Imports DevExpress.XtraEditors

Partial Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWaffenbuch))
        Me.cmdWerkstattVernichtung.Location = New System.Drawing.Point(688, 428)
        Me.cmdWerkstattVernichtung.Name = "cmdWerkstattVernichtung"
        Me.cmdWerkstattVernichtung.Size = New System.Drawing.Size(112, 22)
        Me.cmdWerkstattVernichtung.StyleController = Me.LayoutControl
        Me.cmdWerkstattVernichtung.TabIndex = 150
        Me.cmdWerkstattVernichtung.Text = "Vernichtung"
        '
        'cmdWerkstattUnbrauchbarmachung
        '
        Me.cmdWerkstattUnbrauchbarmachung.Location = New System.Drawing.Point(688, 402)
        Me.cmdWerkstattUnbrauchbarmachung.Name = "cmdWerkstattUnbrauchbarmachung"
        Me.cmdWerkstattUnbrauchbarmachung.Size = New System.Drawing.Size(112, 22)
        Me.cmdWerkstattUnbrauchbarmachung.StyleController = Me.LayoutControl
        Me.cmdWerkstattUnbrauchbarmachung.TabIndex = 149
        Me.cmdWerkstattUnbrauchbarmachung.Text = "Unbrauchbarmachung"
        '
        'cmdDeblockierung
        '
        Me.cmdDeblockierung.Location = New System.Drawing.Point(688, 376)
        Me.cmdDeblockierung.Name = "cmdDeblockierung"
        Me.cmdDeblockierung.Size = New System.Drawing.Size(112, 22)
        Me.cmdDeblockierung.StyleController = Me.LayoutControl
        Me.cmdDeblockierung.TabIndex = 148
        Me.cmdDeblockierung.Text = "Deblockierung"
        '
        'cmdWerkstattBlockierung
        '
        Me.cmdWerkstattBlockierung.Location = New System.Drawing.Point(688, 350)
        Me.cmdWerkstattBlockierung.Name = "cmdWerkstattBlockierung"
        Me.cmdWerkstattBlockierung.Size = New System.Drawing.Size(112, 22)
        Me.cmdWerkstattBlockierung.StyleController = Me.LayoutControl
        Me.cmdWerkstattBlockierung.TabIndex = 147
        Me.cmdWerkstattBlockierung.Text = "Blockierung"
        '
        'cmdWerkstattUmbau
        '
        Me.cmdWerkstattUmbau.Location = New System.Drawing.Point(531, 428)
        Me.cmdWerkstattUmbau.Name = "cmdWerkstattUmbau"
        Me.cmdWerkstattUmbau.Size = New System.Drawing.Size(143, 22)
        Me.cmdWerkstattUmbau.StyleController = Me.LayoutControl
        Me.cmdWerkstattUmbau.TabIndex = 146
        Me.cmdWerkstattUmbau.Text = "Umbau"
        '
        'cmdWerkstattAustausch
        '
        Me.cmdWerkstattAustausch.Location = New System.Drawing.Point(531, 402)
        Me.cmdWerkstattAustausch.Name = "cmdWerkstattAustausch"
        Me.cmdWerkstattAustausch.Size = New System.Drawing.Size(143, 22)
        Me.cmdWerkstattAustausch.StyleController = Me.LayoutControl
        Me.cmdWerkstattAustausch.TabIndex = 145
        Me.cmdWerkstattAustausch.Text = "Austausch eines Waffenteils"
        '
        'cmdWerkstattZerlegung
        '
        Me.cmdWerkstattZerlegung.Location = New System.Drawing.Point(531, 376)
        Me.cmdWerkstattZerlegung.Name = "cmdWerkstattZerlegung"
        Me.cmdWerkstattZerlegung.Size = New System.Drawing.Size(143, 22)
        Me.cmdWerkstattZerlegung.StyleController = Me.LayoutControl
        Me.cmdWerkstattZerlegung.TabIndex = 144
        Me.cmdWerkstattZerlegung.Text = "Zerlegung"
        '
        'cmdWerkstattVerbauenWT
        '
        Me.cmdWerkstattVerbauenWT.Location = New System.Drawing.Point(531, 350)
        Me.cmdWerkstattVerbauenWT.Name = "cmdWerkstattVerbauenWT"
        Me.cmdWerkstattVerbauenWT.Size = New System.Drawing.Size(143, 22)
        Me.cmdWerkstattVerbauenWT.StyleController = Me.LayoutControl
        Me.cmdWerkstattVerbauenWT.TabIndex = 143
        Me.cmdWerkstattVerbauenWT.Text = "Verbauen eines Waffenteils"
        '
        'lblWerkstatt
        '
        Me.lblWerkstatt.Location = New System.Drawing.Point(531, 331)
        Me.lblWerkstatt.Name = "lblWerkstatt"
        Me.lblWerkstatt.Size = New System.Drawing.Size(269, 15)
        Me.lblWerkstatt.StyleController = Me.LayoutControl
        Me.lblWerkstatt.TabIndex = 142
        Me.lblWerkstatt.Text = "Werkstatt"
        '
        'cmdBestand
        '
        Me.cmdBestand.Location = New System.Drawing.Point(408, 350)
        Me.cmdBestand.Name = "cmdBestand"
        Me.cmdBestand.Size = New System.Drawing.Size(109, 22)
        Me.cmdBestand.StyleController = Me.LayoutControl
        Me.cmdBestand.TabIndex = 141
        Me.cmdBestand.Text = "Bestand"
        '
        'cmdHerstellungFertigstellung
        '
        Me.cmdHerstellungFertigstellung.Location = New System.Drawing.Point(196, 428)
        Me.cmdHerstellungFertigstellung.Name = "cmdHerstellungFertigstellung"
        Me.cmdHerstellungFertigstellung.Size = New System.Drawing.Size(198, 22)
        Me.cmdHerstellungFertigstellung.StyleController = Me.LayoutControl
        Me.cmdHerstellungFertigstellung.TabIndex = 140
        Me.cmdHerstellungFertigstellung.Text = "Fertigstellung"
        '
        'cmdHerstellungFertigPlan
        '
        Me.cmdHerstellungFertigPlan.Location = New System.Drawing.Point(196, 402)
        Me.cmdHerstellungFertigPlan.Name = "cmdHerstellungFertigPlan"
        Me.cmdHerstellungFertigPlan.Size = New System.Drawing.Size(198, 22)
        Me.cmdHerstellungFertigPlan.StyleController = Me.LayoutControl
        Me.cmdHerstellungFertigPlan.TabIndex = 139
        Me.cmdHerstellungFertigPlan.Text = "Fertigstelliung einer Produktionsplanung"
        '
        'cmdHerstellungStornoPlan
        '
        Me.cmdHerstellungStornoPlan.Location = New System.Drawing.Point(196, 376)
        Me.cmdHerstellungStornoPlan.Name = "cmdHerstellungStornoPlan"
        Me.cmdHerstellungStornoPlan.Size = New System.Drawing.Size(198, 22)
        Me.cmdHerstellungStornoPlan.StyleController = Me.LayoutControl
        Me.cmdHerstellungStornoPlan.TabIndex = 138
        Me.cmdHerstellungStornoPlan.Text = "Storno einer Produktionsplanung"
        '
        'cmdHerstellungProduktionsplanung
        '
        Me.cmdHerstellungProduktionsplanung.Location = New System.Drawing.Point(196, 350)
        Me.cmdHerstellungProduktionsplanung.Name = "cmdHerstellungProduktionsplanung"
        Me.cmdHerstellungProduktionsplanung.Size = New System.Drawing.Size(198, 22)
        Me.cmdHerstellungProduktionsplanung.StyleController = Me.LayoutControl
        Me.cmdHerstellungProduktionsplanung.TabIndex = 137
        Me.cmdHerstellungProduktionsplanung.Text = "Produktionsplanung"
        '
        'cmdAbhandenkommen
        '
        Me.cmdAbhandenkommen.Location = New System.Drawing.Point(34, 428)
        Me.cmdAbhandenkommen.Name = "cmdAbhandenkommen"
        Me.cmdAbhandenkommen.Size = New System.Drawing.Size(147, 22)
        Me.cmdAbhandenkommen.StyleController = Me.LayoutControl
        Me.cmdAbhandenkommen.TabIndex = 136
        Me.cmdAbhandenkommen.Text = "Abhandenkomen"
        '
        'cmdUeberlassung
        '
        Me.cmdUeberlassung.Location = New System.Drawing.Point(34, 402)
        Me.cmdUeberlassung.Name = "cmdUeberlassung"
        Me.cmdUeberlassung.Size = New System.Drawing.Size(147, 22)
        Me.cmdUeberlassung.StyleController = Me.LayoutControl
        Me.cmdUeberlassung.TabIndex = 135
        Me.cmdUeberlassung.Text = "Überlassung"
        '
        'cmdUeberlassungsabsicht
        '
        Me.cmdUeberlassungsabsicht.Location = New System.Drawing.Point(34, 376)
        Me.cmdUeberlassungsabsicht.Name = "cmdUeberlassungsabsicht"
        Me.cmdUeberlassungsabsicht.Size = New System.Drawing.Size(147, 22)
        Me.cmdUeberlassungsabsicht.StyleController = Me.LayoutControl
        Me.cmdUeberlassungsabsicht.TabIndex = 134
        Me.cmdUeberlassungsabsicht.Text = "Überlassungsabsicht"
        '
        'cmdHandelErwerb
        '
        Me.cmdHandelErwerb.Location = New System.Drawing.Point(34, 350)
        Me.cmdHandelErwerb.Name = "cmdHandelErwerb"
        Me.cmdHandelErwerb.Size = New System.Drawing.Size(147, 22)
        Me.cmdHandelErwerb.StyleController = Me.LayoutControl
        Me.cmdHandelErwerb.TabIndex = 133
        Me.cmdHandelErwerb.Text = "Erwerb"
        '
        'lblBestand
        '
        Me.lblBestand.Location = New System.Drawing.Point(408, 331)
        Me.lblBestand.Name = "lblBestand"
        Me.lblBestand.Size = New System.Drawing.Size(109, 15)
        Me.lblBestand.StyleController = Me.LayoutControl
        Me.lblBestand.TabIndex = 132
        Me.lblBestand.Text = "Bestand"
        '
        'lblHerstellung
        '
        Me.lblHerstellung.Location = New System.Drawing.Point(196, 331)
        Me.lblHerstellung.Name = "lblHerstellung"
        Me.lblHerstellung.Size = New System.Drawing.Size(198, 15)
        Me.lblHerstellung.StyleController = Me.LayoutControl
        Me.lblHerstellung.TabIndex = 131
        Me.lblHerstellung.Text = "Herstellung"
        '
        'lblHandel
        '
        Me.lblHandel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblHandel.Location = New System.Drawing.Point(34, 331)
        Me.lblHandel.Name = "lblHandel"
        Me.lblHandel.Size = New System.Drawing.Size(147, 13)
        Me.lblHandel.StyleController = Me.LayoutControl
        Me.lblHandel.TabIndex = 130
        Me.lblHandel.Text = "Handel"
        '
        'txtErwerber_NWRErlaubnisID
        '
        Me.txtErwerber_NWRErlaubnisID.Location = New System.Drawing.Point(691, 579)
        Me.txtErwerber_NWRErlaubnisID.MenuManager = Me.BarManager
        Me.txtErwerber_NWRErlaubnisID.Name = "txtErwerber_NWRErlaubnisID"
        Me.txtErwerber_NWRErlaubnisID.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtErwerber_NWRErlaubnisID.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtErwerber_NWRErlaubnisID.Size = New System.Drawing.Size(83, 20)
        Me.txtErwerber_NWRErlaubnisID.StyleController = Me.LayoutControl
        Me.txtErwerber_NWRErlaubnisID.TabIndex = 126
        '
        'txtUeberlasser_NWRErlaubnisID
        '
        Me.txtUeberlasser_NWRErlaubnisID.Location = New System.Drawing.Point(683, 355)
        Me.txtUeberlasser_NWRErlaubnisID.MenuManager = Me.BarManager
        Me.txtUeberlasser_NWRErlaubnisID.Name = "txtUeberlasser_NWRErlaubnisID"
        Me.txtUeberlasser_NWRErlaubnisID.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtUeberlasser_NWRErlaubnisID.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtUeberlasser_NWRErlaubnisID.Size = New System.Drawing.Size(90, 20)
        Me.txtUeberlasser_NWRErlaubnisID.StyleController = Me.LayoutControl
        Me.txtUeberlasser_NWRErlaubnisID.TabIndex = 125
        '
        'txtErwerber_NWRPersonID
        '
        Me.txtErwerber_NWRPersonID.EditValue = ""
        Me.txtErwerber_NWRPersonID.Location = New System.Drawing.Point(691, 555)
        Me.txtErwerber_NWRPersonID.Name = "txtErwerber_NWRPersonID"
        Me.txtErwerber_NWRPersonID.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtErwerber_NWRPersonID.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtErwerber_NWRPersonID.Size = New System.Drawing.Size(83, 20)
        Me.txtErwerber_NWRPersonID.StyleController = Me.LayoutControl
        Me.txtErwerber_NWRPersonID.TabIndex = 124
        Me.txtErwerber_NWRPersonID.ToolTip = "Diese ID verweist, im Falle des Verkaufs der Waffe auf die PersonID im NWR des Er" &
    "werbers."
        Me.txtErwerber_NWRPersonID.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtUeberlasser_NWRPersonID
        '
        Me.txtUeberlasser_NWRPersonID.Location = New System.Drawing.Point(683, 331)
        Me.txtUeberlasser_NWRPersonID.MenuManager = Me.BarManager
        Me.txtUeberlasser_NWRPersonID.Name = "txtUeberlasser_NWRPersonID"
        Me.txtUeberlasser_NWRPersonID.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtUeberlasser_NWRPersonID.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtUeberlasser_NWRPersonID.Size = New System.Drawing.Size(90, 20)
        Me.txtUeberlasser_NWRPersonID.StyleController = Me.LayoutControl
        Me.txtUeberlasser_NWRPersonID.TabIndex = 123
        Me.txtUeberlasser_NWRPersonID.ToolTip = "Diese ID verweist, im Falle des Verkaufs der Waffe auf die PersonID im NWR des Üb" &
    "erlassers."
        Me.txtUeberlasser_NWRPersonID.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtNwrModellbezeichnung
        '
        Me.txtNwrModellbezeichnung.Location = New System.Drawing.Point(435, 403)
        Me.txtNwrModellbezeichnung.MenuManager = Me.BarManager
        Me.txtNwrModellbezeichnung.Name = "txtNwrModellbezeichnung"
        Me.txtNwrModellbezeichnung.Size = New System.Drawing.Size(50, 20)
        Me.txtNwrModellbezeichnung.StyleController = Me.LayoutControl
        Me.txtNwrModellbezeichnung.TabIndex = 117
        Me.txtNwrModellbezeichnung.ToolTip = resources.GetString("txtNwrModellbezeichnung.ToolTip")
        Me.txtNwrModellbezeichnung.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtNWRWaffeId
        '
        Me.txtNWRWaffeId.Location = New System.Drawing.Point(435, 331)
        Me.txtNWRWaffeId.MenuManager = Me.BarManager
        Me.txtNWRWaffeId.Name = "txtNWRWaffeId"
        Me.txtNWRWaffeId.Properties.Mask.EditMask = "L0000-00-00-0000000-L"
        Me.txtNWRWaffeId.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtNWRWaffeId.Size = New System.Drawing.Size(50, 20)
        Me.txtNWRWaffeId.StyleController = Me.LayoutControl
        Me.txtNWRWaffeId.TabIndex = 109
        Me.txtNWRWaffeId.ToolTip = "Jede Waffe erhält für die interne Verwaltung im NWR eine Waffenidentifikationsnumm" &
    "er. Die Waffenidentifikationsnummer dient zur Referenzierung der konkreten Waffe" &
    " innerhalb des NWR."
        Me.txtNWRWaffeId.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtErwerber_Firma
        '
        Me.txtErwerber_Firma.Location = New System.Drawing.Point(437, 355)
        Me.txtErwerber_Firma.MenuManager = Me.BarManager
        Me.txtErwerber_Firma.Name = "txtErwerber_Firma"
        Me.txtErwerber_Firma.Size = New System.Drawing.Size(91, 20)
        Me.txtErwerber_Firma.StyleController = Me.LayoutControl
        Me.txtErwerber_Firma.TabIndex = 106
        Me.txtErwerber_Firma.ToolTip = "Dieses Feld beschreibt den Namen einer nicht natürlichen Person. Beispiel: Post-S" &
    "portverein Lüneburg e.V."
        Me.txtErwerber_Firma.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtUeberlasser_Firma
        '
        Me.txtUeberlasser_Firma.Location = New System.Drawing.Point(436, 355)
        Me.txtUeberlasser_Firma.MenuManager = Me.BarManager
        Me.txtUeberlasser_Firma.Name = "txtUeberlasser_Firma"
        Me.txtUeberlasser_Firma.Size = New System.Drawing.Size(84, 20)
        Me.txtUeberlasser_Firma.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Firma.TabIndex = 105
        Me.txtUeberlasser_Firma.ToolTip = "Dieses Feld beschreibt den Namen einer nicht natürlichen Person. Beispiel: Post-S" &
    "portverein Lüneburg e.V."
        Me.txtUeberlasser_Firma.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkDifferenzbestKz
        '
        Me.chkDifferenzbestKz.Location = New System.Drawing.Point(34, 547)
        Me.chkDifferenzbestKz.MenuManager = Me.BarManager
        Me.chkDifferenzbestKz.Name = "chkDifferenzbestKz"
        Me.chkDifferenzbestKz.Properties.Caption = "Differenzbesteuerungskennzeichen"
        Me.chkDifferenzbestKz.Size = New System.Drawing.Size(238, 19)
        Me.chkDifferenzbestKz.StyleController = Me.LayoutControl
        Me.chkDifferenzbestKz.TabIndex = 104
        '
        'cboWaffenkaliber
        '
        Me.cboWaffenkaliber.Location = New System.Drawing.Point(183, 475)
        Me.cboWaffenkaliber.Name = "cboWaffenkaliber"
        Me.cboWaffenkaliber.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWaffenkaliber.Size = New System.Drawing.Size(89, 20)
        Me.cboWaffenkaliber.StyleController = Me.LayoutControl
        Me.cboWaffenkaliber.TabIndex = 16
        '
        'cboWaffenfabrikat
        '
        Me.cboWaffenfabrikat.Location = New System.Drawing.Point(183, 451)
        Me.cboWaffenfabrikat.Name = "cboWaffenfabrikat"
        Me.cboWaffenfabrikat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWaffenfabrikat.Size = New System.Drawing.Size(89, 20)
        Me.cboWaffenfabrikat.StyleController = Me.LayoutControl
        Me.cboWaffenfabrikat.TabIndex = 15
        '
        'cboWaffenhersteller
        '
        Me.cboWaffenhersteller.Location = New System.Drawing.Point(183, 427)
        Me.cboWaffenhersteller.Name = "cboWaffenhersteller"
        Me.cboWaffenhersteller.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWaffenhersteller.Size = New System.Drawing.Size(89, 20)
        Me.cboWaffenhersteller.StyleController = Me.LayoutControl
        Me.cboWaffenhersteller.TabIndex = 14
        '
        'cboWaffenart
        '
        Me.cboWaffenart.Location = New System.Drawing.Point(183, 403)
        Me.cboWaffenart.Name = "cboWaffenart"
        Me.cboWaffenart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboWaffenart.Size = New System.Drawing.Size(89, 20)
        Me.cboWaffenart.StyleController = Me.LayoutControl
        Me.cboWaffenart.TabIndex = 13
        '
        'cboZustand
        '
        Me.cboZustand.Location = New System.Drawing.Point(183, 499)
        Me.cboZustand.Name = "cboZustand"
        Me.cboZustand.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboZustand.Size = New System.Drawing.Size(89, 20)
        Me.cboZustand.StyleController = Me.LayoutControl
        Me.cboZustand.TabIndex = 17
        '
        'txtMemo
        '
        Me.txtMemo.Location = New System.Drawing.Point(499, 512)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(316, 144)
        Me.txtMemo.StyleController = Me.LayoutControl
        Me.txtMemo.TabIndex = 23
        '
        'cboKategorie
        '
        Me.cboKategorie.Location = New System.Drawing.Point(183, 523)
        Me.cboKategorie.Name = "cboKategorie"
        Me.cboKategorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboKategorie.Properties.Items.AddRange(New Object() {"", "Kategorie A", "Kategorie B", "Kategorie C", "Kategorie D"})
        Me.cboKategorie.Size = New System.Drawing.Size(89, 20)
        Me.cboKategorie.StyleController = Me.LayoutControl
        Me.cboKategorie.TabIndex = 17
        '
        'cmdAusgangsadresse
        '
        Me.cmdAusgangsadresse.ImageOptions.Image = My.Resources.Resources.Search_016x016
        Me.cmdAusgangsadresse.Location = New System.Drawing.Point(288, 619)
        Me.cmdAusgangsadresse.Name = "cmdAusgangsadresse"
        Me.cmdAusgangsadresse.Size = New System.Drawing.Size(240, 22)
        Me.cmdAusgangsadresse.StyleController = Me.LayoutControl
        Me.cmdAusgangsadresse.TabIndex = 61
        Me.cmdAusgangsadresse.Text = "Adresse auswählen"
        '
        'cmdEingangsadresse
        '
        Me.cmdEingangsadresse.ImageOptions.Image = My.Resources.Resources.Search_016x016
        Me.cmdEingangsadresse.Location = New System.Drawing.Point(287, 619)
        Me.cmdEingangsadresse.Name = "cmdEingangsadresse"
        Me.cmdEingangsadresse.Size = New System.Drawing.Size(233, 22)
        Me.cmdEingangsadresse.StyleController = Me.LayoutControl
        Me.cmdEingangsadresse.TabIndex = 41
        Me.cmdEingangsadresse.Text = "Adresse auswählen"
        '
        'txtErwerber_Geburtsort
        '
        Me.txtErwerber_Geburtsort.Location = New System.Drawing.Point(437, 427)
        Me.txtErwerber_Geburtsort.Name = "txtErwerber_Geburtsort"
        Me.txtErwerber_Geburtsort.Properties.MaxLength = 100
        Me.txtErwerber_Geburtsort.Size = New System.Drawing.Size(91, 20)
        Me.txtErwerber_Geburtsort.StyleController = Me.LayoutControl
        Me.txtErwerber_Geburtsort.TabIndex = 55
        Me.txtErwerber_Geburtsort.ToolTip = "Der Geburtsort ist so anzugeben, wie er sich aus dem offiziellen Ausweisdokument " &
    "ergibt. Nur relevant bei Überlassung an Erwerber mit Jagdschein."
        Me.txtErwerber_Geburtsort.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtUeberlasser_Geburtsort
        '
        Me.txtUeberlasser_Geburtsort.Location = New System.Drawing.Point(436, 427)
        Me.txtUeberlasser_Geburtsort.Name = "txtUeberlasser_Geburtsort"
        Me.txtUeberlasser_Geburtsort.Size = New System.Drawing.Size(84, 20)
        Me.txtUeberlasser_Geburtsort.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Geburtsort.TabIndex = 35
        Me.txtUeberlasser_Geburtsort.ToolTip = "Der Geburtsort ist so anzugeben, wie er sich aus dem offiziellen Ausweisdokument " &
    "ergibt. Nur relevant bei Überlassung an Erwerber mit Jagdschein."
        Me.txtUeberlasser_Geburtsort.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'cmdBehoerdenauswahl
        '
        Me.cmdBehoerdenauswahl.ImageOptions.Image = My.Resources.Resources.Search_016x016
        Me.cmdBehoerdenauswahl.Location = New System.Drawing.Point(388, 470)
        Me.cmdBehoerdenauswahl.Name = "cmdBehoerdenauswahl"
        Me.cmdBehoerdenauswahl.Size = New System.Drawing.Size(132, 22)
        Me.cmdBehoerdenauswahl.StyleController = Me.LayoutControl
        Me.cmdBehoerdenauswahl.TabIndex = 73
        Me.cmdBehoerdenauswahl.Text = "Behörde auswählen..."
        '
        'ddbOptions
        '
        Me.ddbOptions.DropDownControl = Me.ppmOptions
        Me.ddbOptions.Enabled = False
        Me.ddbOptions.Location = New System.Drawing.Point(769, 747)
        Me.ddbOptions.Name = "ddbOptions"
        Me.ddbOptions.Size = New System.Drawing.Size(68, 22)
        Me.ddbOptions.StyleController = Me.LayoutControl
        Me.ddbOptions.TabIndex = 102
        Me.ddbOptions.Text = "Optionen"
        '
        'ppmOptions
        '
        Me.ppmOptions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDatensatzKopieren), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWaffeUebernehmen), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrintWaffenbuch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrintEntry), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrintBehoerdenmeldung), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemPrintGrid, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemVDBSchnittstelle, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWaffenbuchabschluss), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportFromFile), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStatistik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualisierungXWaffeWaBu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualisiserungXWaffeEintrag), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWaffenbegleitscheinEingang), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWaffenbegleitscheinAusgang)})
        Me.ppmOptions.Manager = Me.BarManager
        Me.ppmOptions.Name = "ppmOptions"
        '
        'txtErwerber_EWB_Nummer
        '
        Me.txtErwerber_EWB_Nummer.Location = New System.Drawing.Point(691, 355)
        Me.txtErwerber_EWB_Nummer.Name = "txtErwerber_EWB_Nummer"
        Me.txtErwerber_EWB_Nummer.Properties.MaxLength = 50
        Me.txtErwerber_EWB_Nummer.Size = New System.Drawing.Size(83, 20)
        Me.txtErwerber_EWB_Nummer.StyleController = Me.LayoutControl
        Me.txtErwerber_EWB_Nummer.TabIndex = 62
        '
        'txtMeldebehoerde
        '
        Me.txtMeldebehoerde.Location = New System.Drawing.Point(288, 347)
        Me.txtMeldebehoerde.Name = "txtMeldebehoerde"
        Me.txtMeldebehoerde.Size = New System.Drawing.Size(232, 119)
        Me.txtMeldebehoerde.StyleController = Me.LayoutControl
        Me.txtMeldebehoerde.TabIndex = 72
        '
        'txtGeaendertAm
        '
        Me.txtGeaendertAm.EditValue = "(neu)"
        Me.txtGeaendertAm.Location = New System.Drawing.Point(183, 355)
        Me.txtGeaendertAm.Name = "txtGeaendertAm"
        Me.txtGeaendertAm.Properties.ReadOnly = True
        Me.txtGeaendertAm.Size = New System.Drawing.Size(91, 20)
        Me.txtGeaendertAm.StyleController = Me.LayoutControl
        Me.txtGeaendertAm.TabIndex = 71
        Me.txtGeaendertAm.TabStop = False
        '
        'txtErstelltAm
        '
        Me.txtErstelltAm.EditValue = "(neu)"
        Me.txtErstelltAm.Location = New System.Drawing.Point(183, 331)
        Me.txtErstelltAm.Name = "txtErstelltAm"
        Me.txtErstelltAm.Properties.ReadOnly = True
        Me.txtErstelltAm.Size = New System.Drawing.Size(91, 20)
        Me.txtErstelltAm.StyleController = Me.LayoutControl
        Me.txtErstelltAm.TabIndex = 70
        Me.txtErstelltAm.TabStop = False
        '
        'dteErwerber_EWB_Ausstellungsdatum
        '
        Me.dteErwerber_EWB_Ausstellungsdatum.EditValue = Nothing
        Me.dteErwerber_EWB_Ausstellungsdatum.Location = New System.Drawing.Point(691, 427)
        Me.dteErwerber_EWB_Ausstellungsdatum.Name = "dteErwerber_EWB_Ausstellungsdatum"
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteErwerber_EWB_Ausstellungsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteErwerber_EWB_Ausstellungsdatum.Size = New System.Drawing.Size(83, 20)
        Me.dteErwerber_EWB_Ausstellungsdatum.StyleController = Me.LayoutControl
        Me.dteErwerber_EWB_Ausstellungsdatum.TabIndex = 65
        '
        'txtErwerber_EWB_LfdNr
        '
        Me.txtErwerber_EWB_LfdNr.Location = New System.Drawing.Point(691, 379)
        Me.txtErwerber_EWB_LfdNr.Name = "txtErwerber_EWB_LfdNr"
        Me.txtErwerber_EWB_LfdNr.Properties.MaxLength = 10
        Me.txtErwerber_EWB_LfdNr.Size = New System.Drawing.Size(50, 20)
        Me.txtErwerber_EWB_LfdNr.StyleController = Me.LayoutControl
        Me.txtErwerber_EWB_LfdNr.TabIndex = 63
        '
        'txtErwerber_EWB_Ausstellungsbehoerde
        '
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Location = New System.Drawing.Point(691, 403)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Name = "txtErwerber_EWB_Ausstellungsbehoerde"
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Properties.MaxLength = 100
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Size = New System.Drawing.Size(83, 20)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.StyleController = Me.LayoutControl
        Me.txtErwerber_EWB_Ausstellungsbehoerde.TabIndex = 64
        '
        'dteErwerber_EWB_GueltigBis
        '
        Me.dteErwerber_EWB_GueltigBis.EditValue = Nothing
        Me.dteErwerber_EWB_GueltigBis.Location = New System.Drawing.Point(691, 475)
        Me.dteErwerber_EWB_GueltigBis.Name = "dteErwerber_EWB_GueltigBis"
        Me.dteErwerber_EWB_GueltigBis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteErwerber_EWB_GueltigBis.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteErwerber_EWB_GueltigBis.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteErwerber_EWB_GueltigBis.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteErwerber_EWB_GueltigBis.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteErwerber_EWB_GueltigBis.Size = New System.Drawing.Size(83, 20)
        Me.dteErwerber_EWB_GueltigBis.StyleController = Me.LayoutControl
        Me.dteErwerber_EWB_GueltigBis.TabIndex = 67
        '
        'dteErwerber_EWB_GueltigVon
        '
        Me.dteErwerber_EWB_GueltigVon.EditValue = Nothing
        Me.dteErwerber_EWB_GueltigVon.Location = New System.Drawing.Point(691, 451)
        Me.dteErwerber_EWB_GueltigVon.Name = "dteErwerber_EWB_GueltigVon"
        Me.dteErwerber_EWB_GueltigVon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteErwerber_EWB_GueltigVon.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteErwerber_EWB_GueltigVon.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteErwerber_EWB_GueltigVon.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteErwerber_EWB_GueltigVon.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteErwerber_EWB_GueltigVon.Size = New System.Drawing.Size(83, 20)
        Me.dteErwerber_EWB_GueltigVon.StyleController = Me.LayoutControl
        Me.dteErwerber_EWB_GueltigVon.TabIndex = 66
        '
        'txtErwerber_EWB
        '
        Me.txtErwerber_EWB.Location = New System.Drawing.Point(691, 331)
        Me.txtErwerber_EWB.Name = "txtErwerber_EWB"
        Me.txtErwerber_EWB.Properties.MaxLength = 100
        Me.txtErwerber_EWB.Size = New System.Drawing.Size(83, 20)
        Me.txtErwerber_EWB.StyleController = Me.LayoutControl
        Me.txtErwerber_EWB.TabIndex = 61
        '
        'txtErwerber_Land
        '
        Me.txtErwerber_Land.Location = New System.Drawing.Point(437, 571)
        Me.txtErwerber_Land.Name = "txtErwerber_Land"
        Me.txtErwerber_Land.Properties.MaxLength = 100
        Me.txtErwerber_Land.Size = New System.Drawing.Size(91, 20)
        Me.txtErwerber_Land.StyleController = Me.LayoutControl
        Me.txtErwerber_Land.TabIndex = 60
        '
        'txtErwerber_Ort
        '
        Me.txtErwerber_Ort.Location = New System.Drawing.Point(437, 547)
        Me.txtErwerber_Ort.Name = "txtErwerber_Ort"
        Me.txtErwerber_Ort.Properties.MaxLength = 100
        Me.txtErwerber_Ort.Size = New System.Drawing.Size(91, 20)
        Me.txtErwerber_Ort.StyleController = Me.LayoutControl
        Me.txtErwerber_Ort.TabIndex = 59
        Me.txtErwerber_Ort.ToolTip = "Der ""Ort"" enthält den Namen eines Ortes (Gemeinde, Ortschaft oder Stadt)."
        Me.txtErwerber_Ort.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtErwerber_PLZ
        '
        Me.txtErwerber_PLZ.Location = New System.Drawing.Point(437, 523)
        Me.txtErwerber_PLZ.Name = "txtErwerber_PLZ"
        Me.txtErwerber_PLZ.Properties.MaxLength = 10
        Me.txtErwerber_PLZ.Size = New System.Drawing.Size(91, 20)
        Me.txtErwerber_PLZ.StyleController = Me.LayoutControl
        Me.txtErwerber_PLZ.TabIndex = 58
        Me.txtErwerber_PLZ.ToolTip = "Eine Postleitzahl ist eine Angabe, um postalische Zustellgebiete unabhängig von G" &
    "ebietskörperschaften (Gemeinde, Kreis, …) zu bezeichnen."
        Me.txtErwerber_PLZ.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtErwerber_Strasse
        '
        Me.txtErwerber_Strasse.Location = New System.Drawing.Point(437, 475)
        Me.txtErwerber_Strasse.Name = "txtErwerber_Strasse"
        Me.txtErwerber_Strasse.Properties.MaxLength = 100
        Me.txtErwerber_Strasse.Size = New System.Drawing.Size(91, 20)
        Me.txtErwerber_Strasse.StyleController = Me.LayoutControl
        Me.txtErwerber_Strasse.TabIndex = 57
        Me.txtErwerber_Strasse.ToolTip = resources.GetString("txtErwerber_Strasse.ToolTip")
        '
        'dteErwerber_Geburtsdatum
        '
        Me.dteErwerber_Geburtsdatum.EditValue = Nothing
        Me.dteErwerber_Geburtsdatum.Location = New System.Drawing.Point(437, 451)
        Me.dteErwerber_Geburtsdatum.Name = "dteErwerber_Geburtsdatum"
        Me.dteErwerber_Geburtsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteErwerber_Geburtsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteErwerber_Geburtsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteErwerber_Geburtsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteErwerber_Geburtsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteErwerber_Geburtsdatum.Size = New System.Drawing.Size(91, 20)
        Me.dteErwerber_Geburtsdatum.StyleController = Me.LayoutControl
        Me.dteErwerber_Geburtsdatum.TabIndex = 56
        Me.dteErwerber_Geburtsdatum.ToolTip = "Der Tag der Geurt ist in de Reihenfolge Tag, Monat, Jahr anzugeben. Sollte im Ein" &
    "zelfall Tag und/ode Monat nicht bekannt sein, ist hilfsweise der 01.01.zu verwen" &
    "de."
        Me.dteErwerber_Geburtsdatum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtErwerber_Nachname
        '
        Me.txtErwerber_Nachname.Location = New System.Drawing.Point(437, 403)
        Me.txtErwerber_Nachname.Name = "txtErwerber_Nachname"
        Me.txtErwerber_Nachname.Properties.MaxLength = 100
        Me.txtErwerber_Nachname.Size = New System.Drawing.Size(91, 20)
        Me.txtErwerber_Nachname.StyleController = Me.LayoutControl
        Me.txtErwerber_Nachname.TabIndex = 54
        Me.txtErwerber_Nachname.ToolTip = "Für die Schreibweise des Nachnamens ist grundsätzlich die Schreibweise und Reihen" &
    "folge aus dem offiziellen Ausweisdokument zu entnehmen."
        Me.txtErwerber_Nachname.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtErwerber_Vorname
        '
        Me.txtErwerber_Vorname.Location = New System.Drawing.Point(437, 379)
        Me.txtErwerber_Vorname.Name = "txtErwerber_Vorname"
        Me.txtErwerber_Vorname.Properties.MaxLength = 100
        Me.txtErwerber_Vorname.Size = New System.Drawing.Size(91, 20)
        Me.txtErwerber_Vorname.StyleController = Me.LayoutControl
        Me.txtErwerber_Vorname.TabIndex = 53
        Me.txtErwerber_Vorname.ToolTip = "Für die Schreibweise des Vornamens ist grundsätzlich die Schreibweise und Reihenf" &
    "olge aus dem offiziellen Ausweisdokument zu entnehmen."
        Me.txtErwerber_Vorname.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'cboErwerber_Anrede
        '
        Me.cboErwerber_Anrede.Location = New System.Drawing.Point(437, 331)
        Me.cboErwerber_Anrede.Name = "cboErwerber_Anrede"
        Me.cboErwerber_Anrede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboErwerber_Anrede.Properties.Items.AddRange(New Object() {"Herr", "Frau", "Firma", "Verein"})
        Me.cboErwerber_Anrede.Properties.MaxLength = 15
        Me.cboErwerber_Anrede.Size = New System.Drawing.Size(91, 20)
        Me.cboErwerber_Anrede.StyleController = Me.LayoutControl
        Me.cboErwerber_Anrede.TabIndex = 52
        '
        'txtAusgangsbemerkung
        '
        Me.txtAusgangsbemerkung.Location = New System.Drawing.Point(34, 402)
        Me.txtAusgangsbemerkung.Name = "txtAusgangsbemerkung"
        Me.txtAusgangsbemerkung.Size = New System.Drawing.Size(240, 104)
        Me.txtAusgangsbemerkung.StyleController = Me.LayoutControl
        Me.txtAusgangsbemerkung.TabIndex = 51
        '
        'dteAusgangsdatum
        '
        Me.dteAusgangsdatum.EditValue = Nothing
        Me.dteAusgangsdatum.Location = New System.Drawing.Point(183, 331)
        Me.dteAusgangsdatum.Name = "dteAusgangsdatum"
        Me.dteAusgangsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAusgangsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteAusgangsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteAusgangsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteAusgangsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteAusgangsdatum.Size = New System.Drawing.Size(91, 20)
        Me.dteAusgangsdatum.StyleController = Me.LayoutControl
        Me.dteAusgangsdatum.TabIndex = 50
        '
        'txtBeschussamt
        '
        Me.txtBeschussamt.Location = New System.Drawing.Point(183, 593)
        Me.txtBeschussamt.Name = "txtBeschussamt"
        Me.txtBeschussamt.Properties.MaxLength = 100
        Me.txtBeschussamt.Size = New System.Drawing.Size(89, 20)
        Me.txtBeschussamt.StyleController = Me.LayoutControl
        Me.txtBeschussamt.TabIndex = 21
        '
        'dteBeschussdatum
        '
        Me.dteBeschussdatum.EditValue = Nothing
        Me.dteBeschussdatum.Location = New System.Drawing.Point(183, 617)
        Me.dteBeschussdatum.Name = "dteBeschussdatum"
        Me.dteBeschussdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteBeschussdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteBeschussdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteBeschussdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteBeschussdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteBeschussdatum.Size = New System.Drawing.Size(89, 20)
        Me.dteBeschussdatum.StyleController = Me.LayoutControl
        Me.dteBeschussdatum.TabIndex = 22
        '
        'chkBeschossen
        '
        Me.chkBeschossen.Location = New System.Drawing.Point(34, 570)
        Me.chkBeschossen.Name = "chkBeschossen"
        Me.chkBeschossen.Properties.Caption = "Beschossen"
        Me.chkBeschossen.Size = New System.Drawing.Size(238, 19)
        Me.chkBeschossen.StyleController = Me.LayoutControl
        Me.chkBeschossen.TabIndex = 20
        '
        'txtEingangsbemerkung
        '
        Me.txtEingangsbemerkung.Location = New System.Drawing.Point(34, 402)
        Me.txtEingangsbemerkung.Name = "txtEingangsbemerkung"
        Me.txtEingangsbemerkung.Size = New System.Drawing.Size(239, 104)
        Me.txtEingangsbemerkung.StyleController = Me.LayoutControl
        Me.txtEingangsbemerkung.TabIndex = 31
        '
        'dteUeberlasser_Geburtsdatum
        '
        Me.dteUeberlasser_Geburtsdatum.EditValue = Nothing
        Me.dteUeberlasser_Geburtsdatum.Location = New System.Drawing.Point(436, 451)
        Me.dteUeberlasser_Geburtsdatum.Name = "dteUeberlasser_Geburtsdatum"
        Me.dteUeberlasser_Geburtsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteUeberlasser_Geburtsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteUeberlasser_Geburtsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteUeberlasser_Geburtsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteUeberlasser_Geburtsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteUeberlasser_Geburtsdatum.Size = New System.Drawing.Size(84, 20)
        Me.dteUeberlasser_Geburtsdatum.StyleController = Me.LayoutControl
        Me.dteUeberlasser_Geburtsdatum.TabIndex = 36
    End Sub

End Class
