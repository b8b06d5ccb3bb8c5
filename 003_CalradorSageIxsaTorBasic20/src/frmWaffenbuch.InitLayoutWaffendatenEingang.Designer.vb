Partial Class frmWaffenbuch
  Inherits DevExpress.XtraEditors.XtraForm

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponentPart5()
    Me.EmptySpaceItem45.Size = New System.Drawing.Size(147, 235)
    Me.EmptySpaceItem45.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem88
    '
    Me.LayoutControlItem88.Control = Me.cmdWerkstattZerlegung
    Me.LayoutControlItem88.CustomizationFormText = "LayoutControlItem88"
    Me.LayoutControlItem88.Location = New System.Drawing.Point(497, 45)
    Me.LayoutControlItem88.Name = "LayoutControlItem88"
    Me.LayoutControlItem88.Size = New System.Drawing.Size(147, 26)
    Me.LayoutControlItem88.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem88.TextVisible = False
    '
    'LayoutControlItem89
    '
    Me.LayoutControlItem89.Control = Me.cmdWerkstattAustausch
    Me.LayoutControlItem89.CustomizationFormText = "LayoutControlItem89"
    Me.LayoutControlItem89.Location = New System.Drawing.Point(497, 71)
    Me.LayoutControlItem89.Name = "LayoutControlItem89"
    Me.LayoutControlItem89.Size = New System.Drawing.Size(147, 26)
    Me.LayoutControlItem89.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem89.TextVisible = False
    '
    'LayoutControlItem90
    '
    Me.LayoutControlItem90.Control = Me.cmdWerkstattUmbau
    Me.LayoutControlItem90.CustomizationFormText = "LayoutControlItem90"
    Me.LayoutControlItem90.Location = New System.Drawing.Point(497, 97)
    Me.LayoutControlItem90.Name = "LayoutControlItem90"
    Me.LayoutControlItem90.Size = New System.Drawing.Size(147, 26)
    Me.LayoutControlItem90.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem90.TextVisible = False
    '
    'EmptySpaceItem51
    '
    Me.EmptySpaceItem51.AllowHotTrack = False
    Me.EmptySpaceItem51.CustomizationFormText = "EmptySpaceItem51"
    Me.EmptySpaceItem51.Location = New System.Drawing.Point(644, 19)
    Me.EmptySpaceItem51.Name = "EmptySpaceItem51"
    Me.EmptySpaceItem51.Size = New System.Drawing.Size(10, 365)
    Me.EmptySpaceItem51.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem91
    '
    Me.LayoutControlItem91.Control = Me.cmdWerkstattBlockierung
    Me.LayoutControlItem91.CustomizationFormText = "LayoutControlItem91"
    Me.LayoutControlItem91.Location = New System.Drawing.Point(654, 19)
    Me.LayoutControlItem91.Name = "LayoutControlItem91"
    Me.LayoutControlItem91.Size = New System.Drawing.Size(116, 26)
    Me.LayoutControlItem91.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem91.TextVisible = False
    '
    'EmptySpaceItem52
    '
    Me.EmptySpaceItem52.AllowHotTrack = False
    Me.EmptySpaceItem52.CustomizationFormText = "EmptySpaceItem52"
    Me.EmptySpaceItem52.Location = New System.Drawing.Point(654, 123)
    Me.EmptySpaceItem52.Name = "EmptySpaceItem52"
    Me.EmptySpaceItem52.Size = New System.Drawing.Size(116, 261)
    Me.EmptySpaceItem52.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem92
    '
    Me.LayoutControlItem92.Control = Me.cmdDeblockierung
    Me.LayoutControlItem92.CustomizationFormText = "LayoutControlItem92"
    Me.LayoutControlItem92.Location = New System.Drawing.Point(654, 45)
    Me.LayoutControlItem92.Name = "LayoutControlItem92"
    Me.LayoutControlItem92.Size = New System.Drawing.Size(116, 26)
    Me.LayoutControlItem92.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem92.TextVisible = False
    '
    'LayoutControlItem93
    '
    Me.LayoutControlItem93.Control = Me.cmdWerkstattUnbrauchbarmachung
    Me.LayoutControlItem93.CustomizationFormText = "LayoutControlItem93"
    Me.LayoutControlItem93.Location = New System.Drawing.Point(654, 71)
    Me.LayoutControlItem93.Name = "LayoutControlItem93"
    Me.LayoutControlItem93.Size = New System.Drawing.Size(116, 26)
    Me.LayoutControlItem93.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem93.TextVisible = False
    '
    'LayoutControlItem94
    '
    Me.LayoutControlItem94.Control = Me.cmdWerkstattVernichtung
    Me.LayoutControlItem94.CustomizationFormText = "LayoutControlItem94"
    Me.LayoutControlItem94.Location = New System.Drawing.Point(654, 97)
    Me.LayoutControlItem94.Name = "LayoutControlItem94"
    Me.LayoutControlItem94.Size = New System.Drawing.Size(116, 26)
    Me.LayoutControlItem94.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem94.TextVisible = False
    '
    'LayoutControlItem105
    '
    Me.LayoutControlItem105.Control = Me.cmdBestandMasse
    Me.LayoutControlItem105.CustomizationFormText = "LayoutControlItem105"
    Me.LayoutControlItem105.Location = New System.Drawing.Point(374, 45)
    Me.LayoutControlItem105.Name = "LayoutControlItem105"
    Me.LayoutControlItem105.Size = New System.Drawing.Size(113, 26)
    Me.LayoutControlItem105.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem105.TextVisible = False
    '
    'LayoutControlItem108
    '
    Me.LayoutControlItem108.Control = Me.cmdWerkstattWaffenteilNachmelden
    Me.LayoutControlItem108.Location = New System.Drawing.Point(497, 123)
    Me.LayoutControlItem108.Name = "LayoutControlItem108"
    Me.LayoutControlItem108.Size = New System.Drawing.Size(147, 26)
    Me.LayoutControlItem108.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem108.TextVisible = False
    '
    'tabWaffendaten
    '
    Me.tabWaffendaten.CustomizationFormText = "Waffendaten"
    Me.tabWaffendaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem15, Me.EmptySpaceItem29, Me.EmptySpaceItem5, Me.LayoutControlItem55, Me.EmptySpaceItem36, Me.EmptySpaceItem37, Me.LayoutControlItem56, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem26, Me.LayoutControlItem58, Me.LayoutControlItem28, Me.LayoutControlItem27, Me.LayoutControlItem25, Me.LayoutControlItem60, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem64, Me.EmptySpaceItem28, Me.LayoutControlItem75, Me.LayoutControlItem63, Me.LayoutControlItem65, Me.LayoutControlItem66, Me.LayoutControlItem67, Me.LayoutControlItem103, Me.LayoutControlItem104, Me.LayoutControlItem69, Me.LayoutControlItem71, Me.LayoutControlItem61, Me.LayoutControlItem68, Me.LayoutControlItem70})
    Me.tabWaffendaten.Location = New System.Drawing.Point(0, 0)
    Me.tabWaffendaten.Name = "tabWaffendaten"
    Me.tabWaffendaten.Size = New System.Drawing.Size(795, 384)
    Me.tabWaffendaten.Text = "Waffendaten"
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.txtLfdNr
    Me.LayoutControlItem5.CustomizationFormText = "Eintrags-Nr."
    Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem5.Text = "Eintrags-Nr."
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.txtWaffenbezeichnung
    Me.LayoutControlItem6.CustomizationFormText = "Waffenname"
    Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem6.Text = "Waffenbezeichnung"
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.txtWaffennummer
    Me.LayoutControlItem7.CustomizationFormText = "Waffennummer"
    Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem7.Text = "Waffennummer"
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(146, 13)
    '
    'EmptySpaceItem15
    '
    Me.EmptySpaceItem15.AllowHotTrack = False
    Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
    Me.EmptySpaceItem15.Location = New System.Drawing.Point(242, 0)
    Me.EmptySpaceItem15.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem15.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
    Me.EmptySpaceItem15.Size = New System.Drawing.Size(10, 360)
    Me.EmptySpaceItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem29
    '
    Me.EmptySpaceItem29.AllowHotTrack = False
    Me.EmptySpaceItem29.CustomizationFormText = "EmptySpaceItem29"
    Me.EmptySpaceItem29.Location = New System.Drawing.Point(0, 360)
    Me.EmptySpaceItem29.MinSize = New System.Drawing.Size(104, 24)
    Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
    Me.EmptySpaceItem29.Size = New System.Drawing.Size(795, 24)
    Me.EmptySpaceItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem29.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.AllowHotTrack = False
    Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(785, 0)
    Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 248)
    Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 248)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 360)
    Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem55
    '
    Me.LayoutControlItem55.Control = Me.cboKategorie
    Me.LayoutControlItem55.CustomizationFormText = "Kategorie"
    Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 192)
    Me.LayoutControlItem55.Name = "LayoutControlItem55"
    Me.LayoutControlItem55.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem55.Text = "Kategorie"
    Me.LayoutControlItem55.TextSize = New System.Drawing.Size(146, 13)
    '
    'EmptySpaceItem36
    '
    Me.EmptySpaceItem36.AllowHotTrack = False
    Me.EmptySpaceItem36.CustomizationFormText = "EmptySpaceItem36"
    Me.EmptySpaceItem36.Location = New System.Drawing.Point(252, 336)
    Me.EmptySpaceItem36.MinSize = New System.Drawing.Size(104, 24)
    Me.EmptySpaceItem36.Name = "EmptySpaceItem36"
    Me.EmptySpaceItem36.Size = New System.Drawing.Size(203, 24)
    Me.EmptySpaceItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem36.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem37
    '
    Me.EmptySpaceItem37.AllowHotTrack = False
    Me.EmptySpaceItem37.CustomizationFormText = "EmptySpaceItem37"
    Me.EmptySpaceItem37.Location = New System.Drawing.Point(465, 329)
    Me.EmptySpaceItem37.MaxSize = New System.Drawing.Size(0, 31)
    Me.EmptySpaceItem37.MinSize = New System.Drawing.Size(10, 31)
    Me.EmptySpaceItem37.Name = "EmptySpaceItem37"
    Me.EmptySpaceItem37.Size = New System.Drawing.Size(320, 31)
    Me.EmptySpaceItem37.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem37.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem56
    '
    Me.LayoutControlItem56.Control = Me.txtMemo
    Me.LayoutControlItem56.CustomizationFormText = "Bemerkung intern"
    Me.LayoutControlItem56.Location = New System.Drawing.Point(465, 165)
    Me.LayoutControlItem56.Name = "LayoutControlItem56"
    Me.LayoutControlItem56.Size = New System.Drawing.Size(320, 164)
    Me.LayoutControlItem56.Text = "Bemerkung intern"
    Me.LayoutControlItem56.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem56.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.cboZustand
    Me.LayoutControlItem8.CustomizationFormText = "Zustand"
    Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 168)
    Me.LayoutControlItem8.Name = "LayoutControlItem8"
    Me.LayoutControlItem8.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem8.Text = "Zustand"
    Me.LayoutControlItem8.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem9
    '
    Me.LayoutControlItem9.Control = Me.cboWaffenart
    Me.LayoutControlItem9.CustomizationFormText = "Waffenart"
    Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 72)
    Me.LayoutControlItem9.Name = "LayoutControlItem9"
    Me.LayoutControlItem9.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem9.Text = "Waffenart"
    Me.LayoutControlItem9.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem10
    '
    Me.LayoutControlItem10.Control = Me.cboWaffenhersteller
    Me.LayoutControlItem10.CustomizationFormText = "Hersteller"
    Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 96)
    Me.LayoutControlItem10.Name = "LayoutControlItem10"
    Me.LayoutControlItem10.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem10.Text = "Hersteller"
    Me.LayoutControlItem10.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem11
    '
    Me.LayoutControlItem11.Control = Me.cboWaffenfabrikat
    Me.LayoutControlItem11.CustomizationFormText = "Fabrikat/Modell"
    Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 120)
    Me.LayoutControlItem11.Name = "LayoutControlItem11"
    Me.LayoutControlItem11.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem11.Text = "Fabrikat/Modell"
    Me.LayoutControlItem11.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem26
    '
    Me.LayoutControlItem26.Control = Me.cboWaffenkaliber
    Me.LayoutControlItem26.CustomizationFormText = "Kaliber"
    Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 144)
    Me.LayoutControlItem26.Name = "LayoutControlItem26"
    Me.LayoutControlItem26.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem26.Text = "Kaliber"
    Me.LayoutControlItem26.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem58
    '
    Me.LayoutControlItem58.Control = Me.chkDifferenzbestKz
    Me.LayoutControlItem58.CustomizationFormText = "LayoutControlItem58"
    Me.LayoutControlItem58.Location = New System.Drawing.Point(0, 216)
    Me.LayoutControlItem58.Name = "LayoutControlItem58"
    Me.LayoutControlItem58.Size = New System.Drawing.Size(242, 23)
    Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem58.TextVisible = False
    '
    'LayoutControlItem28
    '
    Me.LayoutControlItem28.Control = Me.txtBeschussamt
    Me.LayoutControlItem28.CustomizationFormText = "Beschussamt"
    Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 262)
    Me.LayoutControlItem28.Name = "LayoutControlItem28"
    Me.LayoutControlItem28.Size = New System.Drawing.Size(242, 24)
    Me.LayoutControlItem28.Text = "Beschussamt"
    Me.LayoutControlItem28.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem27
    '
    Me.LayoutControlItem27.Control = Me.dteBeschussdatum
    Me.LayoutControlItem27.CustomizationFormText = "Beschussdatum"
    Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 286)
    Me.LayoutControlItem27.Name = "LayoutControlItem27"
    Me.LayoutControlItem27.Size = New System.Drawing.Size(242, 74)
    Me.LayoutControlItem27.Text = "Beschussdatum"
    Me.LayoutControlItem27.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem25
    '
    Me.LayoutControlItem25.Control = Me.chkBeschossen
    Me.LayoutControlItem25.CustomizationFormText = "LayoutControlItem25"
    Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 239)
    Me.LayoutControlItem25.Name = "LayoutControlItem25"
    Me.LayoutControlItem25.Size = New System.Drawing.Size(242, 23)
    Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem25.TextVisible = False
    '
    'LayoutControlItem60
    '
    Me.LayoutControlItem60.Control = Me.txtNWRWaffeId
    Me.LayoutControlItem60.CustomizationFormText = "NWR Waffen-Id"
    Me.LayoutControlItem60.Location = New System.Drawing.Point(252, 0)
    Me.LayoutControlItem60.Name = "LayoutControlItem60"
    Me.LayoutControlItem60.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem60.Text = "NWR Waffen-Id"
    Me.LayoutControlItem60.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem12
    '
    Me.LayoutControlItem12.Control = Me.txtWaffenzusaetze
    Me.LayoutControlItem12.CustomizationFormText = "Zusätze"
    Me.LayoutControlItem12.Location = New System.Drawing.Point(465, 0)
    Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(320, 86)
    Me.LayoutControlItem12.MinSize = New System.Drawing.Size(320, 86)
    Me.LayoutControlItem12.Name = "LayoutControlItem12"
    Me.LayoutControlItem12.Size = New System.Drawing.Size(320, 86)
    Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem12.Text = "Zusätze"
    Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem12.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem13
    '
    Me.LayoutControlItem13.Control = Me.txtWaffenbemerkung
    Me.LayoutControlItem13.CustomizationFormText = "Bemerkung"
    Me.LayoutControlItem13.Location = New System.Drawing.Point(465, 86)
    Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(320, 79)
    Me.LayoutControlItem13.MinSize = New System.Drawing.Size(320, 79)
    Me.LayoutControlItem13.Name = "LayoutControlItem13"
    Me.LayoutControlItem13.Size = New System.Drawing.Size(320, 79)
    Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem13.Text = "Bemerkung"
    Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem13.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem64
    '
    Me.LayoutControlItem64.Control = Me.txtNWRHerstellerbezeichnungText
    Me.LayoutControlItem64.CustomizationFormText = "Herstellerbezeichnung Text"
    Me.LayoutControlItem64.Location = New System.Drawing.Point(252, 48)
    Me.LayoutControlItem64.Name = "LayoutControlItem64"
    Me.LayoutControlItem64.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem64.Text = "Herstellerbezeichnung Text"
    Me.LayoutControlItem64.TextSize = New System.Drawing.Size(146, 13)
    '
    'EmptySpaceItem28
    '
    Me.EmptySpaceItem28.AllowHotTrack = False
    Me.EmptySpaceItem28.CustomizationFormText = "EmptySpaceItem28"
    Me.EmptySpaceItem28.Location = New System.Drawing.Point(455, 0)
    Me.EmptySpaceItem28.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem28.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
    Me.EmptySpaceItem28.Size = New System.Drawing.Size(10, 360)
    Me.EmptySpaceItem28.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem75
    '
    Me.LayoutControlItem75.Control = Me.lueNWRHerstellerBezeichnung
    Me.LayoutControlItem75.CustomizationFormText = "Herstellerbezeichnung"
    Me.LayoutControlItem75.Location = New System.Drawing.Point(252, 24)
    Me.LayoutControlItem75.Name = "LayoutControlItem75"
    Me.LayoutControlItem75.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem75.Text = "Herstellerbezeichnung"
    Me.LayoutControlItem75.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem63
    '
    Me.LayoutControlItem63.Control = Me.lueNWRKaliber1
    Me.LayoutControlItem63.CustomizationFormText = "Kaliber 1"
    Me.LayoutControlItem63.Location = New System.Drawing.Point(252, 192)
    Me.LayoutControlItem63.Name = "LayoutControlItem63"
    Me.LayoutControlItem63.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem63.Text = "Kaliber 1"
    Me.LayoutControlItem63.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem65
    '
    Me.LayoutControlItem65.Control = Me.lueNWRKaliber2
    Me.LayoutControlItem65.CustomizationFormText = "Kaliber 2"
    Me.LayoutControlItem65.Location = New System.Drawing.Point(252, 216)
    Me.LayoutControlItem65.Name = "LayoutControlItem65"
    Me.LayoutControlItem65.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem65.Text = "Kaliber 2"
    Me.LayoutControlItem65.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem66
    '
    Me.LayoutControlItem66.Control = Me.lueNWRKaliber3
    Me.LayoutControlItem66.CustomizationFormText = "Kaliber 3"
    Me.LayoutControlItem66.Location = New System.Drawing.Point(252, 240)
    Me.LayoutControlItem66.Name = "LayoutControlItem66"
    Me.LayoutControlItem66.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem66.Text = "Kaliber 3"
    Me.LayoutControlItem66.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem67
    '
    Me.LayoutControlItem67.Control = Me.lueNWRKaliber4
    Me.LayoutControlItem67.CustomizationFormText = "Kaliber 4"
    Me.LayoutControlItem67.Location = New System.Drawing.Point(252, 264)
    Me.LayoutControlItem67.Name = "LayoutControlItem67"
    Me.LayoutControlItem67.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem67.Text = "Kaliber 4"
    Me.LayoutControlItem67.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem103
    '
    Me.LayoutControlItem103.Control = Me.txtNWRImportJahr
    Me.LayoutControlItem103.CustomizationFormText = "Importjahr"
    Me.LayoutControlItem103.Location = New System.Drawing.Point(252, 288)
    Me.LayoutControlItem103.Name = "LayoutControlItem103"
    Me.LayoutControlItem103.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem103.Text = "Importjahr"
    Me.LayoutControlItem103.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem104
    '
    Me.LayoutControlItem104.Control = Me.txtNWRHstJahr
    Me.LayoutControlItem104.CustomizationFormText = "Herstellungsjahr"
    Me.LayoutControlItem104.Location = New System.Drawing.Point(252, 312)
    Me.LayoutControlItem104.Name = "LayoutControlItem104"
    Me.LayoutControlItem104.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem104.Text = "Herstellungsjahr"
    Me.LayoutControlItem104.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem69
    '
    Me.LayoutControlItem69.Control = Me.txtNwrModellbezeichnung
    Me.LayoutControlItem69.CustomizationFormText = "Modellbezeichnung"
    Me.LayoutControlItem69.Location = New System.Drawing.Point(252, 72)
    Me.LayoutControlItem69.Name = "LayoutControlItem69"
    Me.LayoutControlItem69.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem69.Text = "Modellbezeichnung"
    Me.LayoutControlItem69.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem71
    '
    Me.LayoutControlItem71.Control = Me.lueNWRWaffentypFeingliederung
    Me.LayoutControlItem71.CustomizationFormText = "Waffentyp Feingliederung"
    Me.LayoutControlItem71.Location = New System.Drawing.Point(252, 96)
    Me.LayoutControlItem71.Name = "LayoutControlItem71"
    Me.LayoutControlItem71.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem71.Text = "Waffentyp Feingliederung"
    Me.LayoutControlItem71.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem61
    '
    Me.LayoutControlItem61.Control = Me.lueNWRWaffentypAnlage1
    Me.LayoutControlItem61.CustomizationFormText = "Waffentyp Anlage1"
    Me.LayoutControlItem61.Location = New System.Drawing.Point(252, 120)
    Me.LayoutControlItem61.Name = "LayoutControlItem61"
    Me.LayoutControlItem61.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem61.Text = "Waffentyp Anlage1"
    Me.LayoutControlItem61.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem68
    '
    Me.LayoutControlItem68.Control = Me.lueNWRWaffentechnischeAusfuehrung
    Me.LayoutControlItem68.CustomizationFormText = "Waffentechnische Ausführung"
    Me.LayoutControlItem68.Location = New System.Drawing.Point(252, 168)
    Me.LayoutControlItem68.Name = "LayoutControlItem68"
    Me.LayoutControlItem68.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem68.Text = "Waffentechnische Ausführung"
    Me.LayoutControlItem68.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem70
    '
    Me.LayoutControlItem70.Control = Me.lueNWRWaffenkategorie
    Me.LayoutControlItem70.CustomizationFormText = "Waffenkategorie"
    Me.LayoutControlItem70.Location = New System.Drawing.Point(252, 144)
    Me.LayoutControlItem70.Name = "LayoutControlItem70"
    Me.LayoutControlItem70.Size = New System.Drawing.Size(203, 24)
    Me.LayoutControlItem70.Text = "Waffenkategorie"
    Me.LayoutControlItem70.TextSize = New System.Drawing.Size(146, 13)
    '
    'tabEingangsdaten
    '
    Me.tabEingangsdaten.CustomizationFormText = "Überlasserdaten"
    Me.tabEingangsdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem8, Me.LayoutControlItem15, Me.EmptySpaceItem19, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem23, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.EmptySpaceItem18, Me.EmptySpaceItem20, Me.LayoutControlItem24, Me.EmptySpaceItem21, Me.LayoutControlItem51, Me.EmptySpaceItem17, Me.LayoutControlItem53, Me.LayoutControlItem57, Me.EmptySpaceItem40, Me.lciUeberlasser_NWRPersonID, Me.lciUeberlasser_NWRErlaubnisID, Me.LayoutControlItem95, Me.LayoutControlItem72, Me.LayoutControlItem101, Me.LayoutControlItem106})
    Me.tabEingangsdaten.Location = New System.Drawing.Point(0, 0)
    Me.tabEingangsdaten.Name = "tabEingangsdaten"
    Me.tabEingangsdaten.Size = New System.Drawing.Size(795, 384)
    Me.tabEingangsdaten.Text = "Eingangsdaten"
    '
    'EmptySpaceItem8
    '
    Me.EmptySpaceItem8.AllowHotTrack = False
    Me.EmptySpaceItem8.CustomizationFormText = "EmptySpaceItem8"
    Me.EmptySpaceItem8.Location = New System.Drawing.Point(243, 0)
    Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
    Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 384)
    Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem15
    '
    Me.LayoutControlItem15.Control = Me.dteEingangsdatum
    Me.LayoutControlItem15.CustomizationFormText = "Eingangsdatum"
    Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem15.Name = "LayoutControlItem15"
    Me.LayoutControlItem15.Size = New System.Drawing.Size(243, 24)
    Me.LayoutControlItem15.Text = "Eingangsdatum"
    Me.LayoutControlItem15.TextSize = New System.Drawing.Size(146, 13)
    '
    'EmptySpaceItem19
    '
    Me.EmptySpaceItem19.AllowHotTrack = False
    Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
    Me.EmptySpaceItem19.Location = New System.Drawing.Point(490, 0)
    Me.EmptySpaceItem19.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem19.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
    Me.EmptySpaceItem19.Size = New System.Drawing.Size(10, 384)
    Me.EmptySpaceItem19.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem16
    '
    Me.LayoutControlItem16.Control = Me.cboUeberlasser_Anrede
    Me.LayoutControlItem16.CustomizationFormText = "Anrede"
    Me.LayoutControlItem16.Location = New System.Drawing.Point(253, 0)
    Me.LayoutControlItem16.Name = "LayoutControlItem16"
    Me.LayoutControlItem16.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem16.Text = "Anrede"
    Me.LayoutControlItem16.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem17
    '
    Me.LayoutControlItem17.Control = Me.txtUeberlasser_Vorname
    Me.LayoutControlItem17.CustomizationFormText = "Name"
    Me.LayoutControlItem17.Location = New System.Drawing.Point(253, 48)
    Me.LayoutControlItem17.Name = "LayoutControlItem17"
    Me.LayoutControlItem17.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem17.Text = "Vorname"
    Me.LayoutControlItem17.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem18
    '
    Me.LayoutControlItem18.Control = Me.txtUeberlasser_Nachname
    Me.LayoutControlItem18.CustomizationFormText = "Vorname"
    Me.LayoutControlItem18.Location = New System.Drawing.Point(253, 72)
    Me.LayoutControlItem18.Name = "LayoutControlItem18"
    Me.LayoutControlItem18.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem18.Text = "Nachname"
    Me.LayoutControlItem18.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem23
    '
    Me.LayoutControlItem23.Control = Me.dteUeberlasser_Geburtsdatum
    Me.LayoutControlItem23.CustomizationFormText = "Geburtsdatum"
    Me.LayoutControlItem23.Location = New System.Drawing.Point(253, 120)
    Me.LayoutControlItem23.Name = "LayoutControlItem23"
    Me.LayoutControlItem23.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem23.Text = "Geburtsdatum"
    Me.LayoutControlItem23.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem19
    '
    Me.LayoutControlItem19.Control = Me.txtUeberlasser_Strasse
    Me.LayoutControlItem19.CustomizationFormText = "Straße"
    Me.LayoutControlItem19.Location = New System.Drawing.Point(253, 144)
    Me.LayoutControlItem19.Name = "LayoutControlItem19"
    Me.LayoutControlItem19.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem19.Text = "Straße"
    Me.LayoutControlItem19.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem20
    '
    Me.LayoutControlItem20.Control = Me.txtUeberlasser_PLZ
    Me.LayoutControlItem20.CustomizationFormText = "PLZ"
    Me.LayoutControlItem20.Location = New System.Drawing.Point(253, 192)
    Me.LayoutControlItem20.Name = "LayoutControlItem20"
    Me.LayoutControlItem20.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem20.Text = "PLZ"
    Me.LayoutControlItem20.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem21
    '
    Me.LayoutControlItem21.Control = Me.txtUeberlasser_Ort
    Me.LayoutControlItem21.CustomizationFormText = "Stadt"
    Me.LayoutControlItem21.Location = New System.Drawing.Point(253, 216)
    Me.LayoutControlItem21.Name = "LayoutControlItem21"
    Me.LayoutControlItem21.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem21.Text = "Ort"
    Me.LayoutControlItem21.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem22
    '
    Me.LayoutControlItem22.Control = Me.txtUeberlasser_Land
    Me.LayoutControlItem22.CustomizationFormText = "Land"
    Me.LayoutControlItem22.Location = New System.Drawing.Point(253, 240)
    Me.LayoutControlItem22.Name = "LayoutControlItem22"
    Me.LayoutControlItem22.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem22.Text = "Land"
    Me.LayoutControlItem22.TextSize = New System.Drawing.Size(146, 13)
    '
    'EmptySpaceItem18
    '
    Me.EmptySpaceItem18.AllowHotTrack = False
    Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
    Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 179)
    Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
    Me.EmptySpaceItem18.Size = New System.Drawing.Size(243, 205)
    Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem20
    '
    Me.EmptySpaceItem20.AllowHotTrack = False
    Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
    Me.EmptySpaceItem20.Location = New System.Drawing.Point(754, 0)
    Me.EmptySpaceItem20.MaxSize = New System.Drawing.Size(0, 289)
    Me.EmptySpaceItem20.MinSize = New System.Drawing.Size(10, 289)
    Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
    Me.EmptySpaceItem20.Size = New System.Drawing.Size(41, 384)
    Me.EmptySpaceItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem24
    '
    Me.LayoutControlItem24.Control = Me.txtEingangsbemerkung
    Me.LayoutControlItem24.CustomizationFormText = "LayoutControlItem24"
    Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 55)
    Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 124)
    Me.LayoutControlItem24.MinSize = New System.Drawing.Size(21, 124)
    Me.LayoutControlItem24.Name = "LayoutControlItem24"
    Me.LayoutControlItem24.Size = New System.Drawing.Size(243, 124)
    Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem24.Text = "Eingangsbemerkung"
    Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem24.TextSize = New System.Drawing.Size(146, 13)
    '
    'EmptySpaceItem21
    '
    Me.EmptySpaceItem21.AllowHotTrack = False
    Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
    Me.EmptySpaceItem21.Location = New System.Drawing.Point(0, 24)
    Me.EmptySpaceItem21.MaxSize = New System.Drawing.Size(0, 31)
    Me.EmptySpaceItem21.MinSize = New System.Drawing.Size(10, 31)
    Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
    Me.EmptySpaceItem21.Size = New System.Drawing.Size(243, 31)
    Me.EmptySpaceItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem51
    '
    Me.LayoutControlItem51.Control = Me.txtUeberlasser_Geburtsort
    Me.LayoutControlItem51.CustomizationFormText = "Geburtsort"
    Me.LayoutControlItem51.Location = New System.Drawing.Point(253, 96)
    Me.LayoutControlItem51.Name = "LayoutControlItem51"
    Me.LayoutControlItem51.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem51.Text = "Geburtsort"
    Me.LayoutControlItem51.TextSize = New System.Drawing.Size(146, 13)
    '
    'EmptySpaceItem17
    '
    Me.EmptySpaceItem17.AllowHotTrack = False
    Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
    Me.EmptySpaceItem17.Location = New System.Drawing.Point(253, 340)
    Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
    Me.EmptySpaceItem17.Size = New System.Drawing.Size(237, 44)
    Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem53
    '
    Me.LayoutControlItem53.Control = Me.cmdEingangsadresse
    Me.LayoutControlItem53.CustomizationFormText = "LayoutControlItem53"
    Me.LayoutControlItem53.Location = New System.Drawing.Point(253, 288)
    Me.LayoutControlItem53.Name = "LayoutControlItem53"
    Me.LayoutControlItem53.Size = New System.Drawing.Size(237, 26)
    Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem53.TextVisible = False
    '
    'LayoutControlItem57
    '
    Me.LayoutControlItem57.Control = Me.txtUeberlasser_Firma
    Me.LayoutControlItem57.CustomizationFormText = "Firma"
    Me.LayoutControlItem57.Location = New System.Drawing.Point(253, 24)
    Me.LayoutControlItem57.Name = "LayoutControlItem57"
    Me.LayoutControlItem57.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem57.Text = "Firmenname"
    Me.LayoutControlItem57.TextSize = New System.Drawing.Size(146, 13)
    '
    'EmptySpaceItem40
    '
    Me.EmptySpaceItem40.AllowHotTrack = False
    Me.EmptySpaceItem40.CustomizationFormText = "EmptySpaceItem40"
    Me.EmptySpaceItem40.Location = New System.Drawing.Point(743, 0)
    Me.EmptySpaceItem40.Name = "EmptySpaceItem40"
    Me.EmptySpaceItem40.Size = New System.Drawing.Size(11, 384)
    Me.EmptySpaceItem40.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciUeberlasser_NWRPersonID
    '
    Me.lciUeberlasser_NWRPersonID.Control = Me.txtUeberlasser_NWRPersonID
    Me.lciUeberlasser_NWRPersonID.CustomizationFormText = "NWR Personen-Id"
    Me.lciUeberlasser_NWRPersonID.Location = New System.Drawing.Point(500, 0)
    Me.lciUeberlasser_NWRPersonID.Name = "lciUeberlasser_NWRPersonID"
    Me.lciUeberlasser_NWRPersonID.Size = New System.Drawing.Size(243, 24)
    Me.lciUeberlasser_NWRPersonID.Text = "NWR Personen-/Firmen-Id"
    Me.lciUeberlasser_NWRPersonID.TextSize = New System.Drawing.Size(146, 13)
    '
    'lciUeberlasser_NWRErlaubnisID
    '
    Me.lciUeberlasser_NWRErlaubnisID.Control = Me.txtUeberlasser_NWRErlaubnisID
    Me.lciUeberlasser_NWRErlaubnisID.CustomizationFormText = "NWR Erlaubnis-Id"
    Me.lciUeberlasser_NWRErlaubnisID.Location = New System.Drawing.Point(500, 24)
    Me.lciUeberlasser_NWRErlaubnisID.Name = "lciUeberlasser_NWRErlaubnisID"
    Me.lciUeberlasser_NWRErlaubnisID.Size = New System.Drawing.Size(243, 24)
    Me.lciUeberlasser_NWRErlaubnisID.Text = "NWR Erlaubnis-Id"
    Me.lciUeberlasser_NWRErlaubnisID.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem95
    '
    Me.LayoutControlItem95.Control = Me.txtUeberlasser_Postfach
    Me.LayoutControlItem95.CustomizationFormText = "Postfach"
    Me.LayoutControlItem95.Location = New System.Drawing.Point(253, 168)
    Me.LayoutControlItem95.Name = "LayoutControlItem95"
    Me.LayoutControlItem95.Size = New System.Drawing.Size(237, 24)
    Me.LayoutControlItem95.Text = "Postfach"
    Me.LayoutControlItem95.TextSize = New System.Drawing.Size(146, 13)
    '
    'LayoutControlItem72
    '
    Me.LayoutControlItem72.Control = Me.chkUeberlasser_NWRInBesitz
    Me.LayoutControlItem72.CustomizationFormText = "LayoutControlItem72"
    Me.LayoutControlItem72.Location = New System.Drawing.Point(500, 48)
    Me.LayoutControlItem72.Name = "LayoutControlItem72"
    Me.LayoutControlItem72.Size = New System.Drawing.Size(243, 336)

  End Sub

End Class
