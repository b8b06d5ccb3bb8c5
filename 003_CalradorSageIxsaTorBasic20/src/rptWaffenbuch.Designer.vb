Partial Class rptWaffenbuch
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ShapeRectangle1 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle2 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle3 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle4 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle5 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle6 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle7 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtFeingliederung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAnlage1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtKategorie = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKategorie = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypAnlage1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypFeingliederung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_NWRErlaubnisId = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_NWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_NWRErlaubnisId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_NWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_NWRErlaubnisId = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_NWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_NWRErlaubnisId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_NWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNWRWaffeId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNWRWaffeIdLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_GueltigBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_GueltigBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAusgangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAusgangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEingangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEingangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_GueltigVon = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_LfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_GueltigVon = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_LfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAusgangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAusgangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEingangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasserAnrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEingangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenzusaetze = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenzusaetze = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtZustand = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBeschussdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBeschussamt = New DevExpress.XtraReports.UI.XRLabel()
        Me.chkBeschossen = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.txtWaffenkaliber = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenfabrikat = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenhersteller = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenart = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffennummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblZustand = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBeschussdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBeschussamt = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenkaliber = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenfabrikat = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenhersteller = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenart = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffennummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerberTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasserTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck3 = New DevExpress.XtraReports.UI.XRShape()
        Me.xrRechteck2 = New DevExpress.XtraReports.UI.XRShape()
        Me.xrRechteck1 = New DevExpress.XtraReports.UI.XRShape()
        Me.txtWaffenbezeichnung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtLfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenbucheintrag = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrShape1 = New DevExpress.XtraReports.UI.XRShape()
        Me.XrShape2 = New DevExpress.XtraReports.UI.XRShape()
        Me.xrRechteck6 = New DevExpress.XtraReports.UI.XRShape()
        Me.xrRechteck7 = New DevExpress.XtraReports.UI.XRShape()
        Me.DsIxsaTorWaffenbuch1 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorWaffenbuch()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.EvbevioWaHaPulverbuch20TableAdapter1 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuch20TableAdapters.EVBEVIOWaHaPulverbuch20TableAdapter()
        Me.EvbevioWaHaWaffenbuchTableAdapter1 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorWaffenbuchTableAdapters.EVBEVIOWaHaWaffenbuchTableAdapter()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblEigenNWREID = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNWREIDLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenName = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNWRPID = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNWRPIDLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBuch = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenkarte = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.EvbevioWaHaWaffenbuchTableAdapter2 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorWaffenbuchTableAdapters.EVBEVIOWaHaWaffenbuchTableAdapter()
        CType(Me.DsIxsaTorWaffenbuch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtFeingliederung, Me.txtAnlage1, Me.txtKategorie, Me.lblKategorie, Me.lblTypAnlage1, Me.lblTypFeingliederung, Me.txtUeberlasser_NWRErlaubnisId, Me.txtUeberlasser_NWRPersonId, Me.lblUeberlasser_NWRErlaubnisId, Me.lblUeberlasser_NWRPersonId, Me.txtErwerber_NWRErlaubnisId, Me.txtErwerber_NWRPersonId, Me.lblErwerber_NWRErlaubnisId, Me.lblErwerber_NWRPersonId, Me.lblNWRWaffeId, Me.lblNWRWaffeIdLabel, Me.txtErwerber_Firma, Me.lblErwerber_Firma, Me.txtUeberlasser_Firma, Me.lblUeberlasser_Firma, Me.txtErwerber_EWB_GueltigBis, Me.lblErwerber_EWB_GueltigBis, Me.lblAusgangsbemerkung, Me.txtAusgangsbemerkung, Me.lblEingangsbemerkung, Me.txtEingangsbemerkung, Me.txtErwerber_PLZ, Me.txtErwerber_Strasse, Me.txtErwerber_Geburtsort, Me.txtErwerber_Geburtsdatum, Me.lblErwerber_Land, Me.lblErwerber_Ort, Me.lblErwerber_PLZ, Me.lblErwerber_Strasse, Me.lblErwerber_Geburtsort, Me.lblErwerber_Geburtsdatum, Me.lblErwerber_Nachname, Me.lblErwerber_Vorname, Me.lblErwerber_Anrede, Me.txtErwerber_Anrede, Me.txtErwerber_Ort, Me.lblErwerber_EWB_GueltigVon, Me.lblErwerber_EWB_Ausstellungsbehoerde, Me.lblErwerber_EWB_LfdNr, Me.lblErwerber_EWB_Nummer, Me.lblErwerber_EWB, Me.txtErwerber_EWB_Ausstellungsbehoerde, Me.txtErwerber_EWB_GueltigVon, Me.txtErwerber_EWB_Ausstellungsdatum, Me.txtErwerber_EWB_LfdNr, Me.txtErwerber_EWB_Nummer, Me.txtErwerber_EWB, Me.lblAusgangsdatum, Me.txtErwerber_Nachname, Me.txtErwerber_Vorname, Me.txtAusgangsdatum, Me.lblErwerber_EWB_Ausstellungsdatum, Me.txtErwerber_Land, Me.txtUeberlasser_Land, Me.txtUeberlasser_Ort, Me.txtUeberlasser_PLZ, Me.txtUeberlasser_Strasse, Me.txtUeberlasser_Geburtsdatum, Me.txtUeberlasser_Geburtsort, Me.txtUeberlasser_Nachname, Me.txtUeberlasser_Vorname, Me.txtUeberlasser_Anrede, Me.txtEingangsdatum, Me.lblUeberlasser_Land, Me.lblUeberlasser_Ort, Me.lblUeberlasser_PLZ, Me.lblUeberlasser_Strasse, Me.lblUeberlasser_Geburtsdatum, Me.lblUeberlasser_Geburtsort, Me.lblUeberlasser_Nachname, Me.lblUeberlasser_Vorname, Me.lblUeberlasserAnrede, Me.lblEingangsdatum, Me.txtWaffenbemerkung, Me.lblWaffenbemerkung, Me.txtWaffenzusaetze, Me.lblWaffenzusaetze, Me.txtZustand, Me.txtBeschussdatum, Me.txtBeschussamt, Me.chkBeschossen, Me.txtWaffenkaliber, Me.txtWaffenfabrikat, Me.txtWaffenhersteller, Me.txtWaffenart, Me.txtWaffennummer, Me.lblZustand, Me.lblBeschussdatum, Me.lblBeschussamt, Me.lblWaffenkaliber, Me.lblWaffenfabrikat, Me.lblWaffenhersteller, Me.lblWaffenart, Me.lblWaffennummer, Me.lblErwerberTitle, Me.lblUeberlasserTitle, Me.xrRechteck3, Me.xrRechteck2, Me.xrRechteck1, Me.txtWaffenbezeichnung, Me.txtLfdNr, Me.lblWaffenbucheintrag, Me.XrShape2, Me.xrRechteck6, Me.xrRechteck7, Me.XrShape1})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 2400.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBandExceptFirstEntry
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtFeingliederung
        '
        Me.txtFeingliederung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.NWRwaffentypFeingliederung")})
        Me.txtFeingliederung.Dpi = 254.0!
        Me.txtFeingliederung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFeingliederung.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 533.979!)
        Me.txtFeingliederung.Multiline = True
        Me.txtFeingliederung.Name = "txtFeingliederung"
        Me.txtFeingliederung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtFeingliederung.SizeF = New System.Drawing.SizeF(520.4579!, 42.00018!)
        Me.txtFeingliederung.StylePriority.UseFont = False
        Me.txtFeingliederung.Text = "txtFeingliederung"
        '
        'txtAnlage1
        '
        Me.txtAnlage1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.NWRwaffentypAnlage1")})
        Me.txtAnlage1.Dpi = 254.0!
        Me.txtAnlage1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAnlage1.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 491.979!)
        Me.txtAnlage1.Multiline = True
        Me.txtAnlage1.Name = "txtAnlage1"
        Me.txtAnlage1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAnlage1.SizeF = New System.Drawing.SizeF(521.3118!, 42.0!)
        Me.txtAnlage1.StylePriority.UseFont = False
        Me.txtAnlage1.Text = "txtAnlage1"
        '
        'txtKategorie
        '
        Me.txtKategorie.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.NWRwaffenkategorie")})
        Me.txtKategorie.Dpi = 254.0!
        Me.txtKategorie.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtKategorie.LocationFloat = New DevExpress.Utils.PointFloat(345.8329!, 449.979!)
        Me.txtKategorie.Multiline = True
        Me.txtKategorie.Name = "txtKategorie"
        Me.txtKategorie.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtKategorie.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtKategorie.StylePriority.UseFont = False
        Me.txtKategorie.Text = "txtKategorie"
        '
        'lblKategorie
        '
        Me.lblKategorie.Dpi = 254.0!
        Me.lblKategorie.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKategorie.LocationFloat = New DevExpress.Utils.PointFloat(36.1454!, 449.979!)
        Me.lblKategorie.Name = "lblKategorie"
        Me.lblKategorie.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblKategorie.SizeF = New System.Drawing.SizeF(285.8543!, 42.0!)
        Me.lblKategorie.StylePriority.UseFont = False
        Me.lblKategorie.Text = "Kategorie:"
        Me.lblKategorie.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTypAnlage1
        '
        Me.lblTypAnlage1.Dpi = 254.0!
        Me.lblTypAnlage1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypAnlage1.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 491.979!)
        Me.lblTypAnlage1.Name = "lblTypAnlage1"
        Me.lblTypAnlage1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblTypAnlage1.SizeF = New System.Drawing.SizeF(284.9997!, 42.0!)
        Me.lblTypAnlage1.StylePriority.UseFont = False
        Me.lblTypAnlage1.Text = "Typ Anlage 1:"
        Me.lblTypAnlage1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTypFeingliederung
        '
        Me.lblTypFeingliederung.Dpi = 254.0!
        Me.lblTypFeingliederung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypFeingliederung.LocationFloat = New DevExpress.Utils.PointFloat(36.1454!, 533.979!)
        Me.lblTypFeingliederung.Name = "lblTypFeingliederung"
        Me.lblTypFeingliederung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblTypFeingliederung.SizeF = New System.Drawing.SizeF(285.8543!, 42.00006!)
        Me.lblTypFeingliederung.StylePriority.UseFont = False
        Me.lblTypFeingliederung.Text = "Typ Feingliederung:"
        Me.lblTypFeingliederung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtUeberlasser_NWRErlaubnisId
        '
        Me.txtUeberlasser_NWRErlaubnisId.CanGrow = False
        Me.txtUeberlasser_NWRErlaubnisId.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_NWRErlaubnisID")})
        Me.txtUeberlasser_NWRErlaubnisId.Dpi = 254.0!
        Me.txtUeberlasser_NWRErlaubnisId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_NWRErlaubnisId.LocationFloat = New DevExpress.Utils.PointFloat(345.8329!, 1412.25!)
        Me.txtUeberlasser_NWRErlaubnisId.Name = "txtUeberlasser_NWRErlaubnisId"
        Me.txtUeberlasser_NWRErlaubnisId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_NWRErlaubnisId.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_NWRErlaubnisId.StylePriority.UseFont = False
        Me.txtUeberlasser_NWRErlaubnisId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_NWRErlaubnisId.WordWrap = False
        '
        'txtUeberlasser_NWRPersonId
        '
        Me.txtUeberlasser_NWRPersonId.CanGrow = False
        Me.txtUeberlasser_NWRPersonId.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_NWRPersonID")})
        Me.txtUeberlasser_NWRPersonId.Dpi = 254.0!
        Me.txtUeberlasser_NWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_NWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(345.8329!, 1370.25!)
        Me.txtUeberlasser_NWRPersonId.Name = "txtUeberlasser_NWRPersonId"
        Me.txtUeberlasser_NWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_NWRPersonId.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_NWRPersonId.StylePriority.UseFont = False
        Me.txtUeberlasser_NWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_NWRPersonId.WordWrap = False
        '
        'lblUeberlasser_NWRErlaubnisId
        '
        Me.lblUeberlasser_NWRErlaubnisId.Dpi = 254.0!
        Me.lblUeberlasser_NWRErlaubnisId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_NWRErlaubnisId.LocationFloat = New DevExpress.Utils.PointFloat(36.1454!, 1412.25!)
        Me.lblUeberlasser_NWRErlaubnisId.Name = "lblUeberlasser_NWRErlaubnisId"
        Me.lblUeberlasser_NWRErlaubnisId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_NWRErlaubnisId.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblUeberlasser_NWRErlaubnisId.StylePriority.UseFont = False
        Me.lblUeberlasser_NWRErlaubnisId.Text = "NWR Erlaubnis-Id :"
        Me.lblUeberlasser_NWRErlaubnisId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_NWRPersonId
        '
        Me.lblUeberlasser_NWRPersonId.Dpi = 254.0!
        Me.lblUeberlasser_NWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_NWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(36.1454!, 1370.25!)
        Me.lblUeberlasser_NWRPersonId.Name = "lblUeberlasser_NWRPersonId"
        Me.lblUeberlasser_NWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_NWRPersonId.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblUeberlasser_NWRPersonId.StylePriority.UseFont = False
        Me.lblUeberlasser_NWRPersonId.Text = "NWR Person-Id :"
        Me.lblUeberlasser_NWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_NWRErlaubnisId
        '
        Me.txtErwerber_NWRErlaubnisId.CanGrow = False
        Me.txtErwerber_NWRErlaubnisId.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_NWRErlaubnisID")})
        Me.txtErwerber_NWRErlaubnisId.Dpi = 254.0!
        Me.txtErwerber_NWRErlaubnisId.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_NWRErlaubnisId.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1412.25!)
        Me.txtErwerber_NWRErlaubnisId.Name = "txtErwerber_NWRErlaubnisId"
        Me.txtErwerber_NWRErlaubnisId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_NWRErlaubnisId.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_NWRErlaubnisId.StylePriority.UseFont = False
        Me.txtErwerber_NWRErlaubnisId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_NWRErlaubnisId.WordWrap = False
        '
        'txtErwerber_NWRPersonId
        '
        Me.txtErwerber_NWRPersonId.CanGrow = False
        Me.txtErwerber_NWRPersonId.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_NWRPersonID")})
        Me.txtErwerber_NWRPersonId.Dpi = 254.0!
        Me.txtErwerber_NWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_NWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1370.25!)
        Me.txtErwerber_NWRPersonId.Name = "txtErwerber_NWRPersonId"
        Me.txtErwerber_NWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_NWRPersonId.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_NWRPersonId.StylePriority.UseFont = False
        Me.txtErwerber_NWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_NWRPersonId.WordWrap = False
        '
        'lblErwerber_NWRErlaubnisId
        '
        Me.lblErwerber_NWRErlaubnisId.Dpi = 254.0!
        Me.lblErwerber_NWRErlaubnisId.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_NWRErlaubnisId.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1412.25!)
        Me.lblErwerber_NWRErlaubnisId.Name = "lblErwerber_NWRErlaubnisId"
        Me.lblErwerber_NWRErlaubnisId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_NWRErlaubnisId.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_NWRErlaubnisId.StylePriority.UseFont = False
        Me.lblErwerber_NWRErlaubnisId.Text = "NWR Erlaubnis-Id :"
        Me.lblErwerber_NWRErlaubnisId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_NWRPersonId
        '
        Me.lblErwerber_NWRPersonId.Dpi = 254.0!
        Me.lblErwerber_NWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_NWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(921.0006!, 1370.25!)
        Me.lblErwerber_NWRPersonId.Name = "lblErwerber_NWRPersonId"
        Me.lblErwerber_NWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_NWRPersonId.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_NWRPersonId.StylePriority.UseFont = False
        Me.lblErwerber_NWRPersonId.Text = "NWR Person-Id :"
        Me.lblErwerber_NWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblNWRWaffeId
        '
        Me.lblNWRWaffeId.CanGrow = False
        Me.lblNWRWaffeId.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.NWRWaffeID")})
        Me.lblNWRWaffeId.Dpi = 254.0!
        Me.lblNWRWaffeId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNWRWaffeId.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 196.0!)
        Me.lblNWRWaffeId.Name = "lblNWRWaffeId"
        Me.lblNWRWaffeId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblNWRWaffeId.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.lblNWRWaffeId.StylePriority.UseFont = False
        Me.lblNWRWaffeId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.lblNWRWaffeId.WordWrap = False
        '
        'lblNWRWaffeIdLabel
        '
        Me.lblNWRWaffeIdLabel.Dpi = 254.0!
        Me.lblNWRWaffeIdLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNWRWaffeIdLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 196.0!)
        Me.lblNWRWaffeIdLabel.Name = "lblNWRWaffeIdLabel"
        Me.lblNWRWaffeIdLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblNWRWaffeIdLabel.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblNWRWaffeIdLabel.StylePriority.UseFont = False
        Me.lblNWRWaffeIdLabel.Text = "NWR-Id :"
        Me.lblNWRWaffeIdLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Firma
        '
        Me.txtErwerber_Firma.CanGrow = False
        Me.txtErwerber_Firma.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Firma")})
        Me.txtErwerber_Firma.Dpi = 254.0!
        Me.txtErwerber_Firma.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_Firma.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 956.7919!)
        Me.txtErwerber_Firma.Name = "txtErwerber_Firma"
        Me.txtErwerber_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Firma.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Firma.StylePriority.UseFont = False
        Me.txtErwerber_Firma.Text = "txtErwerber_Vorname"
        Me.txtErwerber_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Firma.WordWrap = False
        '
        'lblErwerber_Firma
        '
        Me.lblErwerber_Firma.Dpi = 254.0!
        Me.lblErwerber_Firma.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_Firma.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 956.7919!)
        Me.lblErwerber_Firma.Name = "lblErwerber_Firma"
        Me.lblErwerber_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Firma.SizeF = New System.Drawing.SizeF(285.0002!, 42.0!)
        Me.lblErwerber_Firma.StylePriority.UseFont = False
        Me.lblErwerber_Firma.Text = "Firmenname:"
        Me.lblErwerber_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtUeberlasser_Firma
        '
        Me.txtUeberlasser_Firma.CanGrow = False
        Me.txtUeberlasser_Firma.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Firma")})
        Me.txtUeberlasser_Firma.Dpi = 254.0!
        Me.txtUeberlasser_Firma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Firma.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 956.7917!)
        Me.txtUeberlasser_Firma.Name = "txtUeberlasser_Firma"
        Me.txtUeberlasser_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Firma.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Firma.StylePriority.UseFont = False
        Me.txtUeberlasser_Firma.Text = "txtUeberlasser_Firma"
        Me.txtUeberlasser_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Firma.WordWrap = False
        '
        'lblUeberlasser_Firma
        '
        Me.lblUeberlasser_Firma.Dpi = 254.0!
        Me.lblUeberlasser_Firma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Firma.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 956.7916!)
        Me.lblUeberlasser_Firma.Name = "lblUeberlasser_Firma"
        Me.lblUeberlasser_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Firma.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblUeberlasser_Firma.StylePriority.UseFont = False
        Me.lblUeberlasser_Firma.Text = "Firmenname :"
        Me.lblUeberlasser_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_EWB_GueltigBis
        '
        Me.txtErwerber_EWB_GueltigBis.CanGrow = False
        Me.txtErwerber_EWB_GueltigBis.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_GueltigBis")})
        Me.txtErwerber_EWB_GueltigBis.Dpi = 254.0!
        Me.txtErwerber_EWB_GueltigBis.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_EWB_GueltigBis.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1740.854!)
        Me.txtErwerber_EWB_GueltigBis.Name = "txtErwerber_EWB_GueltigBis"
        Me.txtErwerber_EWB_GueltigBis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_GueltigBis.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_EWB_GueltigBis.StylePriority.UseFont = False
        Me.txtErwerber_EWB_GueltigBis.Text = "txtErwerber_EWB_GueltigBis"
        Me.txtErwerber_EWB_GueltigBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_GueltigBis.WordWrap = False
        '
        'lblErwerber_EWB_GueltigBis
        '
        Me.lblErwerber_EWB_GueltigBis.Dpi = 254.0!
        Me.lblErwerber_EWB_GueltigBis.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_EWB_GueltigBis.LocationFloat = New DevExpress.Utils.PointFloat(921.0006!, 1740.854!)
        Me.lblErwerber_EWB_GueltigBis.Name = "lblErwerber_EWB_GueltigBis"
        Me.lblErwerber_EWB_GueltigBis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_GueltigBis.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_EWB_GueltigBis.StylePriority.UseFont = False
        Me.lblErwerber_EWB_GueltigBis.Text = "Gültig bis :"
        Me.lblErwerber_EWB_GueltigBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblAusgangsbemerkung
        '
        Me.lblAusgangsbemerkung.Dpi = 254.0!
        Me.lblAusgangsbemerkung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAusgangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(926.0003!, 1851.771!)
        Me.lblAusgangsbemerkung.Name = "lblAusgangsbemerkung"
        Me.lblAusgangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAusgangsbemerkung.SizeF = New System.Drawing.SizeF(370.0!, 42.0!)
        Me.lblAusgangsbemerkung.StylePriority.UseFont = False
        Me.lblAusgangsbemerkung.Text = "Ausgangsbemerkung :"
        Me.lblAusgangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtAusgangsbemerkung
        '
        Me.txtAusgangsbemerkung.CanGrow = False
        Me.txtAusgangsbemerkung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ausgangsbemerkung")})
        Me.txtAusgangsbemerkung.Dpi = 254.0!
        Me.txtAusgangsbemerkung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAusgangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(926.0003!, 1893.771!)
        Me.txtAusgangsbemerkung.Multiline = True
        Me.txtAusgangsbemerkung.Name = "txtAusgangsbemerkung"
        Me.txtAusgangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAusgangsbemerkung.SizeF = New System.Drawing.SizeF(835.9998!, 438.3333!)
        Me.txtAusgangsbemerkung.StylePriority.UseFont = False
        Me.txtAusgangsbemerkung.Text = "txtAusgangsbemerkung"
        Me.txtAusgangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEingangsbemerkung
        '
        Me.lblEingangsbemerkung.Dpi = 254.0!
        Me.lblEingangsbemerkung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEingangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1851.771!)
        Me.lblEingangsbemerkung.Name = "lblEingangsbemerkung"
        Me.lblEingangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEingangsbemerkung.SizeF = New System.Drawing.SizeF(370.0!, 42.0!)
        Me.lblEingangsbemerkung.StylePriority.UseFont = False
        Me.lblEingangsbemerkung.Text = "Eingangsbemerkung :"
        Me.lblEingangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtEingangsbemerkung
        '
        Me.txtEingangsbemerkung.CanGrow = False
        Me.txtEingangsbemerkung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Eingangsbemerkung")})
        Me.txtEingangsbemerkung.Dpi = 254.0!
        Me.txtEingangsbemerkung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtEingangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(36.14573!, 1893.771!)
        Me.txtEingangsbemerkung.Multiline = True
        Me.txtEingangsbemerkung.Name = "txtEingangsbemerkung"
        Me.txtEingangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEingangsbemerkung.SizeF = New System.Drawing.SizeF(836.0!, 438.3333!)
        Me.txtEingangsbemerkung.StylePriority.UseFont = False
        Me.txtEingangsbemerkung.Text = "txtEingangsbemerkung"
        Me.txtEingangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_PLZ
        '
        Me.txtErwerber_PLZ.CanGrow = False
        Me.txtErwerber_PLZ.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_PLZ")})
        Me.txtErwerber_PLZ.Dpi = 254.0!
        Me.txtErwerber_PLZ.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1210.792!)
        Me.txtErwerber_PLZ.Name = "txtErwerber_PLZ"
        Me.txtErwerber_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_PLZ.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_PLZ.StylePriority.UseFont = False
        Me.txtErwerber_PLZ.Text = "txtErwerber_PLZ"
        Me.txtErwerber_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_PLZ.WordWrap = False
        '
        'txtErwerber_Strasse
        '
        Me.txtErwerber_Strasse.CanGrow = False
        Me.txtErwerber_Strasse.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Strasse")})
        Me.txtErwerber_Strasse.Dpi = 254.0!
        Me.txtErwerber_Strasse.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1168.792!)
        Me.txtErwerber_Strasse.Name = "txtErwerber_Strasse"
        Me.txtErwerber_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Strasse.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_Strasse.StylePriority.UseFont = False
        Me.txtErwerber_Strasse.Text = "txtErwerber_Strasse"
        Me.txtErwerber_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Strasse.WordWrap = False
        '
        'txtErwerber_Geburtsort
        '
        Me.txtErwerber_Geburtsort.CanGrow = False
        Me.txtErwerber_Geburtsort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Geburtsort")})
        Me.txtErwerber_Geburtsort.Dpi = 254.0!
        Me.txtErwerber_Geburtsort.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1084.791!)
        Me.txtErwerber_Geburtsort.Name = "txtErwerber_Geburtsort"
        Me.txtErwerber_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Geburtsort.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Geburtsort.StylePriority.UseFont = False
        Me.txtErwerber_Geburtsort.Text = "txtErwerber_Geburtsort"
        Me.txtErwerber_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Geburtsort.WordWrap = False
        '
        'txtErwerber_Geburtsdatum
        '
        Me.txtErwerber_Geburtsdatum.CanGrow = False
        Me.txtErwerber_Geburtsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Geburtsdatum")})
        Me.txtErwerber_Geburtsdatum.Dpi = 254.0!
        Me.txtErwerber_Geburtsdatum.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1126.791!)
        Me.txtErwerber_Geburtsdatum.Name = "txtErwerber_Geburtsdatum"
        Me.txtErwerber_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Geburtsdatum.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_Geburtsdatum.StylePriority.UseFont = False
        Me.txtErwerber_Geburtsdatum.Text = "txtErwerber_Geburtsdatum"
        Me.txtErwerber_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Geburtsdatum.WordWrap = False
        '
        'lblErwerber_Land
        '
        Me.lblErwerber_Land.Dpi = 254.0!
        Me.lblErwerber_Land.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_Land.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1294.792!)
        Me.lblErwerber_Land.Name = "lblErwerber_Land"
        Me.lblErwerber_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Land.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_Land.StylePriority.UseFont = False
        Me.lblErwerber_Land.Text = "Land :"
        Me.lblErwerber_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Ort
        '
        Me.lblErwerber_Ort.Dpi = 254.0!
        Me.lblErwerber_Ort.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_Ort.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1252.792!)
        Me.lblErwerber_Ort.Name = "lblErwerber_Ort"
        Me.lblErwerber_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Ort.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_Ort.StylePriority.UseFont = False
        Me.lblErwerber_Ort.Text = "Ort :"
        Me.lblErwerber_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_PLZ
        '
        Me.lblErwerber_PLZ.Dpi = 254.0!
        Me.lblErwerber_PLZ.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(921.0006!, 1210.792!)
        Me.lblErwerber_PLZ.Name = "lblErwerber_PLZ"
        Me.lblErwerber_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_PLZ.SizeF = New System.Drawing.SizeF(285.0!, 42.00012!)
        Me.lblErwerber_PLZ.StylePriority.UseFont = False
        Me.lblErwerber_PLZ.Text = "PLZ :"
        Me.lblErwerber_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Strasse
        '
        Me.lblErwerber_Strasse.Dpi = 254.0!
        Me.lblErwerber_Strasse.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(921.0006!, 1168.792!)
        Me.lblErwerber_Strasse.Name = "lblErwerber_Strasse"
        Me.lblErwerber_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Strasse.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_Strasse.StylePriority.UseFont = False
        Me.lblErwerber_Strasse.Text = "Straße :"
        Me.lblErwerber_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Geburtsort
        '
        Me.lblErwerber_Geburtsort.Dpi = 254.0!
        Me.lblErwerber_Geburtsort.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1084.791!)
        Me.lblErwerber_Geburtsort.Name = "lblErwerber_Geburtsort"
        Me.lblErwerber_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Geburtsort.SizeF = New System.Drawing.SizeF(285.0002!, 42.0!)
        Me.lblErwerber_Geburtsort.StylePriority.UseFont = False
        Me.lblErwerber_Geburtsort.Text = "Geburtsort :"
        Me.lblErwerber_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Geburtsdatum
        '
        Me.lblErwerber_Geburtsdatum.Dpi = 254.0!
        Me.lblErwerber_Geburtsdatum.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1126.791!)
        Me.lblErwerber_Geburtsdatum.Name = "lblErwerber_Geburtsdatum"
        Me.lblErwerber_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Geburtsdatum.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_Geburtsdatum.StylePriority.UseFont = False
        Me.lblErwerber_Geburtsdatum.Text = "Geburtsdatum :"
        Me.lblErwerber_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Nachname
        '
        Me.lblErwerber_Nachname.Dpi = 254.0!
        Me.lblErwerber_Nachname.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1040.792!)
        Me.lblErwerber_Nachname.Name = "lblErwerber_Nachname"
        Me.lblErwerber_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Nachname.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_Nachname.StylePriority.UseFont = False
        Me.lblErwerber_Nachname.Text = "Nachname :"
        Me.lblErwerber_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Vorname
        '
        Me.lblErwerber_Vorname.Dpi = 254.0!
        Me.lblErwerber_Vorname.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(921.0006!, 998.7919!)
        Me.lblErwerber_Vorname.Name = "lblErwerber_Vorname"
        Me.lblErwerber_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Vorname.SizeF = New System.Drawing.SizeF(285.0002!, 41.99994!)
        Me.lblErwerber_Vorname.StylePriority.UseFont = False
        Me.lblErwerber_Vorname.Text = "Vorname:"
        Me.lblErwerber_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Anrede
        '
        Me.lblErwerber_Anrede.Dpi = 254.0!
        Me.lblErwerber_Anrede.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 914.7917!)
        Me.lblErwerber_Anrede.Name = "lblErwerber_Anrede"
        Me.lblErwerber_Anrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Anrede.SizeF = New System.Drawing.SizeF(285.0002!, 42.0!)
        Me.lblErwerber_Anrede.StylePriority.UseFont = False
        Me.lblErwerber_Anrede.Text = "Anrede :"
        Me.lblErwerber_Anrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Anrede
        '
        Me.txtErwerber_Anrede.CanGrow = False
        Me.txtErwerber_Anrede.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Anrede")})
        Me.txtErwerber_Anrede.Dpi = 254.0!
        Me.txtErwerber_Anrede.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 914.7916!)
        Me.txtErwerber_Anrede.Name = "txtErwerber_Anrede"
        Me.txtErwerber_Anrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Anrede.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Anrede.StylePriority.UseFont = False
        Me.txtErwerber_Anrede.Text = "txtErwerber_Anrede"
        Me.txtErwerber_Anrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Anrede.WordWrap = False
        '
        'txtErwerber_Ort
        '
        Me.txtErwerber_Ort.CanGrow = False
        Me.txtErwerber_Ort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Ort")})
        Me.txtErwerber_Ort.Dpi = 254.0!
        Me.txtErwerber_Ort.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_Ort.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1252.792!)
        Me.txtErwerber_Ort.Name = "txtErwerber_Ort"
        Me.txtErwerber_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Ort.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Ort.StylePriority.UseFont = False
        Me.txtErwerber_Ort.Text = "txtErwerber_Ort"
        Me.txtErwerber_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Ort.WordWrap = False
        '
        'lblErwerber_EWB_GueltigVon
        '
        Me.lblErwerber_EWB_GueltigVon.Dpi = 254.0!
        Me.lblErwerber_EWB_GueltigVon.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_EWB_GueltigVon.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1698.853!)
        Me.lblErwerber_EWB_GueltigVon.Name = "lblErwerber_EWB_GueltigVon"
        Me.lblErwerber_EWB_GueltigVon.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_GueltigVon.SizeF = New System.Drawing.SizeF(285.0001!, 42.00012!)
        Me.lblErwerber_EWB_GueltigVon.StylePriority.UseFont = False
        Me.lblErwerber_EWB_GueltigVon.Text = "Gültig von :"
        Me.lblErwerber_EWB_GueltigVon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_Ausstellungsbehoerde
        '
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1614.854!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Name = "lblErwerber_EWB_Ausstellungsbehoerde"
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(285.0001!, 41.99976!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.StylePriority.UseFont = False
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Text = "Ausgestellt von :"
        Me.lblErwerber_EWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_LfdNr
        '
        Me.lblErwerber_EWB_LfdNr.Dpi = 254.0!
        Me.lblErwerber_EWB_LfdNr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_EWB_LfdNr.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1572.854!)
        Me.lblErwerber_EWB_LfdNr.Name = "lblErwerber_EWB_LfdNr"
        Me.lblErwerber_EWB_LfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_LfdNr.SizeF = New System.Drawing.SizeF(285.0001!, 41.99976!)
        Me.lblErwerber_EWB_LfdNr.StylePriority.UseFont = False
        Me.lblErwerber_EWB_LfdNr.Text = "Laufende Nr. :"
        Me.lblErwerber_EWB_LfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_Nummer
        '
        Me.lblErwerber_EWB_Nummer.Dpi = 254.0!
        Me.lblErwerber_EWB_Nummer.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_EWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1530.854!)
        Me.lblErwerber_EWB_Nummer.Name = "lblErwerber_EWB_Nummer"
        Me.lblErwerber_EWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Nummer.SizeF = New System.Drawing.SizeF(285.0002!, 41.99976!)
        Me.lblErwerber_EWB_Nummer.StylePriority.UseFont = False
        Me.lblErwerber_EWB_Nummer.Text = "EWB-Nr. :"
        Me.lblErwerber_EWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB
        '
        Me.lblErwerber_EWB.Dpi = 254.0!
        Me.lblErwerber_EWB.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_EWB.LocationFloat = New DevExpress.Utils.PointFloat(921.0006!, 1488.854!)
        Me.lblErwerber_EWB.Name = "lblErwerber_EWB"
        Me.lblErwerber_EWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_EWB.StylePriority.UseFont = False
        Me.lblErwerber_EWB.Text = "EWB :"
        Me.lblErwerber_EWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_EWB_Ausstellungsbehoerde
        '
        Me.txtErwerber_EWB_Ausstellungsbehoerde.CanGrow = False
        Me.txtErwerber_EWB_Ausstellungsbehoerde.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_Ausstellungsbehoerde")})
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1614.854!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Name = "txtErwerber_EWB_Ausstellungsbehoerde"
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(530.1248!, 41.99976!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.StylePriority.UseFont = False
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Text = "txtErwerber_EWB_Ausstellungsbehoerde"
        Me.txtErwerber_EWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Ausstellungsbehoerde.WordWrap = False
        '
        'txtErwerber_EWB_GueltigVon
        '
        Me.txtErwerber_EWB_GueltigVon.CanGrow = False
        Me.txtErwerber_EWB_GueltigVon.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_GueltigVon")})
        Me.txtErwerber_EWB_GueltigVon.Dpi = 254.0!
        Me.txtErwerber_EWB_GueltigVon.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_EWB_GueltigVon.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1698.854!)
        Me.txtErwerber_EWB_GueltigVon.Name = "txtErwerber_EWB_GueltigVon"
        Me.txtErwerber_EWB_GueltigVon.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_GueltigVon.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_EWB_GueltigVon.StylePriority.UseFont = False
        Me.txtErwerber_EWB_GueltigVon.Text = "txtErwerber_EWB_GueltigVon"
        Me.txtErwerber_EWB_GueltigVon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_GueltigVon.WordWrap = False
        '
        'txtErwerber_EWB_Ausstellungsdatum
        '
        Me.txtErwerber_EWB_Ausstellungsdatum.CanGrow = False
        Me.txtErwerber_EWB_Ausstellungsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_Ausstellungsdatum")})
        Me.txtErwerber_EWB_Ausstellungsdatum.Dpi = 254.0!
        Me.txtErwerber_EWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_EWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1656.853!)
        Me.txtErwerber_EWB_Ausstellungsdatum.Name = "txtErwerber_EWB_Ausstellungsdatum"
        Me.txtErwerber_EWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_EWB_Ausstellungsdatum.StylePriority.UseFont = False
        Me.txtErwerber_EWB_Ausstellungsdatum.Text = "txtErwerber_EWB_Ausstellungsdatum"
        Me.txtErwerber_EWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Ausstellungsdatum.WordWrap = False
        '
        'txtErwerber_EWB_LfdNr
        '
        Me.txtErwerber_EWB_LfdNr.CanGrow = False
        Me.txtErwerber_EWB_LfdNr.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_LfdNr")})
        Me.txtErwerber_EWB_LfdNr.Dpi = 254.0!
        Me.txtErwerber_EWB_LfdNr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_EWB_LfdNr.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1572.854!)
        Me.txtErwerber_EWB_LfdNr.Name = "txtErwerber_EWB_LfdNr"
        Me.txtErwerber_EWB_LfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_LfdNr.SizeF = New System.Drawing.SizeF(530.1248!, 41.99976!)
        Me.txtErwerber_EWB_LfdNr.StylePriority.UseFont = False
        Me.txtErwerber_EWB_LfdNr.Text = "txtErwerber_EWB_LfdNr"
        Me.txtErwerber_EWB_LfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_LfdNr.WordWrap = False
        '
        'txtErwerber_EWB_Nummer
        '
        Me.txtErwerber_EWB_Nummer.CanGrow = False
        Me.txtErwerber_EWB_Nummer.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_Nummer")})
        Me.txtErwerber_EWB_Nummer.Dpi = 254.0!
        Me.txtErwerber_EWB_Nummer.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_EWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1530.854!)
        Me.txtErwerber_EWB_Nummer.Name = "txtErwerber_EWB_Nummer"
        Me.txtErwerber_EWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Nummer.SizeF = New System.Drawing.SizeF(530.1248!, 41.99976!)
        Me.txtErwerber_EWB_Nummer.StylePriority.UseFont = False
        Me.txtErwerber_EWB_Nummer.Text = "txtErwerber_EWB_Nummer"
        Me.txtErwerber_EWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Nummer.WordWrap = False
        '
        'txtErwerber_EWB
        '
        Me.txtErwerber_EWB.CanGrow = False
        Me.txtErwerber_EWB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB")})
        Me.txtErwerber_EWB.Dpi = 254.0!
        Me.txtErwerber_EWB.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_EWB.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1488.854!)
        Me.txtErwerber_EWB.Name = "txtErwerber_EWB"
        Me.txtErwerber_EWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_EWB.StylePriority.UseFont = False
        Me.txtErwerber_EWB.Text = "txtErwerber_EWB"
        Me.txtErwerber_EWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB.WordWrap = False
        '
        'lblAusgangsdatum
        '
        Me.lblAusgangsdatum.Dpi = 254.0!
        Me.lblAusgangsdatum.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAusgangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(921.0006!, 872.7917!)
        Me.lblAusgangsdatum.Name = "lblAusgangsdatum"
        Me.lblAusgangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAusgangsdatum.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblAusgangsdatum.StylePriority.UseFont = False
        Me.lblAusgangsdatum.Text = "Am :"
        Me.lblAusgangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Nachname
        '
        Me.txtErwerber_Nachname.CanGrow = False
        Me.txtErwerber_Nachname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Nachname")})
        Me.txtErwerber_Nachname.Dpi = 254.0!
        Me.txtErwerber_Nachname.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1040.792!)
        Me.txtErwerber_Nachname.Name = "txtErwerber_Nachname"
        Me.txtErwerber_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Nachname.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Nachname.StylePriority.UseFont = False
        Me.txtErwerber_Nachname.Text = "txtErwerber_Nachname"
        Me.txtErwerber_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Nachname.WordWrap = False
        '
        'txtErwerber_Vorname
        '
        Me.txtErwerber_Vorname.CanGrow = False
        Me.txtErwerber_Vorname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Vorname")})
        Me.txtErwerber_Vorname.Dpi = 254.0!
        Me.txtErwerber_Vorname.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 998.7919!)
        Me.txtErwerber_Vorname.Name = "txtErwerber_Vorname"
        Me.txtErwerber_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Vorname.SizeF = New System.Drawing.SizeF(530.1248!, 41.99994!)
        Me.txtErwerber_Vorname.StylePriority.UseFont = False
        Me.txtErwerber_Vorname.Text = "txtErwerber_Vorname"
        Me.txtErwerber_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Vorname.WordWrap = False
        '
        'txtAusgangsdatum
        '
        Me.txtAusgangsdatum.CanGrow = False
        Me.txtAusgangsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ausgangsdatum")})
        Me.txtAusgangsdatum.Dpi = 254.0!
        Me.txtAusgangsdatum.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAusgangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 872.7917!)
        Me.txtAusgangsdatum.Name = "txtAusgangsdatum"
        Me.txtAusgangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAusgangsdatum.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtAusgangsdatum.StylePriority.UseFont = False
        Me.txtAusgangsdatum.Text = "txtAusgangsdatum"
        Me.txtAusgangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtAusgangsdatum.WordWrap = False
        '
        'lblErwerber_EWB_Ausstellungsdatum
        '
        Me.lblErwerber_EWB_Ausstellungsdatum.Dpi = 254.0!
        Me.lblErwerber_EWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblErwerber_EWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(921.0006!, 1656.853!)
        Me.lblErwerber_EWB_Ausstellungsdatum.Name = "lblErwerber_EWB_Ausstellungsdatum"
        Me.lblErwerber_EWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_EWB_Ausstellungsdatum.StylePriority.UseFont = False
        Me.lblErwerber_EWB_Ausstellungsdatum.Text = "Ausgestellt am :"
        Me.lblErwerber_EWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Land
        '
        Me.txtErwerber_Land.CanGrow = False
        Me.txtErwerber_Land.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Land")})
        Me.txtErwerber_Land.Dpi = 254.0!
        Me.txtErwerber_Land.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtErwerber_Land.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 1294.792!)
        Me.txtErwerber_Land.Name = "txtErwerber_Land"
        Me.txtErwerber_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Land.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Land.StylePriority.UseFont = False
        Me.txtErwerber_Land.Text = "txtErwerber_Land"
        Me.txtErwerber_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Land.WordWrap = False
        '
        'txtUeberlasser_Land
        '
        Me.txtUeberlasser_Land.CanGrow = False
        Me.txtUeberlasser_Land.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Land")})
        Me.txtUeberlasser_Land.Dpi = 254.0!
        Me.txtUeberlasser_Land.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Land.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 1294.792!)
        Me.txtUeberlasser_Land.Name = "txtUeberlasser_Land"
        Me.txtUeberlasser_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Land.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Land.StylePriority.UseFont = False
        Me.txtUeberlasser_Land.Text = "txtUeberlasser_Land"
        Me.txtUeberlasser_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Land.WordWrap = False
        '
        'txtUeberlasser_Ort
        '
        Me.txtUeberlasser_Ort.CanGrow = False
        Me.txtUeberlasser_Ort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Ort")})
        Me.txtUeberlasser_Ort.Dpi = 254.0!
        Me.txtUeberlasser_Ort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Ort.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 1252.792!)
        Me.txtUeberlasser_Ort.Name = "txtUeberlasser_Ort"
        Me.txtUeberlasser_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Ort.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Ort.StylePriority.UseFont = False
        Me.txtUeberlasser_Ort.Text = "txtUeberlasser_Ort"
        Me.txtUeberlasser_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Ort.WordWrap = False
        '
        'txtUeberlasser_PLZ
        '
        Me.txtUeberlasser_PLZ.CanGrow = False
        Me.txtUeberlasser_PLZ.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_PLZ")})
        Me.txtUeberlasser_PLZ.Dpi = 254.0!
        Me.txtUeberlasser_PLZ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 1210.792!)
        Me.txtUeberlasser_PLZ.Name = "txtUeberlasser_PLZ"
        Me.txtUeberlasser_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_PLZ.SizeF = New System.Drawing.SizeF(521.3125!, 42.00012!)
        Me.txtUeberlasser_PLZ.StylePriority.UseFont = False
        Me.txtUeberlasser_PLZ.Text = "txtUeberlasser_PLZ"
        Me.txtUeberlasser_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_PLZ.WordWrap = False
        '
        'txtUeberlasser_Strasse
        '
        Me.txtUeberlasser_Strasse.CanGrow = False
        Me.txtUeberlasser_Strasse.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Strasse")})
        Me.txtUeberlasser_Strasse.Dpi = 254.0!
        Me.txtUeberlasser_Strasse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 1168.791!)
        Me.txtUeberlasser_Strasse.Name = "txtUeberlasser_Strasse"
        Me.txtUeberlasser_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Strasse.SizeF = New System.Drawing.SizeF(521.3125!, 42.00012!)
        Me.txtUeberlasser_Strasse.StylePriority.UseFont = False
        Me.txtUeberlasser_Strasse.Text = "txtUeberlasser_Strasse"
        Me.txtUeberlasser_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Strasse.WordWrap = False
        '
        'txtUeberlasser_Geburtsdatum
        '
        Me.txtUeberlasser_Geburtsdatum.CanGrow = False
        Me.txtUeberlasser_Geburtsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Geburtsdatum")})
        Me.txtUeberlasser_Geburtsdatum.Dpi = 254.0!
        Me.txtUeberlasser_Geburtsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 1126.791!)
        Me.txtUeberlasser_Geburtsdatum.Name = "txtUeberlasser_Geburtsdatum"
        Me.txtUeberlasser_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Geburtsdatum.SizeF = New System.Drawing.SizeF(521.3125!, 42.00012!)
        Me.txtUeberlasser_Geburtsdatum.StylePriority.UseFont = False
        Me.txtUeberlasser_Geburtsdatum.Text = "txtUeberlasser_Geburtsdatum"
        Me.txtUeberlasser_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Geburtsdatum.WordWrap = False
        '
        'txtUeberlasser_Geburtsort
        '
        Me.txtUeberlasser_Geburtsort.CanGrow = False
        Me.txtUeberlasser_Geburtsort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Geburtsort")})
        Me.txtUeberlasser_Geburtsort.Dpi = 254.0!
        Me.txtUeberlasser_Geburtsort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 1084.791!)
        Me.txtUeberlasser_Geburtsort.Name = "txtUeberlasser_Geburtsort"
        Me.txtUeberlasser_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Geburtsort.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Geburtsort.StylePriority.UseFont = False
        Me.txtUeberlasser_Geburtsort.Text = "txtUeberlasser_Geburtsort"
        Me.txtUeberlasser_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Geburtsort.WordWrap = False
        '
        'txtUeberlasser_Nachname
        '
        Me.txtUeberlasser_Nachname.CanGrow = False
        Me.txtUeberlasser_Nachname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Nachname")})
        Me.txtUeberlasser_Nachname.Dpi = 254.0!
        Me.txtUeberlasser_Nachname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 1040.792!)
        Me.txtUeberlasser_Nachname.Name = "txtUeberlasser_Nachname"
        Me.txtUeberlasser_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Nachname.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Nachname.StylePriority.UseFont = False
        Me.txtUeberlasser_Nachname.Text = "txtUeberlasser_Nachname"
        Me.txtUeberlasser_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Nachname.WordWrap = False
        '
        'txtUeberlasser_Vorname
        '
        Me.txtUeberlasser_Vorname.CanGrow = False
        Me.txtUeberlasser_Vorname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Vorname")})
        Me.txtUeberlasser_Vorname.Dpi = 254.0!
        Me.txtUeberlasser_Vorname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 998.7917!)
        Me.txtUeberlasser_Vorname.Name = "txtUeberlasser_Vorname"
        Me.txtUeberlasser_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Vorname.SizeF = New System.Drawing.SizeF(521.3125!, 41.99994!)
        Me.txtUeberlasser_Vorname.StylePriority.UseFont = False
        Me.txtUeberlasser_Vorname.Text = "txtUeberlasser_Vorname"
        Me.txtUeberlasser_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Vorname.WordWrap = False
        '
        'txtUeberlasser_Anrede
        '
        Me.txtUeberlasser_Anrede.CanGrow = False
        Me.txtUeberlasser_Anrede.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Anrede")})
        Me.txtUeberlasser_Anrede.Dpi = 254.0!
        Me.txtUeberlasser_Anrede.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 914.7917!)
        Me.txtUeberlasser_Anrede.Name = "txtUeberlasser_Anrede"
        Me.txtUeberlasser_Anrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Anrede.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Anrede.StylePriority.UseFont = False
        Me.txtUeberlasser_Anrede.Text = "txtUeberlasser_Anrede"
        Me.txtUeberlasser_Anrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Anrede.WordWrap = False
        '
        'txtEingangsdatum
        '
        Me.txtEingangsdatum.CanGrow = False
        Me.txtEingangsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Eingangsdatum")})
        Me.txtEingangsdatum.Dpi = 254.0!
        Me.txtEingangsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEingangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 872.7917!)
        Me.txtEingangsdatum.Name = "txtEingangsdatum"
        Me.txtEingangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEingangsdatum.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtEingangsdatum.StylePriority.UseFont = False
        Me.txtEingangsdatum.Text = "txtEingangsdatum"
        Me.txtEingangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEingangsdatum.WordWrap = False
        '
        'lblUeberlasser_Land
        '
        Me.lblUeberlasser_Land.Dpi = 254.0!
        Me.lblUeberlasser_Land.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Land.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1295.791!)
        Me.lblUeberlasser_Land.Name = "lblUeberlasser_Land"
        Me.lblUeberlasser_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Land.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblUeberlasser_Land.StylePriority.UseFont = False
        Me.lblUeberlasser_Land.Text = "Land :"
        Me.lblUeberlasser_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Ort
        '
        Me.lblUeberlasser_Ort.Dpi = 254.0!
        Me.lblUeberlasser_Ort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Ort.LocationFloat = New DevExpress.Utils.PointFloat(36.1454!, 1252.792!)
        Me.lblUeberlasser_Ort.Name = "lblUeberlasser_Ort"
        Me.lblUeberlasser_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Ort.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblUeberlasser_Ort.StylePriority.UseFont = False
        Me.lblUeberlasser_Ort.Text = "Ort :"
        Me.lblUeberlasser_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_PLZ
        '
        Me.lblUeberlasser_PLZ.Dpi = 254.0!
        Me.lblUeberlasser_PLZ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(36.1454!, 1210.792!)
        Me.lblUeberlasser_PLZ.Name = "lblUeberlasser_PLZ"
        Me.lblUeberlasser_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_PLZ.SizeF = New System.Drawing.SizeF(285.0!, 42.00037!)
        Me.lblUeberlasser_PLZ.StylePriority.UseFont = False
        Me.lblUeberlasser_PLZ.Text = "PLZ :"
        Me.lblUeberlasser_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Strasse
        '
        Me.lblUeberlasser_Strasse.Dpi = 254.0!
        Me.lblUeberlasser_Strasse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1168.791!)
        Me.lblUeberlasser_Strasse.Name = "lblUeberlasser_Strasse"
        Me.lblUeberlasser_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Strasse.SizeF = New System.Drawing.SizeF(285.0!, 42.00037!)
        Me.lblUeberlasser_Strasse.StylePriority.UseFont = False
        Me.lblUeberlasser_Strasse.Text = "Straße :"
        Me.lblUeberlasser_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Geburtsdatum
        '
        Me.lblUeberlasser_Geburtsdatum.Dpi = 254.0!
        Me.lblUeberlasser_Geburtsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1126.791!)
        Me.lblUeberlasser_Geburtsdatum.Name = "lblUeberlasser_Geburtsdatum"
        Me.lblUeberlasser_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Geburtsdatum.SizeF = New System.Drawing.SizeF(285.0!, 42.00037!)
        Me.lblUeberlasser_Geburtsdatum.StylePriority.UseFont = False
        Me.lblUeberlasser_Geburtsdatum.Text = "Geburtsdatum :"
        Me.lblUeberlasser_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Geburtsort
        '
        Me.lblUeberlasser_Geburtsort.Dpi = 254.0!
        Me.lblUeberlasser_Geburtsort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(36.1454!, 1084.791!)
        Me.lblUeberlasser_Geburtsort.Name = "lblUeberlasser_Geburtsort"
        Me.lblUeberlasser_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Geburtsort.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblUeberlasser_Geburtsort.StylePriority.UseFont = False
        Me.lblUeberlasser_Geburtsort.Text = "Geburtsort :"
        Me.lblUeberlasser_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Nachname
        '
        Me.lblUeberlasser_Nachname.Dpi = 254.0!
        Me.lblUeberlasser_Nachname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1040.792!)
        Me.lblUeberlasser_Nachname.Name = "lblUeberlasser_Nachname"
        Me.lblUeberlasser_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Nachname.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblUeberlasser_Nachname.StylePriority.UseFont = False
        Me.lblUeberlasser_Nachname.Text = "Nachname :"
        Me.lblUeberlasser_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Vorname
        '
        Me.lblUeberlasser_Vorname.Dpi = 254.0!
        Me.lblUeberlasser_Vorname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 998.7916!)
        Me.lblUeberlasser_Vorname.Name = "lblUeberlasser_Vorname"
        Me.lblUeberlasser_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Vorname.SizeF = New System.Drawing.SizeF(285.0!, 41.99994!)
        Me.lblUeberlasser_Vorname.StylePriority.UseFont = False
        Me.lblUeberlasser_Vorname.Text = "Vorname :"
        Me.lblUeberlasser_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasserAnrede
        '
        Me.lblUeberlasserAnrede.Dpi = 254.0!
        Me.lblUeberlasserAnrede.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasserAnrede.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 914.7917!)
        Me.lblUeberlasserAnrede.Name = "lblUeberlasserAnrede"
        Me.lblUeberlasserAnrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasserAnrede.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblUeberlasserAnrede.StylePriority.UseFont = False
        Me.lblUeberlasserAnrede.Text = "Anrede :"
        Me.lblUeberlasserAnrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEingangsdatum
        '
        Me.lblEingangsdatum.Dpi = 254.0!
        Me.lblEingangsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEingangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 872.7917!)
        Me.lblEingangsdatum.Name = "lblEingangsdatum"
        Me.lblEingangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEingangsdatum.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblEingangsdatum.StylePriority.UseFont = False
        Me.lblEingangsdatum.Text = "Am :"
        Me.lblEingangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWaffenbemerkung
        '
        Me.txtWaffenbemerkung.CanGrow = False
        Me.txtWaffenbemerkung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Waffenbemerkung")})
        Me.txtWaffenbemerkung.Dpi = 254.0!
        Me.txtWaffenbemerkung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 543.979!)
        Me.txtWaffenbemerkung.Multiline = True
        Me.txtWaffenbemerkung.Name = "txtWaffenbemerkung"
        Me.txtWaffenbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenbemerkung.SizeF = New System.Drawing.SizeF(836.0!, 200.0001!)
        Me.txtWaffenbemerkung.StylePriority.UseFont = False
        Me.txtWaffenbemerkung.Text = "txtWaffenbemerkung"
        Me.txtWaffenbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenbemerkung
        '
        Me.lblWaffenbemerkung.Dpi = 254.0!
        Me.lblWaffenbemerkung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 501.979!)
        Me.lblWaffenbemerkung.Name = "lblWaffenbemerkung"
        Me.lblWaffenbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenbemerkung.SizeF = New System.Drawing.SizeF(317.0!, 42.0!)
        Me.lblWaffenbemerkung.StylePriority.UseFont = False
        Me.lblWaffenbemerkung.Text = "Waffenbemerkung :"
        Me.lblWaffenbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWaffenzusaetze
        '
        Me.txtWaffenzusaetze.CanGrow = False
        Me.txtWaffenzusaetze.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Waffenzusaetze")})
        Me.txtWaffenzusaetze.Dpi = 254.0!
        Me.txtWaffenzusaetze.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenzusaetze.LocationFloat = New DevExpress.Utils.PointFloat(926.0003!, 238.0!)
        Me.txtWaffenzusaetze.Multiline = True
        Me.txtWaffenzusaetze.Name = "txtWaffenzusaetze"
        Me.txtWaffenzusaetze.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenzusaetze.SizeF = New System.Drawing.SizeF(836.0!, 180.0!)
        Me.txtWaffenzusaetze.StylePriority.UseFont = False
        Me.txtWaffenzusaetze.Text = "txtWaffenzusaetze"
        Me.txtWaffenzusaetze.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenzusaetze
        '
        Me.lblWaffenzusaetze.Dpi = 254.0!
        Me.lblWaffenzusaetze.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenzusaetze.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 196.0!)
        Me.lblWaffenzusaetze.Name = "lblWaffenzusaetze"
        Me.lblWaffenzusaetze.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenzusaetze.SizeF = New System.Drawing.SizeF(148.0!, 42.0!)
        Me.lblWaffenzusaetze.StylePriority.UseFont = False
        Me.lblWaffenzusaetze.Text = "Zusatz :"
        Me.lblWaffenzusaetze.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtZustand
        '
        Me.txtZustand.CanGrow = False
        Me.txtZustand.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Zustand")})
        Me.txtZustand.Dpi = 254.0!
        Me.txtZustand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZustand.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 701.9791!)
        Me.txtZustand.Name = "txtZustand"
        Me.txtZustand.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtZustand.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtZustand.StylePriority.UseFont = False
        Me.txtZustand.Text = "txtZustand"
        Me.txtZustand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtZustand.WordWrap = False
        '
        'txtBeschussdatum
        '
        Me.txtBeschussdatum.CanGrow = False
        Me.txtBeschussdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Beschussdatum")})
        Me.txtBeschussdatum.Dpi = 254.0!
        Me.txtBeschussdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeschussdatum.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 659.9791!)
        Me.txtBeschussdatum.Name = "txtBeschussdatum"
        Me.txtBeschussdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBeschussdatum.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtBeschussdatum.StylePriority.UseFont = False
        Me.txtBeschussdatum.Text = "txtBeschussdatum"
        Me.txtBeschussdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtBeschussdatum.WordWrap = False
        '
        'txtBeschussamt
        '
        Me.txtBeschussamt.CanGrow = False
        Me.txtBeschussamt.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Beschussamt")})
        Me.txtBeschussamt.Dpi = 254.0!
        Me.txtBeschussamt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeschussamt.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 617.9791!)
        Me.txtBeschussamt.Name = "txtBeschussamt"
        Me.txtBeschussamt.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBeschussamt.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtBeschussamt.StylePriority.UseFont = False
        Me.txtBeschussamt.Text = "txtBeschussamt"
        Me.txtBeschussamt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtBeschussamt.WordWrap = False
        '
        'chkBeschossen
        '
        Me.chkBeschossen.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("CheckBoxState", Nothing, "EVBEVIOWaHaWaffenbuch.Beschossen")})
        Me.chkBeschossen.Dpi = 254.0!
        Me.chkBeschossen.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBeschossen.LocationFloat = New DevExpress.Utils.PointFloat(346.6869!, 575.9791!)
        Me.chkBeschossen.Name = "chkBeschossen"
        Me.chkBeschossen.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.chkBeschossen.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.chkBeschossen.StylePriority.UseFont = False
        Me.chkBeschossen.Text = "Beschossen"
        '
        'txtWaffenkaliber
        '
        Me.txtWaffenkaliber.CanGrow = False
        Me.txtWaffenkaliber.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.NWRKaliber1")})
        Me.txtWaffenkaliber.Dpi = 254.0!
        Me.txtWaffenkaliber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenkaliber.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 364.0001!)
        Me.txtWaffenkaliber.Name = "txtWaffenkaliber"
        Me.txtWaffenkaliber.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenkaliber.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtWaffenkaliber.StylePriority.UseFont = False
        Me.txtWaffenkaliber.Text = "txtWaffenkaliber"
        Me.txtWaffenkaliber.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenkaliber.WordWrap = False
        '
        'txtWaffenfabrikat
        '
        Me.txtWaffenfabrikat.CanGrow = False
        Me.txtWaffenfabrikat.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.NWRModellbezeichnung")})
        Me.txtWaffenfabrikat.Dpi = 254.0!
        Me.txtWaffenfabrikat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenfabrikat.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 322.0001!)
        Me.txtWaffenfabrikat.Name = "txtWaffenfabrikat"
        Me.txtWaffenfabrikat.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenfabrikat.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtWaffenfabrikat.StylePriority.UseFont = False
        Me.txtWaffenfabrikat.Text = "txtWaffenfabrikat"
        Me.txtWaffenfabrikat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenfabrikat.WordWrap = False
        '
        'txtWaffenhersteller
        '
        Me.txtWaffenhersteller.CanGrow = False
        Me.txtWaffenhersteller.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.NWRHerstellerbezeichnung")})
        Me.txtWaffenhersteller.Dpi = 254.0!
        Me.txtWaffenhersteller.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenhersteller.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 280.0!)
        Me.txtWaffenhersteller.Name = "txtWaffenhersteller"
        Me.txtWaffenhersteller.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenhersteller.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtWaffenhersteller.StylePriority.UseFont = False
        Me.txtWaffenhersteller.Text = "txtWaffenhersteller"
        Me.txtWaffenhersteller.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenhersteller.WordWrap = False
        '
        'txtWaffenart
        '
        Me.txtWaffenart.CanGrow = False
        Me.txtWaffenart.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.NWRwaffentechnischeAusfuehrung")})
        Me.txtWaffenart.Dpi = 254.0!
        Me.txtWaffenart.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenart.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 406.0001!)
        Me.txtWaffenart.Name = "txtWaffenart"
        Me.txtWaffenart.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenart.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtWaffenart.StylePriority.UseFont = False
        Me.txtWaffenart.Text = "txtWaffenart"
        Me.txtWaffenart.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenart.WordWrap = False
        '
        'txtWaffennummer
        '
        Me.txtWaffennummer.CanGrow = False
        Me.txtWaffennummer.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Waffennummer")})
        Me.txtWaffennummer.Dpi = 254.0!
        Me.txtWaffennummer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffennummer.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 238.0!)
        Me.txtWaffennummer.Name = "txtWaffennummer"
        Me.txtWaffennummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffennummer.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtWaffennummer.StylePriority.UseFont = False
        Me.txtWaffennummer.Text = "txtWaffennummer"
        Me.txtWaffennummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffennummer.WordWrap = False
        '
        'lblZustand
        '
        Me.lblZustand.Dpi = 254.0!
        Me.lblZustand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZustand.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 701.9791!)
        Me.lblZustand.Name = "lblZustand"
        Me.lblZustand.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblZustand.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblZustand.StylePriority.UseFont = False
        Me.lblZustand.Text = "Zustand :"
        Me.lblZustand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBeschussdatum
        '
        Me.lblBeschussdatum.Dpi = 254.0!
        Me.lblBeschussdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeschussdatum.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 659.9791!)
        Me.lblBeschussdatum.Name = "lblBeschussdatum"
        Me.lblBeschussdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBeschussdatum.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblBeschussdatum.StylePriority.UseFont = False
        Me.lblBeschussdatum.Text = "Beschussdatum :"
        Me.lblBeschussdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBeschussamt
        '
        Me.lblBeschussamt.Dpi = 254.0!
        Me.lblBeschussamt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeschussamt.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 617.9791!)
        Me.lblBeschussamt.Name = "lblBeschussamt"
        Me.lblBeschussamt.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBeschussamt.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblBeschussamt.StylePriority.UseFont = False
        Me.lblBeschussamt.Text = "Beschussamt :"
        Me.lblBeschussamt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenkaliber
        '
        Me.lblWaffenkaliber.Dpi = 254.0!
        Me.lblWaffenkaliber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenkaliber.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 364.0001!)
        Me.lblWaffenkaliber.Name = "lblWaffenkaliber"
        Me.lblWaffenkaliber.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenkaliber.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblWaffenkaliber.StylePriority.UseFont = False
        Me.lblWaffenkaliber.Text = "Kaliber :"
        Me.lblWaffenkaliber.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenfabrikat
        '
        Me.lblWaffenfabrikat.Dpi = 254.0!
        Me.lblWaffenfabrikat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenfabrikat.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 322.0001!)
        Me.lblWaffenfabrikat.Name = "lblWaffenfabrikat"
        Me.lblWaffenfabrikat.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenfabrikat.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblWaffenfabrikat.StylePriority.UseFont = False
        Me.lblWaffenfabrikat.Text = "Modellbezeichnung :"
        Me.lblWaffenfabrikat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenhersteller
        '
        Me.lblWaffenhersteller.Dpi = 254.0!
        Me.lblWaffenhersteller.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenhersteller.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 280.0!)
        Me.lblWaffenhersteller.Name = "lblWaffenhersteller"
        Me.lblWaffenhersteller.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenhersteller.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblWaffenhersteller.StylePriority.UseFont = False
        Me.lblWaffenhersteller.Text = "Hersteller :"
        Me.lblWaffenhersteller.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenart
        '
        Me.lblWaffenart.Dpi = 254.0!
        Me.lblWaffenart.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenart.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 406.0001!)
        Me.lblWaffenart.Name = "lblWaffenart"
        Me.lblWaffenart.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenart.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblWaffenart.StylePriority.UseFont = False
        Me.lblWaffenart.Text = "Ausführung :"
        Me.lblWaffenart.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffennummer
        '
        Me.lblWaffennummer.Dpi = 254.0!
        Me.lblWaffennummer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffennummer.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 238.0!)
        Me.lblWaffennummer.Name = "lblWaffennummer"
        Me.lblWaffennummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffennummer.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblWaffennummer.StylePriority.UseFont = False
        Me.lblWaffennummer.Text = "Seriennummer :"
        Me.lblWaffennummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerberTitle
        '
        Me.lblErwerberTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblErwerberTitle.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblErwerberTitle.Dpi = 254.0!
        Me.lblErwerberTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerberTitle.LocationFloat = New DevExpress.Utils.PointFloat(910.0!, 798.7917!)
        Me.lblErwerberTitle.Name = "lblErwerberTitle"
        Me.lblErwerberTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerberTitle.SizeF = New System.Drawing.SizeF(865.0!, 42.0!)
        Me.lblErwerberTitle.Text = "Erwerber"
        Me.lblErwerberTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblUeberlasserTitle
        '
        Me.lblUeberlasserTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblUeberlasserTitle.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.None), DevExpress.XtraPrinting.BorderSide)
        Me.lblUeberlasserTitle.Dpi = 254.0!
        Me.lblUeberlasserTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasserTitle.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 798.7917!)
        Me.lblUeberlasserTitle.Name = "lblUeberlasserTitle"
        Me.lblUeberlasserTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasserTitle.SizeF = New System.Drawing.SizeF(865.0!, 42.0!)
        Me.lblUeberlasserTitle.Text = "Überlasser"
        Me.lblUeberlasserTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'xrRechteck3
        '
        Me.xrRechteck3.Dpi = 254.0!
        Me.xrRechteck3.LineWidth = 2
        Me.xrRechteck3.LocationFloat = New DevExpress.Utils.PointFloat(910.0!, 489.6873!)
        Me.xrRechteck3.Name = "xrRechteck3"
        Me.xrRechteck3.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck3.Shape = ShapeRectangle1
        Me.xrRechteck3.SizeF = New System.Drawing.SizeF(865.0!, 277.2708!)
        Me.xrRechteck3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck2
        '
        Me.xrRechteck2.Dpi = 254.0!
        Me.xrRechteck2.LineWidth = 2
        Me.xrRechteck2.LocationFloat = New DevExpress.Utils.PointFloat(910.0001!, 185.0!)
        Me.xrRechteck2.Name = "xrRechteck2"
        Me.xrRechteck2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck2.Shape = ShapeRectangle2
        Me.xrRechteck2.SizeF = New System.Drawing.SizeF(865.0!, 255.0!)
        Me.xrRechteck2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck1
        '
        Me.xrRechteck1.Dpi = 254.0!
        Me.xrRechteck1.LineWidth = 2
        Me.xrRechteck1.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 185.0!)
        Me.xrRechteck1.Name = "xrRechteck1"
        Me.xrRechteck1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck1.Shape = ShapeRectangle3
        Me.xrRechteck1.SizeF = New System.Drawing.SizeF(865.0!, 581.9582!)
        Me.xrRechteck1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWaffenbezeichnung
        '
        Me.txtWaffenbezeichnung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Waffenbezeichnung")})
        Me.txtWaffenbezeichnung.Dpi = 254.0!
        Me.txtWaffenbezeichnung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenbezeichnung.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 111.0!)
        Me.txtWaffenbezeichnung.Name = "txtWaffenbezeichnung"
        Me.txtWaffenbezeichnung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenbezeichnung.SizeF = New System.Drawing.SizeF(1752.0!, 48.0!)
        Me.txtWaffenbezeichnung.Text = "txtWaffenbezeichnung"
        Me.txtWaffenbezeichnung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtLfdNr
        '
        Me.txtLfdNr.BackColor = System.Drawing.Color.Gainsboro
        Me.txtLfdNr.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.txtLfdNr.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.LfdNr")})
        Me.txtLfdNr.Dpi = 254.0!
        Me.txtLfdNr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLfdNr.LocationFloat = New DevExpress.Utils.PointFloat(378.0001!, 26.00003!)
        Me.txtLfdNr.Name = "txtLfdNr"
        Me.txtLfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtLfdNr.SizeF = New System.Drawing.SizeF(1397.0!, 56.0!)
        Me.txtLfdNr.Text = "xrlLfdNr"
        Me.txtLfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblWaffenbucheintrag
        '
        Me.lblWaffenbucheintrag.BackColor = System.Drawing.Color.Gainsboro
        Me.lblWaffenbucheintrag.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblWaffenbucheintrag.Dpi = 254.0!
        Me.lblWaffenbucheintrag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenbucheintrag.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 26.0!)
        Me.lblWaffenbucheintrag.Name = "lblWaffenbucheintrag"
        Me.lblWaffenbucheintrag.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenbucheintrag.SizeF = New System.Drawing.SizeF(355.0!, 56.0!)
        Me.lblWaffenbucheintrag.Text = " Waffenbucheintrag:"
        Me.lblWaffenbucheintrag.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrShape1
        '
        Me.XrShape1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Tag", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Geburtsort")})
        Me.XrShape1.Dpi = 254.0!
        Me.XrShape1.LineWidth = 2
        Me.XrShape1.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 856.7915!)
        Me.XrShape1.Name = "XrShape1"
        Me.XrShape1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrShape1.Shape = ShapeRectangle4
        Me.XrShape1.SizeF = New System.Drawing.SizeF(865.0001!, 940.3331!)
        Me.XrShape1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrShape2
        '
        Me.XrShape2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Tag", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Geburtsort")})
        Me.XrShape2.Dpi = 254.0!
        Me.XrShape2.LineWidth = 2
        Me.XrShape2.LocationFloat = New DevExpress.Utils.PointFloat(910.0!, 856.7915!)
        Me.XrShape2.Name = "XrShape2"
        Me.XrShape2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrShape2.Shape = ShapeRectangle5
        Me.XrShape2.SizeF = New System.Drawing.SizeF(865.0002!, 940.3331!)
        Me.XrShape2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck6
        '
        Me.xrRechteck6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Tag", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Anrede")})
        Me.xrRechteck6.Dpi = 254.0!
        Me.xrRechteck6.LineWidth = 2
        Me.xrRechteck6.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 1840.417!)
        Me.xrRechteck6.Name = "xrRechteck6"
        Me.xrRechteck6.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck6.Shape = ShapeRectangle6
        Me.xrRechteck6.SizeF = New System.Drawing.SizeF(865.0!, 508.2704!)
        Me.xrRechteck6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck7
        '
        Me.xrRechteck7.Dpi = 254.0!
        Me.xrRechteck7.LineWidth = 2
        Me.xrRechteck7.LocationFloat = New DevExpress.Utils.PointFloat(910.0!, 1840.417!)
        Me.xrRechteck7.Name = "xrRechteck7"
        Me.xrRechteck7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck7.Shape = ShapeRectangle7
        Me.xrRechteck7.SizeF = New System.Drawing.SizeF(865.0!, 508.2704!)
        Me.xrRechteck7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DsIxsaTorWaffenbuch1
        '
        Me.DsIxsaTorWaffenbuch1.DataSetName = "dsIxsaTorWaffenbuch"
        Me.DsIxsaTorWaffenbuch1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 150.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 150.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'EvbevioWaHaPulverbuch20TableAdapter1
        '
        Me.EvbevioWaHaPulverbuch20TableAdapter1.ClearBeforeFill = True
        '
        'EvbevioWaHaWaffenbuchTableAdapter1
        '
        Me.EvbevioWaHaWaffenbuchTableAdapter1.ClearBeforeFill = True
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEigenNWREID, Me.lblEigenNWREIDLabel, Me.lblEigenName, Me.lblEigenNWRPID, Me.lblEigenNWRPIDLabel, Me.lblEigenNameLabel, Me.txtBuch, Me.lblWaffenkarte})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 180.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblEigenNWREID
        '
        Me.lblEigenNWREID.Dpi = 254.0!
        Me.lblEigenNWREID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNWREID.LocationFloat = New DevExpress.Utils.PointFloat(1226.875!, 119.1459!)
        Me.lblEigenNWREID.Name = "lblEigenNWREID"
        Me.lblEigenNWREID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWREID.SizeF = New System.Drawing.SizeF(535.1256!, 41.99999!)
        Me.lblEigenNWREID.StylePriority.UseFont = False
        Me.lblEigenNWREID.Text = "(Hier NWR E-ID)"
        Me.lblEigenNWREID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenNWREIDLabel
        '
        Me.lblEigenNWREIDLabel.Dpi = 254.0!
        Me.lblEigenNWREIDLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNWREIDLabel.LocationFloat = New DevExpress.Utils.PointFloat(926.001!, 119.1459!)
        Me.lblEigenNWREIDLabel.Name = "lblEigenNWREIDLabel"
        Me.lblEigenNWREIDLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWREIDLabel.SizeF = New System.Drawing.SizeF(279.9997!, 41.99999!)
        Me.lblEigenNWREIDLabel.StylePriority.UseFont = False
        Me.lblEigenNWREIDLabel.Text = "NWR Erlaubnis-Id :"
        Me.lblEigenNWREIDLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenName
        '
        Me.lblEigenName.Dpi = 254.0!
        Me.lblEigenName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenName.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 77.14589!)
        Me.lblEigenName.Name = "lblEigenName"
        Me.lblEigenName.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenName.SizeF = New System.Drawing.SizeF(539.3127!, 41.99999!)
        Me.lblEigenName.StylePriority.UseFont = False
        Me.lblEigenName.Text = "(Hier Name)"
        Me.lblEigenName.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenNWRPID
        '
        Me.lblEigenNWRPID.Dpi = 254.0!
        Me.lblEigenNWRPID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNWRPID.LocationFloat = New DevExpress.Utils.PointFloat(346.6875!, 119.1459!)
        Me.lblEigenNWRPID.Name = "lblEigenNWRPID"
        Me.lblEigenNWRPID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWRPID.SizeF = New System.Drawing.SizeF(539.3127!, 41.99999!)
        Me.lblEigenNWRPID.StylePriority.UseFont = False
        Me.lblEigenNWRPID.Text = "(Hier NWR P-ID)"
        Me.lblEigenNWRPID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenNWRPIDLabel
        '
        Me.lblEigenNWRPIDLabel.Dpi = 254.0!
        Me.lblEigenNWRPIDLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNWRPIDLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.00032!, 119.1459!)
        Me.lblEigenNWRPIDLabel.Name = "lblEigenNWRPIDLabel"
        Me.lblEigenNWRPIDLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWRPIDLabel.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblEigenNWRPIDLabel.StylePriority.UseFont = False
        Me.lblEigenNWRPIDLabel.Text = "NWR Personen-Id :"
        Me.lblEigenNWRPIDLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenNameLabel
        '
        Me.lblEigenNameLabel.Dpi = 254.0!
        Me.lblEigenNameLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(36.14508!, 77.14585!)
        Me.lblEigenNameLabel.Name = "lblEigenNameLabel"
        Me.lblEigenNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNameLabel.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblEigenNameLabel.StylePriority.UseFont = False
        Me.lblEigenNameLabel.Text = "Name :"
        Me.lblEigenNameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtBuch
        '
        Me.txtBuch.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Buch")})
        Me.txtBuch.Dpi = 254.0!
        Me.txtBuch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuch.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 11.00002!)
        Me.txtBuch.Name = "txtBuch"
        Me.txtBuch.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBuch.SizeF = New System.Drawing.SizeF(778.0!, 53.0!)
        Me.txtBuch.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenkarte
        '
        Me.lblWaffenkarte.Dpi = 254.0!
        Me.lblWaffenkarte.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenkarte.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 11.0!)
        Me.lblWaffenkarte.Name = "lblWaffenkarte"
        Me.lblWaffenkarte.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenkarte.SizeF = New System.Drawing.SizeF(286.0!, 53.0!)
        Me.lblWaffenkarte.Text = "Waffenkarte -"
        Me.lblWaffenkarte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'EvbevioWaHaWaffenbuchTableAdapter2
        '
        Me.EvbevioWaHaWaffenbuchTableAdapter2.ClearBeforeFill = True
        '
        'rptWaffenbuch
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.PageFooter})
        Me.DataAdapter = Me.EvbevioWaHaWaffenbuchTableAdapter2
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(150, 150, 150, 150)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.SnapGridSize = 25.0!
        Me.Version = "20.1"
        CType(Me.DsIxsaTorWaffenbuch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
