Partial Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Me.gcEingangsbemerkung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcAusgangsdatum.Caption = "Ausgangsdatum"
        Me.gcAusgangsdatum.FieldName = "Ausgangsdatum"
        Me.gcAusgangsdatum.Name = "gcAusgangsdatum"
        Me.gcAusgangsdatum.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcAusgangsbemerkung.Caption = "Ausgangsbemerkung"
        Me.gcAusgangsbemerkung.FieldName = "Ausgangsbemerkung"
        Me.gcAusgangsbemerkung.Name = "gcAusgangsbemerkung"
        Me.gcAusgangsbemerkung.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Anrede.Caption = "Überlasser Anrede"
        Me.gcUeberlasser_Anrede.FieldName = "Ueberlasser_Anrede"
        Me.gcUeberlasser_Anrede.Name = "gcUeberlasser_Anrede"
        Me.gcUeberlasser_Anrede.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Firma.Caption = "Überlasser Firma"
        Me.gcUeberlasser_Firma.FieldName = "Ueberlasser_Firma"
        Me.gcUeberlasser_Firma.Name = "gcUeberlasser_Firma"
        Me.gcUeberlasser_Firma.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Nachname.Caption = "Überlasser Nachname"
        Me.gcUeberlasser_Nachname.FieldName = "Ueberlasser_Nachname"
        Me.gcUeberlasser_Nachname.Name = "gcUeberlasser_Nachname"
        Me.gcUeberlasser_Nachname.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Vorname.Caption = "Überlasser Vorname"
        Me.gcUeberlasser_Vorname.FieldName = "Ueberlasser_Vorname"
        Me.gcUeberlasser_Vorname.Name = "gcUeberlasser_Vorname"
        Me.gcUeberlasser_Vorname.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Geburtsdatum.Caption = "Überlasser Geburtsdatum"
        Me.gcUeberlasser_Geburtsdatum.FieldName = "Ueberlasser_Geburtsdatum"
        Me.gcUeberlasser_Geburtsdatum.Name = "gcUeberlasser_Geburtsdatum"
        Me.gcUeberlasser_Geburtsdatum.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Geburtsort.Caption = "Überlasser Geburtsort"
        Me.gcUeberlasser_Geburtsort.FieldName = "Ueberlasser_Geburtsort"
        Me.gcUeberlasser_Geburtsort.Name = "gcUeberlasser_Geburtsort"
        Me.gcUeberlasser_Geburtsort.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Strasse.Caption = "Überlasser Strasse"
        Me.gcUeberlasser_Strasse.FieldName = "Ueberlasser_Strasse"
        Me.gcUeberlasser_Strasse.Name = "gcUeberlasser_Strasse"
        Me.gcUeberlasser_Strasse.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Postfach.Caption = "Überlasser Postfach"
        Me.gcUeberlasser_Postfach.FieldName = "Ueberlasser_Postfach"
        Me.gcUeberlasser_Postfach.Name = "gcUeberlasser_Postfach"
        Me.gcUeberlasser_Postfach.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_PLZ.Caption = "Überlasser PLZ"
        Me.gcUeberlasser_PLZ.FieldName = "Ueberlasser_PLZ"
        Me.gcUeberlasser_PLZ.Name = "gcUeberlasser_PLZ"
        Me.gcUeberlasser_PLZ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Ort.Caption = "Überlasser Ort"
        Me.gcUeberlasser_Ort.FieldName = "Ueberlasser_Ort"
        Me.gcUeberlasser_Ort.Name = "gcUeberlasser_Ort"
        Me.gcUeberlasser_Ort.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_Land.Caption = "Überlasser Land"
        Me.gcUeberlasser_Land.FieldName = "Ueberlasser_Land"
        Me.gcUeberlasser_Land.Name = "gcUeberlasser_Land"
        Me.gcUeberlasser_Land.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_EWB.Caption = "Überlasser EWB"
        Me.gcUeberlasser_EWB.FieldName = "Ueberlasser_EWB"
        Me.gcUeberlasser_EWB.Name = "gcUeberlasser_EWB"
        Me.gcUeberlasser_EWB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_EWB_Nummer.Caption = "Überlasser EWB Nummer"
        Me.gcUeberlasser_EWB_Nummer.FieldName = "Ueberlasser_EWB_Nummer"
        Me.gcUeberlasser_EWB_Nummer.Name = "gcUeberlasser_EWB_Nummer"
        Me.gcUeberlasser_EWB_Nummer.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_EWB_GueltigVon.Caption = "Überlasser EWB GueltigVon"
        Me.gcUeberlasser_EWB_GueltigVon.FieldName = "Ueberlasser_EWB_GueltigVon"
        Me.gcUeberlasser_EWB_GueltigVon.Name = "gcUeberlasser_EWB_GueltigVon"
        Me.gcUeberlasser_EWB_GueltigVon.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_EWB_GueltigBis.Caption = "Ueberlasser_EWB_GueltigBis"
        Me.gcUeberlasser_EWB_GueltigBis.FieldName = "Ueberlasser_EWB_GueltigBis"
        Me.gcUeberlasser_EWB_GueltigBis.Name = "gcUeberlasser_EWB_GueltigBis"
        Me.gcUeberlasser_EWB_GueltigBis.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_EWB_Ausstellungsbehoerde.Caption = "Überlasser EWB Ausstellungsbehoerde"
        Me.gcUeberlasser_EWB_Ausstellungsbehoerde.FieldName = "Ueberlasser_EWB_Ausstellungsbehoerde"
        Me.gcUeberlasser_EWB_Ausstellungsbehoerde.Name = "gcUeberlasser_EWB_Ausstellungsbehoerde"
        Me.gcUeberlasser_EWB_Ausstellungsbehoerde.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_EWB_Ausstellungsdatum.Caption = "Überlasser EWB Ausstellungsdatum"
        Me.gcUeberlasser_EWB_Ausstellungsdatum.FieldName = "Ueberlasser_EWB_Ausstellungsdatum"
        Me.gcUeberlasser_EWB_Ausstellungsdatum.Name = "gcUeberlasser_EWB_Ausstellungsdatum"
        Me.gcUeberlasser_EWB_Ausstellungsdatum.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_EWB_LfdNr.Caption = "Überlasser EWB LfdNr"
        Me.gcUeberlasser_EWB_LfdNr.FieldName = "Ueberlasser_EWB_LfdNr"
        Me.gcUeberlasser_EWB_LfdNr.Name = "gcUeberlasser_EWB_LfdNr"
        Me.gcUeberlasser_EWB_LfdNr.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_NWRPersonID.Caption = "Überlasser NWR PersonID"
        Me.gcUeberlasser_NWRPersonID.FieldName = "Ueberlasser_NWRPersonID"
        Me.gcUeberlasser_NWRPersonID.Name = "gcUeberlasser_NWRPersonID"
        Me.gcUeberlasser_NWRPersonID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcUeberlasser_NWRErlaubnisID.Caption = "Überlasser NWR ErlaubnisID"
        Me.gcUeberlasser_NWRErlaubnisID.FieldName = "Ueberlasser_NWRErlaubnisID"
        Me.gcUeberlasser_NWRErlaubnisID.Name = "gcUeberlasser_NWRErlaubnisID"
        Me.gcUeberlasser_NWRErlaubnisID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Anrede.Caption = "Erwerber Anrede"
        Me.gcErwerber_Anrede.FieldName = "Erwerber_Anrede"
        Me.gcErwerber_Anrede.Name = "gcErwerber_Anrede"
        Me.gcErwerber_Anrede.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Firma.Caption = "Erwerber Firma"
        Me.gcErwerber_Firma.FieldName = "Erwerber_Firma"
        Me.gcErwerber_Firma.Name = "gcErwerber_Firma"
        Me.gcErwerber_Firma.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Nachname.Caption = "Erwerber Nachname"
        Me.gcErwerber_Nachname.FieldName = "Erwerber_Nachname"
        Me.gcErwerber_Nachname.Name = "gcErwerber_Nachname"
        Me.gcErwerber_Nachname.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Vorname.Caption = "Erwerber Vorname"
        Me.gcErwerber_Vorname.FieldName = "Erwerber_Vorname"
        Me.gcErwerber_Vorname.Name = "gcErwerber_Vorname"
        Me.gcErwerber_Vorname.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Geburtsdatum.Caption = "Erwerber Geburtsdatum"
        Me.gcErwerber_Geburtsdatum.FieldName = "Erwerber_Geburtsdatum"
        Me.gcErwerber_Geburtsdatum.Name = "gcErwerber_Geburtsdatum"
        Me.gcErwerber_Geburtsdatum.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Geburtsort.Caption = "Erwerber Geburtsort"
        Me.gcErwerber_Geburtsort.FieldName = "Erwerber_Geburtsort"
        Me.gcErwerber_Geburtsort.Name = "gcErwerber_Geburtsort"
        Me.gcErwerber_Geburtsort.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Strasse.Caption = "Erwerber Strasse"
        Me.gcErwerber_Strasse.FieldName = "Erwerber_Strasse"
        Me.gcErwerber_Strasse.Name = "gcErwerber_Strasse"
        Me.gcErwerber_Strasse.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Postfach.Caption = "Erwerber_Postfach"
        Me.gcErwerber_Postfach.FieldName = "Erwerber_Postfach"
        Me.gcErwerber_Postfach.Name = "gcErwerber_Postfach"
        Me.gcErwerber_Postfach.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_PLZ.Caption = "Erwerber PLZ"
        Me.gcErwerber_PLZ.FieldName = "Erwerber_PLZ"
        Me.gcErwerber_PLZ.Name = "gcErwerber_PLZ"
        Me.gcErwerber_PLZ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Ort.Caption = "Erwerber Ort"
        Me.gcErwerber_Ort.FieldName = "Erwerber_Ort"
        Me.gcErwerber_Ort.Name = "gcErwerber_Ort"
        Me.gcErwerber_Ort.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_Land.Caption = "Erwerber_Land"
        Me.gcErwerber_Land.FieldName = "Erwerber_Land"
        Me.gcErwerber_Land.Name = "gcErwerber_Land"
        Me.gcErwerber_Land.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_EWB.Caption = "Erwerber EWB"
        Me.gcErwerber_EWB.FieldName = "Erwerber_EWB"
        Me.gcErwerber_EWB.Name = "gcErwerber_EWB"
        Me.gcErwerber_EWB.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_EWB_Nummer.Caption = "Erwerber EWB Nummer"
        Me.gcErwerber_EWB_Nummer.FieldName = "Erwerber_EWB_Nummer"
        Me.gcErwerber_EWB_Nummer.Name = "gcErwerber_EWB_Nummer"
        Me.gcErwerber_EWB_Nummer.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_EWB_GueltigVon.Caption = "Erwerber EWB GueltigVon"
        Me.gcErwerber_EWB_GueltigVon.FieldName = "Erwerber_EWB_GueltigVon"
        Me.gcErwerber_EWB_GueltigVon.Name = "gcErwerber_EWB_GueltigVon"
        Me.gcErwerber_EWB_GueltigVon.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_EWB_GueltigBis.Caption = "Erwerber EWB GueltigBis"
        Me.gcErwerber_EWB_GueltigBis.FieldName = "Erwerber_EWB_GueltigBis"
        Me.gcErwerber_EWB_GueltigBis.Name = "gcErwerber_EWB_GueltigBis"
        Me.gcErwerber_EWB_GueltigBis.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_EWB_Ausstellungsbehoerde.Caption = "Erwerber EWB Ausstellungsbehoerde"
        Me.gcErwerber_EWB_Ausstellungsbehoerde.FieldName = "Erwerber_EWB_Ausstellungsbehoerde"
        Me.gcErwerber_EWB_Ausstellungsbehoerde.Name = "gcErwerber_EWB_Ausstellungsbehoerde"
        Me.gcErwerber_EWB_Ausstellungsbehoerde.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_EWB_Ausstellungsdatum.Caption = "Erwerber EWB Ausstellungsdatum"
        Me.gcErwerber_EWB_Ausstellungsdatum.FieldName = "Erwerber_EWB_Ausstellungsdatum"
        Me.gcErwerber_EWB_Ausstellungsdatum.Name = "gcErwerber_EWB_Ausstellungsdatum"
        Me.gcErwerber_EWB_Ausstellungsdatum.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_EWB_LfdNr.Caption = "Erwerber EWB LfdNr"
        Me.gcErwerber_EWB_LfdNr.FieldName = "Erwerber_EWB_LfdNr"
        Me.gcErwerber_EWB_LfdNr.Name = "gcErwerber_EWB_LfdNr"
        Me.gcErwerber_EWB_LfdNr.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_NWRPersonID.Caption = "Erwerber NWR PersonID"
        Me.gcErwerber_NWRPersonID.FieldName = "Erwerber_NWRPersonID"
        Me.gcErwerber_NWRPersonID.Name = "gcErwerber_NWRPersonID"
        Me.gcErwerber_NWRPersonID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErwerber_NWRErlaubnisID.Caption = "Erwerber NWR ErlaubnisID"
        Me.gcErwerber_NWRErlaubnisID.FieldName = "Erwerber_NWRErlaubnisID"
        Me.gcErwerber_NWRErlaubnisID.Name = "gcErwerber_NWRErlaubnisID"
        Me.gcErwerber_NWRErlaubnisID.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErstelltAm.Caption = "Erstellt Am"
        Me.gcErstelltAm.FieldName = "ErstelltAm"
        Me.gcErstelltAm.Name = "gcErstelltAm"
        Me.gcErstelltAm.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcErstelltAm.Visible = True
        Me.gcErstelltAm.VisibleIndex = 14
        Me.gcGeaendertAm.Caption = "GeaendertAm"
        Me.gcGeaendertAm.FieldName = "GeaendertAm"
        Me.gcGeaendertAm.Name = "gcGeaendertAm"
        Me.gcGeaendertAm.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.gcGeaendertAm.Visible = True
        Me.gcGeaendertAm.VisibleIndex = 15
        Me.gcNWRImportJahr.Caption = "Import Jahr"
        Me.gcNWRImportJahr.FieldName = "NWRImportJahr"
        Me.gcNWRImportJahr.Name = "gcNWRImportJahr"
        Me.gcNWRHstJahr.Caption = "Herstellungsjahr"
        Me.gcNWRHstJahr.FieldName = "NWRHerstellungsJahr"
        Me.gcNWRHstJahr.Name = "gcNWRHstJahr"
        Me.gcNWRHstJahr.Visible = True
        Me.gcNWRHstJahr.VisibleIndex = 16
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.TabbedGroupWTBuch, Me.EmptySpaceItem4, Me.EmptySpaceItem2, Me.EmptySpaceItem26, Me.LayoutControlItem60, Me.EmptySpaceItem27, Me.EmptySpaceItem8, Me.lciInfo, Me.EmptySpaceItem36, Me.EmptySpaceItem35, Me.LayoutControlItem81, Me.LayoutControlItem61, Me.LayoutControlItem93, Me.LayoutControlItem1, Me.LayoutControlItem99, Me.EmptySpaceItem37})
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(973, 718)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(10, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(933, 13)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(10, 241)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(933, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'TabbedGroupWTBuch
        '
        Me.TabbedGroupWTBuch.CustomizationFormText = "NWR-Meldung"
        Me.TabbedGroupWTBuch.Location = New System.Drawing.Point(10, 251)
        Me.TabbedGroupWTBuch.Name = "TabbedGroupWTBuch"
        Me.TabbedGroupWTBuch.SelectedTabPage = Me.tabNWRMeldung
        Me.TabbedGroupWTBuch.Size = New System.Drawing.Size(933, 387)
        Me.TabbedGroupWTBuch.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabWaffenteiledaten, Me.tabEingangsdaten, Me.tabAusgangsdaten, Me.tabProtokoll, Me.tabNWRMeldung, Me.tabUnterWT})
        Me.TabbedGroupWTBuch.Text = "NWR-Meldung"
        '
        'tabNWRMeldung
        '
        Me.tabNWRMeldung.CustomizationFormText = "NWR-Meldung"
        Me.tabNWRMeldung.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem28, Me.LayoutControlItem63, Me.EmptySpaceItem29, Me.LayoutControlItem64, Me.EmptySpaceItem30, Me.LayoutControlItem65, Me.LayoutControlItem66, Me.LayoutControlItem67, Me.LayoutControlItem68, Me.LayoutControlItem69, Me.LayoutControlItem70, Me.LayoutControlItem71, Me.LayoutControlItem72, Me.EmptySpaceItem31, Me.EmptySpaceItem32, Me.LayoutControlItem73, Me.LayoutControlItem74, Me.EmptySpaceItem33, Me.EmptySpaceItem34, Me.LayoutControlItem75, Me.LayoutControlItem76, Me.LayoutControlItem77, Me.LayoutControlItem78, Me.LayoutControlItem79, Me.LayoutControlItem80, Me.LayoutControlItem87, Me.LayoutControlItem89, Me.LayoutControlItem90, Me.LayoutControlItem96, Me.LayoutControlItem102, Me.LayoutControlItem105})
        Me.tabNWRMeldung.Location = New System.Drawing.Point(0, 0)
        Me.tabNWRMeldung.Name = "tabNWRMeldung"
        Me.tabNWRMeldung.Size = New System.Drawing.Size(909, 340)
        Me.tabNWRMeldung.Text = "NWR-Meldung"
        '
        'EmptySpaceItem28
        '
        Me.EmptySpaceItem28.AllowHotTrack = False
        Me.EmptySpaceItem28.CustomizationFormText = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Location = New System.Drawing.Point(194, 137)
        Me.EmptySpaceItem28.Name = "EmptySpaceItem28"
        Me.EmptySpaceItem28.Size = New System.Drawing.Size(210, 203)
        Me.EmptySpaceItem28.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem63
        '
        Me.LayoutControlItem63.Control = Me.LabelControl1
        Me.LayoutControlItem63.CustomizationFormText = "LayoutControlItem63"
        Me.LayoutControlItem63.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem63.MinSize = New System.Drawing.Size(37, 17)
        Me.LayoutControlItem63.Name = "LayoutControlItem63"
        Me.LayoutControlItem63.Size = New System.Drawing.Size(183, 33)
        Me.LayoutControlItem63.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem63.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem63.TextVisible = False
        '
        'EmptySpaceItem29
        '
        Me.EmptySpaceItem29.AllowHotTrack = False
        Me.EmptySpaceItem29.CustomizationFormText = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Location = New System.Drawing.Point(0, 137)
        Me.EmptySpaceItem29.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem29.Name = "EmptySpaceItem29"
        Me.EmptySpaceItem29.Size = New System.Drawing.Size(183, 203)
        Me.EmptySpaceItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem29.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem64
        '
        Me.LayoutControlItem64.Control = Me.cmdHandelErwerb
        Me.LayoutControlItem64.CustomizationFormText = "LayoutControlItem64"
        Me.LayoutControlItem64.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem64.Name = "LayoutControlItem64"
        Me.LayoutControlItem64.Size = New System.Drawing.Size(183, 26)
        Me.LayoutControlItem64.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem64.TextVisible = False
        '
        'EmptySpaceItem30
        '
        Me.EmptySpaceItem30.AllowHotTrack = False
        Me.EmptySpaceItem30.CustomizationFormText = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(183, 0)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(11, 340)
        Me.EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem65
        '
        Me.LayoutControlItem65.Control = Me.cmdHandelUeberlassungsabsicht
        Me.LayoutControlItem65.CustomizationFormText = "LayoutControlItem65"
        Me.LayoutControlItem65.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItem65.Name = "LayoutControlItem65"
        Me.LayoutControlItem65.Size = New System.Drawing.Size(183, 26)
        Me.LayoutControlItem65.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem65.TextVisible = False
        '
        'LayoutControlItem66
        '
        Me.LayoutControlItem66.Control = Me.cmdHandelUeberlassung
        Me.LayoutControlItem66.CustomizationFormText = "LayoutControlItem66"
        Me.LayoutControlItem66.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlItem66.Name = "LayoutControlItem66"
        Me.LayoutControlItem66.Size = New System.Drawing.Size(183, 26)
        Me.LayoutControlItem66.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem66.TextVisible = False
        '
        'LayoutControlItem67
        '
        Me.LayoutControlItem67.Control = Me.cmdHandelAbhandenkommen
        Me.LayoutControlItem67.CustomizationFormText = "LayoutControlItem67"
        Me.LayoutControlItem67.Location = New System.Drawing.Point(0, 111)
        Me.LayoutControlItem67.Name = "LayoutControlItem67"
        Me.LayoutControlItem67.Size = New System.Drawing.Size(183, 26)
        Me.LayoutControlItem67.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem67.TextVisible = False
        '
        'LayoutControlItem68
        '
        Me.LayoutControlItem68.Control = Me.cmdHerstellungProduktionsplanung
        Me.LayoutControlItem68.CustomizationFormText = "LayoutControlItem68"
        Me.LayoutControlItem68.Location = New System.Drawing.Point(194, 33)
        Me.LayoutControlItem68.Name = "LayoutControlItem68"
        Me.LayoutControlItem68.Size = New System.Drawing.Size(210, 26)
        Me.LayoutControlItem68.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem68.TextVisible = False
        '
        'LayoutControlItem69
        '
        Me.LayoutControlItem69.Control = Me.LabelControl2
        Me.LayoutControlItem69.CustomizationFormText = "LayoutControlItem69"
        Me.LayoutControlItem69.Location = New System.Drawing.Point(194, 0)
        Me.LayoutControlItem69.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem69.Name = "LayoutControlItem69"
        Me.LayoutControlItem69.Size = New System.Drawing.Size(210, 33)
        Me.LayoutControlItem69.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem69.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem69.TextVisible = False
        '
        'LayoutControlItem70
        '
        Me.LayoutControlItem70.Control = Me.cmdHerstellungStornoPlan
        Me.LayoutControlItem70.CustomizationFormText = "LayoutControlItem70"
        Me.LayoutControlItem70.Location = New System.Drawing.Point(194, 59)
        Me.LayoutControlItem70.Name = "LayoutControlItem70"
        Me.LayoutControlItem70.Size = New System.Drawing.Size(210, 26)
        Me.LayoutControlItem70.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem70.TextVisible = False
        '
        'LayoutControlItem71
        '
        Me.LayoutControlItem71.Control = Me.cmdHerstellungFertigPlan
        Me.LayoutControlItem71.CustomizationFormText = "LayoutControlItem71"
        Me.LayoutControlItem71.Location = New System.Drawing.Point(194, 85)
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.LayoutControlItem71.Size = New System.Drawing.Size(210, 26)
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem71.TextVisible = False
        '
        'LayoutControlItem72
        '
        Me.LayoutControlItem72.Control = Me.cmdHerstellungFertig
        Me.LayoutControlItem72.CustomizationFormText = "LayoutControlItem72"
        Me.LayoutControlItem72.Location = New System.Drawing.Point(194, 111)
        Me.LayoutControlItem72.Name = "LayoutControlItem72"
        Me.LayoutControlItem72.Size = New System.Drawing.Size(210, 26)
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem72.TextVisible = False
        '
        'EmptySpaceItem31
        '
        Me.EmptySpaceItem31.AllowHotTrack = False
        Me.EmptySpaceItem31.CustomizationFormText = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(415, 111)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(225, 229)
        Me.EmptySpaceItem31.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem32
        '
        Me.EmptySpaceItem32.AllowHotTrack = False
        Me.EmptySpaceItem32.CustomizationFormText = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Location = New System.Drawing.Point(404, 0)
        Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Size = New System.Drawing.Size(11, 340)
        Me.EmptySpaceItem32.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem73
        '
        Me.LayoutControlItem73.Control = Me.LabelControl3
        Me.LayoutControlItem73.CustomizationFormText = "LayoutControlItem73"
        Me.LayoutControlItem73.Location = New System.Drawing.Point(415, 0)
        Me.LayoutControlItem73.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem73.Size = New System.Drawing.Size(225, 33)
        Me.LayoutControlItem73.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem73.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem73.TextVisible = False
        '
        'LayoutControlItem74
        '
        Me.LayoutControlItem74.Control = Me.cmdBestand
        Me.LayoutControlItem74.CustomizationFormText = "LayoutControlItem74"
        Me.LayoutControlItem74.Location = New System.Drawing.Point(415, 33)
        Me.LayoutControlItem74.Name = "LayoutControlItem74"
        Me.LayoutControlItem74.Size = New System.Drawing.Size(225, 26)
        Me.LayoutControlItem74.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem74.TextVisible = False
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.AllowHotTrack = False
        Me.EmptySpaceItem33.CustomizationFormText = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(651, 265)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(258, 75)
        Me.EmptySpaceItem33.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.AllowHotTrack = False
        Me.EmptySpaceItem34.CustomizationFormText = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(640, 0)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(11, 340)
        Me.EmptySpaceItem34.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem75
        '
        Me.LayoutControlItem75.Control = Me.cmdWerkstattVernichtung
        Me.LayoutControlItem75.CustomizationFormText = "LayoutControlItem75"
        Me.LayoutControlItem75.Location = New System.Drawing.Point(651, 213)
        Me.LayoutControlItem75.Name = "LayoutControlItem75"
        Me.LayoutControlItem75.Size = New System.Drawing.Size(258, 26)
        Me.LayoutControlItem75.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem75.TextVisible = False
        '
        'LayoutControlItem76
        '
        Me.LayoutControlItem76.Control = Me.LabelControl4
        Me.LayoutControlItem76.CustomizationFormText = "LayoutControlItem76"
        Me.LayoutControlItem76.Location = New System.Drawing.Point(651, 0)
        Me.LayoutControlItem76.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem76.Name = "LayoutControlItem76"
        Me.LayoutControlItem76.Size = New System.Drawing.Size(258, 31)
        Me.LayoutControlItem76.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem76.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem76.TextVisible = False
        '
        'LayoutControlItem77
        '
        Me.LayoutControlItem77.Control = Me.cmdWerkstattZerlegung
        Me.LayoutControlItem77.CustomizationFormText = "LayoutControlItem77"
        Me.LayoutControlItem77.Location = New System.Drawing.Point(651, 57)
        Me.LayoutControlItem77.Name = "LayoutControlItem77"
        Me.LayoutControlItem77.Size = New System.Drawing.Size(258, 26)
        Me.LayoutControlItem77.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem77.TextVisible = False
        '
        'LayoutControlItem78
        '
        Me.LayoutControlItem78.Control = Me.cmdWerkstattUnbrauchbarmachung
        Me.LayoutControlItem78.CustomizationFormText = "LayoutControlItem78"
        Me.LayoutControlItem78.Location = New System.Drawing.Point(651, 187)
        Me.LayoutControlItem78.Name = "LayoutControlItem78"
        Me.LayoutControlItem78.Size = New System.Drawing.Size(258, 26)
        Me.LayoutControlItem78.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem78.TextVisible = False
        '
        'LayoutControlItem79
        '
        Me.LayoutControlItem79.Control = Me.cmdWerkstattBlockierung
        Me.LayoutControlItem79.CustomizationFormText = "LayoutControlItem79"
        Me.LayoutControlItem79.Location = New System.Drawing.Point(651, 135)
        Me.LayoutControlItem79.Name = "LayoutControlItem79"
        Me.LayoutControlItem79.Size = New System.Drawing.Size(258, 26)
        Me.LayoutControlItem79.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem79.TextVisible = False
        '
        'LayoutControlItem80
        '
        Me.LayoutControlItem80.Control = Me.cmdWerkstattDeBlockierung
        Me.LayoutControlItem80.CustomizationFormText = "LayoutControlItem80"
        Me.LayoutControlItem80.Location = New System.Drawing.Point(651, 161)
        Me.LayoutControlItem80.Name = "LayoutControlItem80"
        Me.LayoutControlItem80.Size = New System.Drawing.Size(258, 26)
        Me.LayoutControlItem80.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem80.TextVisible = False
        '
        'LayoutControlItem87
        '
        Me.LayoutControlItem87.Control = Me.cmdWerkstattVerbauenWT
        Me.LayoutControlItem87.CustomizationFormText = "LayoutControlItem87"
        Me.LayoutControlItem87.Location = New System.Drawing.Point(651, 31)
        Me.LayoutControlItem87.Name = "LayoutControlItem87"
        Me.LayoutControlItem87.Size = New System.Drawing.Size(258, 26)
        Me.LayoutControlItem87.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem87.TextVisible = False
        '
        'LayoutControlItem89
        '
        Me.LayoutControlItem89.Control = Me.cmdWerkstattAustausch
        Me.LayoutControlItem89.CustomizationFormText = "LayoutControlItem89"
        Me.LayoutControlItem89.Location = New System.Drawing.Point(651, 83)
        Me.LayoutControlItem89.Name = "LayoutControlItem89"
        Me.LayoutControlItem89.Size = New System.Drawing.Size(258, 26)
        Me.LayoutControlItem89.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem89.TextVisible = False
        '
        'LayoutControlItem90
        '
        Me.LayoutControlItem90.Control = Me.cmdWerkstattUmbau
        Me.LayoutControlItem90.CustomizationFormText = "LayoutControlItem90"
        Me.LayoutControlItem90.Location = New System.Drawing.Point(651, 109)
        Me.LayoutControlItem90.Name = "LayoutControlItem90"
        Me.LayoutControlItem90.Size = New System.Drawing.Size(258, 26)
        Me.LayoutControlItem90.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem90.TextVisible = False
        '
        'LayoutControlItem96
        '
        Me.LayoutControlItem96.Control = Me.cmdMassenBestand
        Me.LayoutControlItem96.CustomizationFormText = "LayoutControlItem96"
        Me.LayoutControlItem96.Location = New System.Drawing.Point(415, 59)
        Me.LayoutControlItem96.Name = "LayoutControlItem96"
        Me.LayoutControlItem96.Size = New System.Drawing.Size(225, 26)
        Me.LayoutControlItem96.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem96.TextVisible = False
        '
        'LayoutControlItem102
        '
        Me.LayoutControlItem102.Control = Me.cmdWerkstattNachmeldenWT
        Me.LayoutControlItem102.Location = New System.Drawing.Point(651, 239)
        Me.LayoutControlItem102.Name = "LayoutControlItem102"
        Me.LayoutControlItem102.Size = New System.Drawing.Size(258, 26)
        Me.LayoutControlItem102.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem102.TextVisible = False
        '
        'tabWaffenteiledaten
        '
        Me.tabWaffenteiledaten.CustomizationFormText = "Waffenteiledaten"
        Me.tabWaffenteiledaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem7, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.EmptySpaceItem6, Me.LayoutControlItem58, Me.LayoutControlItem59, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.LayoutControlItem82, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem94, Me.LayoutControlItem95, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem100, Me.EmptySpaceItem5, Me.EmptySpaceItem38, Me.EmptySpaceItem25, Me.LayoutControlItem101})
        Me.tabWaffenteiledaten.Location = New System.Drawing.Point(0, 0)
        Me.tabWaffenteiledaten.Name = "tabWaffenteiledaten"
        Me.tabWaffenteiledaten.Size = New System.Drawing.Size(909, 340)
        Me.tabWaffenteiledaten.Text = "Waffenteiledaten"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtId
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem2.Text = "Eintrags-Nr"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtBezeichnung
        Me.LayoutControlItem3.CustomizationFormText = "Waffenteil Bezeichnung"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem3.Text = "Waffenteil Bezeichnung"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtSeriennummer
        Me.LayoutControlItem4.CustomizationFormText = "Seriennummer"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem4.Text = "Seriennummer"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(313, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(12, 340)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtBemerkung
        Me.LayoutControlItem6.CustomizationFormText = "Bemerkung"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(598, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(0, 118)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(150, 118)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(311, 118)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.Text = "Bemerkung"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.txtNWRWaffenteilID
        Me.LayoutControlItem5.CustomizationFormText = "NWR Waffenteil-Id"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem5.Text = "NWR Waffenteil-Id"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtNWRHerstellerbezeichnungText
        Me.LayoutControlItem9.CustomizationFormText = "Herstellerbezeichnung Text"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem9.Text = "Herstellerbezeichnung Text"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtNWRModellbezeichnung
        Me.LayoutControlItem10.CustomizationFormText = "Modellbezeichnung"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem10.Text = "Modellbezeichnung"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(586, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(12, 340)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.dteErstelltAm
        Me.LayoutControlItem58.CustomizationFormText = "Erstellt am"
        Me.LayoutControlItem58.Location = New System.Drawing.Point(598, 255)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(311, 24)
        Me.LayoutControlItem58.Text = "Erstellt am"
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.dteGeaendertAm
        Me.LayoutControlItem59.CustomizationFormText = "Geändert am"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(598, 279)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(311, 24)
        Me.LayoutControlItem59.Text = "Geändert am"
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(325, 240)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(261, 100)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 192)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(313, 148)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem82
        '
        Me.LayoutControlItem82.Control = Me.lueNWRWesentlichesWaffenteil
        Me.LayoutControlItem82.CustomizationFormText = "Wesentliches Waffenteil"
        Me.LayoutControlItem82.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem82.Name = "LayoutControlItem82"
        Me.LayoutControlItem82.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem82.Text = "Wesentliches Waffenteil"
        Me.LayoutControlItem82.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.lueNWRHerstellerbezeichnung
        Me.LayoutControlItem7.CustomizationFormText = "Herstellerbezeichnung"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem7.Text = "Herstellerbezeichnung"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.lueNWRKaliber1
        Me.LayoutControlItem8.CustomizationFormText = "Kaliber 1"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(325, 96)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem8.Text = "Kaliber 1"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.lueNWRKaliber2
        Me.LayoutControlItem11.CustomizationFormText = "Kaliber 2"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(325, 120)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem11.Text = "Kaliber 2"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.lueNWRKaliber3
        Me.LayoutControlItem12.CustomizationFormText = "Kaliber 3"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(325, 144)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem12.Text = "Kaliber 3"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.lueNWRKaliber4
        Me.LayoutControlItem13.CustomizationFormText = "Kaliber 4"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(325, 168)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem13.Text = "Kaliber 4"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem94
        '
        Me.LayoutControlItem94.Control = Me.txtNWRImportJahr
        Me.LayoutControlItem94.CustomizationFormText = "Importjahr"
        Me.LayoutControlItem94.Location = New System.Drawing.Point(325, 192)
        Me.LayoutControlItem94.Name = "LayoutControlItem94"
        Me.LayoutControlItem94.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem94.Text = "Importjahr"
        Me.LayoutControlItem94.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem95
        '
        Me.LayoutControlItem95.Control = Me.txtNWRHstJahr
        Me.LayoutControlItem95.CustomizationFormText = "Herstellungsjahr"
        Me.LayoutControlItem95.Location = New System.Drawing.Point(325, 216)
        Me.LayoutControlItem95.Name = "LayoutControlItem95"
        Me.LayoutControlItem95.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem95.Text = "Herstellungsjahr"
        Me.LayoutControlItem95.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lueNWRwaffentechnischeAusfuehrung
    End Sub

End Class
