Partial Class frmWaffenteilebuch
    Inherits DevExpress.XtraEditors.XtraForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.CustomizationFormText = "Waffentechnische Ausführung"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(325, 72)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem14.Text = "Waffentechnische Ausführung"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lueNWRwaffentypFeingliederung
        Me.LayoutControlItem15.CustomizationFormText = "Waffentyp Feingliederung"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(325, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem15.Text = "Waffentyp Feingliederung"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.lueNWRwaffentypAnlage1
        Me.LayoutControlItem16.CustomizationFormText = "Waffentyp Anlage 1"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(325, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem16.Text = "Waffentyp Anlage 1"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.lueNWRwaffentypkategorie
        Me.LayoutControlItem17.CustomizationFormText = "Waffentypkategorie"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(325, 48)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(261, 24)
        Me.LayoutControlItem17.Text = "Waffenkategorie"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem100
        '
        Me.LayoutControlItem100.Control = Me.txtMeldebehoerde
        Me.LayoutControlItem100.Location = New System.Drawing.Point(598, 145)
        Me.LayoutControlItem100.Name = "LayoutControlItem100"
        Me.LayoutControlItem100.Size = New System.Drawing.Size(311, 84)
        Me.LayoutControlItem100.Text = "Adresse der Meldebehörde"
        Me.LayoutControlItem100.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem100.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(598, 118)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 27)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 27)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(311, 27)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem38
        '
        Me.EmptySpaceItem38.AllowHotTrack = False
        Me.EmptySpaceItem38.Location = New System.Drawing.Point(598, 303)
        Me.EmptySpaceItem38.Name = "EmptySpaceItem38"
        Me.EmptySpaceItem38.Size = New System.Drawing.Size(311, 37)
        Me.EmptySpaceItem38.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.AllowHotTrack = False
        Me.EmptySpaceItem25.CustomizationFormText = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(598, 229)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(155, 26)
        Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem101
        '
        Me.LayoutControlItem101.Control = Me.cmdBehoerdenauswahl
        Me.LayoutControlItem101.Location = New System.Drawing.Point(753, 229)
        Me.LayoutControlItem101.Name = "LayoutControlItem101"
        Me.LayoutControlItem101.Size = New System.Drawing.Size(156, 26)
        Me.LayoutControlItem101.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem101.TextVisible = False
        '
        'tabEingangsdaten
        '
        Me.tabEingangsdaten.CustomizationFormText = "Eingangsdaten"
        Me.tabEingangsdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem11, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.EmptySpaceItem13, Me.EmptySpaceItem12, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem18, Me.LayoutControlItem91, Me.LayoutControlItem97})
        Me.tabEingangsdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabEingangsdaten.Name = "tabEingangsdaten"
        Me.tabEingangsdaten.Size = New System.Drawing.Size(909, 340)
        Me.tabEingangsdaten.Text = "Eingangsdaten"
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(0, 16)
        Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 16)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(253, 16)
        Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.dteEingangsdatum
        Me.LayoutControlItem19.CustomizationFormText = "Eingangsdatum"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(253, 24)
        Me.LayoutControlItem19.Text = "Eingangsdatum"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.txtEingangsbemerkung
        Me.LayoutControlItem20.CustomizationFormText = "Eingangsbemerkung"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem20.MaxSize = New System.Drawing.Size(0, 221)
        Me.LayoutControlItem20.MinSize = New System.Drawing.Size(150, 221)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(253, 221)
        Me.LayoutControlItem20.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem20.Text = "Eingangsbemerkung"
        Me.LayoutControlItem20.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(0, 261)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(253, 79)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(253, 0)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(12, 340)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.cboUeberlasser_Anrede
        Me.LayoutControlItem21.CustomizationFormText = "Anrede"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(265, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem21.Text = "Anrede"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.txtUeberlasser_Firma
        Me.LayoutControlItem22.CustomizationFormText = "Firmenname"
        Me.LayoutControlItem22.Location = New System.Drawing.Point(265, 24)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem22.Text = "Firmenname"
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.txtUeberlasser_Nachname
        Me.LayoutControlItem23.CustomizationFormText = "Nachname"
        Me.LayoutControlItem23.Location = New System.Drawing.Point(265, 72)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem23.Text = "Nachname"
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.txtUeberlasser_Vorname
        Me.LayoutControlItem24.CustomizationFormText = "Vorname"
        Me.LayoutControlItem24.Location = New System.Drawing.Point(265, 48)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem24.Text = "Vorname"
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.txtUeberlasser_Geburtsort
        Me.LayoutControlItem25.CustomizationFormText = "Geburtsort"
        Me.LayoutControlItem25.Location = New System.Drawing.Point(265, 96)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem25.Text = "Geburtsort"
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.dteUeberlasser_Geburtsdatum
        Me.LayoutControlItem26.CustomizationFormText = "Geburtsdatum"
        Me.LayoutControlItem26.Location = New System.Drawing.Point(265, 120)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem26.Text = "Geburtsdatum"
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.txtUeberlasser_Strasse
        Me.LayoutControlItem27.CustomizationFormText = "Strasse"
        Me.LayoutControlItem27.Location = New System.Drawing.Point(265, 144)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem27.Text = "Strasse"
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.txtUeberlasser_Postfach
        Me.LayoutControlItem28.CustomizationFormText = "Postfach"
        Me.LayoutControlItem28.Location = New System.Drawing.Point(265, 168)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem28.Text = "Postfach"
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.txtUeberlasser_PLZ
        Me.LayoutControlItem29.CustomizationFormText = "PLZ"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(265, 192)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem29.Text = "PLZ"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtUeberlasser_Ort
        Me.LayoutControlItem30.CustomizationFormText = "Ort"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(265, 216)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem30.Text = "Ort"
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.txtUeberlasser_Land
        Me.LayoutControlItem31.CustomizationFormText = "Land"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(265, 240)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem31.Text = "Land"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.cmdEingangsadresse
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(265, 288)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(319, 26)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(584, 0)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(12, 340)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(596, 72)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(313, 268)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.txtUeberlasser_NWRPersonID
        Me.LayoutControlItem33.CustomizationFormText = "NWR Personen-/Firmen-Id"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(596, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem33.Text = "NWR Personen-Id"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.txtUeberlasser_NWRErlaubnisID
        Me.LayoutControlItem34.CustomizationFormText = "NWR Erlaubnis-Id"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(596, 24)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem34.Text = "NWR Erlaubnis-Id"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.chkUeberlasser_NWRInBesitz
        Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(596, 48)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem91
        '
        Me.LayoutControlItem91.Control = Me.cmdEingangsadresseSpeichern
        Me.LayoutControlItem91.CustomizationFormText = "LayoutControlItem91"
        Me.LayoutControlItem91.Location = New System.Drawing.Point(265, 314)
        Me.LayoutControlItem91.Name = "LayoutControlItem91"
        Me.LayoutControlItem91.Size = New System.Drawing.Size(319, 26)
        Me.LayoutControlItem91.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem91.TextVisible = False
        '
        'LayoutControlItem97
        '
        Me.LayoutControlItem97.Control = Me.lueUeberlasser_NWRStaatCode
        Me.LayoutControlItem97.CustomizationFormText = "NWR StaatCode"
        Me.LayoutControlItem97.Location = New System.Drawing.Point(265, 264)
        Me.LayoutControlItem97.Name = "LayoutControlItem97"
        Me.LayoutControlItem97.Size = New System.Drawing.Size(319, 24)
        Me.LayoutControlItem97.Text = "NWR StaatCode"
        Me.LayoutControlItem97.TextSize = New System.Drawing.Size(146, 13)
        '
        'tabAusgangsdaten
        '
        Me.tabAusgangsdaten.CustomizationFormText = "Ausgangsdaten"
        Me.tabAusgangsdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem17, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.EmptySpaceItem18, Me.EmptySpaceItem19, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.EmptySpaceItem21, Me.EmptySpaceItem22, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.EmptySpaceItem23, Me.LayoutControlItem52, Me.LayoutControlItem53, Me.LayoutControlItem54, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.LayoutControlItem57, Me.EmptySpaceItem24, Me.LayoutControlItem92, Me.LayoutControlItem98})
        Me.tabAusgangsdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabAusgangsdaten.Name = "tabAusgangsdaten"
        Me.tabAusgangsdaten.Size = New System.Drawing.Size(909, 340)
        Me.tabAusgangsdaten.Text = "Ausgangsdaten"
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem17.MaxSize = New System.Drawing.Size(0, 12)
        Me.EmptySpaceItem17.MinSize = New System.Drawing.Size(10, 12)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(302, 12)
        Me.EmptySpaceItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.dteAusgangsdatum
        Me.LayoutControlItem35.CustomizationFormText = "Ausgangsdatum"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(302, 24)
        Me.LayoutControlItem35.Text = "Ausgangsdatum"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtAusgangsbemerkung
        Me.LayoutControlItem36.CustomizationFormText = "Ausgangsbemerkung"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 36)
        Me.LayoutControlItem36.MaxSize = New System.Drawing.Size(0, 229)
        Me.LayoutControlItem36.MinSize = New System.Drawing.Size(150, 229)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(302, 229)
        Me.LayoutControlItem36.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem36.Text = "Ausgangsbemerkung"
        Me.LayoutControlItem36.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.AllowHotTrack = False
        Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Location = New System.Drawing.Point(0, 265)
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        Me.EmptySpaceItem18.Size = New System.Drawing.Size(302, 75)
        Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.AllowHotTrack = False
        Me.EmptySpaceItem19.CustomizationFormText = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Location = New System.Drawing.Point(302, 0)
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        Me.EmptySpaceItem19.Size = New System.Drawing.Size(12, 340)
        Me.EmptySpaceItem19.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.cboErwerber_Anrede
        Me.LayoutControlItem37.CustomizationFormText = "Anrede"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(314, 0)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem37.Text = "Anrede"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.txtErwerber_Firma
        Me.LayoutControlItem38.CustomizationFormText = "Firmenname"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(314, 24)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem38.Text = "Firmenname"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.txtErwerber_Vorname
        Me.LayoutControlItem39.CustomizationFormText = "Vorname"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(314, 48)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem39.Text = "Vorname"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.txtErwerber_Nachname
        Me.LayoutControlItem40.CustomizationFormText = "Nachname"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(314, 72)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem40.Text = "Nachname"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.txtErwerber_Geburtsort
        Me.LayoutControlItem41.CustomizationFormText = "Geburtsort"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(314, 96)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem41.Text = "Geburtsort"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.dteErwerber_Geburtsdatum
        Me.LayoutControlItem42.CustomizationFormText = "Geburtsdatum"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(314, 120)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem42.Text = "Geburtsdatum"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.txtErwerber_Strasse
        Me.LayoutControlItem43.CustomizationFormText = "Strasse"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(314, 144)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem43.Text = "Strasse"
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.txtErwerber_Postfach
        Me.LayoutControlItem44.CustomizationFormText = "Postfach"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(314, 168)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem44.Text = "Postfach"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.txtErwerber_PLZ
        Me.LayoutControlItem45.CustomizationFormText = "PLZ"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(314, 192)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem45.Text = "PLZ"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.txtErwerber_Ort
        Me.LayoutControlItem46.CustomizationFormText = "Ort"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(314, 216)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem46.Text = "Ort"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.txtErwerber_Land
        Me.LayoutControlItem47.CustomizationFormText = "Land"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(314, 240)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem47.Text = "Land"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.cmdAusgangsadresse
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(314, 288)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(297, 26)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.AllowHotTrack = False
        Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Location = New System.Drawing.Point(611, 0)
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        Me.EmptySpaceItem21.Size = New System.Drawing.Size(11, 340)
        Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(622, 168)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(0, 48)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(287, 48)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.txtErwerber_EWB
        Me.LayoutControlItem49.CustomizationFormText = "Erwerbsberechitgung"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(622, 0)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem49.Text = "Erwerbsberechtigung"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.txtErwerber_EWB_Nummer
        Me.LayoutControlItem50.CustomizationFormText = "Berechtigungsnummer"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(622, 24)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem50.Text = "Berechtigungsnummer"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.txtErwerber_EWB_LfdNr
        Me.LayoutControlItem51.CustomizationFormText = "Laufende Nummer"
        Me.LayoutControlItem51.Location = New System.Drawing.Point(622, 48)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItem51.Text = "Laufende Nummer"
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.CustomizationFormText = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(825, 48)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(84, 24)
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.txtErwerber_EWB_Ausstellungsbehoerde
        Me.LayoutControlItem52.CustomizationFormText = "Ausstellungsbehörde"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(622, 72)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem52.Text = "Ausstellungsbehörde"
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.dteErwerber_EWB_Ausstellungsdatum
        Me.LayoutControlItem53.CustomizationFormText = "Ausstellungsdatum"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(622, 96)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem53.Text = "Ausstellungsdatum"
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.dteErwerber_EWB_GueltigVon
        Me.LayoutControlItem54.CustomizationFormText = "Gültig Von"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(622, 120)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem54.Text = "Gültig Von"
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.dteErwerber_EWB_GueltigBis
        Me.LayoutControlItem55.CustomizationFormText = "Gültig Bis"
        Me.LayoutControlItem55.Location = New System.Drawing.Point(622, 144)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem55.Text = "Gültig Bis"
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.txtErwerber_NWRPersonID
        Me.LayoutControlItem56.CustomizationFormText = "NWR Personen-Id"
        Me.LayoutControlItem56.Location = New System.Drawing.Point(622, 216)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem56.Text = "NWR Personen-/Firmen-Id"
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.txtErwerber_NWRErlaubnisID
        Me.LayoutControlItem57.CustomizationFormText = "NWR Erlaubnis-Id"
        Me.LayoutControlItem57.Location = New System.Drawing.Point(622, 240)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem57.Text = "NWR Erlaubnis-Id"
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.CustomizationFormText = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(622, 264)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(287, 76)
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem92
        '
        Me.LayoutControlItem92.Control = Me.cmdAusgangsadresseSpeichern
        Me.LayoutControlItem92.CustomizationFormText = "LayoutControlItem92"
        Me.LayoutControlItem92.Location = New System.Drawing.Point(314, 314)
        Me.LayoutControlItem92.Name = "LayoutControlItem92"
        Me.LayoutControlItem92.Size = New System.Drawing.Size(297, 26)
        Me.LayoutControlItem92.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem92.TextVisible = False
        '
        'LayoutControlItem98
        '
        Me.LayoutControlItem98.Control = Me.lueErwerber_NWRStaatCode
        Me.LayoutControlItem98.CustomizationFormText = "NWR StaatCode"
        Me.LayoutControlItem98.Location = New System.Drawing.Point(314, 264)
        Me.LayoutControlItem98.Name = "LayoutControlItem98"
        Me.LayoutControlItem98.Size = New System.Drawing.Size(297, 24)
        Me.LayoutControlItem98.Text = "NWR StaatCode"
        Me.LayoutControlItem98.TextSize = New System.Drawing.Size(146, 13)
        '
        'tabProtokoll
        '
        Me.tabProtokoll.CustomizationFormText = "Protokoll"
        Me.tabProtokoll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem62})
        Me.tabProtokoll.Location = New System.Drawing.Point(0, 0)
        Me.tabProtokoll.Name = "tabProtokoll"
        Me.tabProtokoll.Size = New System.Drawing.Size(909, 340)
        Me.tabProtokoll.Text = "Protokoll"
        '
        'LayoutControlItem62
        '
        Me.LayoutControlItem62.Control = Me.txtProtokoll
        Me.LayoutControlItem62.CustomizationFormText = "LayoutControlItem62"
        Me.LayoutControlItem62.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem62.Name = "LayoutControlItem62"
        Me.LayoutControlItem62.Size = New System.Drawing.Size(909, 340)
        Me.LayoutControlItem62.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem62.TextVisible = False
        '
        'tabUnterWT
        '
        Me.tabUnterWT.CustomizationFormText = "Unter-Waffenteile"
        Me.tabUnterWT.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem83, Me.EmptySpaceItem14, Me.EmptySpaceItem20, Me.LayoutControlItem84, Me.LayoutControlItem85, Me.LayoutControlItem86, Me.LayoutControlItem88})
        Me.tabUnterWT.Location = New System.Drawing.Point(0, 0)
        Me.tabUnterWT.Name = "tabUnterWT"
        Me.tabUnterWT.Size = New System.Drawing.Size(909, 340)
        Me.tabUnterWT.Text = "Unter-Waffenteile"
        '
        'LayoutControlItem83
        '
        Me.LayoutControlItem83.Control = Me.GridControlWaffenteile
        Me.LayoutControlItem83.CustomizationFormText = "LayoutControlItem83"
        Me.LayoutControlItem83.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem83.Name = "LayoutControlItem83"
        Me.LayoutControlItem83.Size = New System.Drawing.Size(509, 340)
        Me.LayoutControlItem83.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem83.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(509, 0)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(11, 340)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.AllowHotTrack = False
        Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Location = New System.Drawing.Point(520, 78)
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        Me.EmptySpaceItem20.Size = New System.Drawing.Size(389, 236)
        Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem84
        '
        Me.LayoutControlItem84.Control = Me.cmdWTHinzufuegen
        Me.LayoutControlItem84.CustomizationFormText = "LayoutControlItem84"
        Me.LayoutControlItem84.Location = New System.Drawing.Point(520, 0)
        Me.LayoutControlItem84.Name = "LayoutControlItem84"
        Me.LayoutControlItem84.Size = New System.Drawing.Size(389, 26)
        Me.LayoutControlItem84.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem84.TextVisible = False
        '
        'LayoutControlItem85
        '
        Me.LayoutControlItem85.Control = Me.cmdWaffenteilEntfernen
        Me.LayoutControlItem85.CustomizationFormText = "LayoutControlItem85"
        Me.LayoutControlItem85.Location = New System.Drawing.Point(520, 26)
        Me.LayoutControlItem85.Name = "LayoutControlItem85"
        Me.LayoutControlItem85.Size = New System.Drawing.Size(389, 26)
        Me.LayoutControlItem85.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem85.TextVisible = False
        '
        'LayoutControlItem86
        '
        Me.LayoutControlItem86.Control = Me.cmdRefresh
        Me.LayoutControlItem86.CustomizationFormText = "LayoutControlItem86"
        Me.LayoutControlItem86.Location = New System.Drawing.Point(520, 314)
        Me.LayoutControlItem86.Name = "LayoutControlItem86"
        Me.LayoutControlItem86.Size = New System.Drawing.Size(389, 26)
        Me.LayoutControlItem86.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem86.TextVisible = False
        '
        'LayoutControlItem88
        '
        Me.LayoutControlItem88.Control = Me.cmdWaffenteilTauschen
        Me.LayoutControlItem88.CustomizationFormText = "LayoutControlItem88"
        Me.LayoutControlItem88.Location = New System.Drawing.Point(520, 52)
        Me.LayoutControlItem88.Name = "LayoutControlItem88"
        Me.LayoutControlItem88.Size = New System.Drawing.Size(389, 26)
        Me.LayoutControlItem88.TextSize = New System.Drawing.Size(0, 0)
    End Sub

End Class
