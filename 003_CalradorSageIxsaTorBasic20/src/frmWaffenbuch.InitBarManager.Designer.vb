Partial Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWaffenbuch))
        Me.LayoutControl.Controls.Add(Me.cmdBestandMasse)
        Me.LayoutControl.Controls.Add(Me.txtNWRHstJahr)
        Me.LayoutControl.Controls.Add(Me.txtNWRImportJahr)
        Me.LayoutControl.Controls.Add(Me.cmdAusgangsadresseSpeichern)
        Me.LayoutControl.Controls.Add(Me.cmdEingangsadresseSpeichern)
        Me.LayoutControl.Controls.Add(Me.cmdWaffenteilTauschen)
        Me.LayoutControl.Controls.Add(Me.chkUeberlasser_NWRInBesitz)
        Me.LayoutControl.Controls.Add(Me.lueNWRWaffentypFeingliederung)
        Me.LayoutControl.Controls.Add(Me.lueNWRWaffentypAnlage1)
        Me.LayoutControl.Controls.Add(Me.lueNWRWaffenkategorie)
        Me.LayoutControl.Controls.Add(Me.lueNWRWaffentechnischeAusfuehrung)
        Me.LayoutControl.Controls.Add(Me.lueNWRKaliber4)
        Me.LayoutControl.Controls.Add(Me.lueNWRKaliber3)
        Me.LayoutControl.Controls.Add(Me.lueNWRKaliber2)
        Me.LayoutControl.Controls.Add(Me.lueNWRKaliber1)
        Me.LayoutControl.Controls.Add(Me.lueNWRHerstellerBezeichnung)
        Me.LayoutControl.Controls.Add(Me.LabelControl1)
        Me.LayoutControl.Controls.Add(Me.cmdNWRMeldeCenter)
        Me.LayoutControl.Controls.Add(Me.cmdWaffenteilEntfernen)
        Me.LayoutControl.Controls.Add(Me.cmdWTHinzufuegen)
        Me.LayoutControl.Controls.Add(Me.GridControlWaffenteile)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Postfach)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Postfach)
        Me.LayoutControl.Controls.Add(Me.cmdWerkstattVernichtung)
        Me.LayoutControl.Controls.Add(Me.cmdWerkstattUnbrauchbarmachung)
        Me.LayoutControl.Controls.Add(Me.cmdDeblockierung)
        Me.LayoutControl.Controls.Add(Me.cmdWerkstattBlockierung)
        Me.LayoutControl.Controls.Add(Me.cmdWerkstattUmbau)
        Me.LayoutControl.Controls.Add(Me.cmdWerkstattAustausch)
        Me.LayoutControl.Controls.Add(Me.cmdWerkstattZerlegung)
        Me.LayoutControl.Controls.Add(Me.cmdWerkstattVerbauenWT)
        Me.LayoutControl.Controls.Add(Me.lblWerkstatt)
        Me.LayoutControl.Controls.Add(Me.cmdBestand)
        Me.LayoutControl.Controls.Add(Me.cmdHerstellungFertigstellung)
        Me.LayoutControl.Controls.Add(Me.cmdHerstellungFertigPlan)
        Me.LayoutControl.Controls.Add(Me.cmdHerstellungStornoPlan)
        Me.LayoutControl.Controls.Add(Me.cmdHerstellungProduktionsplanung)
        Me.LayoutControl.Controls.Add(Me.cmdAbhandenkommen)
        Me.LayoutControl.Controls.Add(Me.cmdUeberlassung)
        Me.LayoutControl.Controls.Add(Me.cmdUeberlassungsabsicht)
        Me.LayoutControl.Controls.Add(Me.cmdHandelErwerb)
        Me.LayoutControl.Controls.Add(Me.lblBestand)
        Me.LayoutControl.Controls.Add(Me.lblHerstellung)
        Me.LayoutControl.Controls.Add(Me.lblHandel)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_NWRErlaubnisID)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_NWRErlaubnisID)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_NWRPersonID)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_NWRPersonID)
        Me.LayoutControl.Controls.Add(Me.txtNwrModellbezeichnung)
        Me.LayoutControl.Controls.Add(Me.txtNWRWaffeId)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Firma)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Firma)
        Me.LayoutControl.Controls.Add(Me.chkDifferenzbestKz)
        Me.LayoutControl.Controls.Add(Me.cboWaffenkaliber)
        Me.LayoutControl.Controls.Add(Me.cboWaffenfabrikat)
        Me.LayoutControl.Controls.Add(Me.cboWaffenhersteller)
        Me.LayoutControl.Controls.Add(Me.cboWaffenart)
        Me.LayoutControl.Controls.Add(Me.cboZustand)
        Me.LayoutControl.Controls.Add(Me.txtMemo)
        Me.LayoutControl.Controls.Add(Me.cboKategorie)
        Me.LayoutControl.Controls.Add(Me.cmdAusgangsadresse)
        Me.LayoutControl.Controls.Add(Me.cmdEingangsadresse)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Geburtsort)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Geburtsort)
        Me.LayoutControl.Controls.Add(Me.cmdBehoerdenauswahl)
        Me.LayoutControl.Controls.Add(Me.ddbOptions)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_EWB_Nummer)
        Me.LayoutControl.Controls.Add(Me.txtMeldebehoerde)
        Me.LayoutControl.Controls.Add(Me.txtGeaendertAm)
        Me.LayoutControl.Controls.Add(Me.txtErstelltAm)
        Me.LayoutControl.Controls.Add(Me.dteErwerber_EWB_Ausstellungsdatum)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_EWB_LfdNr)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_EWB_Ausstellungsbehoerde)
        Me.LayoutControl.Controls.Add(Me.dteErwerber_EWB_GueltigBis)
        Me.LayoutControl.Controls.Add(Me.dteErwerber_EWB_GueltigVon)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_EWB)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Land)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Ort)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_PLZ)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Strasse)
        Me.LayoutControl.Controls.Add(Me.dteErwerber_Geburtsdatum)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Nachname)
        Me.LayoutControl.Controls.Add(Me.txtErwerber_Vorname)
        Me.LayoutControl.Controls.Add(Me.cboErwerber_Anrede)
        Me.LayoutControl.Controls.Add(Me.txtAusgangsbemerkung)
        Me.LayoutControl.Controls.Add(Me.dteAusgangsdatum)
        Me.LayoutControl.Controls.Add(Me.txtBeschussamt)
        Me.LayoutControl.Controls.Add(Me.dteBeschussdatum)
        Me.LayoutControl.Controls.Add(Me.chkBeschossen)
        Me.LayoutControl.Controls.Add(Me.txtEingangsbemerkung)
        Me.LayoutControl.Controls.Add(Me.dteUeberlasser_Geburtsdatum)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Land)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Ort)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_PLZ)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Strasse)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Nachname)
        Me.LayoutControl.Controls.Add(Me.txtUeberlasser_Vorname)
        Me.LayoutControl.Controls.Add(Me.cboUeberlasser_Anrede)
        Me.LayoutControl.Controls.Add(Me.dteEingangsdatum)
        Me.LayoutControl.Controls.Add(Me.txtProtokoll)
        Me.LayoutControl.Controls.Add(Me.txtWaffenbemerkung)
        Me.LayoutControl.Controls.Add(Me.txtWaffenzusaetze)
        Me.LayoutControl.Controls.Add(Me.txtWaffennummer)
        Me.LayoutControl.Controls.Add(Me.txtWaffenbezeichnung)
        Me.LayoutControl.Controls.Add(Me.txtLfdNr)
        Me.LayoutControl.Controls.Add(Me.cmdSave)
        Me.LayoutControl.Controls.Add(Me.cmdNew)
        Me.LayoutControl.Controls.Add(Me.lueBuch)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.txtNWRHerstellerbezeichnungText)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(230, 151, 250, 350)
        Me.LayoutControl.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutControl.Root = Me.LayoutControlGroup1
        Me.LayoutControl.Size = New System.Drawing.Size(876, 737)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'cmdWerkstattWaffenteilNachmelden
        '
        Me.cmdWerkstattWaffenteilNachmelden.Location = New System.Drawing.Point(531, 454)
        Me.cmdWerkstattWaffenteilNachmelden.Name = "cmdWerkstattWaffenteilNachmelden"
        Me.cmdWerkstattWaffenteilNachmelden.Size = New System.Drawing.Size(143, 22)
        Me.cmdWerkstattWaffenteilNachmelden.StyleController = Me.LayoutControl
        Me.cmdWerkstattWaffenteilNachmelden.TabIndex = 177
        Me.cmdWerkstattWaffenteilNachmelden.Text = "Waffenteil nachmelden"
        '
        'lueErwerber_NWRStaatCode
        '
        Me.lueErwerber_NWRStaatCode.Location = New System.Drawing.Point(437, 595)
        Me.lueErwerber_NWRStaatCode.MenuManager = Me.BarManager
        Me.lueErwerber_NWRStaatCode.Name = "lueErwerber_NWRStaatCode"
        Me.lueErwerber_NWRStaatCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueErwerber_NWRStaatCode.Size = New System.Drawing.Size(91, 20)
        Me.lueErwerber_NWRStaatCode.StyleController = Me.LayoutControl
        Me.lueErwerber_NWRStaatCode.TabIndex = 176
        Me.lueErwerber_NWRStaatCode.ToolTip = "Der StaatCode wird bei Überlassungen ins Ausland als Pflichtfeld für die NWR-Mel" &
    "dung benötigt."
        '
        'BarManager
        '
        Me.BarManager.DockControls.Add(Me.barDockControlTop)
        Me.BarManager.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager.DockControls.Add(Me.barDockControlRight)
        Me.BarManager.Form = Me
        Me.BarManager.Images = Me.ImageCollection_016x016
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemPrintWaffenbuch, Me.BarButtonItemPrintEntry, Me.BarButtonItemPrintBehoerdenmeldung, Me.BarButtonItemWaffenbuchabschluss, Me.BarButtonItemPrintGrid, Me.BarButtonItemVDBSchnittstelle, Me.BarButtonItemDatensatzKopieren, Me.BarButtonItemImportFromFile, Me.BarButtonItemStatistik, Me.BarButtonItemNWRMeldeCenter, Me.BarSubItemHandel, Me.BarSubItemHerstellung, Me.BarSubItemBestand, Me.BarSubItemWerkstatt, Me.BarButtonItemHandelErwerb, Me.BarButtonItemHandelUeberlassungsabsicht, Me.BarButtonItemHandelUeberlassung, Me.BarButtonItemHandelAbhandenkommen, Me.BarButtonItemHerstellungProduktionsplanung, Me.BarButtonItemHerstellungStornoPlan, Me.BarButtonItemHerstellungFertigPlan, Me.BarButtonItemHerstellungFertigstellung, Me.BarButtonItemBestand, Me.BarButtonItemWerkstattVerbauenWT, Me.BarButtonItemWerkstattZerlegung, Me.BarButtonItemWerkstattAustausch, Me.BarButtonItemWerkstattUmbau, Me.BarButtonItemWerkstattBlockierung, Me.BarButtonItemDeblockierung, Me.BarButtonItemWerkstattUnbrauchbarmachung, Me.BarButtonItemWerkstattVernichtung, Me.BarButtonItemWaffeUebernehmen, Me.BarButtonItemAktualisierungXWaffeWaBu, Me.BarButtonItemAktualisiserungXWaffeEintrag, Me.BarButtonItemWaffenbegleitscheinEingang, Me.BarButtonItemWaffenbegleitscheinAusgang})
        Me.BarManager.MaxItemId = 40
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager
        Me.barDockControlTop.Size = New System.Drawing.Size(876, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 737)
        Me.barDockControlBottom.Manager = Me.BarManager
        Me.barDockControlBottom.Size = New System.Drawing.Size(876, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 737)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(876, 0)
        Me.barDockControlRight.Manager = Me.BarManager
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 737)
        '
        'ImageCollection_016x016
        '
        Me.ImageCollection_016x016.ImageStream = CType(resources.GetObject("ImageCollection_016x016.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'BarButtonItemPrintWaffenbuch
        '
        Me.BarButtonItemPrintWaffenbuch.Caption = "Waffenbuch drucken"
        Me.BarButtonItemPrintWaffenbuch.Id = 1
        Me.BarButtonItemPrintWaffenbuch.ImageOptions.ImageIndex = 0
        Me.BarButtonItemPrintWaffenbuch.Name = "BarButtonItemPrintWaffenbuch"
        '
        'BarButtonItemPrintEntry
        '
        Me.BarButtonItemPrintEntry.Caption = "Eintrag drucken"
        Me.BarButtonItemPrintEntry.Id = 2
        Me.BarButtonItemPrintEntry.ImageOptions.ImageIndex = 0
        Me.BarButtonItemPrintEntry.Name = "BarButtonItemPrintEntry"
        '
        'BarButtonItemPrintBehoerdenmeldung
        '
        Me.BarButtonItemPrintBehoerdenmeldung.Caption = "Behördenmeldung drucken"
        Me.BarButtonItemPrintBehoerdenmeldung.Id = 3
        Me.BarButtonItemPrintBehoerdenmeldung.ImageOptions.ImageIndex = 0
        Me.BarButtonItemPrintBehoerdenmeldung.Name = "BarButtonItemPrintBehoerdenmeldung"
        '
        'BarButtonItemWaffenbuchabschluss
        '
        Me.BarButtonItemWaffenbuchabschluss.Caption = "Waffenbuch abschließen"
        Me.BarButtonItemWaffenbuchabschluss.Id = 7
        Me.BarButtonItemWaffenbuchabschluss.ImageOptions.ImageIndex = 1
        Me.BarButtonItemWaffenbuchabschluss.Name = "BarButtonItemWaffenbuchabschluss"
        '
        'BarButtonItemPrintGrid
        '
        Me.BarButtonItemPrintGrid.Caption = "Listendruck"
        Me.BarButtonItemPrintGrid.Id = 8
        Me.BarButtonItemPrintGrid.ImageOptions.ImageIndex = 0
        Me.BarButtonItemPrintGrid.Name = "BarButtonItemPrintGrid"
        '
        'BarButtonItemVDBSchnittstelle
        '
        Me.BarButtonItemVDBSchnittstelle.Caption = "Bei VDB veröffentlichen..."
        Me.BarButtonItemVDBSchnittstelle.Id = 9
        Me.BarButtonItemVDBSchnittstelle.ImageOptions.ImageIndex = 1
        Me.BarButtonItemVDBSchnittstelle.Name = "BarButtonItemVDBSchnittstelle"
        '
        'BarButtonItemDatensatzKopieren
        '
        Me.BarButtonItemDatensatzKopieren.Caption = "Datensatz kopieren"
        Me.BarButtonItemDatensatzKopieren.Id = 10
        Me.BarButtonItemDatensatzKopieren.ImageOptions.ImageIndex = 1
        Me.BarButtonItemDatensatzKopieren.Name = "BarButtonItemDatensatzKopieren"
        '
        'BarButtonItemImportFromFile
        '
        Me.BarButtonItemImportFromFile.Caption = "Import aus Datei"
        Me.BarButtonItemImportFromFile.Id = 11
        Me.BarButtonItemImportFromFile.ImageOptions.ImageIndex = 1
        Me.BarButtonItemImportFromFile.Name = "BarButtonItemImportFromFile"
        '
        'BarButtonItemStatistik
        '
        Me.BarButtonItemStatistik.Caption = "Statistik"
        Me.BarButtonItemStatistik.Id = 12
        Me.BarButtonItemStatistik.ImageOptions.ImageIndex = 1
        Me.BarButtonItemStatistik.Name = "BarButtonItemStatistik"
        '
        'BarButtonItemNWRMeldeCenter
        '
        Me.BarButtonItemNWRMeldeCenter.Caption = "NWR Melde-Center"
        Me.BarButtonItemNWRMeldeCenter.Id = 13
        Me.BarButtonItemNWRMeldeCenter.Name = "BarButtonItemNWRMeldeCenter"
        '
        'BarSubItemHandel
        '
        Me.BarSubItemHandel.Caption = "Handel"
        Me.BarSubItemHandel.Id = 14
        Me.BarSubItemHandel.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHandelErwerb), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHandelUeberlassungsabsicht), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHandelUeberlassung), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHandelAbhandenkommen)})
        Me.BarSubItemHandel.Name = "BarSubItemHandel"
        '
        'BarButtonItemHandelErwerb
        '
        Me.BarButtonItemHandelErwerb.Caption = "Erwerb"
        Me.BarButtonItemHandelErwerb.Id = 18
        Me.BarButtonItemHandelErwerb.Name = "BarButtonItemHandelErwerb"
        '
        'BarButtonItemHandelUeberlassungsabsicht
        '
        Me.BarButtonItemHandelUeberlassungsabsicht.Caption = "Überlassungsabsicht"
        Me.BarButtonItemHandelUeberlassungsabsicht.Id = 19
        Me.BarButtonItemHandelUeberlassungsabsicht.Name = "BarButtonItemHandelUeberlassungsabsicht"
        '
        'BarButtonItemHandelUeberlassung
        '
        Me.BarButtonItemHandelUeberlassung.Caption = "Überlassung"
        Me.BarButtonItemHandelUeberlassung.Id = 20
        Me.BarButtonItemHandelUeberlassung.Name = "BarButtonItemHandelUeberlassung"
        '
        'BarButtonItemHandelAbhandenkommen
        '
        Me.BarButtonItemHandelAbhandenkommen.Caption = "Abhandenkommen"
        Me.BarButtonItemHandelAbhandenkommen.Id = 21
        Me.BarButtonItemHandelAbhandenkommen.Name = "BarButtonItemHandelAbhandenkommen"
        '
        'BarSubItemHerstellung
        '
        Me.BarSubItemHerstellung.Caption = "Herstellung"
        Me.BarSubItemHerstellung.Id = 15
        Me.BarSubItemHerstellung.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHerstellungProduktionsplanung), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHerstellungStornoPlan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHerstellungFertigPlan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHerstellungFertigstellung)})
        Me.BarSubItemHerstellung.Name = "BarSubItemHerstellung"
        '
        'BarButtonItemHerstellungProduktionsplanung
        '
        Me.BarButtonItemHerstellungProduktionsplanung.Caption = "Produktionsplanung"
        Me.BarButtonItemHerstellungProduktionsplanung.Id = 22
        Me.BarButtonItemHerstellungProduktionsplanung.Name = "BarButtonItemHerstellungProduktionsplanung"
        '
        'BarButtonItemHerstellungStornoPlan
        '
        Me.BarButtonItemHerstellungStornoPlan.Caption = "Storno einer Produktionsplanung"
        Me.BarButtonItemHerstellungStornoPlan.Id = 23
        Me.BarButtonItemHerstellungStornoPlan.Name = "BarButtonItemHerstellungStornoPlan"
        '
        'BarButtonItemHerstellungFertigPlan
        '
        Me.BarButtonItemHerstellungFertigPlan.Caption = "Fertigstelliung einer Produktionsplanung"
        Me.BarButtonItemHerstellungFertigPlan.Id = 24
        Me.BarButtonItemHerstellungFertigPlan.Name = "BarButtonItemHerstellungFertigPlan"
        '
        'BarButtonItemHerstellungFertigstellung
        '
        Me.BarButtonItemHerstellungFertigstellung.Caption = "Fertigstellung"
        Me.BarButtonItemHerstellungFertigstellung.Id = 25
        Me.BarButtonItemHerstellungFertigstellung.Name = "BarButtonItemHerstellungFertigstellung"
        '
        'BarSubItemBestand
        '
        Me.BarSubItemBestand.Caption = "Bestand"
        Me.BarSubItemBestand.Id = 16
        Me.BarSubItemBestand.Name = "BarSubItemBestand"
        '
        'BarSubItemWerkstatt
        '
        Me.BarSubItemWerkstatt.Caption = "Werkstatt"
        Me.BarSubItemWerkstatt.Id = 17
        Me.BarSubItemWerkstatt.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWerkstattVerbauenWT), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWerkstattZerlegung), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWerkstattAustausch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWerkstattUmbau), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWerkstattBlockierung), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDeblockierung), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWerkstattUnbrauchbarmachung), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWerkstattVernichtung)})
        Me.BarSubItemWerkstatt.Name = "BarSubItemWerkstatt"
        '
        'BarButtonItemWerkstattVerbauenWT
        '
        Me.BarButtonItemWerkstattVerbauenWT.Caption = "Verbauen eines Waffenteils"
        Me.BarButtonItemWerkstattVerbauenWT.Id = 27
        Me.BarButtonItemWerkstattVerbauenWT.Name = "BarButtonItemWerkstattVerbauenWT"
        '
        'BarButtonItemWerkstattZerlegung
        '
        Me.BarButtonItemWerkstattZerlegung.Caption = "Zerlegung"
        Me.BarButtonItemWerkstattZerlegung.Id = 28
        Me.BarButtonItemWerkstattZerlegung.Name = "BarButtonItemWerkstattZerlegung"
        '
        'BarButtonItemWerkstattAustausch
        '
        Me.BarButtonItemWerkstattAustausch.Caption = "Austausch eines Waffenteils"
        Me.BarButtonItemWerkstattAustausch.Id = 29
        Me.BarButtonItemWerkstattAustausch.Name = "BarButtonItemWerkstattAustausch"
        '
        'BarButtonItemWerkstattUmbau
        '
        Me.BarButtonItemWerkstattUmbau.Caption = "Umbau"
        Me.BarButtonItemWerkstattUmbau.Id = 30
        Me.BarButtonItemWerkstattUmbau.Name = "BarButtonItemWerkstattUmbau"
        '
        'BarButtonItemWerkstattBlockierung
        '
        Me.BarButtonItemWerkstattBlockierung.Caption = "Blockierung"
        Me.BarButtonItemWerkstattBlockierung.Id = 31
        Me.BarButtonItemWerkstattBlockierung.Name = "BarButtonItemWerkstattBlockierung"
        '
        'BarButtonItemDeblockierung
        '
        Me.BarButtonItemDeblockierung.Caption = "Deblockierung"
        Me.BarButtonItemDeblockierung.Id = 32
        Me.BarButtonItemDeblockierung.Name = "BarButtonItemDeblockierung"
        '
        'BarButtonItemWerkstattUnbrauchbarmachung
        '
        Me.BarButtonItemWerkstattUnbrauchbarmachung.Caption = "Unbrauchbarmachung"
        Me.BarButtonItemWerkstattUnbrauchbarmachung.Id = 33
        Me.BarButtonItemWerkstattUnbrauchbarmachung.Name = "BarButtonItemWerkstattUnbrauchbarmachung"
        '
        'BarButtonItemWerkstattVernichtung
        '
        Me.BarButtonItemWerkstattVernichtung.Caption = "Vernichtung"
        Me.BarButtonItemWerkstattVernichtung.Id = 34
        Me.BarButtonItemWerkstattVernichtung.Name = "BarButtonItemWerkstattVernichtung"
        '
        'BarButtonItemBestand
        '
        Me.BarButtonItemBestand.Caption = "Bestand"
        Me.BarButtonItemBestand.Id = 26
        Me.BarButtonItemBestand.Name = "BarButtonItemBestand"
        '
        'BarButtonItemWaffeUebernehmen
        '
        Me.BarButtonItemWaffeUebernehmen.Caption = "Waffe übernehmen"
        Me.BarButtonItemWaffeUebernehmen.Id = 35
        Me.BarButtonItemWaffeUebernehmen.ImageOptions.ImageIndex = 1
        Me.BarButtonItemWaffeUebernehmen.Name = "BarButtonItemWaffeUebernehmen"
        '
        'BarButtonItemAktualisierungXWaffeWaBu
        '
        Me.BarButtonItemAktualisierungXWaffeWaBu.Caption = "Aktualisierung XWaffe ganzes Waffenbuch"
        Me.BarButtonItemAktualisierungXWaffeWaBu.Id = 36
        Me.BarButtonItemAktualisierungXWaffeWaBu.ImageOptions.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Gear_016x016
        Me.BarButtonItemAktualisierungXWaffeWaBu.Name = "BarButtonItemAktualisierungXWaffeWaBu"
        '
        'BarButtonItemAktualisiserungXWaffeEintrag
        '
        Me.BarButtonItemAktualisiserungXWaffeEintrag.Caption = "Aktualisierung XWaffe Eintrag"
        Me.BarButtonItemAktualisiserungXWaffeEintrag.Id = 37
        Me.BarButtonItemAktualisiserungXWaffeEintrag.ImageOptions.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Gear_016x016
        Me.BarButtonItemAktualisiserungXWaffeEintrag.Name = "BarButtonItemAktualisiserungXWaffeEintrag"
        '
        'BarButtonItemWaffenbegleitscheinEingang
        '
        Me.BarButtonItemWaffenbegleitscheinEingang.Caption = "Waffenbegleitschein Eingang drucken"
        Me.BarButtonItemWaffenbegleitscheinEingang.Id = 38
        Me.BarButtonItemWaffenbegleitscheinEingang.ImageOptions.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Gear_016x016
        Me.BarButtonItemWaffenbegleitscheinEingang.Name = "BarButtonItemWaffenbegleitscheinEingang"
        '
        'BarButtonItemWaffenbegleitscheinAusgang
        '
        Me.BarButtonItemWaffenbegleitscheinAusgang.Caption = "Waffenbegleitschein Ausgang drucken"
        Me.BarButtonItemWaffenbegleitscheinAusgang.Id = 39
        Me.BarButtonItemWaffenbegleitscheinAusgang.ImageOptions.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Gear_016x016
        Me.BarButtonItemWaffenbegleitscheinAusgang.Name = "BarButtonItemWaffenbegleitscheinAusgang"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'lueUeberlasser_NWRStaatCode
        '
        Me.lueUeberlasser_NWRStaatCode.Location = New System.Drawing.Point(436, 595)
        Me.lueUeberlasser_NWRStaatCode.MenuManager = Me.BarManager
        Me.lueUeberlasser_NWRStaatCode.Name = "lueUeberlasser_NWRStaatCode"
        Me.lueUeberlasser_NWRStaatCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueUeberlasser_NWRStaatCode.Size = New System.Drawing.Size(84, 20)
        Me.lueUeberlasser_NWRStaatCode.StyleController = Me.LayoutControl
        Me.lueUeberlasser_NWRStaatCode.TabIndex = 175
        Me.lueUeberlasser_NWRStaatCode.ToolTip = "Der StaatCode wird bei Erwerb aus dem Ausland als Pflichtfeld für die NWR-Meldung" &
    " benötigt."
        '
        'cmdBestandMasse
        '
        Me.cmdBestandMasse.Location = New System.Drawing.Point(408, 376)
        Me.cmdBestandMasse.Name = "cmdBestandMasse"
        Me.cmdBestandMasse.Size = New System.Drawing.Size(109, 22)
        Me.cmdBestandMasse.StyleController = Me.LayoutControl
        Me.cmdBestandMasse.TabIndex = 174
        Me.cmdBestandMasse.Text = "Buch Bestand melden"
        '
        'txtNWRHstJahr
        '
        Me.txtNWRHstJahr.Location = New System.Drawing.Point(435, 643)
        Me.txtNWRHstJahr.MenuManager = Me.BarManager
        Me.txtNWRHstJahr.Name = "txtNWRHstJahr"
        Me.txtNWRHstJahr.Size = New System.Drawing.Size(50, 20)
        Me.txtNWRHstJahr.StyleController = Me.LayoutControl
        Me.txtNWRHstJahr.TabIndex = 173
        '
        'txtNWRImportJahr
        '
        Me.txtNWRImportJahr.Location = New System.Drawing.Point(435, 619)
        Me.txtNWRImportJahr.MenuManager = Me.BarManager
        Me.txtNWRImportJahr.Name = "txtNWRImportJahr"
        Me.txtNWRImportJahr.Size = New System.Drawing.Size(50, 20)
        Me.txtNWRImportJahr.StyleController = Me.LayoutControl
        Me.txtNWRImportJahr.TabIndex = 172
        '
        'cmdAusgangsadresseSpeichern
        '
        Me.cmdAusgangsadresseSpeichern.ImageOptions.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Save02_016x016
        Me.cmdAusgangsadresseSpeichern.Location = New System.Drawing.Point(288, 645)
        Me.cmdAusgangsadresseSpeichern.Name = "cmdAusgangsadresseSpeichern"
        Me.cmdAusgangsadresseSpeichern.Size = New System.Drawing.Size(240, 22)
        Me.cmdAusgangsadresseSpeichern.StyleController = Me.LayoutControl
        Me.cmdAusgangsadresseSpeichern.TabIndex = 171
        Me.cmdAusgangsadresseSpeichern.Text = "Adresse speichern"
        '
        'cmdEingangsadresseSpeichern
        '
        Me.cmdEingangsadresseSpeichern.ImageOptions.Image = Global.Calrador.Sage.IxsaTor.Basic20.My.Resources.Resources.Save02_016x016
        Me.cmdEingangsadresseSpeichern.Location = New System.Drawing.Point(287, 645)
        Me.cmdEingangsadresseSpeichern.Name = "cmdEingangsadresseSpeichern"
        Me.cmdEingangsadresseSpeichern.Size = New System.Drawing.Size(233, 22)
        Me.cmdEingangsadresseSpeichern.StyleController = Me.LayoutControl
        Me.cmdEingangsadresseSpeichern.TabIndex = 170
        Me.cmdEingangsadresseSpeichern.Text = "Adresse Speichern"
        '
        'cmdWaffenteilTauschen
        '
        Me.cmdWaffenteilTauschen.Location = New System.Drawing.Point(521, 383)
        Me.cmdWaffenteilTauschen.Name = "cmdWaffenteilTauschen"
        Me.cmdWaffenteilTauschen.Size = New System.Drawing.Size(304, 22)
        Me.cmdWaffenteilTauschen.StyleController = Me.LayoutControl
        Me.cmdWaffenteilTauschen.TabIndex = 169
        Me.cmdWaffenteilTauschen.Text = "Waffenteil tauschen"
        '
        'chkUeberlasser_NWRInBesitz
        '
        Me.chkUeberlasser_NWRInBesitz.Location = New System.Drawing.Point(534, 379)
        Me.chkUeberlasser_NWRInBesitz.MenuManager = Me.BarManager
        Me.chkUeberlasser_NWRInBesitz.Name = "chkUeberlasser_NWRInBesitz"
        Me.chkUeberlasser_NWRInBesitz.Properties.Caption = "Waffe in Besitz"
        Me.chkUeberlasser_NWRInBesitz.Size = New System.Drawing.Size(239, 19)
        Me.chkUeberlasser_NWRInBesitz.StyleController = Me.LayoutControl
        Me.chkUeberlasser_NWRInBesitz.TabIndex = 168
        '
        'lueNWRWaffentypFeingliederung
        '
        Me.lueNWRWaffentypFeingliederung.Location = New System.Drawing.Point(435, 427)
        Me.lueNWRWaffentypFeingliederung.MenuManager = Me.BarManager
        Me.lueNWRWaffentypFeingliederung.Name = "lueNWRWaffentypFeingliederung"
        Me.lueNWRWaffentypFeingliederung.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRWaffentypFeingliederung.Size = New System.Drawing.Size(50, 20)
        Me.lueNWRWaffentypFeingliederung.StyleController = Me.LayoutControl
        Me.lueNWRWaffentypFeingliederung.TabIndex = 167
        Me.lueNWRWaffentypFeingliederung.ToolTip = resources.GetString("lueNWRWaffentypFeingliederung.ToolTip")
        Me.lueNWRWaffentypFeingliederung.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lueNWRWaffentypAnlage1
        '
        Me.lueNWRWaffentypAnlage1.Location = New System.Drawing.Point(435, 451)
        Me.lueNWRWaffentypAnlage1.MenuManager = Me.BarManager
        Me.lueNWRWaffentypAnlage1.Name = "lueNWRWaffentypAnlage1"
        Me.lueNWRWaffentypAnlage1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRWaffentypAnlage1.Size = New System.Drawing.Size(50, 20)
        Me.lueNWRWaffentypAnlage1.StyleController = Me.LayoutControl
        Me.lueNWRWaffentypAnlage1.TabIndex = 166
        Me.lueNWRWaffentypAnlage1.ToolTip = resources.GetString("lueNWRWaffentypAnlage1.ToolTip")
        Me.lueNWRWaffentypAnlage1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lueNWRWaffenkategorie
        '
        Me.lueNWRWaffenkategorie.Location = New System.Drawing.Point(435, 475)
        Me.lueNWRWaffenkategorie.MenuManager = Me.BarManager
        Me.lueNWRWaffenkategorie.Name = "lueNWRWaffenkategorie"
        Me.lueNWRWaffenkategorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRWaffenkategorie.Size = New System.Drawing.Size(50, 20)
        Me.lueNWRWaffenkategorie.StyleController = Me.LayoutControl
        Me.lueNWRWaffenkategorie.TabIndex = 165
        Me.lueNWRWaffenkategorie.ToolTip = resources.GetString("lueNWRWaffenkategorie.ToolTip")
        Me.lueNWRWaffenkategorie.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lueNWRWaffentechnischeAusfuehrung
        '
        Me.lueNWRWaffentechnischeAusfuehrung.Location = New System.Drawing.Point(435, 499)
        Me.lueNWRWaffentechnischeAusfuehrung.MenuManager = Me.BarManager
        Me.lueNWRWaffentechnischeAusfuehrung.Name = "lueNWRWaffentechnischeAusfuehrung"
        Me.lueNWRWaffentechnischeAusfuehrung.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRWaffentechnischeAusfuehrung.Size = New System.Drawing.Size(50, 20)
        Me.lueNWRWaffentechnischeAusfuehrung.StyleController = Me.LayoutControl
        Me.lueNWRWaffentechnischeAusfuehrung.TabIndex = 164
        Me.lueNWRWaffentechnischeAusfuehrung.ToolTip = "Die waffentechnische Ausführung des Waffenteils."
        Me.lueNWRWaffentechnischeAusfuehrung.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lueNWRKaliber4
        '
        Me.lueNWRKaliber4.Location = New System.Drawing.Point(435, 595)
        Me.lueNWRKaliber4.MenuManager = Me.BarManager
        Me.lueNWRKaliber4.Name = "lueNWRKaliber4"
        Me.lueNWRKaliber4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber4.Size = New System.Drawing.Size(50, 20)
        Me.lueNWRKaliber4.StyleController = Me.LayoutControl
        Me.lueNWRKaliber4.TabIndex = 163
        Me.lueNWRKaliber4.ToolTip = "Sammlung von Synonymen und Echtwerten aus dem Katalog der waffentechnischen Muni" &
    "tionsbezeichnungen und Kaliber."
        Me.lueNWRKaliber4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lueNWRKaliber3
        '
        Me.lueNWRKaliber3.Location = New System.Drawing.Point(435, 571)
        Me.lueNWRKaliber3.MenuManager = Me.BarManager
        Me.lueNWRKaliber3.Name = "lueNWRKaliber3"
        Me.lueNWRKaliber3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber3.Size = New System.Drawing.Size(50, 20)
        Me.lueNWRKaliber3.StyleController = Me.LayoutControl
        Me.lueNWRKaliber3.TabIndex = 162
        Me.lueNWRKaliber3.ToolTip = "Sammlung von Synonymen und Echtwerten aus dem Katalog der waffentechnischen Muni" &
    "tionsbezeichnungen und Kaliber."
        Me.lueNWRKaliber3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lueNWRKaliber2
        '
        Me.lueNWRKaliber2.Location = New System.Drawing.Point(435, 547)
        Me.lueNWRKaliber2.MenuManager = Me.BarManager
        Me.lueNWRKaliber2.Name = "lueNWRKaliber2"
        Me.lueNWRKaliber2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber2.Size = New System.Drawing.Size(50, 20)
        Me.lueNWRKaliber2.StyleController = Me.LayoutControl
        Me.lueNWRKaliber2.TabIndex = 161
        Me.lueNWRKaliber2.ToolTip = "Sammlung von Synonymen und Echtwerten aus dem Katalog der waffentechnischen Muni" &
    "tionsbezeichnungen und Kaliber."
        Me.lueNWRKaliber2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lueNWRKaliber1
        '
        Me.lueNWRKaliber1.Location = New System.Drawing.Point(435, 523)
        Me.lueNWRKaliber1.MenuManager = Me.BarManager
        Me.lueNWRKaliber1.Name = "lueNWRKaliber1"
        Me.lueNWRKaliber1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber1.Size = New System.Drawing.Size(50, 20)
        Me.lueNWRKaliber1.StyleController = Me.LayoutControl
        Me.lueNWRKaliber1.TabIndex = 160
        Me.lueNWRKaliber1.ToolTip = "Sammlung von Synonymen und Echtwerten aus dem Katalog der waffentechnischen Muni" &
    "tionsbezeichnungen und Kaliber."
        Me.lueNWRKaliber1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'lueNWRHerstellerBezeichnung
        '
        Me.lueNWRHerstellerBezeichnung.Location = New System.Drawing.Point(435, 355)
        Me.lueNWRHerstellerBezeichnung.MenuManager = Me.BarManager
        Me.lueNWRHerstellerBezeichnung.Name = "lueNWRHerstellerBezeichnung"
        Me.lueNWRHerstellerBezeichnung.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRHerstellerBezeichnung.Size = New System.Drawing.Size(50, 20)
        Me.lueNWRHerstellerBezeichnung.StyleController = Me.LayoutControl
        Me.lueNWRHerstellerBezeichnung.TabIndex = 159
        Me.lueNWRHerstellerBezeichnung.ToolTip = "Sammlung von Synonymen und Echtbezeichnungen von Herstellern erlaubnispflichtige" &
    "r Waffen."
        Me.lueNWRHerstellerBezeichnung.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(229, 727)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(543, 16)
        Me.LabelControl1.StyleController = Me.LayoutControl
        Me.LabelControl1.TabIndex = 158
        Me.LabelControl1.Text = "Diese Waffe befindet sich gerade im Meldeprozess und darf nicht geändert werden!"
        '
        'cmdNWRMeldeCenter
        '
        Me.cmdNWRMeldeCenter.Location = New System.Drawing.Point(22, 747)
        Me.cmdNWRMeldeCenter.Name = "cmdNWRMeldeCenter"
        Me.cmdNWRMeldeCenter.Size = New System.Drawing.Size(96, 22)
        Me.cmdNWRMeldeCenter.StyleController = Me.LayoutControl
        Me.cmdNWRMeldeCenter.TabIndex = 157
        Me.cmdNWRMeldeCenter.Text = "NWR Meldecenter"
        '
        'cmdWaffenteilEntfernen
        '
        Me.cmdWaffenteilEntfernen.Location = New System.Drawing.Point(521, 357)
        Me.cmdWaffenteilEntfernen.Name = "cmdWaffenteilEntfernen"
        Me.cmdWaffenteilEntfernen.Size = New System.Drawing.Size(304, 22)
        Me.cmdWaffenteilEntfernen.StyleController = Me.LayoutControl
        Me.cmdWaffenteilEntfernen.TabIndex = 156
        Me.cmdWaffenteilEntfernen.Text = "Waffenteil entfernen"
        '
        'cmdWTHinzufuegen
        '
        Me.cmdWTHinzufuegen.Location = New System.Drawing.Point(521, 331)
        Me.cmdWTHinzufuegen.Name = "cmdWTHinzufuegen"
        Me.cmdWTHinzufuegen.Size = New System.Drawing.Size(304, 22)
        Me.cmdWTHinzufuegen.StyleController = Me.LayoutControl
        Me.cmdWTHinzufuegen.TabIndex = 155
        Me.cmdWTHinzufuegen.Text = "Waffenteil hinzufügen"
        '
        'GridControlWaffenteile
        '
        Me.GridControlWaffenteile.Location = New System.Drawing.Point(34, 331)
        Me.GridControlWaffenteile.MainView = Me.GridViewWaffenteile
        Me.GridControlWaffenteile.MenuManager = Me.BarManager
        Me.GridControlWaffenteile.Name = "GridControlWaffenteile"
        Me.GridControlWaffenteile.Size = New System.Drawing.Size(473, 380)
        Me.GridControlWaffenteile.TabIndex = 154
        Me.GridControlWaffenteile.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWaffenteile})
        '
        'GridViewWaffenteile
        '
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
        'txtErwerber_Postfach
        '
        Me.txtErwerber_Postfach.Location = New System.Drawing.Point(437, 499)
        Me.txtErwerber_Postfach.MenuManager = Me.BarManager
        Me.txtErwerber_Postfach.Name = "txtErwerber_Postfach"
        Me.txtErwerber_Postfach.Size = New System.Drawing.Size(91, 20)
        Me.txtErwerber_Postfach.StyleController = Me.LayoutControl
        Me.txtErwerber_Postfach.TabIndex = 152
        Me.txtErwerber_Postfach.ToolTip = "Ein Postfach (oft Postfachnummer) ist ein Schlüssel zur Identifikation eines Pos" &
    "tfaches in einer Postfiliale."
        Me.txtErwerber_Postfach.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'txtUeberlasser_Postfach
        '
        Me.txtUeberlasser_Postfach.Location = New System.Drawing.Point(436, 499)
        Me.txtUeberlasser_Postfach.MenuManager = Me.BarManager
        Me.txtUeberlasser_Postfach.Name = "txtUeberlasser_Postfach"
        Me.txtUeberlasser_Postfach.Size = New System.Drawing.Size(84, 20)
        Me.txtUeberlasser_Postfach.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Postfach.TabIndex = 151
        Me.txtUeberlasser_Postfach.ToolTip = "Ein Postfach (oft Postfachnummer) ist ein Schlüssel zur Identifikation eines Pos" &
    "tfaches in einer Postfiliale."
        Me.txtUeberlasser_Postfach.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
    End Sub

End Class
