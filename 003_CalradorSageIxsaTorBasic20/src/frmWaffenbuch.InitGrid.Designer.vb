Partial Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Windows Form-Designer erfordert diese Methode.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWaffenbuch))
        '
        'dteUeberlasser_Geburtsdatum
        '
        Me.dteUeberlasser_Geburtsdatum.ToolTip = "Der Tag der Geurt ist in de Reihenfolge Tag, Monat, Jahr anzugeben. Sollte im Einz" &
    "elfall Tag und/ode Monat nicht bekannt sein, ist hilfsweise der 01.01.zu verwende" &
    "."
        Me.dteUeberlasser_Geburtsdatum.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtUeberlasser_Land
        '
        Me.txtUeberlasser_Land.Location = New System.Drawing.Point(436, 571)
        Me.txtUeberlasser_Land.Name = "txtUeberlasser_Land"
        Me.txtUeberlasser_Land.Properties.MaxLength = 100
        Me.txtUeberlasser_Land.Size = New System.Drawing.Size(84, 20)
        Me.txtUeberlasser_Land.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Land.TabIndex = 40
        '
        'txtUeberlasser_Ort
        '
        Me.txtUeberlasser_Ort.Location = New System.Drawing.Point(436, 547)
        Me.txtUeberlasser_Ort.Name = "txtUeberlasser_Ort"
        Me.txtUeberlasser_Ort.Properties.MaxLength = 100
        Me.txtUeberlasser_Ort.Size = New System.Drawing.Size(84, 20)
        Me.txtUeberlasser_Ort.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Ort.TabIndex = 39
        Me.txtUeberlasser_Ort.ToolTip = "Der ""Ort"" enthält den Namen eines Ortes (Gemeinde, Ortschaft oder Stadt)."
        Me.txtUeberlasser_Ort.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtUeberlasser_PLZ
        '
        Me.txtUeberlasser_PLZ.Location = New System.Drawing.Point(436, 523)
        Me.txtUeberlasser_PLZ.Name = "txtUeberlasser_PLZ"
        Me.txtUeberlasser_PLZ.Properties.MaxLength = 10
        Me.txtUeberlasser_PLZ.Size = New System.Drawing.Size(84, 20)
        Me.txtUeberlasser_PLZ.StyleController = Me.LayoutControl
        Me.txtUeberlasser_PLZ.TabIndex = 38
        Me.txtUeberlasser_PLZ.ToolTip = "Eine Postleitzahl ist eine Angabe, um postalische Zustellgebiete unabhängig von G" &
    "ebietskörperschaften (Gemeinde, Kreis, …) zu bezeichnen."
        Me.txtUeberlasser_PLZ.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtUeberlasser_Strasse
        '
        Me.txtUeberlasser_Strasse.Location = New System.Drawing.Point(436, 475)
        Me.txtUeberlasser_Strasse.Name = "txtUeberlasser_Strasse"
        Me.txtUeberlasser_Strasse.Properties.MaxLength = 100
        Me.txtUeberlasser_Strasse.Size = New System.Drawing.Size(84, 20)
        Me.txtUeberlasser_Strasse.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Strasse.TabIndex = 37
        Me.txtUeberlasser_Strasse.ToolTip = resources.GetString("txtUeberlasser_Strasse.ToolTip")
        Me.txtUeberlasser_Strasse.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtUeberlasser_Nachname
        '
        Me.txtUeberlasser_Nachname.Location = New System.Drawing.Point(436, 403)
        Me.txtUeberlasser_Nachname.Name = "txtUeberlasser_Nachname"
        Me.txtUeberlasser_Nachname.Properties.MaxLength = 100
        Me.txtUeberlasser_Nachname.Size = New System.Drawing.Size(84, 20)
        Me.txtUeberlasser_Nachname.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Nachname.TabIndex = 34
        Me.txtUeberlasser_Nachname.ToolTip = "Für die Schreibweise des Nachnamens ist grundsätzlich die Schreibweise und Reihen" &
    "folge aus dem offiziellen Ausweisdokument zu entnehmen."
        Me.txtUeberlasser_Nachname.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtUeberlasser_Vorname
        '
        Me.txtUeberlasser_Vorname.Location = New System.Drawing.Point(436, 379)
        Me.txtUeberlasser_Vorname.Name = "txtUeberlasser_Vorname"
        Me.txtUeberlasser_Vorname.Properties.MaxLength = 100
        Me.txtUeberlasser_Vorname.Size = New System.Drawing.Size(84, 20)
        Me.txtUeberlasser_Vorname.StyleController = Me.LayoutControl
        Me.txtUeberlasser_Vorname.TabIndex = 33
        Me.txtUeberlasser_Vorname.ToolTip = "Für die Schreibweise des Vornamens ist grundsätzlich die Schreibweise und Reihenf" &
    "olge aus dem offiziellen Ausweisdokument zu entnehmen."
        Me.txtUeberlasser_Vorname.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'cboUeberlasser_Anrede
        '
        Me.cboUeberlasser_Anrede.Location = New System.Drawing.Point(436, 331)
        Me.cboUeberlasser_Anrede.Name = "cboUeberlasser_Anrede"
        Me.cboUeberlasser_Anrede.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUeberlasser_Anrede.Properties.Items.AddRange(New Object() {"Herr", "Frau", "Firma", "Verein"})
        Me.cboUeberlasser_Anrede.Properties.MaxLength = 15
        Me.cboUeberlasser_Anrede.Size = New System.Drawing.Size(84, 20)
        Me.cboUeberlasser_Anrede.StyleController = Me.LayoutControl
        Me.cboUeberlasser_Anrede.TabIndex = 32
        '
        'dteEingangsdatum
        '
        Me.dteEingangsdatum.EditValue = Nothing
        Me.dteEingangsdatum.Location = New System.Drawing.Point(183, 331)
        Me.dteEingangsdatum.Name = "dteEingangsdatum"
        Me.dteEingangsdatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteEingangsdatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dteEingangsdatum.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dteEingangsdatum.Properties.MaxValue = New Date(2199, 12, 31, 0, 0, 0, 0)
        Me.dteEingangsdatum.Properties.MinValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dteEingangsdatum.Size = New System.Drawing.Size(90, 20)
        Me.dteEingangsdatum.StyleController = Me.LayoutControl
        Me.dteEingangsdatum.TabIndex = 30
        '
        'txtProtokoll
        '
        Me.txtProtokoll.Location = New System.Drawing.Point(34, 331)
        Me.txtProtokoll.Name = "txtProtokoll"
        Me.txtProtokoll.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProtokoll.Properties.Appearance.Options.UseFont = True
        Me.txtProtokoll.Properties.ReadOnly = True
        Me.txtProtokoll.Size = New System.Drawing.Size(791, 380)
        Me.txtProtokoll.StyleController = Me.LayoutControl
        Me.txtProtokoll.TabIndex = 90
        '
        'txtWaffenbemerkung
        '
        Me.txtWaffenbemerkung.Location = New System.Drawing.Point(499, 433)
        Me.txtWaffenbemerkung.Name = "txtWaffenbemerkung"
        Me.txtWaffenbemerkung.Size = New System.Drawing.Size(316, 59)
        Me.txtWaffenbemerkung.StyleController = Me.LayoutControl
        Me.txtWaffenbemerkung.TabIndex = 19
        '
        'txtWaffenzusaetze
        '
        Me.txtWaffenzusaetze.Location = New System.Drawing.Point(499, 347)
        Me.txtWaffenzusaetze.Name = "txtWaffenzusaetze"
        Me.txtWaffenzusaetze.Size = New System.Drawing.Size(316, 66)
        Me.txtWaffenzusaetze.StyleController = Me.LayoutControl
        Me.txtWaffenzusaetze.TabIndex = 18
        '
        'txtWaffennummer
        '
        Me.txtWaffennummer.Location = New System.Drawing.Point(183, 379)
        Me.txtWaffennummer.Name = "txtWaffennummer"
        Me.txtWaffennummer.Properties.MaxLength = 100
        Me.txtWaffennummer.Size = New System.Drawing.Size(89, 20)
        Me.txtWaffennummer.StyleController = Me.LayoutControl
        Me.txtWaffennummer.TabIndex = 12
        Me.txtWaffennummer.ToolTip = resources.GetString("txtWaffennummer.ToolTip")
        Me.txtWaffennummer.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        '
        'txtWaffenbezeichnung
        '
        Me.txtWaffenbezeichnung.Location = New System.Drawing.Point(183, 355)
        Me.txtWaffenbezeichnung.Name = "txtWaffenbezeichnung"
        Me.txtWaffenbezeichnung.Properties.MaxLength = 100
        Me.txtWaffenbezeichnung.Size = New System.Drawing.Size(89, 20)
        Me.txtWaffenbezeichnung.StyleController = Me.LayoutControl
        Me.txtWaffenbezeichnung.TabIndex = 11
        '
        'txtLfdNr
        '
        Me.txtLfdNr.EditValue = "(neu)"
        Me.txtLfdNr.Location = New System.Drawing.Point(183, 331)
        Me.txtLfdNr.Name = "txtLfdNr"
        Me.txtLfdNr.Properties.ReadOnly = True
        Me.txtLfdNr.Size = New System.Drawing.Size(89, 20)
        Me.txtLfdNr.StyleController = Me.LayoutControl
        Me.txtLfdNr.TabIndex = 10
        Me.txtLfdNr.TabStop = False
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.ImageOptions.Image = My.Resources.Resources.Save02_016x016
        Me.cmdSave.Location = New System.Drawing.Point(656, 747)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(109, 22)
        Me.cmdSave.StyleController = Me.LayoutControl
        Me.cmdSave.TabIndex = 101
        Me.cmdSave.Text = "Eintrag speichern"
        '
        'cmdNew
        '
        Me.cmdNew.Enabled = False
        Me.cmdNew.ImageOptions.Image = My.Resources.Resources.Waffe_016x016
        Me.cmdNew.Location = New System.Drawing.Point(560, 747)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(92, 22)
        Me.cmdNew.StyleController = Me.LayoutControl
        Me.cmdNew.TabIndex = 100
        Me.cmdNew.Text = "Neuer Eintrag"
        '
        'lueBuch
        '
        Me.lueBuch.Location = New System.Drawing.Point(171, 22)
        Me.lueBuch.Name = "lueBuch"
        Me.lueBuch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueBuch.Properties.NullText = " - Waffenbuch auswählen -"
        Me.lueBuch.Properties.PopupWidth = 200
        Me.lueBuch.Properties.ShowFooter = False
        Me.lueBuch.Properties.ShowHeader = False
        Me.lueBuch.Size = New System.Drawing.Size(137, 20)
        Me.lueBuch.StyleController = Me.LayoutControl
        Me.lueBuch.TabIndex = 1
        '
        'GridControl
        '
        Me.GridControl.Location = New System.Drawing.Point(22, 46)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(815, 236)
        Me.GridControl.TabIndex = 2
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gcBuch, Me.gcLfdNr, Me.gcWaffenbezeichnung, Me.gcWaffennummer, Me.gcWaffenart, Me.gcWaffenhersteller, Me.gcWaffenfabrikat, Me.gcWaffenkaliber, Me.gcZustand, Me.gcWaffenzusaetze, Me.gcEingangsdatum, Me.gcAusgangsdatum, Me.gcWaffenbemerkung, Me.gcEingangsbemerkung, Me.gcAusgangsbemerkung, Me.gcUeberlasser_Anrede, Me.gcUeberlasser_Firma, Me.gcUeberlasser_Nachname, Me.gcUeberlasser_Vorname, Me.gcUeberlasser_Geburtsdatum, Me.gcUeberlasser_Geburtsort, Me.gcUeberlasser_Strasse, Me.gcUeberlasser_Postfach, Me.gcUeberlasser_PLZ, Me.gcUeberlasser_Ort, Me.gcUeberlasser_Land, Me.gcUeberlasser_NWRStaat, Me.gcUeberlasser_NWRPersonID, Me.gcUeberlasser_NWRErlaubnisID, Me.gcErwerber_Anrede, Me.gcErwerber_Firma, Me.gcErwerber_Nachname, Me.gcErwerber_Vorname, Me.gcErwerber_Geburtsdatum, Me.gcErwerber_Geburtsort, Me.gcErwerber_Strasse, Me.gcErwerber_Postfach, Me.gcErwerber_PLZ, Me.gcErwerber_Ort, Me.gcErwerber_Land, Me.gcErwerber_NWRStaat, Me.gcErwerber_EWB, Me.gcErwerber_EWB_Nummer, Me.gcErwerber_EWB_GueltigVon, Me.gcErwerber_EWB_GueltigBis, Me.gcErwerber_EWB_Ausstellungsbehoerde, Me.gcErwerber_EWB_Ausstellungsdatum, Me.gcErwerber_EWB_LfdNr, Me.gcErwerber_NWRPersonID, Me.gcErwerber_NWRErlaubnisID, Me.gcBeschossen, Me.gcBeschussamt, Me.gcBeschussdatum, Me.gcMeldebehoerde, Me.gcErstelltAm, Me.gcGeaendertAm, Me.gcProtokoll, Me.gcMemo, Me.gcDifferenzbestKz, Me.gcNWRWaffeID, Me.gcHerstellerbezeichnung, Me.gcNWRKaliber1, Me.gcNWRKaliber2, Me.gcNWRKaliber3, Me.gcNWRKaliber4, Me.gcNWRModellbezeichnung, Me.gcNWRwaffentechnischeAusfuehrung, Me.gcNWRwaffenkategorie, Me.gcNWRwaffentypAnlage1, Me.gcNWRwaffentypFeingliederung, Me.gcNWRImportJahr, Me.gcNWRHerstellungsJahr})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowRowSizing = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'gcBuch
        '
        Me.gcBuch.Caption = "Buch"
        Me.gcBuch.FieldName = "Buch"
        Me.gcBuch.Name = "gcBuch"
        '
        'gcLfdNr
        '
        Me.gcLfdNr.Caption = "Eintrags-Nr."
        Me.gcLfdNr.FieldName = "LfdNr"
        Me.gcLfdNr.Name = "gcLfdNr"
        Me.gcLfdNr.Visible = True
        Me.gcLfdNr.VisibleIndex = 0
        '
        'gcWaffenbezeichnung
        '
        Me.gcWaffenbezeichnung.Caption = "Waffenbezeichnung"
        Me.gcWaffenbezeichnung.FieldName = "Waffenbezeichnung"
        Me.gcWaffenbezeichnung.Name = "gcWaffenbezeichnung"
        Me.gcWaffenbezeichnung.Visible = True
        Me.gcWaffenbezeichnung.VisibleIndex = 1
        Me.gcWaffenbezeichnung.Width = 200
        '
        'gcWaffennummer
        '
        Me.gcWaffennummer.Caption = "Waffennummer"
        Me.gcWaffennummer.FieldName = "Waffennummer"
        Me.gcWaffennummer.Name = "gcWaffennummer"
        Me.gcWaffennummer.Visible = True
        Me.gcWaffennummer.VisibleIndex = 2
        Me.gcWaffennummer.Width = 150
        '
        'gcWaffenart
        '
        Me.gcWaffenart.Caption = "Waffenart"
        Me.gcWaffenart.FieldName = "Waffenart"
        Me.gcWaffenart.Name = "gcWaffenart"
        Me.gcWaffenart.Visible = True
        Me.gcWaffenart.VisibleIndex = 3
        Me.gcWaffenart.Width = 150
        '
        'gcWaffenhersteller
        '
        Me.gcWaffenhersteller.Caption = "Hersteller"
        Me.gcWaffenhersteller.FieldName = "Waffenhersteller"
        Me.gcWaffenhersteller.Name = "gcWaffenhersteller"
        Me.gcWaffenhersteller.Visible = True
        Me.gcWaffenhersteller.VisibleIndex = 4
        Me.gcWaffenhersteller.Width = 150
        '
        'gcWaffenfabrikat
        '
        Me.gcWaffenfabrikat.Caption = "Fabrikat/Modell"
        Me.gcWaffenfabrikat.FieldName = "Waffenfabrikat"
        Me.gcWaffenfabrikat.Name = "gcWaffenfabrikat"
        Me.gcWaffenfabrikat.Visible = True
        Me.gcWaffenfabrikat.VisibleIndex = 5
        Me.gcWaffenfabrikat.Width = 150
        '
        'gcWaffenkaliber
        '
        Me.gcWaffenkaliber.Caption = "Kaliber"
        Me.gcWaffenkaliber.FieldName = "Waffenkaliber"
        Me.gcWaffenkaliber.Name = "gcWaffenkaliber"
        Me.gcWaffenkaliber.Visible = True
        Me.gcWaffenkaliber.VisibleIndex = 6
        Me.gcWaffenkaliber.Width = 150
        '
        'gcZustand
        '
        Me.gcZustand.Caption = "Zustand"
        Me.gcZustand.FieldName = "Zustand"
        Me.gcZustand.Name = "gcZustand"
        '
        'gcWaffenzusaetze
        '
        Me.gcWaffenzusaetze.Caption = "Zusätze"
        Me.gcWaffenzusaetze.FieldName = "Waffenzusaetze"
        Me.gcWaffenzusaetze.Name = "gcWaffenzusaetze"
        '
        'gcEingangsdatum
        '
        Me.gcEingangsdatum.Caption = "Eingangsdatum"
        Me.gcEingangsdatum.FieldName = "Eingangsdatum"
        Me.gcEingangsdatum.Name = "gcEingangsdatum"
        Me.gcEingangsdatum.Visible = True
        Me.gcEingangsdatum.VisibleIndex = 8
        '
        'gcAusgangsdatum
        '
        Me.gcAusgangsdatum.Caption = "Ausgangsdatum"
        Me.gcAusgangsdatum.FieldName = "Ausgangsdatum"
        Me.gcAusgangsdatum.Name = "gcAusgangsdatum"
        Me.gcAusgangsdatum.Visible = True
        Me.gcAusgangsdatum.VisibleIndex = 9
        '
        'gcWaffenbemerkung
        '
        Me.gcWaffenbemerkung.Caption = "Waffenbemerkung"
        Me.gcWaffenbemerkung.FieldName = "Waffenbemerkung"
        Me.gcWaffenbemerkung.Name = "gcWaffenbemerkung"
        Me.gcWaffenbemerkung.Visible = True
        Me.gcWaffenbemerkung.VisibleIndex = 7
        Me.gcWaffenbemerkung.Width = 150
        '
        'gcEingangsbemerkung
        '
        Me.gcEingangsbemerkung.Caption = "Eingangsbemerkung"
        Me.gcEingangsbemerkung.FieldName = "Eingangsbemerkung"
        Me.gcEingangsbemerkung.Name = "gcEingangsbemerkung"
        '
        'gcAusgangsbemerkung
        '
        Me.gcAusgangsbemerkung.Caption = "Ausgangsbemerkung"
        Me.gcAusgangsbemerkung.FieldName = "Ausgangsbemerkung"
        Me.gcAusgangsbemerkung.Name = "gcAusgangsbemerkung"
        '
        'gcUeberlasser_Anrede
        '
        Me.gcUeberlasser_Anrede.Caption = "Überlasser Anrede"
        Me.gcUeberlasser_Anrede.FieldName = "Ueberlasser_Anrede"
        Me.gcUeberlasser_Anrede.Name = "gcUeberlasser_Anrede"
        '
        'gcUeberlasser_Firma
        '
        Me.gcUeberlasser_Firma.Caption = "Überlasser Firma"
        Me.gcUeberlasser_Firma.FieldName = "Ueberlasser_Firma"
        Me.gcUeberlasser_Firma.Name = "gcUeberlasser_Firma"
        '
        'gcUeberlasser_Nachname
        '
        Me.gcUeberlasser_Nachname.Caption = "Überlasser Nachname"
        Me.gcUeberlasser_Nachname.FieldName = "Ueberlasser_Nachname"
        Me.gcUeberlasser_Nachname.Name = "gcUeberlasser_Nachname"
        '
        'gcUeberlasser_Vorname
        '
        Me.gcUeberlasser_Vorname.Caption = "Überlasser Vorname"
        Me.gcUeberlasser_Vorname.FieldName = "Ueberlasser_Vorname"
        Me.gcUeberlasser_Vorname.Name = "gcUeberlasser_Vorname"
        '
        'gcUeberlasser_Geburtsdatum
        '
        Me.gcUeberlasser_Geburtsdatum.Caption = "Überlasser Geburtsdatum"
        Me.gcUeberlasser_Geburtsdatum.FieldName = "Ueberlasser_Geburtsdatum"
        Me.gcUeberlasser_Geburtsdatum.Name = "gcUeberlasser_Geburtsdatum"
        '
        'gcUeberlasser_Geburtsort
        '
        Me.gcUeberlasser_Geburtsort.Caption = "Überlasser Geburtsort"
        Me.gcUeberlasser_Geburtsort.FieldName = "Ueberlasser_Geburtsort"
        Me.gcUeberlasser_Geburtsort.Name = "gcUeberlasser_Geburtsort"
        '
        'gcUeberlasser_Strasse
        '
        Me.gcUeberlasser_Strasse.Caption = "Überlasser Straße"
        Me.gcUeberlasser_Strasse.FieldName = "Ueberlasser_Strasse"
        Me.gcUeberlasser_Strasse.Name = "gcUeberlasser_Strasse"
        '
        'gcUeberlasser_Postfach
        '
        Me.gcUeberlasser_Postfach.Caption = "Überlasser Postfach"
        Me.gcUeberlasser_Postfach.FieldName = "Ueberlasser_Postfach"
        Me.gcUeberlasser_Postfach.Name = "gcUeberlasser_Postfach"
        '
        'gcUeberlasser_PLZ
        '
        Me.gcUeberlasser_PLZ.Caption = "Überlasser PLZ"
        Me.gcUeberlasser_PLZ.FieldName = "Ueberlasser_PLZ"
        Me.gcUeberlasser_PLZ.Name = "gcUeberlasser_PLZ"
        '
        'gcUeberlasser_Ort
        '
        Me.gcUeberlasser_Ort.Caption = "Überlasser Ort"
        Me.gcUeberlasser_Ort.FieldName = "Ueberlasser_Ort"
        Me.gcUeberlasser_Ort.Name = "gcUeberlasser_Ort"
        '
        'gcUeberlasser_Land
        '
        Me.gcUeberlasser_Land.Caption = "Überlasser Land"
        Me.gcUeberlasser_Land.FieldName = "Ueberlasser_Land"
        Me.gcUeberlasser_Land.Name = "gcUeberlasser_Land"
        '
        'gcUeberlasser_NWRStaat
        '
        Me.gcUeberlasser_NWRStaat.Caption = "Überlasser NWR Staat"
        Me.gcUeberlasser_NWRStaat.FieldName = "Ueberlasser_NWRStaat"
        Me.gcUeberlasser_NWRStaat.Name = "gcUeberlasser_NWRStaat"
        '
        'gcUeberlasser_NWRPersonID
        '
        Me.gcUeberlasser_NWRPersonID.Caption = "Überlasser NWR PersonID"
        Me.gcUeberlasser_NWRPersonID.FieldName = "Ueberlasser_NWRPersonID"
        Me.gcUeberlasser_NWRPersonID.Name = "gcUeberlasser_NWRPersonID"
        '
        'gcUeberlasser_NWRErlaubnisID
        '
        Me.gcUeberlasser_NWRErlaubnisID.Caption = "Überlasser NWR ErlaubnisId"
        Me.gcUeberlasser_NWRErlaubnisID.FieldName = "Ueberlasser_NWRErlaubnisID"
        Me.gcUeberlasser_NWRErlaubnisID.Name = "gcUeberlasser_NWRErlaubnisID"
        '
        'gcErwerber_Anrede
        '
        Me.gcErwerber_Anrede.Caption = "Erwerber Anrede"
        Me.gcErwerber_Anrede.FieldName = "Erwerber_Anrede"
        Me.gcErwerber_Anrede.Name = "gcErwerber_Anrede"
        '
        'gcErwerber_Firma
        '
        Me.gcErwerber_Firma.Caption = "Erwerber Firma"
        Me.gcErwerber_Firma.FieldName = "Erwerber_Firma"
        Me.gcErwerber_Firma.Name = "gcErwerber_Firma"
        '
        'gcErwerber_Nachname
        '
        Me.gcErwerber_Nachname.Caption = "Erwerber Nachname"
        Me.gcErwerber_Nachname.FieldName = "Erwerber_Nachname"
        Me.gcErwerber_Nachname.Name = "gcErwerber_Nachname"
        '
        'gcErwerber_Vorname
        '
        Me.gcErwerber_Vorname.Caption = "Erwerber Vorname"
        Me.gcErwerber_Vorname.FieldName = "Erwerber_Vorname"
        Me.gcErwerber_Vorname.Name = "gcErwerber_Vorname"
        '
        'gcErwerber_Geburtsdatum
        '
        Me.gcErwerber_Geburtsdatum.Caption = "Erwerber Geburtsdatum"
        Me.gcErwerber_Geburtsdatum.FieldName = "Erwerber_Geburtsdatum"
        Me.gcErwerber_Geburtsdatum.Name = "gcErwerber_Geburtsdatum"
        '
        'gcErwerber_Geburtsort
        '
        Me.gcErwerber_Geburtsort.Caption = "Erwerber Geburtsort"
        Me.gcErwerber_Geburtsort.FieldName = "Erwerber_Geburtsort"
        Me.gcErwerber_Geburtsort.Name = "gcErwerber_Geburtsort"
        '
        'gcErwerber_Strasse
        '
        Me.gcErwerber_Strasse.Caption = "Erwerber Straße"
        Me.gcErwerber_Strasse.FieldName = "Erwerber_Strasse"
        Me.gcErwerber_Strasse.Name = "gcErwerber_Strasse"
        '
        'gcErwerber_Postfach
        '
        Me.gcErwerber_Postfach.Caption = "Erwerber Postfac"
        Me.gcErwerber_Postfach.FieldName = "Erwerber_Postfach"
        Me.gcErwerber_Postfach.Name = "gcErwerber_Postfach"
        '
        'gcErwerber_PLZ
        '
        Me.gcErwerber_PLZ.Caption = "Erwerber PLZ"
        Me.gcErwerber_PLZ.FieldName = "Erwerber_PLZ"
        Me.gcErwerber_PLZ.Name = "gcErwerber_PLZ"
        '
        'gcErwerber_Ort
        '
        Me.gcErwerber_Ort.Caption = "Erwerber Ort"
        Me.gcErwerber_Ort.FieldName = "Erwerber_Ort"
        Me.gcErwerber_Ort.Name = "gcErwerber_Ort"
        '
        'gcErwerber_Land
        '
        Me.gcErwerber_Land.Caption = "Erwerber Land"
        Me.gcErwerber_Land.FieldName = "Erwerber_Land"
        Me.gcErwerber_Land.Name = "gcErwerber_Land"
        '
        'gcErwerber_NWRStaat
        '
        Me.gcErwerber_NWRStaat.Caption = "NWR Staat"
        Me.gcErwerber_NWRStaat.FieldName = "Erwerber_NWRStaat"
        Me.gcErwerber_NWRStaat.Name = "gcErwerber_NWRStaat"
        '
        'gcErwerber_EWB
        '
        Me.gcErwerber_EWB.Caption = "Erwerber EWB"
        Me.gcErwerber_EWB.FieldName = "Erwerber_EWB"
        Me.gcErwerber_EWB.Name = "gcErwerber_EWB"
        '
        'gcErwerber_EWB_Nummer
        '
        Me.gcErwerber_EWB_Nummer.Caption = "Erwerber EWB Nummer"
        Me.gcErwerber_EWB_Nummer.FieldName = "Erwerber_EWB_Nummer"
        Me.gcErwerber_EWB_Nummer.Name = "gcErwerber_EWB_Nummer"
        '
        'gcErwerber_EWB_GueltigVon
        '
        Me.gcErwerber_EWB_GueltigVon.Caption = "Erwerber EWB Gültig von"
        Me.gcErwerber_EWB_GueltigVon.FieldName = "Erwerber_EWB_GueltigVon"
        Me.gcErwerber_EWB_GueltigVon.Name = "gcErwerber_EWB_GueltigVon"
        '
        'gcErwerber_EWB_GueltigBis
        '
        Me.gcErwerber_EWB_GueltigBis.Caption = "Erwerber EWB gültig bis"
        Me.gcErwerber_EWB_GueltigBis.FieldName = "Erwerber_EWB_GueltigBis"
        Me.gcErwerber_EWB_GueltigBis.Name = "gcErwerber_EWB_GueltigBis"
        '
        'gcErwerber_EWB_Ausstellungsbehoerde
        '
        Me.gcErwerber_EWB_Ausstellungsbehoerde.Caption = "Erwerber EWB Ausstellungsbehoerde"
        Me.gcErwerber_EWB_Ausstellungsbehoerde.FieldName = "Erwerber_EWB_Ausstellungsbehoerde"
        Me.gcErwerber_EWB_Ausstellungsbehoerde.Name = "gcErwerber_EWB_Ausstellungsbehoerde"
        '
        'gcErwerber_EWB_Ausstellungsdatum
        '
        Me.gcErwerber_EWB_Ausstellungsdatum.Caption = "Erwerber EWB Ausstellungsdatum"
        Me.gcErwerber_EWB_Ausstellungsdatum.FieldName = "Erwerber_EWB_Ausstellungsdatum"
        Me.gcErwerber_EWB_Ausstellungsdatum.Name = "gcErwerber_EWB_Ausstellungsdatum"
        '
        'gcErwerber_EWB_LfdNr
        '
        Me.gcErwerber_EWB_LfdNr.Caption = "Erwerber EWB Nummer"
        Me.gcErwerber_EWB_LfdNr.FieldName = "Erwerber_EWB_LfdNr"
        Me.gcErwerber_EWB_LfdNr.Name = "gcErwerber_EWB_LfdNr"
        '
        'gcErwerber_NWRPersonID
        '
        Me.gcErwerber_NWRPersonID.Caption = "Erwerber NWR PersonID"
        Me.gcErwerber_NWRPersonID.FieldName = "Erwerber_NWRPersonID"
        Me.gcErwerber_NWRPersonID.Name = "gcErwerber_NWRPersonID"
        '
        'gcErwerber_NWRErlaubnisID
        '
        Me.gcErwerber_NWRErlaubnisID.Caption = "Erwerber NWR ErlaubnisId"
        Me.gcErwerber_NWRErlaubnisID.FieldName = "Erwerber_NWRErlaubnisID"
        Me.gcErwerber_NWRErlaubnisID.Name = "gcErwerber_NWRErlaubnisID"
        '
        'gcBeschossen
        '
        Me.gcBeschossen.Caption = "Beschossen"
        Me.gcBeschossen.FieldName = "Beschossen"
        Me.gcBeschossen.Name = "gcBeschossen"
        '
        'gcBeschussamt
        '
        Me.gcBeschussamt.Caption = "Beschussamt"
        Me.gcBeschussamt.FieldName = "Beschussamt"
        Me.gcBeschussamt.Name = "gcBeschussamt"
        '
        'gcBeschussdatum
        '
        Me.gcBeschussdatum.Caption = "Beschussdatum"
        Me.gcBeschussdatum.FieldName = "Beschussdatum"
        Me.gcBeschussdatum.Name = "gcBeschussdatum"
        '
        'gcMeldebehoerde
        '
        Me.gcMeldebehoerde.Caption = "Meldebehoerde"
        Me.gcMeldebehoerde.FieldName = "Meldebehoerde"
        Me.gcMeldebehoerde.Name = "gcMeldebehoerde"
        '
        'gcErstelltAm
        '
        Me.gcErstelltAm.Caption = "Erstellt Am"
        Me.gcErstelltAm.FieldName = "ErstelltAm"
        Me.gcErstelltAm.Name = "gcErstelltAm"
        '
        'gcGeaendertAm
        '
        Me.gcGeaendertAm.Caption = "Geändert Am"
        Me.gcGeaendertAm.FieldName = "GeaendertAm"
        Me.gcGeaendertAm.Name = "gcGeaendertAm"
        '
        'gcProtokoll
        '
        Me.gcProtokoll.Caption = "Protokoll"
        Me.gcProtokoll.FieldName = "Protokoll"
        Me.gcProtokoll.Name = "gcProtokoll"
        '
        'gcMemo
        '
        Me.gcMemo.Caption = "Memo"
        Me.gcMemo.FieldName = "Memo"
        Me.gcMemo.Name = "gcMemo"
        '
        'gcDifferenzbestKz
        '
        Me.gcDifferenzbestKz.Caption = "Differenzbesteuerungskennzeichen"
        Me.gcDifferenzbestKz.FieldName = "DifferenzbestKz"
        Me.gcDifferenzbestKz.Name = "gcDifferenzbestKz"
        '
        'gcNWRWaffeID
        '
        Me.gcNWRWaffeID.Caption = "NWR WaffeID"
        Me.gcNWRWaffeID.FieldName = "NWRWaffeID"
        Me.gcNWRWaffeID.Name = "gcNWRWaffeID"
        '
        'gcHerstellerbezeichnung
        '
        Me.gcHerstellerbezeichnung.Caption = "NWR Herstellerbezeichnung"
        Me.gcHerstellerbezeichnung.FieldName = "NWRHerstellerbezeichnung"
        Me.gcHerstellerbezeichnung.Name = "gcHerstellerbezeichnung"
        '
        'gcNWRKaliber1
        '
        Me.gcNWRKaliber1.Caption = "NWR Kaliber1"
        Me.gcNWRKaliber1.FieldName = "NWRKaliber1"
        Me.gcNWRKaliber1.Name = "gcNWRKaliber1"
        '
        'gcNWRKaliber2
        '
        Me.gcNWRKaliber2.Caption = "NWR Kaliber2"
        Me.gcNWRKaliber2.FieldName = "NWRKaliber2"
        Me.gcNWRKaliber2.Name = "gcNWRKaliber2"
        '
        'gcNWRKaliber3
        '
        Me.gcNWRKaliber3.Caption = "NWR Kaliber3"
        Me.gcNWRKaliber3.FieldName = "NWRKaliber3"
        Me.gcNWRKaliber3.Name = "gcNWRKaliber3"
        '
        'gcNWRKaliber4
        '
        Me.gcNWRKaliber4.Caption = "NWR Kaliber4"
        Me.gcNWRKaliber4.FieldName = "NWRKaliber4"
        Me.gcNWRKaliber4.Name = "gcNWRKaliber4"
        '
        'gcNWRModellbezeichnung
        '
        Me.gcNWRModellbezeichnung.Caption = "NWR Modellbezeichnung"
        Me.gcNWRModellbezeichnung.FieldName = "NWRModellbezeichnung"
        Me.gcNWRModellbezeichnung.Name = "gcNWRModellbezeichnung"
        '
        'gcNWRwaffentechnischeAusfuehrung
        '
        Me.gcNWRwaffentechnischeAusfuehrung.Caption = "NWR Waffentechnische Ausfuehrung"
        Me.gcNWRwaffentechnischeAusfuehrung.FieldName = "NWRwaffentechnischeAusfuehrung"
        Me.gcNWRwaffentechnischeAusfuehrung.Name = "gcNWRwaffentechnischeAusfuehrung"
        '
        'gcNWRwaffenkategorie
        '
        Me.gcNWRwaffenkategorie.Caption = "NWR Waffenkategorie"
        Me.gcNWRwaffenkategorie.FieldName = "NWRwaffenkategorie"
        Me.gcNWRwaffenkategorie.Name = "gcNWRwaffenkategorie"
        '
        'gcNWRwaffentypAnlage1
        '
        Me.gcNWRwaffentypAnlage1.Caption = "NWR Waffentyp Anlage 1"
        Me.gcNWRwaffentypAnlage1.FieldName = "NWRwaffentypAnlage1"
        Me.gcNWRwaffentypAnlage1.Name = "gcNWRwaffentypAnlage1"
        '
        'gcNWRwaffentypFeingliederung
        '
        Me.gcNWRwaffentypFeingliederung.Caption = "NWR Waffentyp Feingliederung"
        Me.gcNWRwaffentypFeingliederung.FieldName = "NWRwaffentypFeingliederung"
        Me.gcNWRwaffentypFeingliederung.Name = "gcNWRwaffentypFeingliederung"
        '
        'gcNWRImportJahr
        '
        Me.gcNWRImportJahr.Caption = "Importjahr"
        Me.gcNWRImportJahr.FieldName = "NWRImportJahr"
        Me.gcNWRImportJahr.Name = "gcNWRImportJahr"
        '
        'gcNWRHerstellungsJahr
        '
        Me.gcNWRHerstellungsJahr.Caption = "NWR Herstellungsjahr"
        Me.gcNWRHerstellungsJahr.FieldName = "NWRHerstellungsJahr"
        Me.gcNWRHerstellungsJahr.Name = "gcNWRHerstellungsJahr"
        '
        'txtNWRHerstellerbezeichnungText
        '
        Me.txtNWRHerstellerbezeichnungText.Location = New System.Drawing.Point(435, 379)
        Me.txtNWRHerstellerbezeichnungText.MenuManager = Me.BarManager
        Me.txtNWRHerstellerbezeichnungText.Name = "txtNWRHerstellerbezeichnungText"
        Me.txtNWRHerstellerbezeichnungText.Size = New System.Drawing.Size(50, 20)
        Me.txtNWRHerstellerbezeichnungText.StyleController = Me.LayoutControl
        Me.txtNWRHerstellerbezeichnungText.TabIndex = 112
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem6, Me.EmptySpaceItem3, Me.TabbedGroupWaffenbuch, Me.LayoutControlItem4, Me.EmptySpaceItem7, Me.LayoutControlItem3, Me.LayoutControlItem50, Me.LayoutControlItem73, Me.EmptySpaceItem48, Me.EmptySpaceItem49, Me.lciInfo, Me.EmptySpaceItem12, Me.EmptySpaceItem50})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(859, 791)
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
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 751)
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
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(839, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl
        Me.LayoutControlItem1.CustomizationFormText = "Buch"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(10, 34)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(111, 240)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(819, 240)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Buch"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lueBuch
        Me.LayoutControlItem2.CustomizationFormText = "Waffenbuch"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(10, 10)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(290, 24)
        Me.LayoutControlItem2.Text = "Waffenbuch"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(300, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(529, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(829, 10)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 751)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedGroupWaffenbuch
        '
        Me.TabbedGroupWaffenbuch.CustomizationFormText = "TabbedGroupWaffenbuch"
        Me.TabbedGroupWaffenbuch.Location = New System.Drawing.Point(10, 284)
        Me.TabbedGroupWaffenbuch.Name = "TabbedGroupWaffenbuch"
        Me.TabbedGroupWaffenbuch.SelectedTabPage = Me.tabNWRFunktionen
        Me.TabbedGroupWaffenbuch.Size = New System.Drawing.Size(819, 431)
        Me.TabbedGroupWaffenbuch.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabWaffendaten, Me.tabEingangsdaten, Me.tabAusgangsdaten, Me.tabZusatzdaten, Me.tabProtokoll, Me.tabNWRFunktionen, Me.tabWaffenteile})
        Me.TabbedGroupWaffenbuch.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInRuntime
        '
        'tabNWRFunktionen
        '
        Me.tabNWRFunktionen.CustomizationFormText = "XWaffe Katalog"
        Me.tabNWRFunktionen.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem38, Me.EmptySpaceItem39, Me.LayoutControlItem76, Me.LayoutControlItem62, Me.LayoutControlItem74, Me.LayoutControlItem81, Me.EmptySpaceItem16, Me.LayoutControlItem77, Me.LayoutControlItem78, Me.LayoutControlItem79, Me.LayoutControlItem80, Me.EmptySpaceItem41, Me.EmptySpaceItem42, Me.LayoutControlItem82, Me.LayoutControlItem83, Me.LayoutControlItem84, Me.LayoutControlItem85, Me.EmptySpaceItem43, Me.EmptySpaceItem44, Me.LayoutControlItem86, Me.LayoutControlItem87, Me.EmptySpaceItem45, Me.LayoutControlItem88, Me.LayoutControlItem89, Me.LayoutControlItem90, Me.EmptySpaceItem51, Me.LayoutControlItem91, Me.EmptySpaceItem52, Me.LayoutControlItem92, Me.LayoutControlItem93, Me.LayoutControlItem94, Me.LayoutControlItem105, Me.LayoutControlItem108, Me.LayoutControlItem109})
        Me.tabNWRFunktionen.Location = New System.Drawing.Point(0, 0)
        Me.tabNWRFunktionen.Name = "tabNWRFunktionen"
        Me.tabNWRFunktionen.Size = New System.Drawing.Size(795, 384)
        Me.tabNWRFunktionen.Text = "NWR-Meldung"
        '
        'EmptySpaceItem38
        '
        Me.EmptySpaceItem38.AllowHotTrack = False
        Me.EmptySpaceItem38.CustomizationFormText = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Location = New System.Drawing.Point(487, 0)
        Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Size = New System.Drawing.Size(10, 384)
        Me.EmptySpaceItem38.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem39
        '
        Me.EmptySpaceItem39.AllowHotTrack = False
        Me.EmptySpaceItem39.CustomizationFormText = "EmptySpaceItem39"
        Me.EmptySpaceItem39.Location = New System.Drawing.Point(364, 0)
        Me.EmptySpaceItem39.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem39.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem39.Name = "EmptySpaceItem39"
        Me.EmptySpaceItem39.Size = New System.Drawing.Size(10, 384)
        Me.EmptySpaceItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem39.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem76
        '
        Me.LayoutControlItem76.Control = Me.lblHandel
        Me.LayoutControlItem76.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem76.CustomizationFormText = "LayoutControlItem76"
        Me.LayoutControlItem76.FillControlToClientArea = False
        Me.LayoutControlItem76.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem76.MinSize = New System.Drawing.Size(14, 17)
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.LayoutControlItem76.Size = New System.Drawing.Size(151, 19)
        Me.LayoutControlItem76.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem76.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem76.TextVisible = False
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.lblHerstellung
        Me.LayoutControlItem62.ControlAlignment = System.Drawing.ContentAlignment.TopCenter
        Me.LayoutControlItem62.CustomizationFormText = "LayoutControlItem62"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(162, 0)
        Me.LayoutControlItem62.MinSize = New System.Drawing.Size(58, 17)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(202, 19)
        Me.LayoutControlItem62.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem62.TextVisible = False
        '
        'LayoutControlItem74
        '
        Me.LayoutControlItem74.Control = Me.lblBestand
        Me.LayoutControlItem74.CustomizationFormText = "LayoutControlItem74"
        Me.LayoutControlItem74.Location = New System.Drawing.Point(374, 0)
        Me.LayoutControlItem74.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(113, 19)
        Me.LayoutControlItem74.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem74.TextVisible = False
        '
        'LayoutControlItem81
        '
        Me.LayoutControlItem81.Control = Me.cmdHerstellungProduktionsplanung
        Me.LayoutControlItem81.CustomizationFormText = "LayoutControlItem81"
        Me.LayoutControlItem81.Location = New System.Drawing.Point(162, 19)
        Me.LayoutControlItem81.Name = "LayoutControlItem81"
        Me.LayoutControlItem81.Size = New System.Drawing.Size(202, 26)
        Me.LayoutControlItem81.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem81.TextVisible = False
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(151, 0)
        Me.EmptySpaceItem16.MaxSize = New System.Drawing.Size(11, 0)
        Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(11, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(11, 384)
        Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem77
        '
        Me.LayoutControlItem77.Control = Me.cmdHandelErwerb
        Me.LayoutControlItem77.CustomizationFormText = "LayoutControlItem77"
        Me.LayoutControlItem77.Location = New System.Drawing.Point(0, 19)
        Me.LayoutControlItem77.Name = "LayoutControlItem77"
        Me.LayoutControlItem77.Size = New System.Drawing.Size(151, 26)
        Me.LayoutControlItem77.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem77.TextVisible = False
        '
        'LayoutControlItem78
        '
        Me.LayoutControlItem78.Control = Me.cmdUeberlassungsabsicht
        Me.LayoutControlItem78.CustomizationFormText = "LayoutControlItem78"
        Me.LayoutControlItem78.Location = New System.Drawing.Point(0, 45)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(151, 26)
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem78.TextVisible = False
        '
        'LayoutControlItem79
        '
        Me.LayoutControlItem79.Control = Me.cmdUeberlassung
        Me.LayoutControlItem79.CustomizationFormText = "LayoutControlItem79"
        Me.LayoutControlItem79.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem79.Name = "LayoutControlItem79"
        Me.LayoutControlItem79.Size = New System.Drawing.Size(151, 26)
        Me.LayoutControlItem79.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem79.TextVisible = False
        '
        'LayoutControlItem80
        '
        Me.LayoutControlItem80.Control = Me.cmdAbhandenkommen
        Me.LayoutControlItem80.CustomizationFormText = "LayoutControlItem80"
        Me.LayoutControlItem80.Location = New System.Drawing.Point(0, 97)
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.LayoutControlItem80.Size = New System.Drawing.Size(151, 26)
        Me.LayoutControlItem80.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem80.TextVisible = False
        '
        'EmptySpaceItem41
        '
        Me.EmptySpaceItem41.AllowHotTrack = False
        Me.EmptySpaceItem41.CustomizationFormText = "EmptySpaceItem41"
        Me.EmptySpaceItem41.Location = New System.Drawing.Point(0, 123)
        Me.EmptySpaceItem41.Name = "EmptySpaceItem41"
        Me.EmptySpaceItem41.Size = New System.Drawing.Size(151, 261)
        Me.EmptySpaceItem41.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem42
        '
        Me.EmptySpaceItem42.AllowHotTrack = False
        Me.EmptySpaceItem42.CustomizationFormText = "EmptySpaceItem42"
        Me.EmptySpaceItem42.Location = New System.Drawing.Point(162, 123)
        Me.EmptySpaceItem42.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem42.Name = "EmptySpaceItem42"
        Me.EmptySpaceItem42.Size = New System.Drawing.Size(202, 261)
        Me.EmptySpaceItem42.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem42.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem82
        '
        Me.LayoutControlItem82.Control = Me.cmdHerstellungStornoPlan
        Me.LayoutControlItem82.CustomizationFormText = "LayoutControlItem82"
        Me.LayoutControlItem82.Location = New System.Drawing.Point(162, 45)
        Me.LayoutControlItem82.Name = "LayoutControlItem82"
        Me.LayoutControlItem82.Size = New System.Drawing.Size(202, 26)
        Me.LayoutControlItem82.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem82.TextVisible = False
        '
        'LayoutControlItem83
        '
        Me.LayoutControlItem83.Control = Me.cmdHerstellungFertigPlan
        Me.LayoutControlItem83.CustomizationFormText = "LayoutControlItem83"
        Me.LayoutControlItem83.Location = New System.Drawing.Point(162, 71)
        Me.LayoutControlItem83.Name = "LayoutControlItem83"
        Me.LayoutControlItem83.Size = New System.Drawing.Size(202, 26)
        Me.LayoutControlItem83.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem83.TextVisible = False
        '
        'LayoutControlItem84
        '
        Me.LayoutControlItem84.Control = Me.cmdHerstellungFertigstellung
        Me.LayoutControlItem84.CustomizationFormText = "LayoutControlItem84"
        Me.LayoutControlItem84.Location = New System.Drawing.Point(162, 97)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Size = New System.Drawing.Size(202, 26)
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem84.TextVisible = False
        '
        'LayoutControlItem85
        '
        Me.LayoutControlItem85.Control = Me.cmdBestand
        Me.LayoutControlItem85.CustomizationFormText = "LayoutControlItem85"
        Me.LayoutControlItem85.Location = New System.Drawing.Point(374, 19)
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.LayoutControlItem85.Size = New System.Drawing.Size(113, 26)
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem85.TextVisible = False
        '
        'EmptySpaceItem43
        '
        Me.EmptySpaceItem43.AllowHotTrack = False
        Me.EmptySpaceItem43.CustomizationFormText = "EmptySpaceItem43"
        Me.EmptySpaceItem43.Location = New System.Drawing.Point(374, 97)
        Me.EmptySpaceItem43.Name = "EmptySpaceItem43"
        Me.EmptySpaceItem43.Size = New System.Drawing.Size(113, 287)
        Me.EmptySpaceItem43.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem44
        '
        Me.EmptySpaceItem44.AllowHotTrack = False
        Me.EmptySpaceItem44.CustomizationFormText = "EmptySpaceItem44"
        Me.EmptySpaceItem44.Location = New System.Drawing.Point(770, 0)
        Me.EmptySpaceItem44.Name = "EmptySpaceItem44"
        Me.EmptySpaceItem44.Size = New System.Drawing.Size(25, 384)
        Me.EmptySpaceItem44.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem86
        '
        Me.LayoutControlItem86.Control = Me.lblWerkstatt
        Me.LayoutControlItem86.CustomizationFormText = "LayoutControlItem86"
        Me.LayoutControlItem86.Location = New System.Drawing.Point(497, 0)
        Me.LayoutControlItem86.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem86.Name = "LayoutControlItem86"
        Me.LayoutControlItem86.Size = New System.Drawing.Size(273, 19)
        Me.LayoutControlItem86.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem86.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem86.TextVisible = False
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.cmdWerkstattVerbauenWT
        Me.LayoutControlItem87.CustomizationFormText = "LayoutControlItem87"
        Me.LayoutControlItem87.Location = New System.Drawing.Point(497, 19)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem87.TextVisible = False
        '
        'EmptySpaceItem45
        '
        Me.EmptySpaceItem45.AllowHotTrack = False
        Me.EmptySpaceItem45.CustomizationFormText = "EmptySpaceItem45"
        Me.EmptySpaceItem45.Location = New System.Drawing.Point(497, 149)
        Me.EmptySpaceItem45.Name = "EmptySpaceItem45"
    End Sub
End Class
