Partial Class frmNWRMeldeCenter
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNWRMeldeCenter))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControl4 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdProtokollDrucken = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRueckabwicklung = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlSLOut = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSlOut = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcSlOutID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMeldungID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMeldungsartText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStatustext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcVerarbeitungstext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcFehlerCodeText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWeitereInformationen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUeberlassungsabsichtText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErgebnisdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcAenderungsdatum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil1ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil2ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil3ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil4ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil5ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcTransaktionsID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNWRFehlertext = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNachrichtenID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcNWRFehlercode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cgVerarbeitungscode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcMeldungsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStatuscode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil1TeilCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil2TeilCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil3TeilCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil4TeilCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil5TeilCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcIDUrspruenglicheErlaubnis = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControlSlInWT = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSlInWT = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcWTSlInTabID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_MeldungID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_NWRWaffenteilID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteildaten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_seriennummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_WesentlichesWaffenteil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffenteil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_HerstellerBezCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcHersteller = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_HerstellerbezeichnungText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_Modellbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_Kaliber1Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKaliber1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_Kaliber2Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_Kaliber3Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_Kaliber4Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_waffentechnischeAusfuehrung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_waffenkategorie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_waffentypAnlage1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_waffentypFeingliederung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_laufendeNummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWTK_istEingebaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabErgebnisse = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabPositionen = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciPositionen = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridControlSlIn = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSlIn = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gcSlInID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcErstellungszeitpunkt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Meldungsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcWaffendaten = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gc_Meldungsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_MeldungID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Artikelnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Seriennummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_NWRWaffeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_WesentlichesWaffenteil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Erwerbsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Ueberlassungsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Datum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_erwerberPersonID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_UeberlasserPersonID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_NatuerlichePerson = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Anschrifttyp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_strasse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_hausnummer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_postfach = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_postleitzahl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Ort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Ortsteil = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_StaatCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_zusatz = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Beduerfnisgrund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_EinfuhrerlaubnisID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_ErwerbserlaubnisID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_HerstellerBezCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gc_Hersteller = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_HerstellerbezeichnungText = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Modellbezeichnung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Kaliber1Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcKaliber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Kaliber2Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Kaliber3Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_Kaliber4Code = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_waffentechnischeAusfuehrung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_waffenkategorie = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_waffentypAnlage1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_waffentypFeingliederung = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_artAbhandenkommen = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStorno_Meldungsart = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcStorno_MeldungID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcK_istUmgebauteWaffe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.cmdProtokollDruck = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl4.SuspendLayout()
        CType(Me.GridControlSLOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSlOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlSlInWT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSlInWT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabErgebnisse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabPositionen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPositionen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlSlIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSlIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdProtokollDruck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.LayoutControl4)
        Me.LayoutControl1.Controls.Add(Me.GridControlSlIn)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(604, 525)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LayoutControl4
        '
        Me.LayoutControl4.Controls.Add(Me.cmdProtokollDrucken)
        Me.LayoutControl4.Controls.Add(Me.cmdRueckabwicklung)
        Me.LayoutControl4.Controls.Add(Me.GridControlSLOut)
        Me.LayoutControl4.Controls.Add(Me.GridControlSlInWT)
        Me.LayoutControl4.Location = New System.Drawing.Point(22, 263)
        Me.LayoutControl4.Name = "LayoutControl4"
        Me.LayoutControl4.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(772, 207, 250, 350))
        Me.LayoutControl4.Root = Me.Root
        Me.LayoutControl4.Size = New System.Drawing.Size(560, 238)
        Me.LayoutControl4.TabIndex = 4
        Me.LayoutControl4.Text = "LayoutControl4"
        '
        'cmdProtokollDrucken
        '
        Me.cmdProtokollDrucken.Location = New System.Drawing.Point(12, 204)
        Me.cmdProtokollDrucken.Name = "cmdProtokollDrucken"
        Me.cmdProtokollDrucken.Size = New System.Drawing.Size(121, 22)
        Me.cmdProtokollDrucken.StyleController = Me.LayoutControl4
        Me.cmdProtokollDrucken.TabIndex = 5
        Me.cmdProtokollDrucken.Text = "Protokoll Drucken"
        '
        'cmdRueckabwicklung
        '
        Me.cmdRueckabwicklung.Location = New System.Drawing.Point(382, 204)
        Me.cmdRueckabwicklung.Name = "cmdRueckabwicklung"
        Me.cmdRueckabwicklung.Size = New System.Drawing.Size(166, 22)
        Me.cmdRueckabwicklung.StyleController = Me.LayoutControl4
        Me.cmdRueckabwicklung.TabIndex = 4
        Me.cmdRueckabwicklung.Text = "Rückabwicklung"
        '
        'GridControlSLOut
        '
        Me.GridControlSLOut.Location = New System.Drawing.Point(24, 47)
        Me.GridControlSLOut.MainView = Me.GridViewSlOut
        Me.GridControlSLOut.Name = "GridControlSLOut"
        Me.GridControlSLOut.Size = New System.Drawing.Size(512, 141)
        Me.GridControlSLOut.TabIndex = 0
        Me.GridControlSLOut.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSlOut})
        '
        'GridViewSlOut
        '
        Me.GridViewSlOut.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSlOutID, Me.gcMeldungID, Me.gcMeldungsartText, Me.gcStatustext, Me.gcVerarbeitungstext, Me.gcFehlerCodeText, Me.gcWeitereInformationen, Me.gcUeberlassungsabsichtText, Me.gcWaffeID, Me.gcErgebnisdatum, Me.gcAenderungsdatum, Me.gcWaffenteil1ID, Me.gcWaffenteil2ID, Me.gcWaffenteil3ID, Me.gcWaffenteil4ID, Me.gcWaffenteil5ID, Me.gcTransaktionsID, Me.gcNWRFehlertext, Me.gcNachrichtenID, Me.gcNWRFehlercode, Me.cgVerarbeitungscode, Me.gcMeldungsart, Me.gcStatuscode, Me.gcWaffenteil1TeilCode, Me.gcWaffenteil2TeilCode, Me.gcWaffenteil3TeilCode, Me.gcWaffenteil4TeilCode, Me.gcWaffenteil5TeilCode, Me.gcIDUrspruenglicheErlaubnis})
        Me.GridViewSlOut.GridControl = Me.GridControlSLOut
        Me.GridViewSlOut.Name = "GridViewSlOut"
        Me.GridViewSlOut.OptionsCustomization.AllowRowSizing = True
        Me.GridViewSlOut.OptionsView.ColumnAutoWidth = False
        Me.GridViewSlOut.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewSlOut.OptionsView.ShowGroupPanel = False
        '
        'gcSlOutID
        '
        Me.gcSlOutID.Caption = "SlOutID"
        Me.gcSlOutID.FieldName = "SlOutID"
        Me.gcSlOutID.Name = "gcSlOutID"
        Me.gcSlOutID.OptionsColumn.AllowEdit = False
        '
        'gcMeldungID
        '
        Me.gcMeldungID.Caption = "MeldungID"
        Me.gcMeldungID.FieldName = "MeldungID"
        Me.gcMeldungID.Name = "gcMeldungID"
        Me.gcMeldungID.OptionsColumn.AllowEdit = False
        Me.gcMeldungID.Visible = True
        Me.gcMeldungID.VisibleIndex = 0
        '
        'gcMeldungsartText
        '
        Me.gcMeldungsartText.Caption = "Meldungsart"
        Me.gcMeldungsartText.FieldName = "MeldungsartText"
        Me.gcMeldungsartText.Name = "gcMeldungsartText"
        Me.gcMeldungsartText.Visible = True
        Me.gcMeldungsartText.VisibleIndex = 1
        '
        'gcStatustext
        '
        Me.gcStatustext.Caption = "Statustext"
        Me.gcStatustext.FieldName = "Statustext"
        Me.gcStatustext.Name = "gcStatustext"
        Me.gcStatustext.OptionsColumn.AllowEdit = False
        Me.gcStatustext.Visible = True
        Me.gcStatustext.VisibleIndex = 2
        Me.gcStatustext.Width = 150
        '
        'gcVerarbeitungstext
        '
        Me.gcVerarbeitungstext.Caption = "Verarbeitungstext"
        Me.gcVerarbeitungstext.FieldName = "Verarbeitungstext"
        Me.gcVerarbeitungstext.Name = "gcVerarbeitungstext"
        Me.gcVerarbeitungstext.OptionsColumn.AllowEdit = False
        Me.gcVerarbeitungstext.Visible = True
        Me.gcVerarbeitungstext.VisibleIndex = 3
        Me.gcVerarbeitungstext.Width = 150
        '
        'gcFehlerCodeText
        '
        Me.gcFehlerCodeText.Caption = "Fehlercode Text"
        Me.gcFehlerCodeText.FieldName = "Fehlercodetext"
        Me.gcFehlerCodeText.Name = "gcFehlerCodeText"
        Me.gcFehlerCodeText.Visible = True
        Me.gcFehlerCodeText.VisibleIndex = 4
        Me.gcFehlerCodeText.Width = 166
        '
        'gcWeitereInformationen
        '
        Me.gcWeitereInformationen.Caption = "Weitere Informationen"
        Me.gcWeitereInformationen.FieldName = "WeitereInformationen"
        Me.gcWeitereInformationen.Name = "gcWeitereInformationen"
        Me.gcWeitereInformationen.OptionsColumn.AllowEdit = False
        Me.gcWeitereInformationen.Visible = True
        Me.gcWeitereInformationen.VisibleIndex = 5
        Me.gcWeitereInformationen.Width = 150
        '
        'gcUeberlassungsabsichtText
        '
        Me.gcUeberlassungsabsichtText.Caption = "Ergebnis Überlassungsabsicht"
        Me.gcUeberlassungsabsichtText.FieldName = "UeberlassungsabsichtText"
        Me.gcUeberlassungsabsichtText.Name = "gcUeberlassungsabsichtText"
        Me.gcUeberlassungsabsichtText.Visible = True
        Me.gcUeberlassungsabsichtText.VisibleIndex = 7
        '
        'gcWaffeID
        '
        Me.gcWaffeID.Caption = "WaffeID"
        Me.gcWaffeID.FieldName = "WaffeID"
        Me.gcWaffeID.Name = "gcWaffeID"
        Me.gcWaffeID.OptionsColumn.AllowEdit = False
        Me.gcWaffeID.Visible = True
        Me.gcWaffeID.VisibleIndex = 6
        Me.gcWaffeID.Width = 150
        '
        'gcErgebnisdatum
        '
        Me.gcErgebnisdatum.Caption = "Ergebnisdatum"
        Me.gcErgebnisdatum.FieldName = "Ergebnisdatum"
        Me.gcErgebnisdatum.Name = "gcErgebnisdatum"
        Me.gcErgebnisdatum.Visible = True
        Me.gcErgebnisdatum.VisibleIndex = 8
        '
        'gcAenderungsdatum
        '
        Me.gcAenderungsdatum.Caption = "Aenderungsdatum"
        Me.gcAenderungsdatum.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm:ss"
        Me.gcAenderungsdatum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gcAenderungsdatum.FieldName = "Aenderungsdatum"
        Me.gcAenderungsdatum.Name = "gcAenderungsdatum"
        Me.gcAenderungsdatum.OptionsColumn.AllowEdit = False
        Me.gcAenderungsdatum.Visible = True
        Me.gcAenderungsdatum.VisibleIndex = 9
        Me.gcAenderungsdatum.Width = 110
        '
        'gcWaffenteil1ID
        '
        Me.gcWaffenteil1ID.Caption = "Waffenteil 1 ID"
        Me.gcWaffenteil1ID.FieldName = "Waffenteil1ID"
        Me.gcWaffenteil1ID.Name = "gcWaffenteil1ID"
        Me.gcWaffenteil1ID.OptionsColumn.AllowEdit = False
        Me.gcWaffenteil1ID.Visible = True
        Me.gcWaffenteil1ID.VisibleIndex = 10
        Me.gcWaffenteil1ID.Width = 150
        '
        'gcWaffenteil2ID
        '
        Me.gcWaffenteil2ID.Caption = "Waffenteil 2 ID"
        Me.gcWaffenteil2ID.FieldName = "Waffenteil2ID"
        Me.gcWaffenteil2ID.Name = "gcWaffenteil2ID"
        Me.gcWaffenteil2ID.OptionsColumn.AllowEdit = False
        Me.gcWaffenteil2ID.Visible = True
        Me.gcWaffenteil2ID.VisibleIndex = 11
        Me.gcWaffenteil2ID.Width = 150
        '
        'gcWaffenteil3ID
        '
        Me.gcWaffenteil3ID.Caption = "Waffenteil 3 ID"
        Me.gcWaffenteil3ID.FieldName = "Waffenteil3ID"
        Me.gcWaffenteil3ID.Name = "gcWaffenteil3ID"
        Me.gcWaffenteil3ID.OptionsColumn.AllowEdit = False
        Me.gcWaffenteil3ID.Visible = True
        Me.gcWaffenteil3ID.VisibleIndex = 12
        Me.gcWaffenteil3ID.Width = 150
        '
        'gcWaffenteil4ID
        '
        Me.gcWaffenteil4ID.Caption = "Waffenteil 4 ID"
        Me.gcWaffenteil4ID.FieldName = "Waffenteil4ID"
        Me.gcWaffenteil4ID.Name = "gcWaffenteil4ID"
        Me.gcWaffenteil4ID.OptionsColumn.AllowEdit = False
        Me.gcWaffenteil4ID.Visible = True
        Me.gcWaffenteil4ID.VisibleIndex = 13
        Me.gcWaffenteil4ID.Width = 150
        '
        'gcWaffenteil5ID
        '
        Me.gcWaffenteil5ID.Caption = "Waffenteil 5 ID"
        Me.gcWaffenteil5ID.FieldName = "Waffenteil5ID"
        Me.gcWaffenteil5ID.Name = "gcWaffenteil5ID"
        Me.gcWaffenteil5ID.OptionsColumn.AllowEdit = False
        Me.gcWaffenteil5ID.Visible = True
        Me.gcWaffenteil5ID.VisibleIndex = 14
        Me.gcWaffenteil5ID.Width = 150
        '
        'gcTransaktionsID
        '
        Me.gcTransaktionsID.Caption = "TransaktionsID"
        Me.gcTransaktionsID.FieldName = "TransaktionsID"
        Me.gcTransaktionsID.Name = "gcTransaktionsID"
        Me.gcTransaktionsID.OptionsColumn.AllowEdit = False
        Me.gcTransaktionsID.Visible = True
        Me.gcTransaktionsID.VisibleIndex = 15
        Me.gcTransaktionsID.Width = 240
        '
        'gcNWRFehlertext
        '
        Me.gcNWRFehlertext.Caption = "NWRFehlertext"
        Me.gcNWRFehlertext.FieldName = "NWRFehlertext"
        Me.gcNWRFehlertext.Name = "gcNWRFehlertext"
        Me.gcNWRFehlertext.OptionsColumn.AllowEdit = False
        Me.gcNWRFehlertext.Width = 150
        '
        'gcNachrichtenID
        '
        Me.gcNachrichtenID.Caption = "NachrichtenID"
        Me.gcNachrichtenID.FieldName = "NachrichtenID"
        Me.gcNachrichtenID.Name = "gcNachrichtenID"
        Me.gcNachrichtenID.OptionsColumn.AllowEdit = False
        '
        'gcNWRFehlercode
        '
        Me.gcNWRFehlercode.Caption = "NWRFehlercode"
        Me.gcNWRFehlercode.FieldName = "NWRFehlercode"
        Me.gcNWRFehlercode.Name = "gcNWRFehlercode"
        Me.gcNWRFehlercode.OptionsColumn.AllowEdit = False
        '
        'cgVerarbeitungscode
        '
        Me.cgVerarbeitungscode.Caption = "Verarbeitungscode"
        Me.cgVerarbeitungscode.FieldName = "Verarbeitungscode"
        Me.cgVerarbeitungscode.Name = "cgVerarbeitungscode"
        Me.cgVerarbeitungscode.OptionsColumn.AllowEdit = False
        '
        'gcMeldungsart
        '
        Me.gcMeldungsart.Caption = "Meldungsart"
        Me.gcMeldungsart.FieldName = "Meldungsart"
        Me.gcMeldungsart.Name = "gcMeldungsart"
        Me.gcMeldungsart.OptionsColumn.AllowEdit = False
        '
        'gcStatuscode
        '
        Me.gcStatuscode.Caption = "Statuscode"
        Me.gcStatuscode.FieldName = "Statuscode"
        Me.gcStatuscode.Name = "gcStatuscode"
        Me.gcStatuscode.OptionsColumn.AllowEdit = False
        '
        'gcWaffenteil1TeilCode
        '
        Me.gcWaffenteil1TeilCode.Caption = "Waffenteil1TeilCode"
        Me.gcWaffenteil1TeilCode.FieldName = "Waffenteil1TeilCode"
        Me.gcWaffenteil1TeilCode.Name = "gcWaffenteil1TeilCode"
        Me.gcWaffenteil1TeilCode.OptionsColumn.AllowEdit = False
        '
        'gcWaffenteil2TeilCode
        '
        Me.gcWaffenteil2TeilCode.Caption = "Waffenteil2TeilCode"
        Me.gcWaffenteil2TeilCode.FieldName = "Waffenteil2TeilCode"
        Me.gcWaffenteil2TeilCode.Name = "gcWaffenteil2TeilCode"
        Me.gcWaffenteil2TeilCode.OptionsColumn.AllowEdit = False
        '
        'gcWaffenteil3TeilCode
        '
        Me.gcWaffenteil3TeilCode.Caption = "Waffenteil3TeilCode"
        Me.gcWaffenteil3TeilCode.FieldName = "Waffenteil3TeilCode"
        Me.gcWaffenteil3TeilCode.Name = "gcWaffenteil3TeilCode"
        Me.gcWaffenteil3TeilCode.OptionsColumn.AllowEdit = False
        '
        'gcWaffenteil4TeilCode
        '
        Me.gcWaffenteil4TeilCode.Caption = "Waffenteil4TeilCode"
        Me.gcWaffenteil4TeilCode.FieldName = "Waffenteil4TeilCode"
        Me.gcWaffenteil4TeilCode.Name = "gcWaffenteil4TeilCode"
        Me.gcWaffenteil4TeilCode.OptionsColumn.AllowEdit = False
        '
        'gcWaffenteil5TeilCode
        '
        Me.gcWaffenteil5TeilCode.Caption = "Waffenteil5TeilCode"
        Me.gcWaffenteil5TeilCode.FieldName = "Waffenteil5TeilCode"
        Me.gcWaffenteil5TeilCode.Name = "gcWaffenteil5TeilCode"
        Me.gcWaffenteil5TeilCode.OptionsColumn.AllowEdit = False
        '
        'gcIDUrspruenglicheErlaubnis
        '
        Me.gcIDUrspruenglicheErlaubnis.Caption = "IDUrspruenglicheErlaubnis"
        Me.gcIDUrspruenglicheErlaubnis.FieldName = "IDUrspruenglicheErlaubnis"
        Me.gcIDUrspruenglicheErlaubnis.Name = "gcIDUrspruenglicheErlaubnis"
        Me.gcIDUrspruenglicheErlaubnis.OptionsColumn.AllowEdit = False
        '
        'GridControlSlInWT
        '
        Me.GridControlSlInWT.Location = New System.Drawing.Point(24, 47)
        Me.GridControlSlInWT.MainView = Me.GridViewSlInWT
        Me.GridControlSlInWT.Name = "GridControlSlInWT"
        Me.GridControlSlInWT.Size = New System.Drawing.Size(512, 141)
        Me.GridControlSlInWT.TabIndex = 0
        Me.GridControlSlInWT.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSlInWT})
        '
        'GridViewSlInWT
        '
        Me.GridViewSlInWT.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcWTSlInTabID, Me.gcWTK_MeldungID, Me.gcWTK_NWRWaffenteilID, Me.gcWaffenteildaten, Me.gcWTK_seriennummer, Me.gcWTK_WesentlichesWaffenteil, Me.gcWaffenteil, Me.gcWTK_HerstellerBezCode, Me.gcHersteller, Me.gcWTK_HerstellerbezeichnungText, Me.gcWTK_Modellbezeichnung, Me.gcWTK_Kaliber1Code, Me.gcKaliber1, Me.gcWTK_Kaliber2Code, Me.gcWTK_Kaliber3Code, Me.gcWTK_Kaliber4Code, Me.gcWTK_waffentechnischeAusfuehrung, Me.gcWTK_waffenkategorie, Me.gcWTK_waffentypAnlage1, Me.gcWTK_waffentypFeingliederung, Me.gcWTK_laufendeNummer, Me.gcWTK_istEingebaut})
        Me.GridViewSlInWT.GridControl = Me.GridControlSlInWT
        Me.GridViewSlInWT.Name = "GridViewSlInWT"
        Me.GridViewSlInWT.OptionsCustomization.AllowRowSizing = True
        Me.GridViewSlInWT.OptionsView.ColumnAutoWidth = False
        Me.GridViewSlInWT.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewSlInWT.OptionsView.ShowGroupPanel = False
        '
        'gcWTSlInTabID
        '
        Me.gcWTSlInTabID.Caption = "SlInTabID"
        Me.gcWTSlInTabID.FieldName = "SlInTabID"
        Me.gcWTSlInTabID.Name = "gcWTSlInTabID"
        Me.gcWTSlInTabID.OptionsColumn.AllowEdit = False
        '
        'gcWTK_MeldungID
        '
        Me.gcWTK_MeldungID.Caption = "MeldungID"
        Me.gcWTK_MeldungID.FieldName = "K_MeldungID"
        Me.gcWTK_MeldungID.Name = "gcWTK_MeldungID"
        Me.gcWTK_MeldungID.OptionsColumn.AllowEdit = False
        '
        'gcWTK_NWRWaffenteilID
        '
        Me.gcWTK_NWRWaffenteilID.Caption = "NWRWaffenteilID"
        Me.gcWTK_NWRWaffenteilID.FieldName = "K_NWRWaffenteilID"
        Me.gcWTK_NWRWaffenteilID.Name = "gcWTK_NWRWaffenteilID"
        Me.gcWTK_NWRWaffenteilID.OptionsColumn.AllowEdit = False
        Me.gcWTK_NWRWaffenteilID.Visible = True
        Me.gcWTK_NWRWaffenteilID.VisibleIndex = 0
        '
        'gcWaffenteildaten
        '
        Me.gcWaffenteildaten.Caption = "Waffenteildaten"
        Me.gcWaffenteildaten.FieldName = "Waffendaten"
        Me.gcWaffenteildaten.Name = "gcWaffenteildaten"
        Me.gcWaffenteildaten.Visible = True
        Me.gcWaffenteildaten.VisibleIndex = 1
        '
        'gcWTK_seriennummer
        '
        Me.gcWTK_seriennummer.Caption = "Seriennummer"
        Me.gcWTK_seriennummer.FieldName = "K_seriennummer"
        Me.gcWTK_seriennummer.Name = "gcWTK_seriennummer"
        Me.gcWTK_seriennummer.OptionsColumn.AllowEdit = False
        Me.gcWTK_seriennummer.Visible = True
        Me.gcWTK_seriennummer.VisibleIndex = 10
        '
        'gcWTK_WesentlichesWaffenteil
        '
        Me.gcWTK_WesentlichesWaffenteil.Caption = "WesentlichesWaffenteil"
        Me.gcWTK_WesentlichesWaffenteil.FieldName = "K_WesentlichesWaffenteil"
        Me.gcWTK_WesentlichesWaffenteil.Name = "gcWTK_WesentlichesWaffenteil"
        Me.gcWTK_WesentlichesWaffenteil.OptionsColumn.AllowEdit = False
        Me.gcWTK_WesentlichesWaffenteil.Visible = True
        Me.gcWTK_WesentlichesWaffenteil.VisibleIndex = 2
        '
        'gcWaffenteil
        '
        Me.gcWaffenteil.Caption = "Waffenteil"
        Me.gcWaffenteil.FieldName = "Waffenteil"
        Me.gcWaffenteil.Name = "gcWaffenteil"
        Me.gcWaffenteil.Visible = True
        Me.gcWaffenteil.VisibleIndex = 3
        '
        'gcWTK_HerstellerBezCode
        '
        Me.gcWTK_HerstellerBezCode.Caption = "HerstellerbezeichnungCode"
        Me.gcWTK_HerstellerBezCode.FieldName = "K_HerstellerBezCode"
        Me.gcWTK_HerstellerBezCode.Name = "gcWTK_HerstellerBezCode"
        Me.gcWTK_HerstellerBezCode.OptionsColumn.AllowEdit = False
        Me.gcWTK_HerstellerBezCode.Visible = True
        Me.gcWTK_HerstellerBezCode.VisibleIndex = 4
        '
        'gcHersteller
        '
        Me.gcHersteller.Caption = "Hersteller Text"
        Me.gcHersteller.FieldName = "Hersteller"
        Me.gcHersteller.Name = "gcHersteller"
        Me.gcHersteller.Visible = True
        Me.gcHersteller.VisibleIndex = 5
        '
        'gcWTK_HerstellerbezeichnungText
        '
        Me.gcWTK_HerstellerbezeichnungText.Caption = "HerstellerbezeichnungText"
        Me.gcWTK_HerstellerbezeichnungText.FieldName = "K_HerstellerbezeichnungText"
        Me.gcWTK_HerstellerbezeichnungText.Name = "gcWTK_HerstellerbezeichnungText"
        Me.gcWTK_HerstellerbezeichnungText.OptionsColumn.AllowEdit = False
        Me.gcWTK_HerstellerbezeichnungText.Visible = True
        Me.gcWTK_HerstellerbezeichnungText.VisibleIndex = 6
        '
        'gcWTK_Modellbezeichnung
        '
        Me.gcWTK_Modellbezeichnung.Caption = "Modellbezeichnung"
        Me.gcWTK_Modellbezeichnung.FieldName = "K_Modellbezeichnung"
        Me.gcWTK_Modellbezeichnung.Name = "gcWTK_Modellbezeichnung"
        Me.gcWTK_Modellbezeichnung.OptionsColumn.AllowEdit = False
        Me.gcWTK_Modellbezeichnung.Visible = True
        Me.gcWTK_Modellbezeichnung.VisibleIndex = 7
        '
        'gcWTK_Kaliber1Code
        '
        Me.gcWTK_Kaliber1Code.Caption = "Kaliber1"
        Me.gcWTK_Kaliber1Code.FieldName = "K_Kaliber1Code"
        Me.gcWTK_Kaliber1Code.Name = "gcWTK_Kaliber1Code"
        Me.gcWTK_Kaliber1Code.OptionsColumn.AllowEdit = False
        Me.gcWTK_Kaliber1Code.Visible = True
        Me.gcWTK_Kaliber1Code.VisibleIndex = 8
        '
        'gcKaliber1
        '
        Me.gcKaliber1.Caption = "Kaliber"
        Me.gcKaliber1.FieldName = "Kaliber"
        Me.gcKaliber1.Name = "gcKaliber1"
        Me.gcKaliber1.Visible = True
        Me.gcKaliber1.VisibleIndex = 9
        '
        'gcWTK_Kaliber2Code
        '
        Me.gcWTK_Kaliber2Code.Caption = "Kaliber2"
        Me.gcWTK_Kaliber2Code.FieldName = "K_Kaliber2Code"
        Me.gcWTK_Kaliber2Code.Name = "gcWTK_Kaliber2Code"
        Me.gcWTK_Kaliber2Code.OptionsColumn.AllowEdit = False
        '
        'gcWTK_Kaliber3Code
        '
        Me.gcWTK_Kaliber3Code.Caption = "Kaliber3"
        Me.gcWTK_Kaliber3Code.FieldName = "K_Kaliber3Code"
        Me.gcWTK_Kaliber3Code.Name = "gcWTK_Kaliber3Code"
        Me.gcWTK_Kaliber3Code.OptionsColumn.AllowEdit = False
        '
        'gcWTK_Kaliber4Code
        '
        Me.gcWTK_Kaliber4Code.Caption = "Kaliber4"
        Me.gcWTK_Kaliber4Code.FieldName = "K_Kaliber4Code"
        Me.gcWTK_Kaliber4Code.Name = "gcWTK_Kaliber4Code"
        Me.gcWTK_Kaliber4Code.OptionsColumn.AllowEdit = False
        '
        'gcWTK_waffentechnischeAusfuehrung
        '
        Me.gcWTK_waffentechnischeAusfuehrung.Caption = "WaffentechnischeAusfuehrung"
        Me.gcWTK_waffentechnischeAusfuehrung.FieldName = "K_waffentechnischeAusfuehrung"
        Me.gcWTK_waffentechnischeAusfuehrung.Name = "gcWTK_waffentechnischeAusfuehrung"
        Me.gcWTK_waffentechnischeAusfuehrung.OptionsColumn.AllowEdit = False
        '
        'gcWTK_waffenkategorie
        '
        Me.gcWTK_waffenkategorie.Caption = "Waffenkategorie"
        Me.gcWTK_waffenkategorie.FieldName = "K_waffenkategorie"
        Me.gcWTK_waffenkategorie.Name = "gcWTK_waffenkategorie"
        Me.gcWTK_waffenkategorie.OptionsColumn.AllowEdit = False
        '
        'gcWTK_waffentypAnlage1
        '
        Me.gcWTK_waffentypAnlage1.Caption = "WaffentypAnlage1"
        Me.gcWTK_waffentypAnlage1.FieldName = "K_waffentypAnlage1"
        Me.gcWTK_waffentypAnlage1.Name = "gcWTK_waffentypAnlage1"
        Me.gcWTK_waffentypAnlage1.OptionsColumn.AllowEdit = False
        '
        'gcWTK_waffentypFeingliederung
        '
        Me.gcWTK_waffentypFeingliederung.Caption = "WaffentypFeingliederung"
        Me.gcWTK_waffentypFeingliederung.FieldName = "K_waffentypFeingliederung"
        Me.gcWTK_waffentypFeingliederung.Name = "gcWTK_waffentypFeingliederung"
        Me.gcWTK_waffentypFeingliederung.OptionsColumn.AllowEdit = False
        '
        'gcWTK_laufendeNummer
        '
        Me.gcWTK_laufendeNummer.Caption = "LaufendeNummer"
        Me.gcWTK_laufendeNummer.FieldName = "K_laufendeNummer"
        Me.gcWTK_laufendeNummer.Name = "gcWTK_laufendeNummer"
        Me.gcWTK_laufendeNummer.OptionsColumn.AllowEdit = False
        '
        'gcWTK_istEingebaut
        '
        Me.gcWTK_istEingebaut.Caption = "IstEingebaut"
        Me.gcWTK_istEingebaut.FieldName = "K_istEingebaut"
        Me.gcWTK_istEingebaut.Name = "gcWTK_istEingebaut"
        Me.gcWTK_istEingebaut.OptionsColumn.AllowEdit = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayoutControlItem1, Me.EmptySpaceItem6, Me.LayoutControlItem3})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(560, 238)
        Me.Root.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabErgebnisse
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(540, 192)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabErgebnisse, Me.tabPositionen})
        '
        'tabErgebnisse
        '
        Me.tabErgebnisse.CustomizationFormText = "Ergebnisse"
        Me.tabErgebnisse.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.tabErgebnisse.Location = New System.Drawing.Point(0, 0)
        Me.tabErgebnisse.Name = "tabErgebnisse"
        Me.tabErgebnisse.Size = New System.Drawing.Size(516, 145)
        Me.tabErgebnisse.Text = "Ergebnisse"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.GridControlSLOut
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(516, 145)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'tabPositionen
        '
        Me.tabPositionen.CustomizationFormText = "Positionen"
        Me.tabPositionen.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPositionen})
        Me.tabPositionen.Location = New System.Drawing.Point(0, 0)
        Me.tabPositionen.Name = "tabPositionen"
        Me.tabPositionen.Size = New System.Drawing.Size(516, 145)
        Me.tabPositionen.Text = "Positionen"
        '
        'lciPositionen
        '
        Me.lciPositionen.Control = Me.GridControlSlInWT
        Me.lciPositionen.CustomizationFormText = "Positionen"
        Me.lciPositionen.Location = New System.Drawing.Point(0, 0)
        Me.lciPositionen.Name = "lciPositionen"
        Me.lciPositionen.Size = New System.Drawing.Size(516, 145)
        Me.lciPositionen.Text = "Positionen"
        Me.lciPositionen.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPositionen.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdRueckabwicklung
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(370, 192)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(170, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(125, 192)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(245, 26)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdProtokollDrucken
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(125, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'GridControlSlIn
        '
        Me.GridControlSlIn.Location = New System.Drawing.Point(22, 22)
        Me.GridControlSlIn.MainView = Me.GridViewSlIn
        Me.GridControlSlIn.Name = "GridControlSlIn"
        Me.GridControlSlIn.Size = New System.Drawing.Size(560, 227)
        Me.GridControlSlIn.TabIndex = 0
        Me.GridControlSlIn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSlIn})
        '
        'GridViewSlIn
        '
        Me.GridViewSlIn.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcSlInID, Me.gcErstellungszeitpunkt, Me.gcK_Meldungsart, Me.gcWaffendaten, Me.gc_Meldungsart, Me.gcK_MeldungID, Me.gcK_Artikelnummer, Me.gcK_Seriennummer, Me.gcK_NWRWaffeID, Me.gcK_WesentlichesWaffenteil, Me.gcK_Erwerbsart, Me.gcK_Ueberlassungsart, Me.gcK_Datum, Me.gcK_erwerberPersonID, Me.gcK_UeberlasserPersonID, Me.gcK_NatuerlichePerson, Me.gcK_Anschrifttyp, Me.gcK_strasse, Me.gcK_hausnummer, Me.gcK_postfach, Me.gcK_postleitzahl, Me.gcK_Ort, Me.gcK_Ortsteil, Me.gcK_StaatCode, Me.gcK_zusatz, Me.gcK_Beduerfnisgrund, Me.gcK_EinfuhrerlaubnisID, Me.gcK_ErwerbserlaubnisID, Me.gcK_HerstellerBezCode, Me.gc_Hersteller, Me.gcK_HerstellerbezeichnungText, Me.gcK_Modellbezeichnung, Me.gcK_Kaliber1Code, Me.gcKaliber, Me.gcK_Kaliber2Code, Me.gcK_Kaliber3Code, Me.gcK_Kaliber4Code, Me.gcK_waffentechnischeAusfuehrung, Me.gcK_waffenkategorie, Me.gcK_waffentypAnlage1, Me.gcK_waffentypFeingliederung, Me.gcK_artAbhandenkommen, Me.gcStorno_Meldungsart, Me.gcStorno_MeldungID, Me.gcK_istUmgebauteWaffe})
        Me.GridViewSlIn.GridControl = Me.GridControlSlIn
        Me.GridViewSlIn.Name = "GridViewSlIn"
        Me.GridViewSlIn.OptionsCustomization.AllowRowSizing = True
        Me.GridViewSlIn.OptionsView.ColumnAutoWidth = False
        Me.GridViewSlIn.OptionsView.ShowAutoFilterRow = True
        Me.GridViewSlIn.OptionsView.ShowGroupPanel = False
        '
        'gcSlInID
        '
        Me.gcSlInID.Caption = "SlInID"
        Me.gcSlInID.FieldName = "SlInID"
        Me.gcSlInID.Name = "gcSlInID"
        Me.gcSlInID.OptionsColumn.AllowEdit = False
        Me.gcSlInID.Width = 80
        '
        'gcErstellungszeitpunkt
        '
        Me.gcErstellungszeitpunkt.Caption = "Erstellungszeitpunkt"
        Me.gcErstellungszeitpunkt.FieldName = "Erstellungszeitpunkt"
        Me.gcErstellungszeitpunkt.Name = "gcErstellungszeitpunkt"
        Me.gcErstellungszeitpunkt.OptionsColumn.AllowEdit = False
        Me.gcErstellungszeitpunkt.Visible = True
        Me.gcErstellungszeitpunkt.VisibleIndex = 0
        Me.gcErstellungszeitpunkt.Width = 80
        '
        'gcK_Meldungsart
        '
        Me.gcK_Meldungsart.Caption = "Meldungsart"
        Me.gcK_Meldungsart.FieldName = "K_Meldungsart"
        Me.gcK_Meldungsart.Name = "gcK_Meldungsart"
        Me.gcK_Meldungsart.OptionsColumn.AllowEdit = False
        Me.gcK_Meldungsart.Width = 80
        '
        'gcWaffendaten
        '
        Me.gcWaffendaten.Caption = "Waffendaten"
        Me.gcWaffendaten.FieldName = "Waffendaten"
        Me.gcWaffendaten.Name = "gcWaffendaten"
        Me.gcWaffendaten.Visible = True
        Me.gcWaffendaten.VisibleIndex = 1
        Me.gcWaffendaten.Width = 200
        '
        'gc_Meldungsart
        '
        Me.gc_Meldungsart.Caption = "Meldeanlass"
        Me.gc_Meldungsart.FieldName = "Meldungsart"
        Me.gc_Meldungsart.Name = "gc_Meldungsart"
        Me.gc_Meldungsart.OptionsColumn.AllowEdit = False
        Me.gc_Meldungsart.Visible = True
        Me.gc_Meldungsart.VisibleIndex = 2
        '
        'gcK_MeldungID
        '
        Me.gcK_MeldungID.Caption = "MeldungID"
        Me.gcK_MeldungID.FieldName = "K_MeldungID"
        Me.gcK_MeldungID.Name = "gcK_MeldungID"
        Me.gcK_MeldungID.OptionsColumn.AllowEdit = False
        Me.gcK_MeldungID.Visible = True
        Me.gcK_MeldungID.VisibleIndex = 3
        Me.gcK_MeldungID.Width = 80
        '
        'gcK_Artikelnummer
        '
        Me.gcK_Artikelnummer.Caption = "Artikelnummer"
        Me.gcK_Artikelnummer.FieldName = "K_Artikelnummer"
        Me.gcK_Artikelnummer.Name = "gcK_Artikelnummer"
        Me.gcK_Artikelnummer.OptionsColumn.AllowEdit = False
        Me.gcK_Artikelnummer.Width = 80
        '
        'gcK_Seriennummer
        '
        Me.gcK_Seriennummer.Caption = "Seriennummer"
        Me.gcK_Seriennummer.FieldName = "K_Seriennummer"
        Me.gcK_Seriennummer.Name = "gcK_Seriennummer"
        Me.gcK_Seriennummer.OptionsColumn.AllowEdit = False
        Me.gcK_Seriennummer.Visible = True
        Me.gcK_Seriennummer.VisibleIndex = 4
        Me.gcK_Seriennummer.Width = 80
        '
        'gcK_NWRWaffeID
        '
        Me.gcK_NWRWaffeID.Caption = "NWRWaffeID"
        Me.gcK_NWRWaffeID.FieldName = "K_NWRWaffeID"
        Me.gcK_NWRWaffeID.Name = "gcK_NWRWaffeID"
        Me.gcK_NWRWaffeID.OptionsColumn.AllowEdit = False
        Me.gcK_NWRWaffeID.Visible = True
        Me.gcK_NWRWaffeID.VisibleIndex = 5
        Me.gcK_NWRWaffeID.Width = 100
        '
        'gcK_WesentlichesWaffenteil
        '
        Me.gcK_WesentlichesWaffenteil.Caption = "WesentlichesWaffenteil"
        Me.gcK_WesentlichesWaffenteil.FieldName = "K_WesentlichesWaffenteil"
        Me.gcK_WesentlichesWaffenteil.Name = "gcK_WesentlichesWaffenteil"
        Me.gcK_WesentlichesWaffenteil.OptionsColumn.AllowEdit = False
        Me.gcK_WesentlichesWaffenteil.Width = 80
        '
        'gcK_Erwerbsart
        '
        Me.gcK_Erwerbsart.Caption = "Erwerbsart"
        Me.gcK_Erwerbsart.FieldName = "K_Erwerbsart"
        Me.gcK_Erwerbsart.Name = "gcK_Erwerbsart"
        Me.gcK_Erwerbsart.OptionsColumn.AllowEdit = False
        Me.gcK_Erwerbsart.Width = 80
        '
        'gcK_Ueberlassungsart
        '
        Me.gcK_Ueberlassungsart.Caption = "Ueberlassungsart"
        Me.gcK_Ueberlassungsart.FieldName = "K_Ueberlassungsart"
        Me.gcK_Ueberlassungsart.Name = "gcK_Ueberlassungsart"
        Me.gcK_Ueberlassungsart.OptionsColumn.AllowEdit = False
        Me.gcK_Ueberlassungsart.Width = 80
        '
        'gcK_Datum
        '
        Me.gcK_Datum.Caption = "Meldedatum"
        Me.gcK_Datum.FieldName = "K_Datum"
        Me.gcK_Datum.Name = "gcK_Datum"
        Me.gcK_Datum.OptionsColumn.AllowEdit = False
        Me.gcK_Datum.Visible = True
        Me.gcK_Datum.VisibleIndex = 6
        Me.gcK_Datum.Width = 80
        '
        'gcK_erwerberPersonID
        '
        Me.gcK_erwerberPersonID.Caption = "ErwerberPersonID"
        Me.gcK_erwerberPersonID.FieldName = "K_erwerberPersonID"
        Me.gcK_erwerberPersonID.Name = "gcK_erwerberPersonID"
        Me.gcK_erwerberPersonID.OptionsColumn.AllowEdit = False
        Me.gcK_erwerberPersonID.Visible = True
        Me.gcK_erwerberPersonID.VisibleIndex = 7
        Me.gcK_erwerberPersonID.Width = 100
        '
        'gcK_UeberlasserPersonID
        '
        Me.gcK_UeberlasserPersonID.Caption = "ÜberlasserPersonID"
        Me.gcK_UeberlasserPersonID.FieldName = "K_UeberlasserPersonID"
        Me.gcK_UeberlasserPersonID.Name = "gcK_UeberlasserPersonID"
        Me.gcK_UeberlasserPersonID.OptionsColumn.AllowEdit = False
        Me.gcK_UeberlasserPersonID.Visible = True
        Me.gcK_UeberlasserPersonID.VisibleIndex = 8
        Me.gcK_UeberlasserPersonID.Width = 100
        '
        'gcK_NatuerlichePerson
        '
        Me.gcK_NatuerlichePerson.Caption = "NatürlichePerson"
        Me.gcK_NatuerlichePerson.FieldName = "K_NatuerlichePerson"
        Me.gcK_NatuerlichePerson.Name = "gcK_NatuerlichePerson"
        Me.gcK_NatuerlichePerson.OptionsColumn.AllowEdit = False
        Me.gcK_NatuerlichePerson.Width = 80
        '
        'gcK_Anschrifttyp
        '
        Me.gcK_Anschrifttyp.Caption = "Anschrifttyp"
        Me.gcK_Anschrifttyp.FieldName = "K_Anschrifttyp"
        Me.gcK_Anschrifttyp.Name = "gcK_Anschrifttyp"
        Me.gcK_Anschrifttyp.OptionsColumn.AllowEdit = False
        Me.gcK_Anschrifttyp.Width = 80
        '
        'gcK_strasse
        '
        Me.gcK_strasse.Caption = "Strasse"
        Me.gcK_strasse.FieldName = "K_strasse"
        Me.gcK_strasse.Name = "gcK_strasse"
        Me.gcK_strasse.OptionsColumn.AllowEdit = False
        Me.gcK_strasse.Width = 80
        '
        'gcK_hausnummer
        '
        Me.gcK_hausnummer.Caption = "Hausnummer"
        Me.gcK_hausnummer.FieldName = "K_hausnummer"
        Me.gcK_hausnummer.Name = "gcK_hausnummer"
        Me.gcK_hausnummer.OptionsColumn.AllowEdit = False
        Me.gcK_hausnummer.Width = 80
        '
        'gcK_postfach
        '
        Me.gcK_postfach.Caption = "Postfach"
        Me.gcK_postfach.FieldName = "K_postfach"
        Me.gcK_postfach.Name = "gcK_postfach"
        Me.gcK_postfach.OptionsColumn.AllowEdit = False
        Me.gcK_postfach.Width = 80
        '
        'gcK_postleitzahl
        '
        Me.gcK_postleitzahl.Caption = "Postleitzahl"
        Me.gcK_postleitzahl.FieldName = "K_postleitzahl"
        Me.gcK_postleitzahl.Name = "gcK_postleitzahl"
        Me.gcK_postleitzahl.OptionsColumn.AllowEdit = False
        Me.gcK_postleitzahl.Width = 80
        '
        'gcK_Ort
        '
        Me.gcK_Ort.Caption = "Ort"
        Me.gcK_Ort.FieldName = "K_Ort"
        Me.gcK_Ort.Name = "gcK_Ort"
        Me.gcK_Ort.OptionsColumn.AllowEdit = False
        Me.gcK_Ort.Width = 80
        '
        'gcK_Ortsteil
        '
        Me.gcK_Ortsteil.Caption = "Ortsteil"
        Me.gcK_Ortsteil.FieldName = "K_Ortsteil"
        Me.gcK_Ortsteil.Name = "gcK_Ortsteil"
        Me.gcK_Ortsteil.OptionsColumn.AllowEdit = False
        Me.gcK_Ortsteil.Width = 80
        '
        'gcK_StaatCode
        '
        Me.gcK_StaatCode.Caption = "Staat"
        Me.gcK_StaatCode.FieldName = "K_StaatCode"
        Me.gcK_StaatCode.Name = "gcK_StaatCode"
        Me.gcK_StaatCode.OptionsColumn.AllowEdit = False
        Me.gcK_StaatCode.Width = 80
        '
        'gcK_zusatz
        '
        Me.gcK_zusatz.Caption = "Zusatz"
        Me.gcK_zusatz.FieldName = "K_zusatz"
        Me.gcK_zusatz.Name = "gcK_zusatz"
        Me.gcK_zusatz.OptionsColumn.AllowEdit = False
        Me.gcK_zusatz.Width = 80
        '
        'gcK_Beduerfnisgrund
        '
        Me.gcK_Beduerfnisgrund.Caption = "Bedürfnisgrund"
        Me.gcK_Beduerfnisgrund.FieldName = "K_Beduerfnisgrund"
        Me.gcK_Beduerfnisgrund.Name = "gcK_Beduerfnisgrund"
        Me.gcK_Beduerfnisgrund.OptionsColumn.AllowEdit = False
        '
        'gcK_EinfuhrerlaubnisID
        '
        Me.gcK_EinfuhrerlaubnisID.Caption = "EinfuhrerlaubnisID"
        Me.gcK_EinfuhrerlaubnisID.FieldName = "K_EinfuhrerlaubnisID"
        Me.gcK_EinfuhrerlaubnisID.Name = "gcK_EinfuhrerlaubnisID"
        Me.gcK_EinfuhrerlaubnisID.OptionsColumn.AllowEdit = False
        '
        'gcK_ErwerbserlaubnisID
        '
        Me.gcK_ErwerbserlaubnisID.Caption = "ErwerbserlaubnisID"
        Me.gcK_ErwerbserlaubnisID.FieldName = "K_ErwerbserlaubnisID"
        Me.gcK_ErwerbserlaubnisID.Name = "gcK_ErwerbserlaubnisID"
        Me.gcK_ErwerbserlaubnisID.OptionsColumn.AllowEdit = False
        '
        'gcK_HerstellerBezCode
        '
        Me.gcK_HerstellerBezCode.Caption = "Herstellerbezeichnung Code"
        Me.gcK_HerstellerBezCode.FieldName = "K_HerstellerBezCode"
        Me.gcK_HerstellerBezCode.Name = "gcK_HerstellerBezCode"
        Me.gcK_HerstellerBezCode.OptionsColumn.AllowEdit = False
        '
        'gc_Hersteller
        '
        Me.gc_Hersteller.Caption = "Hersteller"
        Me.gc_Hersteller.FieldName = "Hersteller"
        Me.gc_Hersteller.Name = "gc_Hersteller"
        Me.gc_Hersteller.Visible = True
        Me.gc_Hersteller.VisibleIndex = 9
        '
        'gcK_HerstellerbezeichnungText
        '
        Me.gcK_HerstellerbezeichnungText.Caption = "HerstellerbezeichnungText"
        Me.gcK_HerstellerbezeichnungText.FieldName = "K_HerstellerbezeichnungText"
        Me.gcK_HerstellerbezeichnungText.Name = "gcK_HerstellerbezeichnungText"
        Me.gcK_HerstellerbezeichnungText.OptionsColumn.AllowEdit = False
        '
        'gcK_Modellbezeichnung
        '
        Me.gcK_Modellbezeichnung.Caption = "Modellbezeichnung"
        Me.gcK_Modellbezeichnung.FieldName = "K_Modellbezeichnung"
        Me.gcK_Modellbezeichnung.Name = "gcK_Modellbezeichnung"
        Me.gcK_Modellbezeichnung.OptionsColumn.AllowEdit = False
        Me.gcK_Modellbezeichnung.Visible = True
        Me.gcK_Modellbezeichnung.VisibleIndex = 10
        '
        'gcK_Kaliber1Code
        '
        Me.gcK_Kaliber1Code.Caption = "Kaliber1"
        Me.gcK_Kaliber1Code.FieldName = "K_Kaliber1Code"
        Me.gcK_Kaliber1Code.Name = "gcK_Kaliber1Code"
        Me.gcK_Kaliber1Code.OptionsColumn.AllowEdit = False
        '
        'gcKaliber
        '
        Me.gcKaliber.Caption = "Kaliber"
        Me.gcKaliber.FieldName = "Kaliber"
        Me.gcKaliber.Name = "gcKaliber"
        Me.gcKaliber.Visible = True
        Me.gcKaliber.VisibleIndex = 11
        '
        'gcK_Kaliber2Code
        '
        Me.gcK_Kaliber2Code.Caption = "Kaliber2"
        Me.gcK_Kaliber2Code.FieldName = "K_Kaliber2Code"
        Me.gcK_Kaliber2Code.Name = "gcK_Kaliber2Code"
        Me.gcK_Kaliber2Code.OptionsColumn.AllowEdit = False
        '
        'gcK_Kaliber3Code
        '
        Me.gcK_Kaliber3Code.Caption = "Kaliber3"
        Me.gcK_Kaliber3Code.FieldName = "K_Kaliber3Code"
        Me.gcK_Kaliber3Code.Name = "gcK_Kaliber3Code"
        Me.gcK_Kaliber3Code.OptionsColumn.AllowEdit = False
        '
        'gcK_Kaliber4Code
        '
        Me.gcK_Kaliber4Code.Caption = "Kaliber4"
        Me.gcK_Kaliber4Code.FieldName = "K_Kaliber4Code"
        Me.gcK_Kaliber4Code.Name = "gcK_Kaliber4Code"
        Me.gcK_Kaliber4Code.OptionsColumn.AllowEdit = False
        '
        'gcK_waffentechnischeAusfuehrung
        '
        Me.gcK_waffentechnischeAusfuehrung.Caption = "WaffentechnischeAusfuehrung"
        Me.gcK_waffentechnischeAusfuehrung.FieldName = "K_waffentechnischeAusfuehrung"
        Me.gcK_waffentechnischeAusfuehrung.Name = "gcK_waffentechnischeAusfuehrung"
        Me.gcK_waffentechnischeAusfuehrung.OptionsColumn.AllowEdit = False
        '
        'gcK_waffenkategorie
        '
        Me.gcK_waffenkategorie.Caption = "Waffenkategorie"
        Me.gcK_waffenkategorie.FieldName = "K_waffenkategorie"
        Me.gcK_waffenkategorie.Name = "gcK_waffenkategorie"
        Me.gcK_waffenkategorie.OptionsColumn.AllowEdit = False
        '
        'gcK_waffentypAnlage1
        '
        Me.gcK_waffentypAnlage1.Caption = "WaffentypAnlage1"
        Me.gcK_waffentypAnlage1.FieldName = "K_waffentypAnlage1"
        Me.gcK_waffentypAnlage1.Name = "gcK_waffentypAnlage1"
        Me.gcK_waffentypAnlage1.OptionsColumn.AllowEdit = False
        '
        'gcK_waffentypFeingliederung
        '
        Me.gcK_waffentypFeingliederung.Caption = "WaffentypFeingliederung"
        Me.gcK_waffentypFeingliederung.FieldName = "K_waffentypFeingliederung"
        Me.gcK_waffentypFeingliederung.Name = "gcK_waffentypFeingliederung"
        Me.gcK_waffentypFeingliederung.OptionsColumn.AllowEdit = False
        '
        'gcK_artAbhandenkommen
        '
        Me.gcK_artAbhandenkommen.Caption = "ArtAbhandenkommen"
        Me.gcK_artAbhandenkommen.FieldName = "K_artAbhandenkommen"
        Me.gcK_artAbhandenkommen.Name = "gcK_artAbhandenkommen"
        Me.gcK_artAbhandenkommen.OptionsColumn.AllowEdit = False
        '
        'gcStorno_Meldungsart
        '
        Me.gcStorno_Meldungsart.Caption = "Storno_Meldungsart"
        Me.gcStorno_Meldungsart.FieldName = "Storno_Meldungsart"
        Me.gcStorno_Meldungsart.Name = "gcStorno_Meldungsart"
        Me.gcStorno_Meldungsart.OptionsColumn.AllowEdit = False
        '
        'gcStorno_MeldungID
        '
        Me.gcStorno_MeldungID.Caption = "Storno_MeldungID"
        Me.gcStorno_MeldungID.FieldName = "Storno_MeldungID"
        Me.gcStorno_MeldungID.Name = "gcStorno_MeldungID"
        Me.gcStorno_MeldungID.OptionsColumn.AllowEdit = False
        '
        'gcK_istUmgebauteWaffe
        '
        Me.gcK_istUmgebauteWaffe.Caption = "IstUmgebauteWaffe"
        Me.gcK_istUmgebauteWaffe.FieldName = "K_istUmgebauteWaffe"
        Me.gcK_istUmgebauteWaffe.Name = "gcK_istUmgebauteWaffe"
        Me.gcK_istUmgebauteWaffe.OptionsColumn.AllowEdit = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlItem2, Me.EmptySpaceItem5, Me.LayoutControlItem5, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(604, 525)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(574, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 483)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 483)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(584, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.GridControlSlIn
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(564, 231)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(10, 241)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(564, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LayoutControl4
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(10, 251)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(564, 242)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 493)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(584, 12)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'cmdProtokollDruck
        '
        Me.cmdProtokollDruck.AllowHotTrack = False
        Me.cmdProtokollDruck.CustomizationFormText = "EmptySpaceItem6"
        Me.cmdProtokollDruck.Location = New System.Drawing.Point(0, 248)
        Me.cmdProtokollDruck.Name = "EmptySpaceItem6"
        Me.cmdProtokollDruck.Size = New System.Drawing.Size(501, 26)
        Me.cmdProtokollDruck.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmNWRMeldeCenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 525)
        Me.Controls.Add(Me.LayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("frmNWRMeldeCenter.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "frmNWRMeldeCenter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NWR Meldecenter"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl4.ResumeLayout(False)
        CType(Me.GridControlSLOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSlOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlSlInWT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSlInWT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabErgebnisse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabPositionen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPositionen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlSlIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSlIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdProtokollDruck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
