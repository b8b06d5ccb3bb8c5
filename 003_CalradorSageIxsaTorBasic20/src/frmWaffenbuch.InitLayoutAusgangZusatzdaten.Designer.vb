Partial Class frmWaffenbuch
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.LayoutControlItem72.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem72.TextVisible = False
        '
        'LayoutControlItem101
        '
        Me.LayoutControlItem101.Control = Me.cmdEingangsadresseSpeichern
        Me.LayoutControlItem101.CustomizationFormText = "LayoutControlItem101"
        Me.LayoutControlItem101.Location = New System.Drawing.Point(253, 314)
        Me.LayoutControlItem101.Name = "LayoutControlItem101"
        Me.LayoutControlItem101.Size = New System.Drawing.Size(237, 26)
        Me.LayoutControlItem101.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem101.TextVisible = False
        '
        'LayoutControlItem106
        '
        Me.LayoutControlItem106.Control = Me.lueUeberlasser_NWRStaatCode
        Me.LayoutControlItem106.CustomizationFormText = "NWR StaatCode"
        Me.LayoutControlItem106.Location = New System.Drawing.Point(253, 264)
        Me.LayoutControlItem106.Name = "LayoutControlItem106"
        Me.LayoutControlItem106.Size = New System.Drawing.Size(237, 24)
        Me.LayoutControlItem106.Text = "NWR StaatCode"
        Me.LayoutControlItem106.TextSize = New System.Drawing.Size(146, 13)
        '
        'tabAusgangsdaten
        '
        Me.tabAusgangsdaten.CustomizationFormText = "Erwerberdaten"
        Me.tabAusgangsdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem9, Me.LayoutControlItem29, Me.EmptySpaceItem24, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.EmptySpaceItem14, Me.EmptySpaceItem26, Me.EmptySpaceItem27, Me.LayoutControlItem42, Me.LayoutControlItem44, Me.LayoutControlItem49, Me.LayoutControlItem40, Me.LayoutControlItem41, Me.LayoutControlItem43, Me.EmptySpaceItem30, Me.LayoutControlItem52, Me.EmptySpaceItem22, Me.EmptySpaceItem34, Me.LayoutControlItem54, Me.LayoutControlItem59, Me.lciErwerber_NWRPersonID, Me.EmptySpaceItem25, Me.lciErwerber_NWRErlaubnisID, Me.LayoutControlItem96, Me.EmptySpaceItem13, Me.LayoutControlItem102, Me.LayoutControlItem107})
        Me.tabAusgangsdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabAusgangsdaten.Name = "tabAusgangsdaten"
        Me.tabAusgangsdaten.Size = New System.Drawing.Size(795, 384)
        Me.tabAusgangsdaten.Text = "Ausgangsdaten"
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 179)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(244, 205)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.dteAusgangsdatum
        Me.LayoutControlItem29.CustomizationFormText = "Ausgangsdatum"
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem29.Text = "Ausgangsdatum"
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.AllowHotTrack = False
        Me.EmptySpaceItem24.CustomizationFormText = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem24.MaxSize = New System.Drawing.Size(0, 31)
        Me.EmptySpaceItem24.MinSize = New System.Drawing.Size(10, 31)
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        Me.EmptySpaceItem24.Size = New System.Drawing.Size(244, 31)
        Me.EmptySpaceItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem24.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.txtAusgangsbemerkung
        Me.LayoutControlItem30.CustomizationFormText = "Ausgangsbemerkung"
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(0, 124)
        Me.LayoutControlItem30.MinSize = New System.Drawing.Size(21, 124)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(244, 124)
        Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem30.Text = "Ausgangsbemerkung"
        Me.LayoutControlItem30.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.cboErwerber_Anrede
        Me.LayoutControlItem31.CustomizationFormText = "Anrede"
        Me.LayoutControlItem31.Location = New System.Drawing.Point(254, 0)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem31.Text = "Anrede"
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.txtErwerber_Vorname
        Me.LayoutControlItem32.CustomizationFormText = "Name"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(254, 48)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem32.Text = "Vorname"
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.txtErwerber_Nachname
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(254, 72)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem33.Text = "Nachname"
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.dteErwerber_Geburtsdatum
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(254, 120)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem34.Text = "Geburtsdatum"
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.txtErwerber_Strasse
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(254, 144)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem35.Text = "Straße"
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.txtErwerber_PLZ
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(254, 192)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem36.Text = "PLZ"
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.txtErwerber_Ort
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(254, 216)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem37.Text = "Ort"
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.txtErwerber_Land
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(254, 240)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem38.Text = "Land"
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.txtErwerber_EWB
        Me.LayoutControlItem39.CustomizationFormText = "Erwerbsberechtigung"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(508, 0)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem39.Text = "Erwerbsberechtigung"
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(754, 0)
        Me.EmptySpaceItem14.MaxSize = New System.Drawing.Size(0, 289)
        Me.EmptySpaceItem14.MinSize = New System.Drawing.Size(10, 289)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(41, 384)
        Me.EmptySpaceItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.AllowHotTrack = False
        Me.EmptySpaceItem26.CustomizationFormText = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Location = New System.Drawing.Point(244, 0)
        Me.EmptySpaceItem26.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem26.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        Me.EmptySpaceItem26.Size = New System.Drawing.Size(10, 384)
        Me.EmptySpaceItem26.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem26.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.AllowHotTrack = False
        Me.EmptySpaceItem27.CustomizationFormText = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Location = New System.Drawing.Point(498, 0)
        Me.EmptySpaceItem27.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem27.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        Me.EmptySpaceItem27.Size = New System.Drawing.Size(10, 384)
        Me.EmptySpaceItem27.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem27.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.txtErwerber_EWB_Ausstellungsbehoerde
        Me.LayoutControlItem42.CustomizationFormText = "Ausstellungsbehörde"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(508, 72)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem42.Text = "Ausstellungsbehörde"
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.dteErwerber_EWB_Ausstellungsdatum
        Me.LayoutControlItem44.CustomizationFormText = "Ausstellungsdatum"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(508, 96)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem44.Text = "Ausstellungsdatum"
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.txtErwerber_EWB_Nummer
        Me.LayoutControlItem49.CustomizationFormText = "Berechtigungsnummer"
        Me.LayoutControlItem49.Location = New System.Drawing.Point(508, 24)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem49.Text = "Berechtigungsnummer"
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.dteErwerber_EWB_GueltigVon
        Me.LayoutControlItem40.CustomizationFormText = "Gültig ab"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(508, 120)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem40.Text = "Gültig von"
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.dteErwerber_EWB_GueltigBis
        Me.LayoutControlItem41.CustomizationFormText = "Gültig bis"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(508, 144)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem41.Text = "Gültig bis"
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.txtErwerber_EWB_LfdNr
        Me.LayoutControlItem43.CustomizationFormText = "Laufende Nummer"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(508, 48)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(203, 24)
        Me.LayoutControlItem43.Text = "Laufende Nummer"
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem30
        '
        Me.EmptySpaceItem30.AllowHotTrack = False
        Me.EmptySpaceItem30.CustomizationFormText = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Location = New System.Drawing.Point(711, 48)
        Me.EmptySpaceItem30.Name = "EmptySpaceItem30"
        Me.EmptySpaceItem30.Size = New System.Drawing.Size(33, 24)
        Me.EmptySpaceItem30.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.txtErwerber_Geburtsort
        Me.LayoutControlItem52.CustomizationFormText = "Geburtsort"
        Me.LayoutControlItem52.Location = New System.Drawing.Point(254, 96)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem52.Text = "Geburtsort"
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.AllowHotTrack = False
        Me.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Location = New System.Drawing.Point(254, 340)
        Me.EmptySpaceItem22.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem22.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        Me.EmptySpaceItem22.Size = New System.Drawing.Size(244, 44)
        Me.EmptySpaceItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem34
        '
        Me.EmptySpaceItem34.AllowHotTrack = False
        Me.EmptySpaceItem34.CustomizationFormText = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Location = New System.Drawing.Point(744, 0)
        Me.EmptySpaceItem34.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem34.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem34.Name = "EmptySpaceItem34"
        Me.EmptySpaceItem34.Size = New System.Drawing.Size(10, 384)
        Me.EmptySpaceItem34.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem34.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.cmdAusgangsadresse
        Me.LayoutControlItem54.CustomizationFormText = "LayoutControlItem54"
        Me.LayoutControlItem54.Location = New System.Drawing.Point(254, 288)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(244, 26)
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem54.TextVisible = False
        '
        'LayoutControlItem59
        '
        Me.LayoutControlItem59.Control = Me.txtErwerber_Firma
        Me.LayoutControlItem59.CustomizationFormText = "Firmenname"
        Me.LayoutControlItem59.Location = New System.Drawing.Point(254, 24)
        Me.LayoutControlItem59.Name = "LayoutControlItem59"
        Me.LayoutControlItem59.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem59.Text = "Firmenname"
        Me.LayoutControlItem59.TextSize = New System.Drawing.Size(146, 13)
        '
        'lciErwerber_NWRPersonID
        '
        Me.lciErwerber_NWRPersonID.Control = Me.txtErwerber_NWRPersonID
        Me.lciErwerber_NWRPersonID.CustomizationFormText = "NWR Personen-Id"
        Me.lciErwerber_NWRPersonID.Location = New System.Drawing.Point(508, 224)
        Me.lciErwerber_NWRPersonID.Name = "lciErwerber_NWRPersonID"
        Me.lciErwerber_NWRPersonID.Size = New System.Drawing.Size(236, 24)
        Me.lciErwerber_NWRPersonID.Text = "NWR Personen-/Firmen-Id"
        Me.lciErwerber_NWRPersonID.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.AllowHotTrack = False
        Me.EmptySpaceItem25.CustomizationFormText = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Location = New System.Drawing.Point(508, 272)
        Me.EmptySpaceItem25.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        Me.EmptySpaceItem25.Size = New System.Drawing.Size(236, 112)
        Me.EmptySpaceItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem25.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciErwerber_NWRErlaubnisID
        '
        Me.lciErwerber_NWRErlaubnisID.Control = Me.txtErwerber_NWRErlaubnisID
        Me.lciErwerber_NWRErlaubnisID.CustomizationFormText = "NWR Erlaubnis-Id"
        Me.lciErwerber_NWRErlaubnisID.Location = New System.Drawing.Point(508, 248)
        Me.lciErwerber_NWRErlaubnisID.Name = "lciErwerber_NWRErlaubnisID"
        Me.lciErwerber_NWRErlaubnisID.Size = New System.Drawing.Size(236, 24)
        Me.lciErwerber_NWRErlaubnisID.Text = "NWR Erlaubnis-Id"
        Me.lciErwerber_NWRErlaubnisID.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem96
        '
        Me.LayoutControlItem96.Control = Me.txtErwerber_Postfach
        Me.LayoutControlItem96.CustomizationFormText = "Postfach"
        Me.LayoutControlItem96.Location = New System.Drawing.Point(254, 168)
        Me.LayoutControlItem96.Name = "LayoutControlItem96"
        Me.LayoutControlItem96.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem96.Text = "Postfach"
        Me.LayoutControlItem96.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(508, 168)
        Me.EmptySpaceItem13.MinSize = New System.Drawing.Size(104, 24)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(236, 56)
        Me.EmptySpaceItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem102
        '
        Me.LayoutControlItem102.Control = Me.cmdAusgangsadresseSpeichern
        Me.LayoutControlItem102.CustomizationFormText = "LayoutControlItem102"
        Me.LayoutControlItem102.Location = New System.Drawing.Point(254, 314)
        Me.LayoutControlItem102.Name = "LayoutControlItem102"
        Me.LayoutControlItem102.Size = New System.Drawing.Size(244, 26)
        Me.LayoutControlItem102.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem102.TextVisible = False
        '
        'LayoutControlItem107
        '
        Me.LayoutControlItem107.Control = Me.lueErwerber_NWRStaatCode
        Me.LayoutControlItem107.CustomizationFormText = "NWR StaatCode"
        Me.LayoutControlItem107.Location = New System.Drawing.Point(254, 264)
        Me.LayoutControlItem107.Name = "LayoutControlItem107"
        Me.LayoutControlItem107.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem107.Text = "NWR StaatCode"
        Me.LayoutControlItem107.TextSize = New System.Drawing.Size(146, 13)
        '
        'tabZusatzdaten
        '
        Me.tabZusatzdaten.CustomizationFormText = "Zusatzdaten"
        Me.tabZusatzdaten.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem45, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.EmptySpaceItem32, Me.EmptySpaceItem31, Me.EmptySpaceItem10, Me.LayoutControlItem48, Me.EmptySpaceItem33, Me.EmptySpaceItem35, Me.EmptySpaceItem23})
        Me.tabZusatzdaten.Location = New System.Drawing.Point(0, 0)
        Me.tabZusatzdaten.Name = "tabZusatzdaten"
        Me.tabZusatzdaten.Size = New System.Drawing.Size(795, 384)
        Me.tabZusatzdaten.Text = "Zusatzdaten"
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.txtErstelltAm
        Me.LayoutControlItem45.CustomizationFormText = "Erstellt am"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem45.Text = "Erstellt am"
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.txtGeaendertAm
        Me.LayoutControlItem46.CustomizationFormText = "Geändert am"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(244, 24)
        Me.LayoutControlItem46.Text = "Geändert am"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(146, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.txtMeldebehoerde
        Me.LayoutControlItem47.CustomizationFormText = "Adresse der Meldebehörde"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(254, 0)
        Me.LayoutControlItem47.MaxSize = New System.Drawing.Size(0, 139)
        Me.LayoutControlItem47.MinSize = New System.Drawing.Size(21, 139)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(236, 139)
        Me.LayoutControlItem47.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem47.Text = "Adresse der Meldebehörde"
        Me.LayoutControlItem47.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(146, 13)
        '
        'EmptySpaceItem32
        '
        Me.EmptySpaceItem32.AllowHotTrack = False
        Me.EmptySpaceItem32.CustomizationFormText = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItem32.MaxSize = New System.Drawing.Size(0, 289)
        Me.EmptySpaceItem32.MinSize = New System.Drawing.Size(10, 289)
        Me.EmptySpaceItem32.Name = "EmptySpaceItem32"
        Me.EmptySpaceItem32.Size = New System.Drawing.Size(295, 384)
        Me.EmptySpaceItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem32.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem31
        '
        Me.EmptySpaceItem31.AllowHotTrack = False
        Me.EmptySpaceItem31.CustomizationFormText = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Location = New System.Drawing.Point(244, 0)
        Me.EmptySpaceItem31.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem31.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem31.Name = "EmptySpaceItem31"
        Me.EmptySpaceItem31.Size = New System.Drawing.Size(10, 384)
        Me.EmptySpaceItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem31.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.CustomizationFormText = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(0, 227)
        Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 227)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(244, 336)
        Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.cmdBehoerdenauswahl
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(354, 139)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(136, 35)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'EmptySpaceItem33
        '
        Me.EmptySpaceItem33.AllowHotTrack = False
        Me.EmptySpaceItem33.CustomizationFormText = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Location = New System.Drawing.Point(254, 174)
        Me.EmptySpaceItem33.MaxSize = New System.Drawing.Size(0, 115)
        Me.EmptySpaceItem33.MinSize = New System.Drawing.Size(10, 115)
        Me.EmptySpaceItem33.Name = "EmptySpaceItem33"
        Me.EmptySpaceItem33.Size = New System.Drawing.Size(236, 210)
        Me.EmptySpaceItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem33.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem35
        '
        Me.EmptySpaceItem35.AllowHotTrack = False
        Me.EmptySpaceItem35.CustomizationFormText = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Location = New System.Drawing.Point(254, 139)
        Me.EmptySpaceItem35.MaxSize = New System.Drawing.Size(0, 35)
        Me.EmptySpaceItem35.MinSize = New System.Drawing.Size(10, 35)
        Me.EmptySpaceItem35.Name = "EmptySpaceItem35"
        Me.EmptySpaceItem35.Size = New System.Drawing.Size(100, 35)
        Me.EmptySpaceItem35.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem35.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.AllowHotTrack = False
        Me.EmptySpaceItem23.CustomizationFormText = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Location = New System.Drawing.Point(490, 0)
        Me.EmptySpaceItem23.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem23.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        Me.EmptySpaceItem23.Size = New System.Drawing.Size(10, 384)
        Me.EmptySpaceItem23.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem23.TextSize = New System.Drawing.Size(0, 0)
        '
        'tabProtokoll
        '
        Me.tabProtokoll.CustomizationFormText = "Protokoll"
        Me.tabProtokoll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14})
        Me.tabProtokoll.Location = New System.Drawing.Point(0, 0)
        Me.tabProtokoll.Name = "tabProtokoll"
        Me.tabProtokoll.Size = New System.Drawing.Size(795, 384)
        Me.tabProtokoll.Text = "Protokoll"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtProtokoll
        Me.LayoutControlItem14.CustomizationFormText = "Protokoll"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(795, 384)
        Me.LayoutControlItem14.Text = "Protokoll"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'tabWaffenteile
        '
        Me.tabWaffenteile.CustomizationFormText = "Waffenteile"
        Me.tabWaffenteile.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem46, Me.LayoutControlItem98, Me.EmptySpaceItem47, Me.LayoutControlItem99, Me.LayoutControlItem100, Me.LayoutControlItem97})
        Me.tabWaffenteile.Location = New System.Drawing.Point(0, 0)
        Me.tabWaffenteile.Name = "tabWaffenteile"
        Me.tabWaffenteile.Size = New System.Drawing.Size(795, 384)
        Me.tabWaffenteile.Text = "Waffenteile"
        '
        'EmptySpaceItem46
        '
        Me.EmptySpaceItem46.AllowHotTrack = False
        Me.EmptySpaceItem46.CustomizationFormText = "EmptySpaceItem46"
        Me.EmptySpaceItem46.Location = New System.Drawing.Point(487, 78)
        Me.EmptySpaceItem46.Name = "EmptySpaceItem46"
        Me.EmptySpaceItem46.Size = New System.Drawing.Size(308, 306)
        Me.EmptySpaceItem46.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem98
        '
        Me.LayoutControlItem98.Control = Me.GridControlWaffenteile
        Me.LayoutControlItem98.CustomizationFormText = "LayoutControlItem98"
        Me.LayoutControlItem98.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem98.Name = "LayoutControlItem98"
        Me.LayoutControlItem98.Size = New System.Drawing.Size(477, 384)
        Me.LayoutControlItem98.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem98.TextVisible = False
        '
        'EmptySpaceItem47
        '
        Me.EmptySpaceItem47.AllowHotTrack = False
        Me.EmptySpaceItem47.CustomizationFormText = "EmptySpaceItem47"
        Me.EmptySpaceItem47.Location = New System.Drawing.Point(477, 0)
        Me.EmptySpaceItem47.Name = "EmptySpaceItem47"
        Me.EmptySpaceItem47.Size = New System.Drawing.Size(10, 384)
        Me.EmptySpaceItem47.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem99
        '
        Me.LayoutControlItem99.Control = Me.cmdWTHinzufuegen
        Me.LayoutControlItem99.CustomizationFormText = "LayoutControlItem99"
        Me.LayoutControlItem99.Location = New System.Drawing.Point(487, 0)
        Me.LayoutControlItem99.Name = "LayoutControlItem99"
        Me.LayoutControlItem99.Size = New System.Drawing.Size(308, 26)
        Me.LayoutControlItem99.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem99.TextVisible = False
        '
        'LayoutControlItem100
        '
        Me.LayoutControlItem100.Control = Me.cmdWaffenteilEntfernen
        Me.LayoutControlItem100.CustomizationFormText = "LayoutControlItem100"
        Me.LayoutControlItem100.Location = New System.Drawing.Point(487, 26)
        Me.LayoutControlItem100.Name = "LayoutControlItem100"
        Me.LayoutControlItem100.Size = New System.Drawing.Size(308, 26)
        Me.LayoutControlItem100.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem100.TextVisible = False
        '
        'LayoutControlItem97
        '
        Me.LayoutControlItem97.Control = Me.cmdWaffenteilTauschen
        Me.LayoutControlItem97.CustomizationFormText = "LayoutControlItem97"
        Me.LayoutControlItem97.Location = New System.Drawing.Point(487, 52)
        Me.LayoutControlItem97.Name = "LayoutControlItem97"
        Me.LayoutControlItem97.Size = New System.Drawing.Size(308, 26)
        Me.LayoutControlItem97.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem97.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdSave
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(644, 735)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(113, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(110, 735)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(438, 26)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdNew
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(548, 735)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(96, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.ddbOptions
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(757, 735)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(72, 26)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'LayoutControlItem73
        '
        Me.LayoutControlItem73.Control = Me.cmdNWRMeldeCenter
        Me.LayoutControlItem73.CustomizationFormText = "LayoutControlItem73"
        Me.LayoutControlItem73.Location = New System.Drawing.Point(10, 735)
        Me.LayoutControlItem73.Name = "LayoutControlItem73"
        Me.LayoutControlItem73.Size = New System.Drawing.Size(100, 26)
        Me.LayoutControlItem73.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem73.TextVisible = False
        '
        'EmptySpaceItem48
        '
        Me.EmptySpaceItem48.AllowHotTrack = False
        Me.EmptySpaceItem48.CustomizationFormText = "EmptySpaceItem48"
        Me.EmptySpaceItem48.Location = New System.Drawing.Point(10, 274)
        Me.EmptySpaceItem48.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem48.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem48.Name = "EmptySpaceItem48"
        Me.EmptySpaceItem48.Size = New System.Drawing.Size(819, 10)
        Me.EmptySpaceItem48.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem48.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem49
        '
        Me.EmptySpaceItem49.AllowHotTrack = False
        Me.EmptySpaceItem49.CustomizationFormText = "EmptySpaceItem49"
        Me.EmptySpaceItem49.Location = New System.Drawing.Point(0, 761)
        Me.EmptySpaceItem49.Name = "EmptySpaceItem49"
        Me.EmptySpaceItem49.Size = New System.Drawing.Size(839, 10)
        Me.EmptySpaceItem49.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciInfo
        '
        Me.lciInfo.Control = Me.LabelControl1
        Me.lciInfo.CustomizationFormText = "lciInfo"
        Me.lciInfo.Location = New System.Drawing.Point(217, 715)
        Me.lciInfo.MaxSize = New System.Drawing.Size(547, 20)
        Me.lciInfo.MinSize = New System.Drawing.Size(547, 20)
        Me.lciInfo.Name = "lciInfo"
        Me.lciInfo.Size = New System.Drawing.Size(547, 20)
        Me.lciInfo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciInfo.TextSize = New System.Drawing.Size(0, 0)
        Me.lciInfo.TextVisible = False
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(764, 715)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(65, 20)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem50
        '
        Me.EmptySpaceItem50.AllowHotTrack = False
        Me.EmptySpaceItem50.CustomizationFormText = "EmptySpaceItem50"
        Me.EmptySpaceItem50.Location = New System.Drawing.Point(10, 715)
        Me.EmptySpaceItem50.MaxSize = New System.Drawing.Size(0, 20)
        Me.EmptySpaceItem50.MinSize = New System.Drawing.Size(10, 20)
        Me.EmptySpaceItem50.Name = "EmptySpaceItem50"
        Me.EmptySpaceItem50.Size = New System.Drawing.Size(207, 20)
        Me.EmptySpaceItem50.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem50.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(310, 124)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(319, 33)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'psPrinting
        '
        Me.psPrinting.Links.AddRange(New Object() {Me.PrintLinkWaffenbuch})
        '
        'PrintLinkWaffenbuch
        '
        Me.PrintLinkWaffenbuch.Component = Me.GridControl
        Me.PrintLinkWaffenbuch.Landscape = True
        Me.PrintLinkWaffenbuch.Margins = New System.Drawing.Printing.Margins(15, 15, 15, 15)
        Me.PrintLinkWaffenbuch.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintLinkWaffenbuch.PrintingSystemBase = Me.psPrinting
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(422, 690)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(80, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'cmdDatenKorrektur
        '
        Me.cmdDatenKorrektur.Location = New System.Drawing.Point(408, 402)
        Me.cmdDatenKorrektur.Name = "cmdDatenKorrektur"
        Me.cmdDatenKorrektur.Size = New System.Drawing.Size(109, 22)
        Me.cmdDatenKorrektur.StyleController = Me.LayoutControl
        Me.cmdDatenKorrektur.TabIndex = 178
        Me.cmdDatenKorrektur.Text = "Daten Korrigieren"
        '
        'LayoutControlItem109
        '
        Me.LayoutControlItem109.Control = Me.cmdDatenKorrektur
        Me.LayoutControlItem109.Location = New System.Drawing.Point(374, 71)
        Me.LayoutControlItem109.Name = "LayoutControlItem109"
        Me.LayoutControlItem109.Size = New System.Drawing.Size(113, 26)
        Me.LayoutControlItem109.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem109.TextVisible = False
        '
        'frmWaffenbuch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 737)
        Me.Controls.Add(Me.LayoutControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
    End Sub

End Class
