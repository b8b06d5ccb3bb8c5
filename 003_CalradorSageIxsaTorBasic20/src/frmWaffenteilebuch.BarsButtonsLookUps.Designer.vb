Partial Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWaffenteilebuch))
        Me.LayoutControl1.Controls.Add(Me.LabelControl1)
        Me.LayoutControl1.Controls.Add(Me.txtProtokoll)
        Me.LayoutControl1.Controls.Add(Me.cmdNeu)
        Me.LayoutControl1.Controls.Add(Me.cmdSpeichern)
        Me.LayoutControl1.Controls.Add(Me.dteGeaendertAm)
        Me.LayoutControl1.Controls.Add(Me.dteErstelltAm)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_NWRErlaubnisID)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_NWRPersonID)
        Me.LayoutControl1.Controls.Add(Me.dteErwerber_EWB_GueltigBis)
        Me.LayoutControl1.Controls.Add(Me.dteErwerber_EWB_GueltigVon)
        Me.LayoutControl1.Controls.Add(Me.dteErwerber_EWB_Ausstellungsdatum)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_EWB_Ausstellungsbehoerde)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_EWB_LfdNr)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_EWB_Nummer)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_EWB)
        Me.LayoutControl1.Controls.Add(Me.cmdAusgangsadresse)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_Land)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_Ort)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_PLZ)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_Postfach)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_Strasse)
        Me.LayoutControl1.Controls.Add(Me.dteErwerber_Geburtsdatum)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_Geburtsort)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_Nachname)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_Vorname)
        Me.LayoutControl1.Controls.Add(Me.txtErwerber_Firma)
        Me.LayoutControl1.Controls.Add(Me.cboErwerber_Anrede)
        Me.LayoutControl1.Controls.Add(Me.txtAusgangsbemerkung)
        Me.LayoutControl1.Controls.Add(Me.dteAusgangsdatum)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_NWRErlaubnisID)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_NWRPersonID)
        Me.LayoutControl1.Controls.Add(Me.cmdEingangsadresse)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_Land)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_Ort)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_PLZ)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_Postfach)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_Strasse)
        Me.LayoutControl1.Controls.Add(Me.dteUeberlasser_Geburtsdatum)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_Geburtsort)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_Vorname)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_Nachname)
        Me.LayoutControl1.Controls.Add(Me.txtUeberlasser_Firma)
        Me.LayoutControl1.Controls.Add(Me.cboUeberlasser_Anrede)
        Me.LayoutControl1.Controls.Add(Me.txtEingangsbemerkung)
        Me.LayoutControl1.Controls.Add(Me.dteEingangsdatum)
        Me.LayoutControl1.Controls.Add(Me.txtNWRModellbezeichnung)
        Me.LayoutControl1.Controls.Add(Me.txtNWRHerstellerbezeichnungText)
        Me.LayoutControl1.Controls.Add(Me.txtNWRWaffenteilID)
        Me.LayoutControl1.Controls.Add(Me.txtBemerkung)
        Me.LayoutControl1.Controls.Add(Me.txtSeriennummer)
        Me.LayoutControl1.Controls.Add(Me.txtBezeichnung)
        Me.LayoutControl1.Controls.Add(Me.txtId)
        Me.LayoutControl1.Controls.Add(Me.GridControlWTBuch)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(901, 463, 250, 350)
        Me.LayoutControl1.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.LayoutControl1.Root = Me.LayoutControlGroup2
        Me.LayoutControl1.Size = New System.Drawing.Size(973, 718)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdWerkstattNachmeldenWT
        '
        Me.cmdWerkstattNachmeldenWT.Location = New System.Drawing.Point(685, 537)
        Me.cmdWerkstattNachmeldenWT.Name = "cmdWerkstattNachmeldenWT"
        Me.cmdWerkstattNachmeldenWT.Size = New System.Drawing.Size(254, 22)
        Me.cmdWerkstattNachmeldenWT.StyleController = Me.LayoutControl1
        Me.cmdWerkstattNachmeldenWT.TabIndex = 174
        Me.cmdWerkstattNachmeldenWT.Text = "Waffenteile Nachmelden"
        '
        'cmdBehoerdenauswahl
        '
        Me.cmdBehoerdenauswahl.ImageOptions.Image = My.Resources.Resources.Search_016x016
        Me.cmdBehoerdenauswahl.Location = New System.Drawing.Point(787, 527)
        Me.cmdBehoerdenauswahl.Name = "cmdBehoerdenauswahl"
        Me.cmdBehoerdenauswahl.Size = New System.Drawing.Size(152, 22)
        Me.cmdBehoerdenauswahl.StyleController = Me.LayoutControl1
        Me.cmdBehoerdenauswahl.TabIndex = 173
        Me.cmdBehoerdenauswahl.Text = "Behörde auswählen..."
        '
        'txtMeldebehoerde
        '
        Me.txtMeldebehoerde.Location = New System.Drawing.Point(632, 459)
        Me.txtMeldebehoerde.MenuManager = Me.BarManager1
        Me.txtMeldebehoerde.Name = "txtMeldebehoerde"
        Me.txtMeldebehoerde.Size = New System.Drawing.Size(307, 64)
        Me.txtMeldebehoerde.StyleController = Me.LayoutControl1
        Me.txtMeldebehoerde.TabIndex = 172
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.ImageCollection_016x016
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemExcelImport, Me.BarButtonItemDatensatzKopieren, Me.BarButtonItemWaffenteilebuchDrucken, Me.BarButtonItemEintragDrucken, Me.BarButtonItemPrintGrid, Me.BarButtonItemBuchAbschließen, Me.BarButtonItemWaffenteilUebernehmen, Me.BarButtonItemAktualisiereXWaffeBuch, Me.BarCheckItemAktualisiereXWaffeBuch, Me.BarButtonItemAktualisiereXWaffeEintrag, Me.BarButtonItemBehoerdenmeldungDrucken, Me.BarButtonItemWTBegleitscheinEingang, Me.BarButtonItemWTBegleitscheinAusgang})
        Me.BarManager1.MaxItemId = 13
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(973, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 718)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(973, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 718)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(973, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 718)
        '
        'ImageCollection_016x016
        '
        Me.ImageCollection_016x016.ImageStream = CType(resources.GetObject("ImageCollection_016x016.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'BarButtonItemExcelImport
        '
        Me.BarButtonItemExcelImport.Caption = "Excel Import"
        Me.BarButtonItemExcelImport.Id = 0
        Me.BarButtonItemExcelImport.ImageOptions.ImageIndex = 1
        Me.BarButtonItemExcelImport.Name = "BarButtonItemExcelImport"
        '
        'BarButtonItemDatensatzKopieren
        '
        Me.BarButtonItemDatensatzKopieren.Caption = "Datensatz Kopieren"
        Me.BarButtonItemDatensatzKopieren.Id = 1
        Me.BarButtonItemDatensatzKopieren.ImageOptions.Image = My.Resources.Resources.Gear_016x016
        Me.BarButtonItemDatensatzKopieren.Name = "BarButtonItemDatensatzKopieren"
        '
        'BarButtonItemWaffenteilebuchDrucken
        '
        Me.BarButtonItemWaffenteilebuchDrucken.Caption = "Waffenteilebuch drucken"
        Me.BarButtonItemWaffenteilebuchDrucken.Id = 2
        Me.BarButtonItemWaffenteilebuchDrucken.ImageOptions.Image = My.Resources.Resources.Print_016x016
        Me.BarButtonItemWaffenteilebuchDrucken.Name = "BarButtonItemWaffenteilebuchDrucken"
        '
        'BarButtonItemEintragDrucken
        '
        Me.BarButtonItemEintragDrucken.Caption = "Eintrag drucken"
        Me.BarButtonItemEintragDrucken.Id = 3
        Me.BarButtonItemEintragDrucken.ImageOptions.Image = My.Resources.Resources.Print_016x016
        Me.BarButtonItemEintragDrucken.Name = "BarButtonItemEintragDrucken"
        '
        'BarButtonItemPrintGrid
        '
        Me.BarButtonItemPrintGrid.Caption = "Liste Drucken"
        Me.BarButtonItemPrintGrid.Id = 4
        Me.BarButtonItemPrintGrid.ImageOptions.Image = My.Resources.Resources.Print_016x016
        Me.BarButtonItemPrintGrid.Name = "BarButtonItemPrintGrid"
        '
        'BarButtonItemBuchAbschließen
        '
        Me.BarButtonItemBuchAbschließen.Caption = "Waffenteilebuch abschließen"
        Me.BarButtonItemBuchAbschließen.Id = 5
        Me.BarButtonItemBuchAbschließen.ImageOptions.Image = My.Resources.Resources.Gear_016x016
        Me.BarButtonItemBuchAbschließen.Name = "BarButtonItemBuchAbschließen"
        '
        'BarButtonItemWaffenteilUebernehmen
        '
        Me.BarButtonItemWaffenteilUebernehmen.Caption = "Waffenteil übernehmen"
        Me.BarButtonItemWaffenteilUebernehmen.Id = 6
        Me.BarButtonItemWaffenteilUebernehmen.ImageOptions.Image = My.Resources.Resources.Gear_016x016
        Me.BarButtonItemWaffenteilUebernehmen.Name = "BarButtonItemWaffenteilUebernehmen"
        '
        'BarButtonItemAktualisiereXWaffeBuch
        '
        Me.BarButtonItemAktualisiereXWaffeBuch.Caption = "Aktualisiere XWaffe ganzes Buch"
        Me.BarButtonItemAktualisiereXWaffeBuch.Id = 7
        Me.BarButtonItemAktualisiereXWaffeBuch.ImageOptions.Image = My.Resources.Resources.Gear_016x016
        Me.BarButtonItemAktualisiereXWaffeBuch.Name = "BarButtonItemAktualisiereXWaffeBuch"
        '
        'BarCheckItemAktualisiereXWaffeBuch
        '
        Me.BarCheckItemAktualisiereXWaffeBuch.Caption = "BarCheckItem1"
        Me.BarCheckItemAktualisiereXWaffeBuch.Id = 8
        Me.BarCheckItemAktualisiereXWaffeBuch.ImageOptions.Image = My.Resources.Resources.Gear_016x016
        Me.BarCheckItemAktualisiereXWaffeBuch.Name = "BarCheckItemAktualisiereXWaffeBuch"
        '
        'BarButtonItemAktualisiereXWaffeEintrag
        '
        Me.BarButtonItemAktualisiereXWaffeEintrag.Caption = "Aktualisiere XWaffe Eintrag"
        Me.BarButtonItemAktualisiereXWaffeEintrag.Id = 9
        Me.BarButtonItemAktualisiereXWaffeEintrag.ImageOptions.Image = My.Resources.Resources.Gear_016x016
        Me.BarButtonItemAktualisiereXWaffeEintrag.Name = "BarButtonItemAktualisiereXWaffeEintrag"
        '
        'BarButtonItemBehoerdenmeldungDrucken
        '
        Me.BarButtonItemBehoerdenmeldungDrucken.Caption = "Behördenmeldung drucken"
        Me.BarButtonItemBehoerdenmeldungDrucken.Id = 10
        Me.BarButtonItemBehoerdenmeldungDrucken.ImageOptions.Image = My.Resources.Resources.Print_016x016
        Me.BarButtonItemBehoerdenmeldungDrucken.Name = "BarButtonItemBehoerdenmeldungDrucken"
        '
        'BarButtonItemWTBegleitscheinEingang
        '
        Me.BarButtonItemWTBegleitscheinEingang.Caption = "Waffenteilbegleitschein Eingang drucken"
        Me.BarButtonItemWTBegleitscheinEingang.Id = 11
        Me.BarButtonItemWTBegleitscheinEingang.ImageOptions.Image = My.Resources.Resources.Gear_016x016
        Me.BarButtonItemWTBegleitscheinEingang.Name = "BarButtonItemWTBegleitscheinEingang"
        '
        'BarButtonItemWTBegleitscheinAusgang
        '
        Me.BarButtonItemWTBegleitscheinAusgang.Caption = "Waffenteilbegleitschein Ausgang drucken"
        Me.BarButtonItemWTBegleitscheinAusgang.Id = 12
        Me.BarButtonItemWTBegleitscheinAusgang.ImageOptions.Image = My.Resources.Resources.Gear_016x016
        Me.BarButtonItemWTBegleitscheinAusgang.Name = "BarButtonItemWTBegleitscheinAusgang"
        '
        'lueBuch
        '
        Me.lueBuch.Location = New System.Drawing.Point(171, 25)
        Me.lueBuch.MenuManager = Me.BarManager1
        Me.lueBuch.Name = "lueBuch"
        Me.lueBuch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueBuch.Properties.NullText = " - Waffenteilebuch auswählen -"
        Me.lueBuch.Size = New System.Drawing.Size(166, 20)
        Me.lueBuch.StyleController = Me.LayoutControl1
        Me.lueBuch.TabIndex = 171
        '
        'lueErwerber_NWRStaatCode
        '
        Me.lueErwerber_NWRStaatCode.Location = New System.Drawing.Point(497, 562)
        Me.lueErwerber_NWRStaatCode.MenuManager = Me.BarManager1
        Me.lueErwerber_NWRStaatCode.Name = "lueErwerber_NWRStaatCode"
        Me.lueErwerber_NWRStaatCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueErwerber_NWRStaatCode.Size = New System.Drawing.Size(144, 20)
        Me.lueErwerber_NWRStaatCode.StyleController = Me.LayoutControl1
        Me.lueErwerber_NWRStaatCode.TabIndex = 170
        Me.lueErwerber_NWRStaatCode.ToolTip = "Der StaatCode wird bei Überlassungen ins Ausland als Pflichtfeld für die NWR-Meld" &
    "ung benötigt."
        '
        'lueUeberlasser_NWRStaatCode
        '
        Me.lueUeberlasser_NWRStaatCode.Location = New System.Drawing.Point(448, 562)
        Me.lueUeberlasser_NWRStaatCode.MenuManager = Me.BarManager1
        Me.lueUeberlasser_NWRStaatCode.Name = "lueUeberlasser_NWRStaatCode"
        Me.lueUeberlasser_NWRStaatCode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueUeberlasser_NWRStaatCode.Size = New System.Drawing.Size(166, 20)
        Me.lueUeberlasser_NWRStaatCode.StyleController = Me.LayoutControl1
        Me.lueUeberlasser_NWRStaatCode.TabIndex = 169
        Me.lueUeberlasser_NWRStaatCode.ToolTip = "Der StaatCode wird bei Erwerb aus dem Ausland als Pflichtfeld für die NWR-Meldung" &
    " benötigt."
        '
        'cmdMassenBestand
        '
        Me.cmdMassenBestand.Location = New System.Drawing.Point(449, 357)
        Me.cmdMassenBestand.Name = "cmdMassenBestand"
        Me.cmdMassenBestand.Size = New System.Drawing.Size(221, 22)
        Me.cmdMassenBestand.StyleController = Me.LayoutControl1
        Me.cmdMassenBestand.TabIndex = 168
        Me.cmdMassenBestand.Text = "Gesamtbestand melden"
        '
        'txtNWRHstJahr
        '
        Me.txtNWRHstJahr.Location = New System.Drawing.Point(508, 514)
        Me.txtNWRHstJahr.MenuManager = Me.BarManager1
        Me.txtNWRHstJahr.Name = "txtNWRHstJahr"
        Me.txtNWRHstJahr.Size = New System.Drawing.Size(108, 20)
        Me.txtNWRHstJahr.StyleController = Me.LayoutControl1
        Me.txtNWRHstJahr.TabIndex = 167
        '
        'txtNWRImportJahr
        '
        Me.txtNWRImportJahr.Location = New System.Drawing.Point(508, 490)
        Me.txtNWRImportJahr.MenuManager = Me.BarManager1
        Me.txtNWRImportJahr.Name = "txtNWRImportJahr"
        Me.txtNWRImportJahr.Size = New System.Drawing.Size(108, 20)
        Me.txtNWRImportJahr.StyleController = Me.LayoutControl1
        Me.txtNWRImportJahr.TabIndex = 166
        '
        'ddbOptions
        '
        Me.ddbOptions.DropDownControl = Me.ppmOptions
        Me.ddbOptions.Location = New System.Drawing.Point(827, 674)
        Me.ddbOptions.Name = "ddbOptions"
        Me.ddbOptions.Size = New System.Drawing.Size(102, 22)
        Me.ddbOptions.StyleController = Me.LayoutControl1
        Me.ddbOptions.TabIndex = 165
        Me.ddbOptions.Text = "Optionen"
        '
        'ppmOptions
        '
        Me.ppmOptions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExcelImport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDatensatzKopieren), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWaffenteilebuchDrucken), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEintragDrucken), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBehoerdenmeldungDrucken), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrintGrid), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemBuchAbschließen), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWaffenteilUebernehmen), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualisiereXWaffeBuch), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAktualisiereXWaffeEintrag), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWTBegleitscheinEingang), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemWTBegleitscheinAusgang)})
        Me.ppmOptions.Manager = Me.BarManager1
        Me.ppmOptions.Name = "ppmOptions"
        '
        'cmdAusgangsadresseSpeichern
        '
        Me.cmdAusgangsadresseSpeichern.ImageOptions.Image = My.Resources.Resources.Save02_016x016
        Me.cmdAusgangsadresseSpeichern.Location = New System.Drawing.Point(348, 612)
        Me.cmdAusgangsadresseSpeichern.Name = "cmdAusgangsadresseSpeichern"
        Me.cmdAusgangsadresseSpeichern.Size = New System.Drawing.Size(293, 22)
        Me.cmdAusgangsadresseSpeichern.StyleController = Me.LayoutControl1
        Me.cmdAusgangsadresseSpeichern.TabIndex = 164
        Me.cmdAusgangsadresseSpeichern.Text = "Adresse speichern"
        '
        'cmdEingangsadresseSpeichern
        '
        Me.cmdEingangsadresseSpeichern.ImageOptions.Image = My.Resources.Resources.Save02_016x016
        Me.cmdEingangsadresseSpeichern.Location = New System.Drawing.Point(299, 612)
        Me.cmdEingangsadresseSpeichern.Name = "cmdEingangsadresseSpeichern"
        Me.cmdEingangsadresseSpeichern.Size = New System.Drawing.Size(315, 22)
        Me.cmdEingangsadresseSpeichern.StyleController = Me.LayoutControl1
        Me.cmdEingangsadresseSpeichern.TabIndex = 163
        Me.cmdEingangsadresseSpeichern.Text = "Adresse speichern"
        '
        'cmdWerkstattUmbau
        '
        Me.cmdWerkstattUmbau.Location = New System.Drawing.Point(685, 407)
        Me.cmdWerkstattUmbau.Name = "cmdWerkstattUmbau"
        Me.cmdWerkstattUmbau.Size = New System.Drawing.Size(254, 22)
        Me.cmdWerkstattUmbau.StyleController = Me.LayoutControl1
        Me.cmdWerkstattUmbau.TabIndex = 162
        Me.cmdWerkstattUmbau.Text = "Umbau"
        '
        'cmdWerkstattAustausch
        '
        Me.cmdWerkstattAustausch.Location = New System.Drawing.Point(685, 381)
        Me.cmdWerkstattAustausch.Name = "cmdWerkstattAustausch"
        Me.cmdWerkstattAustausch.Size = New System.Drawing.Size(254, 22)
        Me.cmdWerkstattAustausch.StyleController = Me.LayoutControl1
        Me.cmdWerkstattAustausch.TabIndex = 161
        Me.cmdWerkstattAustausch.Text = "Austausch eines Waffenteils"
        '
        'cmdWaffenteilTauschen
        '
        Me.cmdWaffenteilTauschen.Location = New System.Drawing.Point(554, 350)
        Me.cmdWaffenteilTauschen.Name = "cmdWaffenteilTauschen"
        Me.cmdWaffenteilTauschen.Size = New System.Drawing.Size(385, 22)
        Me.cmdWaffenteilTauschen.StyleController = Me.LayoutControl1
        Me.cmdWaffenteilTauschen.TabIndex = 160
        Me.cmdWaffenteilTauschen.Text = "Waffenteil tauschen"
        '
        'cmdWerkstattVerbauenWT
        '
        Me.cmdWerkstattVerbauenWT.Location = New System.Drawing.Point(685, 329)
        Me.cmdWerkstattVerbauenWT.Name = "cmdWerkstattVerbauenWT"
        Me.cmdWerkstattVerbauenWT.Size = New System.Drawing.Size(254, 22)
        Me.cmdWerkstattVerbauenWT.StyleController = Me.LayoutControl1
        Me.cmdWerkstattVerbauenWT.TabIndex = 159
        Me.cmdWerkstattVerbauenWT.Text = "Verbauen eines Waffenteils"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Location = New System.Drawing.Point(554, 612)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(385, 22)
        Me.cmdRefresh.StyleController = Me.LayoutControl1
        Me.cmdRefresh.TabIndex = 158
        Me.cmdRefresh.Text = "Refresh des Waffenteilebuchs"
        '
        'cmdWaffenteilEntfernen
        '
        Me.cmdWaffenteilEntfernen.Location = New System.Drawing.Point(554, 324)
        Me.cmdWaffenteilEntfernen.Name = "cmdWaffenteilEntfernen"
        Me.cmdWaffenteilEntfernen.Size = New System.Drawing.Size(385, 22)
        Me.cmdWaffenteilEntfernen.StyleController = Me.LayoutControl1
        Me.cmdWaffenteilEntfernen.TabIndex = 157
        Me.cmdWaffenteilEntfernen.Text = "Waffenteil entfernen"
        '
        'cmdWTHinzufuegen
        '
        Me.cmdWTHinzufuegen.Location = New System.Drawing.Point(554, 298)
        Me.cmdWTHinzufuegen.Name = "cmdWTHinzufuegen"
        Me.cmdWTHinzufuegen.Size = New System.Drawing.Size(385, 22)
        Me.cmdWTHinzufuegen.StyleController = Me.LayoutControl1
        Me.cmdWTHinzufuegen.TabIndex = 156
        Me.cmdWTHinzufuegen.Text = "Waffenteil hinzufügen"
        '
        'GridControlWaffenteile
        '
        Me.GridControlWaffenteile.Location = New System.Drawing.Point(34, 298)
        Me.GridControlWaffenteile.MainView = Me.GridViewWaffenteile
        Me.GridControlWaffenteile.Name = "GridControlWaffenteile"
        Me.GridControlWaffenteile.Size = New System.Drawing.Size(505, 336)
        Me.GridControlWaffenteile.TabIndex = 155
        Me.GridControlWaffenteile.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewWaffenteile})
        '
        'GridViewWaffenteile
        '
        Me.GridViewWaffenteile.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcWTId, Me.gcWTWaBuch, Me.gcWTWaBuLfdNr, Me.gcWTBezeichnung, Me.gcWTSeriennummer, Me.gcWTBemerkung, Me.gcWTNWRWaffenteilID, Me.gcWTNWRWesentlichesWaffenteil, Me.gcWTNWRHerstellerbezeichnung, Me.gcWTNWRHerstellerbezeichnungText, Me.gcWTNWRModellbezeichnung})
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
        'gcWTId
        '
        Me.gcWTId.Caption = "Id"
        Me.gcWTId.FieldName = "Id"
        Me.gcWTId.Name = "gcWTId"
        Me.gcWTId.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTId.Visible = True
        Me.gcWTId.VisibleIndex = 0
        '
        'gcWTWaBuch
        '
        Me.gcWTWaBuch.Caption = "WaBuch"
        Me.gcWTWaBuch.FieldName = "WaBuch"
        Me.gcWTWaBuch.Name = "gcWTWaBuch"
        Me.gcWTWaBuch.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTWaBuLfdNr
        '
        Me.gcWTWaBuLfdNr.Caption = "LfdNr"
        Me.gcWTWaBuLfdNr.FieldName = "LfdNr"
        Me.gcWTWaBuLfdNr.Name = "gcWTWaBuLfdNr"
        Me.gcWTWaBuLfdNr.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTBezeichnung
        '
        Me.gcWTBezeichnung.Caption = "Bezeichnung"
        Me.gcWTBezeichnung.FieldName = "Bezeichnung"
        Me.gcWTBezeichnung.Name = "gcWTBezeichnung"
        Me.gcWTBezeichnung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTBezeichnung.Visible = True
        Me.gcWTBezeichnung.VisibleIndex = 1
        '
        'gcWTSeriennummer
        '
        Me.gcWTSeriennummer.Caption = "Seriennummer"
        Me.gcWTSeriennummer.FieldName = "Seriennummer"
        Me.gcWTSeriennummer.Name = "gcWTSeriennummer"
        Me.gcWTSeriennummer.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTSeriennummer.Visible = True
        Me.gcWTSeriennummer.VisibleIndex = 2
        '
        'gcWTBemerkung
        '
        Me.gcWTBemerkung.Caption = "Bemerkung"
        Me.gcWTBemerkung.FieldName = "Bemerkung"
        Me.gcWTBemerkung.Name = "gcWTBemerkung"
        Me.gcWTBemerkung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTNWRWaffenteilID
        '
        Me.gcWTNWRWaffenteilID.Caption = "NWR Waffenteil-Id"
        Me.gcWTNWRWaffenteilID.FieldName = "NWRWaffenteilID"
        Me.gcWTNWRWaffenteilID.Name = "gcWTNWRWaffenteilID"
        Me.gcWTNWRWaffenteilID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTNWRWaffenteilID.Visible = True
        Me.gcWTNWRWaffenteilID.VisibleIndex = 3
        '
        'gcWTNWRWesentlichesWaffenteil
        '
        Me.gcWTNWRWesentlichesWaffenteil.Caption = "Wesentliches Waffenteil"
        Me.gcWTNWRWesentlichesWaffenteil.FieldName = "NWRWesentlichesWaffenteil"
        Me.gcWTNWRWesentlichesWaffenteil.Name = "gcWTNWRWesentlichesWaffenteil"
        Me.gcWTNWRWesentlichesWaffenteil.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcWTNWRWesentlichesWaffenteil.Visible = True
        Me.gcWTNWRWesentlichesWaffenteil.VisibleIndex = 4
        '
        'gcWTNWRHerstellerbezeichnung
        '
        Me.gcWTNWRHerstellerbezeichnung.Caption = "NWR Herstellerbezeichnung"
        Me.gcWTNWRHerstellerbezeichnung.FieldName = "NWRHerstellerbezeichnung"
        Me.gcWTNWRHerstellerbezeichnung.Name = "gcWTNWRHerstellerbezeichnung"
        Me.gcWTNWRHerstellerbezeichnung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTNWRHerstellerbezeichnungText
        '
        Me.gcWTNWRHerstellerbezeichnungText.Caption = "NWR Herstellerbezeichnung Text"
        Me.gcWTNWRHerstellerbezeichnungText.FieldName = "NWRHerstellerbezeichnungText"
        Me.gcWTNWRHerstellerbezeichnungText.Name = "gcWTNWRHerstellerbezeichnungText"
        Me.gcWTNWRHerstellerbezeichnungText.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'gcWTNWRModellbezeichnung
        '
        Me.gcWTNWRModellbezeichnung.Caption = "NWR Modellbezeichnung"
        Me.gcWTNWRModellbezeichnung.FieldName = "NWRModellbezeichnung"
        Me.gcWTNWRModellbezeichnung.Name = "gcWTNWRModellbezeichnung"
        Me.gcWTNWRModellbezeichnung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'chkUeberlasser_NWRInBesitz
        '
        Me.chkUeberlasser_NWRInBesitz.Location = New System.Drawing.Point(630, 346)
        Me.chkUeberlasser_NWRInBesitz.Name = "chkUeberlasser_NWRInBesitz"
        Me.chkUeberlasser_NWRInBesitz.Properties.Caption = "Waffe in Besitz"
        Me.chkUeberlasser_NWRInBesitz.Size = New System.Drawing.Size(309, 20)
        Me.chkUeberlasser_NWRInBesitz.StyleController = Me.LayoutControl1
        Me.chkUeberlasser_NWRInBesitz.TabIndex = 114
        '
        'lueNWRwaffentypkategorie
        '
        Me.lueNWRwaffentypkategorie.Location = New System.Drawing.Point(508, 346)
        Me.lueNWRwaffentypkategorie.Name = "lueNWRwaffentypkategorie"
        Me.lueNWRwaffentypkategorie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentypkategorie.Size = New System.Drawing.Size(108, 20)
        Me.lueNWRwaffentypkategorie.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentypkategorie.TabIndex = 113
        Me.lueNWRwaffentypkategorie.ToolTip = resources.GetString("lueNWRwaffentypkategorie.ToolTip")
        Me.lueNWRwaffentypkategorie.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lueNWRwaffentypAnlage1
        '
        Me.lueNWRwaffentypAnlage1.Location = New System.Drawing.Point(508, 322)
        Me.lueNWRwaffentypAnlage1.Name = "lueNWRwaffentypAnlage1"
        Me.lueNWRwaffentypAnlage1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentypAnlage1.Size = New System.Drawing.Size(108, 20)
        Me.lueNWRwaffentypAnlage1.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentypAnlage1.TabIndex = 112
        Me.lueNWRwaffentypAnlage1.ToolTip = resources.GetString("lueNWRwaffentypAnlage1.ToolTip")
        Me.lueNWRwaffentypAnlage1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lueNWRwaffentypFeingliederung
        '
        Me.lueNWRwaffentypFeingliederung.Location = New System.Drawing.Point(508, 298)
        Me.lueNWRwaffentypFeingliederung.Name = "lueNWRwaffentypFeingliederung"
        Me.lueNWRwaffentypFeingliederung.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentypFeingliederung.Size = New System.Drawing.Size(108, 20)
        Me.lueNWRwaffentypFeingliederung.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentypFeingliederung.TabIndex = 111
        Me.lueNWRwaffentypFeingliederung.ToolTip = resources.GetString("lueNWRwaffentypFeingliederung.ToolTip")
        Me.lueNWRwaffentypFeingliederung.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lueNWRwaffentechnischeAusfuehrung
        '
        Me.lueNWRwaffentechnischeAusfuehrung.Location = New System.Drawing.Point(508, 370)
        Me.lueNWRwaffentechnischeAusfuehrung.Name = "lueNWRwaffentechnischeAusfuehrung"
        Me.lueNWRwaffentechnischeAusfuehrung.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRwaffentechnischeAusfuehrung.Size = New System.Drawing.Size(108, 20)
        Me.lueNWRwaffentechnischeAusfuehrung.StyleController = Me.LayoutControl1
        Me.lueNWRwaffentechnischeAusfuehrung.TabIndex = 110
        Me.lueNWRwaffentechnischeAusfuehrung.ToolTip = "Die waffentechnische Ausführung des Waffenteils."
        Me.lueNWRwaffentechnischeAusfuehrung.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lueNWRKaliber4
        '
        Me.lueNWRKaliber4.Location = New System.Drawing.Point(508, 466)
        Me.lueNWRKaliber4.Name = "lueNWRKaliber4"
        Me.lueNWRKaliber4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber4.Size = New System.Drawing.Size(108, 20)
        Me.lueNWRKaliber4.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber4.TabIndex = 109
        Me.lueNWRKaliber4.ToolTip = "Sammlung von Synonymen und Echtwerten aus dem Katalog der waffentechnischen Munit" &
    "ionsbezeichnungen und Kaliber."
        Me.lueNWRKaliber4.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lueNWRKaliber3
        '
        Me.lueNWRKaliber3.Location = New System.Drawing.Point(508, 442)
        Me.lueNWRKaliber3.Name = "lueNWRKaliber3"
        Me.lueNWRKaliber3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber3.Size = New System.Drawing.Size(108, 20)
        Me.lueNWRKaliber3.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber3.TabIndex = 108
        Me.lueNWRKaliber3.ToolTip = "Sammlung von Synonymen und Echtwerten aus dem Katalog der waffentechnischen Munit" &
    "ionsbezeichnungen und Kaliber."
        Me.lueNWRKaliber3.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lueNWRKaliber2
        '
        Me.lueNWRKaliber2.Location = New System.Drawing.Point(508, 418)
        Me.lueNWRKaliber2.Name = "lueNWRKaliber2"
        Me.lueNWRKaliber2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber2.Size = New System.Drawing.Size(108, 20)
        Me.lueNWRKaliber2.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber2.TabIndex = 107
        Me.lueNWRKaliber2.ToolTip = "Sammlung von Synonymen und Echtwerten aus dem Katalog der waffentechnischen Munit" &
    "ionsbezeichnungen und Kaliber."
        Me.lueNWRKaliber2.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lueNWRKaliber1
        '
        Me.lueNWRKaliber1.Location = New System.Drawing.Point(508, 394)
        Me.lueNWRKaliber1.Name = "lueNWRKaliber1"
        Me.lueNWRKaliber1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRKaliber1.Size = New System.Drawing.Size(108, 20)
        Me.lueNWRKaliber1.StyleController = Me.LayoutControl1
        Me.lueNWRKaliber1.TabIndex = 106
        Me.lueNWRKaliber1.ToolTip = "Sammlung von Synonymen und Echtwerten aus dem Katalog der waffentechnischen Munit" &
    "ionsbezeichnungen und Kaliber."
        Me.lueNWRKaliber1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lueNWRHerstellerbezeichnung
        '
        Me.lueNWRHerstellerbezeichnung.Location = New System.Drawing.Point(183, 418)
        Me.lueNWRHerstellerbezeichnung.Name = "lueNWRHerstellerbezeichnung"
        Me.lueNWRHerstellerbezeichnung.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRHerstellerbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.lueNWRHerstellerbezeichnung.StyleController = Me.LayoutControl1
        Me.lueNWRHerstellerbezeichnung.TabIndex = 105
        Me.lueNWRHerstellerbezeichnung.ToolTip = "Sammlung von Synonymen und Echtbezeichnungen von Herstellern erlaubnispflichtiger" &
    " Waffen."
        Me.lueNWRHerstellerbezeichnung.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'lueNWRWesentlichesWaffenteil
        '
        Me.lueNWRWesentlichesWaffenteil.Location = New System.Drawing.Point(183, 394)
        Me.lueNWRWesentlichesWaffenteil.Name = "lueNWRWesentlichesWaffenteil"
        Me.lueNWRWesentlichesWaffenteil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueNWRWesentlichesWaffenteil.Size = New System.Drawing.Size(160, 20)
        Me.lueNWRWesentlichesWaffenteil.StyleController = Me.LayoutControl1
        Me.lueNWRWesentlichesWaffenteil.TabIndex = 104
        Me.lueNWRWesentlichesWaffenteil.ToolTip = resources.GetString("lueNWRWesentlichesWaffenteil.ToolTip")
        Me.lueNWRWesentlichesWaffenteil.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(266, 650)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(581, 16)
        Me.LabelControl5.StyleController = Me.LayoutControl1
        Me.LabelControl5.TabIndex = 103
        Me.LabelControl5.Text = "Dieses Waffenteil befindet sich zur Zeit im Meldeprozess und darf nicht geändert " &
    "werden!"
        '
        'cmdNWRMeldeCenter
        '
        Me.cmdNWRMeldeCenter.Location = New System.Drawing.Point(22, 674)
        Me.cmdNWRMeldeCenter.Name = "cmdNWRMeldeCenter"
        Me.cmdNWRMeldeCenter.Size = New System.Drawing.Size(171, 22)
        Me.cmdNWRMeldeCenter.StyleController = Me.LayoutControl1
        Me.cmdNWRMeldeCenter.TabIndex = 100
        Me.cmdNWRMeldeCenter.Text = "NWR Meldecenter"
        '
        'cmdWerkstattDeBlockierung
        '
        Me.cmdWerkstattDeBlockierung.Location = New System.Drawing.Point(685, 459)
        Me.cmdWerkstattDeBlockierung.Name = "cmdWerkstattDeBlockierung"
        Me.cmdWerkstattDeBlockierung.Size = New System.Drawing.Size(254, 22)
        Me.cmdWerkstattDeBlockierung.StyleController = Me.LayoutControl1
        Me.cmdWerkstattDeBlockierung.TabIndex = 76
        Me.cmdWerkstattDeBlockierung.Text = "Deblockierung"
        '
        'cmdWerkstattBlockierung
        '
        Me.cmdWerkstattBlockierung.Location = New System.Drawing.Point(685, 433)
        Me.cmdWerkstattBlockierung.Name = "cmdWerkstattBlockierung"
        Me.cmdWerkstattBlockierung.Size = New System.Drawing.Size(254, 22)
        Me.cmdWerkstattBlockierung.StyleController = Me.LayoutControl1
        Me.cmdWerkstattBlockierung.TabIndex = 75
        Me.cmdWerkstattBlockierung.Text = "Blockierung"
        '
        'cmdWerkstattUnbrauchbarmachung
        '
        Me.cmdWerkstattUnbrauchbarmachung.Location = New System.Drawing.Point(685, 485)
        Me.cmdWerkstattUnbrauchbarmachung.Name = "cmdWerkstattUnbrauchbarmachung"
        Me.cmdWerkstattUnbrauchbarmachung.Size = New System.Drawing.Size(254, 22)
        Me.cmdWerkstattUnbrauchbarmachung.StyleController = Me.LayoutControl1
        Me.cmdWerkstattUnbrauchbarmachung.TabIndex = 77
        Me.cmdWerkstattUnbrauchbarmachung.Text = "Unbrauchbarmachung"
        '
        'cmdWerkstattZerlegung
        '
        Me.cmdWerkstattZerlegung.Location = New System.Drawing.Point(685, 355)
        Me.cmdWerkstattZerlegung.Name = "cmdWerkstattZerlegung"
        Me.cmdWerkstattZerlegung.Size = New System.Drawing.Size(254, 22)
        Me.cmdWerkstattZerlegung.StyleController = Me.LayoutControl1
        Me.cmdWerkstattZerlegung.TabIndex = 74
        Me.cmdWerkstattZerlegung.Text = "Zerlegung"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(685, 298)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(254, 27)
        Me.LabelControl4.StyleController = Me.LayoutControl1
        Me.LabelControl4.TabIndex = 81
        Me.LabelControl4.Text = "Werkstatt"
        '
        'cmdWerkstattVernichtung
        '
        Me.cmdWerkstattVernichtung.Location = New System.Drawing.Point(685, 511)
        Me.cmdWerkstattVernichtung.Name = "cmdWerkstattVernichtung"
        Me.cmdWerkstattVernichtung.Size = New System.Drawing.Size(254, 22)
        Me.cmdWerkstattVernichtung.StyleController = Me.LayoutControl1
        Me.cmdWerkstattVernichtung.TabIndex = 78
        Me.cmdWerkstattVernichtung.Text = "Vernichtung"
        '
        'cmdBestand
        '
        Me.cmdBestand.Location = New System.Drawing.Point(449, 331)
        Me.cmdBestand.Name = "cmdBestand"
        Me.cmdBestand.Size = New System.Drawing.Size(221, 22)
        Me.cmdBestand.StyleController = Me.LayoutControl1
        Me.cmdBestand.TabIndex = 73
        Me.cmdBestand.Text = "Bestand"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(449, 298)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(221, 29)
        Me.LabelControl3.StyleController = Me.LayoutControl1
        Me.LabelControl3.TabIndex = 78
        Me.LabelControl3.Text = "Bestand"
        '
        'cmdHerstellungFertig
        '
        Me.cmdHerstellungFertig.Location = New System.Drawing.Point(228, 409)
        Me.cmdHerstellungFertig.Name = "cmdHerstellungFertig"
        Me.cmdHerstellungFertig.Size = New System.Drawing.Size(206, 22)
        Me.cmdHerstellungFertig.StyleController = Me.LayoutControl1
        Me.cmdHerstellungFertig.TabIndex = 72
        Me.cmdHerstellungFertig.Text = "Fertigstellung"
        '
        'cmdHerstellungFertigPlan
        '
        Me.cmdHerstellungFertigPlan.Location = New System.Drawing.Point(228, 383)
        Me.cmdHerstellungFertigPlan.Name = "cmdHerstellungFertigPlan"
        Me.cmdHerstellungFertigPlan.Size = New System.Drawing.Size(206, 22)
        Me.cmdHerstellungFertigPlan.StyleController = Me.LayoutControl1
        Me.cmdHerstellungFertigPlan.TabIndex = 71
        Me.cmdHerstellungFertigPlan.Text = "Fertigstellung einer Produktionsplanung"
        '
        'cmdHerstellungStornoPlan
        '
        Me.cmdHerstellungStornoPlan.Location = New System.Drawing.Point(228, 357)
        Me.cmdHerstellungStornoPlan.Name = "cmdHerstellungStornoPlan"
        Me.cmdHerstellungStornoPlan.Size = New System.Drawing.Size(206, 22)
        Me.cmdHerstellungStornoPlan.StyleController = Me.LayoutControl1
        Me.cmdHerstellungStornoPlan.TabIndex = 70
        Me.cmdHerstellungStornoPlan.Text = "Storno einer Produktionsplanung"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(228, 298)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(206, 29)
        Me.LabelControl2.StyleController = Me.LayoutControl1
    End Sub
End Class
