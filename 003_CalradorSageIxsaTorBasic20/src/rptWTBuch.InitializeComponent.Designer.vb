Partial Class rptWTBuch
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Hinweis: Für das Verfahren "InitializeComponent" ist folgende Prozedur erforderlich.
    'Sie kann mit dem Windows Form-Designer geändert werden.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ShapeRectangle1 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle2 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle3 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle4 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle5 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle6 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtEingangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEingangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck6 = New DevExpress.XtraReports.UI.XRShape()
        Me.txtAusgangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAusgangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck7 = New DevExpress.XtraReports.UI.XRShape()
        Me.lblErwerberTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAusgangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAusgangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_LfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_GueltigVon = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_LfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_GueltigVon = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_GueltigBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_GueltigBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_NWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_NWRErlaubnisId = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_NWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_NWRErlaubnisId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasserTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEingangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasserAnrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEingangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_NWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_NWRErlaubnisId = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_NWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_NWRErlaubnisId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAusfuehrung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAusfuehrung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNWRWaffeIdLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNWRWaffeId = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSeriennummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSeriennummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWesentlichesWaffenteil = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWesentlichesWaffenteil = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblHersteller = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtHersteller = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtModell = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblModell = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKaliber = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtKaliber = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKategorie = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtKategorie = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypAnlage1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtTypAnlage1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypFeingliederung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtTypFeingliederung = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck1 = New DevExpress.XtraReports.UI.XRShape()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtLfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck3 = New DevExpress.XtraReports.UI.XRShape()
        Me.lblWaffenbucheintrag = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrShape1 = New DevExpress.XtraReports.UI.XRShape()
        Me.XrShape2 = New DevExpress.XtraReports.UI.XRShape()
        Me.DsShotlLineWaffenteilebuch1 = New Calrador.Sage.IxsaTor.Basic20.dsShotlLineWaffenteilebuch()
        Me.EVBEVIOWaHaWTBuchTableAdapter = New Calrador.Sage.IxsaTor.Basic20.dsShotlLineWaffenteilebuchTableAdapters.EVBEVIOWaHaWTBuchTableAdapter()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblWaffenteilkarte = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNWRPIDLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNWRPID = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenName = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNWREIDLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNWREID = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DsShotlLineWaffenteilebuch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 150.0!
        Me.TopMargin.Name = "TopMargin"
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 150.0!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtEingangsbemerkung, Me.lblEingangsbemerkung, Me.xrRechteck6, Me.txtAusgangsbemerkung, Me.lblAusgangsbemerkung, Me.xrRechteck7, Me.lblErwerberTitle, Me.txtErwerber_Land, Me.lblErwerber_EWB_Ausstellungsdatum, Me.txtAusgangsdatum, Me.txtErwerber_Vorname, Me.txtErwerber_Nachname, Me.lblAusgangsdatum, Me.txtErwerber_EWB, Me.txtErwerber_EWB_Nummer, Me.txtErwerber_EWB_LfdNr, Me.txtErwerber_EWB_Ausstellungsdatum, Me.txtErwerber_EWB_GueltigVon, Me.txtErwerber_EWB_Ausstellungsbehoerde, Me.lblErwerber_EWB, Me.lblErwerber_EWB_Nummer, Me.lblErwerber_EWB_LfdNr, Me.lblErwerber_EWB_Ausstellungsbehoerde, Me.lblErwerber_EWB_GueltigVon, Me.txtErwerber_Ort, Me.txtErwerber_Anrede, Me.lblErwerber_Anrede, Me.lblErwerber_Vorname, Me.lblErwerber_Nachname, Me.lblErwerber_Geburtsdatum, Me.lblErwerber_Geburtsort, Me.lblErwerber_Strasse, Me.lblErwerber_PLZ, Me.lblErwerber_Ort, Me.lblErwerber_Land, Me.txtErwerber_Geburtsdatum, Me.txtErwerber_Geburtsort, Me.txtErwerber_Strasse, Me.txtErwerber_PLZ, Me.lblErwerber_EWB_GueltigBis, Me.txtErwerber_EWB_GueltigBis, Me.lblErwerber_Firma, Me.txtErwerber_Firma, Me.lblErwerber_NWRPersonId, Me.lblErwerber_NWRErlaubnisId, Me.txtErwerber_NWRPersonId, Me.txtErwerber_NWRErlaubnisId, Me.lblUeberlasserTitle, Me.lblEingangsdatum, Me.lblUeberlasserAnrede, Me.lblUeberlasser_Vorname, Me.lblUeberlasser_Nachname, Me.lblUeberlasser_Geburtsort, Me.lblUeberlasser_Geburtsdatum, Me.lblUeberlasser_Strasse, Me.lblUeberlasser_PLZ, Me.lblUeberlasser_Ort, Me.lblUeberlasser_Land, Me.txtEingangsdatum, Me.txtUeberlasser_Anrede, Me.txtUeberlasser_Vorname, Me.txtUeberlasser_Nachname, Me.txtUeberlasser_Geburtsort, Me.txtUeberlasser_Geburtsdatum, Me.txtUeberlasser_Strasse, Me.txtUeberlasser_PLZ, Me.txtUeberlasser_Ort, Me.txtUeberlasser_Land, Me.lblUeberlasser_Firma, Me.txtUeberlasser_Firma, Me.lblUeberlasser_NWRPersonId, Me.lblUeberlasser_NWRErlaubnisId, Me.txtUeberlasser_NWRPersonId, Me.txtUeberlasser_NWRErlaubnisId, Me.lblBemerkung, Me.txtBemerkung, Me.txtAusfuehrung, Me.lblAusfuehrung, Me.lblNWRWaffeIdLabel, Me.lblNWRWaffeId, Me.txtSeriennummer, Me.lblSeriennummer, Me.lblWesentlichesWaffenteil, Me.txtWesentlichesWaffenteil, Me.lblHersteller, Me.txtHersteller, Me.txtModell, Me.lblModell, Me.lblKaliber, Me.txtKaliber, Me.lblKategorie, Me.txtKategorie, Me.lblTypAnlage1, Me.txtTypAnlage1, Me.lblTypFeingliederung, Me.txtTypFeingliederung, Me.xrRechteck1, Me.XrLabel1, Me.txtLfdNr, Me.xrRechteck3, Me.lblWaffenbucheintrag, Me.XrShape1, Me.XrShape2})
        Me.Detail.Dpi = 254.0!
        Me.Detail.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Detail.HeightF = 2400.0!
        Me.Detail.HierarchyPrintOptions.Indent = 50.8!
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseFont = False
        '
        'txtEingangsbemerkung
        '
        Me.txtEingangsbemerkung.CanGrow = False
        Me.txtEingangsbemerkung.Dpi = 254.0!
        Me.txtEingangsbemerkung.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Eingangsbemerkung]")})
        Me.txtEingangsbemerkung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEingangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(36.99996!, 1733.458!)
        Me.txtEingangsbemerkung.Multiline = True
        Me.txtEingangsbemerkung.Name = "txtEingangsbemerkung"
        Me.txtEingangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEingangsbemerkung.SizeF = New System.Drawing.SizeF(836.0002!, 608.8958!)
        Me.txtEingangsbemerkung.StylePriority.UseFont = False
        Me.txtEingangsbemerkung.Text = "txtEingangsbemerkung"
        Me.txtEingangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEingangsbemerkung
        '
        Me.lblEingangsbemerkung.Dpi = 254.0!
        Me.lblEingangsbemerkung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEingangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1691.459!)
        Me.lblEingangsbemerkung.Name = "lblEingangsbemerkung"
        Me.lblEingangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEingangsbemerkung.SizeF = New System.Drawing.SizeF(370.0!, 42.0!)
        Me.lblEingangsbemerkung.StylePriority.UseFont = False
        Me.lblEingangsbemerkung.Text = "Eingangsbemerkung :"
        Me.lblEingangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck6
        '
        Me.xrRechteck6.Dpi = 254.0!
        Me.xrRechteck6.LineWidth = 2
        Me.xrRechteck6.LocationFloat = New DevExpress.Utils.PointFloat(20.99993!, 1666.875!)
        Me.xrRechteck6.Name = "xrRechteck6"
        Me.xrRechteck6.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck6.Shape = ShapeRectangle1
        Me.xrRechteck6.SizeF = New System.Drawing.SizeF(865.0!, 696.1252!)
        Me.xrRechteck6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtAusgangsbemerkung
        '
        Me.txtAusgangsbemerkung.CanGrow = False
        Me.txtAusgangsbemerkung.Dpi = 254.0!
        Me.txtAusgangsbemerkung.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ausgangsbemerkung]")})
        Me.txtAusgangsbemerkung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAusgangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(924.0003!, 1733.458!)
        Me.txtAusgangsbemerkung.Multiline = True
        Me.txtAusgangsbemerkung.Name = "txtAusgangsbemerkung"
        Me.txtAusgangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAusgangsbemerkung.SizeF = New System.Drawing.SizeF(836.0002!, 608.8958!)
        Me.txtAusgangsbemerkung.StylePriority.UseFont = False
        Me.txtAusgangsbemerkung.Text = "txtAusgangsbemerkung"
        Me.txtAusgangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblAusgangsbemerkung
        '
        Me.lblAusgangsbemerkung.Dpi = 254.0!
        Me.lblAusgangsbemerkung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAusgangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(923.9985!, 1691.459!)
        Me.lblAusgangsbemerkung.Name = "lblAusgangsbemerkung"
        Me.lblAusgangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAusgangsbemerkung.SizeF = New System.Drawing.SizeF(370.0!, 42.0!)
        Me.lblAusgangsbemerkung.StylePriority.UseFont = False
        Me.lblAusgangsbemerkung.Text = "Ausgangsbemerkung :"
        Me.lblAusgangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck7
        '
        Me.xrRechteck7.Dpi = 254.0!
        Me.xrRechteck7.LineWidth = 2
        Me.xrRechteck7.LocationFloat = New DevExpress.Utils.PointFloat(909.9999!, 1666.875!)
        Me.xrRechteck7.Name = "xrRechteck7"
        Me.xrRechteck7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck7.Shape = ShapeRectangle2
        Me.xrRechteck7.SizeF = New System.Drawing.SizeF(865.0!, 696.1252!)
        Me.xrRechteck7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerberTitle
        '
        Me.lblErwerberTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblErwerberTitle.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblErwerberTitle.Dpi = 254.0!
        Me.lblErwerberTitle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerberTitle.LocationFloat = New DevExpress.Utils.PointFloat(908.0!, 647.9792!)
        Me.lblErwerberTitle.Name = "lblErwerberTitle"
        Me.lblErwerberTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerberTitle.SizeF = New System.Drawing.SizeF(865.0!, 42.0!)
        Me.lblErwerberTitle.StylePriority.UseFont = False
        Me.lblErwerberTitle.Text = "Erwerber"
        Me.lblErwerberTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'txtErwerber_Land
        '
        Me.txtErwerber_Land.CanGrow = False
        Me.txtErwerber_Land.Dpi = 254.0!
        Me.txtErwerber_Land.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_Land]")})
        Me.txtErwerber_Land.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Land.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1143.98!)
        Me.txtErwerber_Land.Name = "txtErwerber_Land"
        Me.txtErwerber_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Land.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Land.StylePriority.UseFont = False
        Me.txtErwerber_Land.Text = "txtErwerber_Land"
        Me.txtErwerber_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Land.WordWrap = False
        '
        'lblErwerber_EWB_Ausstellungsdatum
        '
        Me.lblErwerber_EWB_Ausstellungsdatum.Dpi = 254.0!
        Me.lblErwerber_EWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(923.9985!, 1490.166!)
        Me.lblErwerber_EWB_Ausstellungsdatum.Name = "lblErwerber_EWB_Ausstellungsdatum"
        Me.lblErwerber_EWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_EWB_Ausstellungsdatum.StylePriority.UseFont = False
        Me.lblErwerber_EWB_Ausstellungsdatum.Text = "Ausgestellt am :"
        Me.lblErwerber_EWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtAusgangsdatum
        '
        Me.txtAusgangsdatum.CanGrow = False
        Me.txtAusgangsdatum.Dpi = 254.0!
        Me.txtAusgangsdatum.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ausgangsdatum]")})
        Me.txtAusgangsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAusgangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 721.9792!)
        Me.txtAusgangsdatum.Name = "txtAusgangsdatum"
        Me.txtAusgangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAusgangsdatum.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtAusgangsdatum.StylePriority.UseFont = False
        Me.txtAusgangsdatum.Text = "txtAusgangsdatum"
        Me.txtAusgangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtAusgangsdatum.WordWrap = False
        '
        'txtErwerber_Vorname
        '
        Me.txtErwerber_Vorname.CanGrow = False
        Me.txtErwerber_Vorname.Dpi = 254.0!
        Me.txtErwerber_Vorname.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_Vorname]")})
        Me.txtErwerber_Vorname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 847.9792!)
        Me.txtErwerber_Vorname.Name = "txtErwerber_Vorname"
        Me.txtErwerber_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Vorname.SizeF = New System.Drawing.SizeF(530.1248!, 41.99994!)
        Me.txtErwerber_Vorname.StylePriority.UseFont = False
        Me.txtErwerber_Vorname.Text = "txtErwerber_Vorname"
        Me.txtErwerber_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Vorname.WordWrap = False
        '
        'txtErwerber_Nachname
        '
        Me.txtErwerber_Nachname.CanGrow = False
        Me.txtErwerber_Nachname.Dpi = 254.0!
        Me.txtErwerber_Nachname.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_Nachname]")})
        Me.txtErwerber_Nachname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 889.9792!)
        Me.txtErwerber_Nachname.Name = "txtErwerber_Nachname"
        Me.txtErwerber_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Nachname.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Nachname.StylePriority.UseFont = False
        Me.txtErwerber_Nachname.Text = "txtErwerber_Nachname"
        Me.txtErwerber_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Nachname.WordWrap = False
        '
        'lblAusgangsdatum
        '
        Me.lblAusgangsdatum.Dpi = 254.0!
        Me.lblAusgangsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAusgangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(923.9998!, 721.9792!)
        Me.lblAusgangsdatum.Name = "lblAusgangsdatum"
        Me.lblAusgangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAusgangsdatum.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblAusgangsdatum.StylePriority.UseFont = False
        Me.lblAusgangsdatum.Text = "Am :"
        Me.lblAusgangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_EWB
        '
        Me.txtErwerber_EWB.CanGrow = False
        Me.txtErwerber_EWB.Dpi = 254.0!
        Me.txtErwerber_EWB.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_EWB]")})
        Me.txtErwerber_EWB.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1322.166!)
        Me.txtErwerber_EWB.Name = "txtErwerber_EWB"
        Me.txtErwerber_EWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_EWB.StylePriority.UseFont = False
        Me.txtErwerber_EWB.Text = "txtErwerber_EWB"
        Me.txtErwerber_EWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB.WordWrap = False
        '
        'txtErwerber_EWB_Nummer
        '
        Me.txtErwerber_EWB_Nummer.CanGrow = False
        Me.txtErwerber_EWB_Nummer.Dpi = 254.0!
        Me.txtErwerber_EWB_Nummer.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_EWB_Nummer]")})
        Me.txtErwerber_EWB_Nummer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1364.166!)
        Me.txtErwerber_EWB_Nummer.Name = "txtErwerber_EWB_Nummer"
        Me.txtErwerber_EWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Nummer.SizeF = New System.Drawing.SizeF(530.1248!, 41.99976!)
        Me.txtErwerber_EWB_Nummer.StylePriority.UseFont = False
        Me.txtErwerber_EWB_Nummer.Text = "txtErwerber_EWB_Nummer"
        Me.txtErwerber_EWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Nummer.WordWrap = False
        '
        'txtErwerber_EWB_LfdNr
        '
        Me.txtErwerber_EWB_LfdNr.CanGrow = False
        Me.txtErwerber_EWB_LfdNr.Dpi = 254.0!
        Me.txtErwerber_EWB_LfdNr.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_EWB_LfdNr]")})
        Me.txtErwerber_EWB_LfdNr.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_LfdNr.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1406.166!)
        Me.txtErwerber_EWB_LfdNr.Name = "txtErwerber_EWB_LfdNr"
        Me.txtErwerber_EWB_LfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_LfdNr.SizeF = New System.Drawing.SizeF(530.1248!, 41.99976!)
        Me.txtErwerber_EWB_LfdNr.StylePriority.UseFont = False
        Me.txtErwerber_EWB_LfdNr.Text = "txtErwerber_EWB_LfdNr"
        Me.txtErwerber_EWB_LfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_LfdNr.WordWrap = False
        '
        'txtErwerber_EWB_Ausstellungsdatum
        '
        Me.txtErwerber_EWB_Ausstellungsdatum.CanGrow = False
        Me.txtErwerber_EWB_Ausstellungsdatum.Dpi = 254.0!
        Me.txtErwerber_EWB_Ausstellungsdatum.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_EWB_Ausstellungsdatum]")})
        Me.txtErwerber_EWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1490.166!)
        Me.txtErwerber_EWB_Ausstellungsdatum.Name = "txtErwerber_EWB_Ausstellungsdatum"
        Me.txtErwerber_EWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_EWB_Ausstellungsdatum.StylePriority.UseFont = False
        Me.txtErwerber_EWB_Ausstellungsdatum.Text = "txtErwerber_EWB_Ausstellungsdatum"
        Me.txtErwerber_EWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Ausstellungsdatum.WordWrap = False
        '
        'txtErwerber_EWB_GueltigVon
        '
        Me.txtErwerber_EWB_GueltigVon.CanGrow = False
        Me.txtErwerber_EWB_GueltigVon.Dpi = 254.0!
        Me.txtErwerber_EWB_GueltigVon.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_EWB_GueltigVon]")})
        Me.txtErwerber_EWB_GueltigVon.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_GueltigVon.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1532.166!)
        Me.txtErwerber_EWB_GueltigVon.Name = "txtErwerber_EWB_GueltigVon"
        Me.txtErwerber_EWB_GueltigVon.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_GueltigVon.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_EWB_GueltigVon.StylePriority.UseFont = False
        Me.txtErwerber_EWB_GueltigVon.Text = "txtErwerber_EWB_GueltigVon"
        Me.txtErwerber_EWB_GueltigVon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_GueltigVon.WordWrap = False
        '
        'txtErwerber_EWB_Ausstellungsbehoerde
        '
        Me.txtErwerber_EWB_Ausstellungsbehoerde.CanGrow = False
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.txtErwerber_EWB_Ausstellungsbehoerde.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_EWB_Ausstellungsbehoerde]")})
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1448.166!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Name = "txtErwerber_EWB_Ausstellungsbehoerde"
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(530.1248!, 41.99976!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.StylePriority.UseFont = False
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Text = "txtErwerber_EWB_Ausstellungsbehoerde"
        Me.txtErwerber_EWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Ausstellungsbehoerde.WordWrap = False
        '
        'lblErwerber_EWB
        '
        Me.lblErwerber_EWB.Dpi = 254.0!
        Me.lblErwerber_EWB.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB.LocationFloat = New DevExpress.Utils.PointFloat(923.9988!, 1322.166!)
        Me.lblErwerber_EWB.Name = "lblErwerber_EWB"
        Me.lblErwerber_EWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_EWB.StylePriority.UseFont = False
        Me.lblErwerber_EWB.Text = "EWB :"
        Me.lblErwerber_EWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_Nummer
        '
        Me.lblErwerber_EWB_Nummer.Dpi = 254.0!
        Me.lblErwerber_EWB_Nummer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(923.9987!, 1364.167!)
        Me.lblErwerber_EWB_Nummer.Name = "lblErwerber_EWB_Nummer"
        Me.lblErwerber_EWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Nummer.SizeF = New System.Drawing.SizeF(285.0002!, 41.99976!)
        Me.lblErwerber_EWB_Nummer.StylePriority.UseFont = False
        Me.lblErwerber_EWB_Nummer.Text = "EWB-Nr. :"
        Me.lblErwerber_EWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_LfdNr
        '
        Me.lblErwerber_EWB_LfdNr.Dpi = 254.0!
        Me.lblErwerber_EWB_LfdNr.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_LfdNr.LocationFloat = New DevExpress.Utils.PointFloat(923.9987!, 1406.166!)
        Me.lblErwerber_EWB_LfdNr.Name = "lblErwerber_EWB_LfdNr"
        Me.lblErwerber_EWB_LfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_LfdNr.SizeF = New System.Drawing.SizeF(285.0001!, 41.99976!)
        Me.lblErwerber_EWB_LfdNr.StylePriority.UseFont = False
        Me.lblErwerber_EWB_LfdNr.Text = "Laufende Nr. :"
        Me.lblErwerber_EWB_LfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_Ausstellungsbehoerde
        '
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(923.9987!, 1448.166!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Name = "lblErwerber_EWB_Ausstellungsbehoerde"
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(285.0001!, 41.99976!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.StylePriority.UseFont = False
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Text = "Ausgestellt von :"
        Me.lblErwerber_EWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_GueltigVon
        '
        Me.lblErwerber_EWB_GueltigVon.Dpi = 254.0!
        Me.lblErwerber_EWB_GueltigVon.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_GueltigVon.LocationFloat = New DevExpress.Utils.PointFloat(923.9996!, 1532.166!)
        Me.lblErwerber_EWB_GueltigVon.Name = "lblErwerber_EWB_GueltigVon"
        Me.lblErwerber_EWB_GueltigVon.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_GueltigVon.SizeF = New System.Drawing.SizeF(285.0001!, 42.00012!)
        Me.lblErwerber_EWB_GueltigVon.StylePriority.UseFont = False
        Me.lblErwerber_EWB_GueltigVon.Text = "Gültig von :"
        Me.lblErwerber_EWB_GueltigVon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Ort
        '
        Me.txtErwerber_Ort.CanGrow = False
        Me.txtErwerber_Ort.Dpi = 254.0!
        Me.txtErwerber_Ort.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_Ort]")})
        Me.txtErwerber_Ort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Ort.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1101.98!)
        Me.txtErwerber_Ort.Name = "txtErwerber_Ort"
        Me.txtErwerber_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Ort.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Ort.StylePriority.UseFont = False
        Me.txtErwerber_Ort.Text = "txtErwerber_Ort"
        Me.txtErwerber_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Ort.WordWrap = False
        '
        'txtErwerber_Anrede
        '
        Me.txtErwerber_Anrede.CanGrow = False
        Me.txtErwerber_Anrede.Dpi = 254.0!
        Me.txtErwerber_Anrede.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_Anrede]")})
        Me.txtErwerber_Anrede.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 763.9791!)
        Me.txtErwerber_Anrede.Name = "txtErwerber_Anrede"
        Me.txtErwerber_Anrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Anrede.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Anrede.StylePriority.UseFont = False
        Me.txtErwerber_Anrede.Text = "txtErwerber_Anrede"
        Me.txtErwerber_Anrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Anrede.WordWrap = False
        '
        'lblErwerber_Anrede
        '
        Me.lblErwerber_Anrede.Dpi = 254.0!
        Me.lblErwerber_Anrede.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(923.9993!, 763.9792!)
        Me.lblErwerber_Anrede.Name = "lblErwerber_Anrede"
        Me.lblErwerber_Anrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Anrede.SizeF = New System.Drawing.SizeF(285.0002!, 42.0!)
        Me.lblErwerber_Anrede.StylePriority.UseFont = False
        Me.lblErwerber_Anrede.Text = "Anrede :"
        Me.lblErwerber_Anrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Vorname
        '
        Me.lblErwerber_Vorname.Dpi = 254.0!
        Me.lblErwerber_Vorname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(923.9993!, 847.9792!)
        Me.lblErwerber_Vorname.Name = "lblErwerber_Vorname"
        Me.lblErwerber_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Vorname.SizeF = New System.Drawing.SizeF(285.0002!, 41.99994!)
        Me.lblErwerber_Vorname.StylePriority.UseFont = False
        Me.lblErwerber_Vorname.Text = "Vorname:"
        Me.lblErwerber_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Nachname
        '
        Me.lblErwerber_Nachname.Dpi = 254.0!
        Me.lblErwerber_Nachname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(923.9993!, 889.9791!)
        Me.lblErwerber_Nachname.Name = "lblErwerber_Nachname"
        Me.lblErwerber_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Nachname.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_Nachname.StylePriority.UseFont = False
        Me.lblErwerber_Nachname.Text = "Nachname :"
        Me.lblErwerber_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Geburtsdatum
        '
        Me.lblErwerber_Geburtsdatum.Dpi = 254.0!
        Me.lblErwerber_Geburtsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(923.9998!, 975.9785!)
        Me.lblErwerber_Geburtsdatum.Name = "lblErwerber_Geburtsdatum"
        Me.lblErwerber_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Geburtsdatum.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_Geburtsdatum.StylePriority.UseFont = False
        Me.lblErwerber_Geburtsdatum.Text = "Geburtsdatum :"
        Me.lblErwerber_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Geburtsort
        '
        Me.lblErwerber_Geburtsort.Dpi = 254.0!
        Me.lblErwerber_Geburtsort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(923.999!, 933.9786!)
        Me.lblErwerber_Geburtsort.Name = "lblErwerber_Geburtsort"
        Me.lblErwerber_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Geburtsort.SizeF = New System.Drawing.SizeF(285.0002!, 42.0!)
        Me.lblErwerber_Geburtsort.StylePriority.UseFont = False
        Me.lblErwerber_Geburtsort.Text = "Geburtsort :"
        Me.lblErwerber_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Strasse
        '
        Me.lblErwerber_Strasse.Dpi = 254.0!
        Me.lblErwerber_Strasse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(923.9998!, 1017.979!)
        Me.lblErwerber_Strasse.Name = "lblErwerber_Strasse"
        Me.lblErwerber_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Strasse.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_Strasse.StylePriority.UseFont = False
        Me.lblErwerber_Strasse.Text = "Straße :"
        Me.lblErwerber_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_PLZ
        '
        Me.lblErwerber_PLZ.Dpi = 254.0!
        Me.lblErwerber_PLZ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(923.9995!, 1059.979!)
        Me.lblErwerber_PLZ.Name = "lblErwerber_PLZ"
        Me.lblErwerber_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_PLZ.SizeF = New System.Drawing.SizeF(285.0!, 42.00012!)
        Me.lblErwerber_PLZ.StylePriority.UseFont = False
        Me.lblErwerber_PLZ.Text = "PLZ :"
        Me.lblErwerber_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Ort
        '
        Me.lblErwerber_Ort.Dpi = 254.0!
        Me.lblErwerber_Ort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Ort.LocationFloat = New DevExpress.Utils.PointFloat(923.999!, 1101.98!)
        Me.lblErwerber_Ort.Name = "lblErwerber_Ort"
        Me.lblErwerber_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Ort.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_Ort.StylePriority.UseFont = False
        Me.lblErwerber_Ort.Text = "Ort :"
        Me.lblErwerber_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_Land
        '
        Me.lblErwerber_Land.Dpi = 254.0!
        Me.lblErwerber_Land.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Land.LocationFloat = New DevExpress.Utils.PointFloat(923.999!, 1144.979!)
        Me.lblErwerber_Land.Name = "lblErwerber_Land"
        Me.lblErwerber_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Land.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_Land.StylePriority.UseFont = False
        Me.lblErwerber_Land.Text = "Land :"
        Me.lblErwerber_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Geburtsdatum
        '
        Me.txtErwerber_Geburtsdatum.CanGrow = False
        Me.txtErwerber_Geburtsdatum.Dpi = 254.0!
        Me.txtErwerber_Geburtsdatum.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_Geburtsdatum]")})
        Me.txtErwerber_Geburtsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 975.9787!)
        Me.txtErwerber_Geburtsdatum.Name = "txtErwerber_Geburtsdatum"
        Me.txtErwerber_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Geburtsdatum.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_Geburtsdatum.StylePriority.UseFont = False
        Me.txtErwerber_Geburtsdatum.Text = "txtErwerber_Geburtsdatum"
        Me.txtErwerber_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Geburtsdatum.WordWrap = False
        '
        'txtErwerber_Geburtsort
        '
        Me.txtErwerber_Geburtsort.CanGrow = False
        Me.txtErwerber_Geburtsort.Dpi = 254.0!
        Me.txtErwerber_Geburtsort.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_Geburtsort]")})
        Me.txtErwerber_Geburtsort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 933.9785!)
        Me.txtErwerber_Geburtsort.Name = "txtErwerber_Geburtsort"
        Me.txtErwerber_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Geburtsort.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Geburtsort.StylePriority.UseFont = False
        Me.txtErwerber_Geburtsort.Text = "txtErwerber_Geburtsort"
        Me.txtErwerber_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Geburtsort.WordWrap = False
        '
        'txtErwerber_Strasse
        '
        Me.txtErwerber_Strasse.CanGrow = False
        Me.txtErwerber_Strasse.Dpi = 254.0!
        Me.txtErwerber_Strasse.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_Strasse]")})
        Me.txtErwerber_Strasse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1017.979!)
        Me.txtErwerber_Strasse.Name = "txtErwerber_Strasse"
        Me.txtErwerber_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Strasse.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_Strasse.StylePriority.UseFont = False
        Me.txtErwerber_Strasse.Text = "txtErwerber_Strasse"
        Me.txtErwerber_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Strasse.WordWrap = False
        '
        'txtErwerber_PLZ
        '
        Me.txtErwerber_PLZ.CanGrow = False
        Me.txtErwerber_PLZ.Dpi = 254.0!
        Me.txtErwerber_PLZ.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_PLZ]")})
        Me.txtErwerber_PLZ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1059.979!)
        Me.txtErwerber_PLZ.Name = "txtErwerber_PLZ"
        Me.txtErwerber_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_PLZ.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_PLZ.StylePriority.UseFont = False
        Me.txtErwerber_PLZ.Text = "txtErwerber_PLZ"
        Me.txtErwerber_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_PLZ.WordWrap = False
        '
        'lblErwerber_EWB_GueltigBis
        '
        Me.lblErwerber_EWB_GueltigBis.Dpi = 254.0!
        Me.lblErwerber_EWB_GueltigBis.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_GueltigBis.LocationFloat = New DevExpress.Utils.PointFloat(923.9985!, 1574.166!)
        Me.lblErwerber_EWB_GueltigBis.Name = "lblErwerber_EWB_GueltigBis"
        Me.lblErwerber_EWB_GueltigBis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_GueltigBis.SizeF = New System.Drawing.SizeF(285.0002!, 42.00012!)
        Me.lblErwerber_EWB_GueltigBis.StylePriority.UseFont = False
        Me.lblErwerber_EWB_GueltigBis.Text = "Gültig bis :"
        Me.lblErwerber_EWB_GueltigBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_EWB_GueltigBis
        '
        Me.txtErwerber_EWB_GueltigBis.CanGrow = False
        Me.txtErwerber_EWB_GueltigBis.Dpi = 254.0!
        Me.txtErwerber_EWB_GueltigBis.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_EWB_GueltigBis]")})
        Me.txtErwerber_EWB_GueltigBis.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_GueltigBis.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1574.166!)
        Me.txtErwerber_EWB_GueltigBis.Name = "txtErwerber_EWB_GueltigBis"
        Me.txtErwerber_EWB_GueltigBis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_GueltigBis.SizeF = New System.Drawing.SizeF(530.1248!, 42.00012!)
        Me.txtErwerber_EWB_GueltigBis.StylePriority.UseFont = False
        Me.txtErwerber_EWB_GueltigBis.Text = "txtErwerber_EWB_GueltigBis"
        Me.txtErwerber_EWB_GueltigBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_GueltigBis.WordWrap = False
        '
        'lblErwerber_Firma
        '
        Me.lblErwerber_Firma.Dpi = 254.0!
        Me.lblErwerber_Firma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Firma.LocationFloat = New DevExpress.Utils.PointFloat(923.9993!, 805.9791!)
        Me.lblErwerber_Firma.Name = "lblErwerber_Firma"
        Me.lblErwerber_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Firma.SizeF = New System.Drawing.SizeF(285.0002!, 42.0!)
        Me.lblErwerber_Firma.StylePriority.UseFont = False
        Me.lblErwerber_Firma.Text = "Firmenname:"
        Me.lblErwerber_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Firma
        '
        Me.txtErwerber_Firma.CanGrow = False
        Me.txtErwerber_Firma.Dpi = 254.0!
        Me.txtErwerber_Firma.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_Firma]")})
        Me.txtErwerber_Firma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Firma.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 805.9791!)
        Me.txtErwerber_Firma.Name = "txtErwerber_Firma"
        Me.txtErwerber_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Firma.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_Firma.StylePriority.UseFont = False
        Me.txtErwerber_Firma.Text = "txtErwerber_Vorname"
        Me.txtErwerber_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Firma.WordWrap = False
        '
        'lblErwerber_NWRPersonId
        '
        Me.lblErwerber_NWRPersonId.Dpi = 254.0!
        Me.lblErwerber_NWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_NWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(924.0003!, 1216.792!)
        Me.lblErwerber_NWRPersonId.Name = "lblErwerber_NWRPersonId"
        Me.lblErwerber_NWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_NWRPersonId.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_NWRPersonId.StylePriority.UseFont = False
        Me.lblErwerber_NWRPersonId.Text = "NWR Person-Id :"
        Me.lblErwerber_NWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_NWRErlaubnisId
        '
        Me.lblErwerber_NWRErlaubnisId.Dpi = 254.0!
        Me.lblErwerber_NWRErlaubnisId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_NWRErlaubnisId.LocationFloat = New DevExpress.Utils.PointFloat(923.999!, 1258.792!)
        Me.lblErwerber_NWRErlaubnisId.Name = "lblErwerber_NWRErlaubnisId"
        Me.lblErwerber_NWRErlaubnisId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_NWRErlaubnisId.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblErwerber_NWRErlaubnisId.StylePriority.UseFont = False
        Me.lblErwerber_NWRErlaubnisId.Text = "NWR Erlaubnis-Id :"
        Me.lblErwerber_NWRErlaubnisId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_NWRPersonId
        '
        Me.txtErwerber_NWRPersonId.CanGrow = False
        Me.txtErwerber_NWRPersonId.Dpi = 254.0!
        Me.txtErwerber_NWRPersonId.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_NWRPersonID]")})
        Me.txtErwerber_NWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_NWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1216.792!)
        Me.txtErwerber_NWRPersonId.Name = "txtErwerber_NWRPersonId"
        Me.txtErwerber_NWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_NWRPersonId.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_NWRPersonId.StylePriority.UseFont = False
        Me.txtErwerber_NWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_NWRPersonId.WordWrap = False
        '
        'txtErwerber_NWRErlaubnisId
        '
        Me.txtErwerber_NWRErlaubnisId.CanGrow = False
        Me.txtErwerber_NWRErlaubnisId.Dpi = 254.0!
        Me.txtErwerber_NWRErlaubnisId.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Erwerber_NWRErlaubnisID]")})
        Me.txtErwerber_NWRErlaubnisId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_NWRErlaubnisId.LocationFloat = New DevExpress.Utils.PointFloat(1224.875!, 1258.792!)
        Me.txtErwerber_NWRErlaubnisId.Name = "txtErwerber_NWRErlaubnisId"
        Me.txtErwerber_NWRErlaubnisId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_NWRErlaubnisId.SizeF = New System.Drawing.SizeF(530.1248!, 42.0!)
        Me.txtErwerber_NWRErlaubnisId.StylePriority.UseFont = False
        Me.txtErwerber_NWRErlaubnisId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_NWRErlaubnisId.WordWrap = False
        '
        'lblUeberlasserTitle
        '
        Me.lblUeberlasserTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblUeberlasserTitle.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblUeberlasserTitle.Dpi = 254.0!
        Me.lblUeberlasserTitle.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasserTitle.LocationFloat = New DevExpress.Utils.PointFloat(20.99993!, 647.9792!)
        Me.lblUeberlasserTitle.Name = "lblUeberlasserTitle"
        Me.lblUeberlasserTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasserTitle.SizeF = New System.Drawing.SizeF(865.0!, 42.0!)
        Me.lblUeberlasserTitle.StylePriority.UseFont = False
        Me.lblUeberlasserTitle.Text = "Überlasser"
        Me.lblUeberlasserTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEingangsdatum
        '
        Me.lblEingangsdatum.Dpi = 254.0!
        Me.lblEingangsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEingangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(36.99988!, 721.9792!)
        Me.lblEingangsdatum.Name = "lblEingangsdatum"
        Me.lblEingangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEingangsdatum.SizeF = New System.Drawing.SizeF(299.0835!, 42.0!)
        Me.lblEingangsdatum.StylePriority.UseFont = False
        Me.lblEingangsdatum.Text = "Am :"
        Me.lblEingangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasserAnrede
        '
        Me.lblUeberlasserAnrede.Dpi = 254.0!
        Me.lblUeberlasserAnrede.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasserAnrede.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 763.9791!)
        Me.lblUeberlasserAnrede.Name = "lblUeberlasserAnrede"
        Me.lblUeberlasserAnrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasserAnrede.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblUeberlasserAnrede.StylePriority.UseFont = False
        Me.lblUeberlasserAnrede.Text = "Anrede :"
        Me.lblUeberlasserAnrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Vorname
        '
        Me.lblUeberlasser_Vorname.Dpi = 254.0!
        Me.lblUeberlasser_Vorname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 847.9791!)
        Me.lblUeberlasser_Vorname.Name = "lblUeberlasser_Vorname"
        Me.lblUeberlasser_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Vorname.SizeF = New System.Drawing.SizeF(298.2292!, 41.99994!)
        Me.lblUeberlasser_Vorname.StylePriority.UseFont = False
        Me.lblUeberlasser_Vorname.Text = "Vorname :"
        Me.lblUeberlasser_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Nachname
        '
        Me.lblUeberlasser_Nachname.Dpi = 254.0!
        Me.lblUeberlasser_Nachname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 889.979!)
        Me.lblUeberlasser_Nachname.Name = "lblUeberlasser_Nachname"
        Me.lblUeberlasser_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Nachname.SizeF = New System.Drawing.SizeF(298.2292!, 41.99994!)
        Me.lblUeberlasser_Nachname.StylePriority.UseFont = False
        Me.lblUeberlasser_Nachname.Text = "Nachname :"
        Me.lblUeberlasser_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Geburtsort
        '
        Me.lblUeberlasser_Geburtsort.Dpi = 254.0!
        Me.lblUeberlasser_Geburtsort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 933.9786!)
        Me.lblUeberlasser_Geburtsort.Name = "lblUeberlasser_Geburtsort"
        Me.lblUeberlasser_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Geburtsort.SizeF = New System.Drawing.SizeF(298.2292!, 41.99994!)
        Me.lblUeberlasser_Geburtsort.StylePriority.UseFont = False
        Me.lblUeberlasser_Geburtsort.Text = "Geburtsort :"
        Me.lblUeberlasser_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Geburtsdatum
        '
        Me.lblUeberlasser_Geburtsdatum.Dpi = 254.0!
        Me.lblUeberlasser_Geburtsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 975.9785!)
        Me.lblUeberlasser_Geburtsdatum.Name = "lblUeberlasser_Geburtsdatum"
        Me.lblUeberlasser_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Geburtsdatum.SizeF = New System.Drawing.SizeF(298.2292!, 42.00037!)
        Me.lblUeberlasser_Geburtsdatum.StylePriority.UseFont = False
        Me.lblUeberlasser_Geburtsdatum.Text = "Geburtsdatum :"
        Me.lblUeberlasser_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Strasse
        '
        Me.lblUeberlasser_Strasse.Dpi = 254.0!
        Me.lblUeberlasser_Strasse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 1017.979!)
        Me.lblUeberlasser_Strasse.Name = "lblUeberlasser_Strasse"
        Me.lblUeberlasser_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Strasse.SizeF = New System.Drawing.SizeF(298.2292!, 42.00037!)
        Me.lblUeberlasser_Strasse.StylePriority.UseFont = False
        Me.lblUeberlasser_Strasse.Text = "Straße :"
        Me.lblUeberlasser_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_PLZ
        '
        Me.lblUeberlasser_PLZ.Dpi = 254.0!
        Me.lblUeberlasser_PLZ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(36.99988!, 1059.979!)
        Me.lblUeberlasser_PLZ.Name = "lblUeberlasser_PLZ"
        Me.lblUeberlasser_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_PLZ.SizeF = New System.Drawing.SizeF(298.2292!, 42.00049!)
        Me.lblUeberlasser_PLZ.StylePriority.UseFont = False
        Me.lblUeberlasser_PLZ.Text = "PLZ :"
        Me.lblUeberlasser_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Ort
        '
        Me.lblUeberlasser_Ort.Dpi = 254.0!
        Me.lblUeberlasser_Ort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Ort.LocationFloat = New DevExpress.Utils.PointFloat(36.99988!, 1101.98!)
        Me.lblUeberlasser_Ort.Name = "lblUeberlasser_Ort"
        Me.lblUeberlasser_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Ort.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblUeberlasser_Ort.StylePriority.UseFont = False
        Me.lblUeberlasser_Ort.Text = "Ort :"
        Me.lblUeberlasser_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Land
        '
        Me.lblUeberlasser_Land.Dpi = 254.0!
        Me.lblUeberlasser_Land.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Land.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 1143.98!)
        Me.lblUeberlasser_Land.Name = "lblUeberlasser_Land"
        Me.lblUeberlasser_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Land.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblUeberlasser_Land.StylePriority.UseFont = False
        Me.lblUeberlasser_Land.Text = "Land :"
        Me.lblUeberlasser_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtEingangsdatum
        '
        Me.txtEingangsdatum.CanGrow = False
        Me.txtEingangsdatum.Dpi = 254.0!
        Me.txtEingangsdatum.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Eingangsdatum]")})
        Me.txtEingangsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEingangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 721.9792!)
        Me.txtEingangsdatum.Name = "txtEingangsdatum"
        Me.txtEingangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEingangsdatum.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtEingangsdatum.StylePriority.UseFont = False
        Me.txtEingangsdatum.Text = "txtEingangsdatum"
        Me.txtEingangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEingangsdatum.WordWrap = False
        '
        'txtUeberlasser_Anrede
        '
        Me.txtUeberlasser_Anrede.CanGrow = False
        Me.txtUeberlasser_Anrede.Dpi = 254.0!
        Me.txtUeberlasser_Anrede.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_Anrede]")})
        Me.txtUeberlasser_Anrede.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 763.9791!)
        Me.txtUeberlasser_Anrede.Name = "txtUeberlasser_Anrede"
        Me.txtUeberlasser_Anrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Anrede.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Anrede.StylePriority.UseFont = False
        Me.txtUeberlasser_Anrede.Text = "txtUeberlasser_Anrede"
        Me.txtUeberlasser_Anrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Anrede.WordWrap = False
        '
        'txtUeberlasser_Vorname
        '
        Me.txtUeberlasser_Vorname.CanGrow = False
        Me.txtUeberlasser_Vorname.Dpi = 254.0!
        Me.txtUeberlasser_Vorname.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_Vorname]")})
        Me.txtUeberlasser_Vorname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 847.9791!)
        Me.txtUeberlasser_Vorname.Name = "txtUeberlasser_Vorname"
        Me.txtUeberlasser_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Vorname.SizeF = New System.Drawing.SizeF(521.3125!, 41.99994!)
        Me.txtUeberlasser_Vorname.StylePriority.UseFont = False
        Me.txtUeberlasser_Vorname.Text = "txtUeberlasser_Vorname"
        Me.txtUeberlasser_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Vorname.WordWrap = False
        '
        'txtUeberlasser_Nachname
        '
        Me.txtUeberlasser_Nachname.CanGrow = False
        Me.txtUeberlasser_Nachname.Dpi = 254.0!
        Me.txtUeberlasser_Nachname.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_Nachname]")})
        Me.txtUeberlasser_Nachname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 889.9789!)
        Me.txtUeberlasser_Nachname.Name = "txtUeberlasser_Nachname"
        Me.txtUeberlasser_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Nachname.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Nachname.StylePriority.UseFont = False
        Me.txtUeberlasser_Nachname.Text = "txtUeberlasser_Nachname"
        Me.txtUeberlasser_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Nachname.WordWrap = False
        '
        'txtUeberlasser_Geburtsort
        '
        Me.txtUeberlasser_Geburtsort.CanGrow = False
        Me.txtUeberlasser_Geburtsort.Dpi = 254.0!
        Me.txtUeberlasser_Geburtsort.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_Geburtsort]")})
        Me.txtUeberlasser_Geburtsort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 933.9786!)
        Me.txtUeberlasser_Geburtsort.Name = "txtUeberlasser_Geburtsort"
        Me.txtUeberlasser_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Geburtsort.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Geburtsort.StylePriority.UseFont = False
        Me.txtUeberlasser_Geburtsort.Text = "txtUeberlasser_Geburtsort"
        Me.txtUeberlasser_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Geburtsort.WordWrap = False
        '
        'txtUeberlasser_Geburtsdatum
        '
        Me.txtUeberlasser_Geburtsdatum.CanGrow = False
        Me.txtUeberlasser_Geburtsdatum.Dpi = 254.0!
        Me.txtUeberlasser_Geburtsdatum.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_Geburtsdatum]")})
        Me.txtUeberlasser_Geburtsdatum.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 975.9785!)
        Me.txtUeberlasser_Geburtsdatum.Name = "txtUeberlasser_Geburtsdatum"
        Me.txtUeberlasser_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Geburtsdatum.SizeF = New System.Drawing.SizeF(521.3125!, 42.00012!)
        Me.txtUeberlasser_Geburtsdatum.StylePriority.UseFont = False
        Me.txtUeberlasser_Geburtsdatum.Text = "txtUeberlasser_Geburtsdatum"
        Me.txtUeberlasser_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Geburtsdatum.WordWrap = False
        '
        'txtUeberlasser_Strasse
        '
        Me.txtUeberlasser_Strasse.CanGrow = False
        Me.txtUeberlasser_Strasse.Dpi = 254.0!
        Me.txtUeberlasser_Strasse.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_Strasse]")})
        Me.txtUeberlasser_Strasse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 1017.979!)
        Me.txtUeberlasser_Strasse.Name = "txtUeberlasser_Strasse"
        Me.txtUeberlasser_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Strasse.SizeF = New System.Drawing.SizeF(521.3125!, 42.00012!)
        Me.txtUeberlasser_Strasse.StylePriority.UseFont = False
        Me.txtUeberlasser_Strasse.Text = "txtUeberlasser_Strasse"
        Me.txtUeberlasser_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Strasse.WordWrap = False
        '
        'txtUeberlasser_PLZ
        '
        Me.txtUeberlasser_PLZ.CanGrow = False
        Me.txtUeberlasser_PLZ.Dpi = 254.0!
        Me.txtUeberlasser_PLZ.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_PLZ]")})
        Me.txtUeberlasser_PLZ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 1059.979!)
        Me.txtUeberlasser_PLZ.Name = "txtUeberlasser_PLZ"
        Me.txtUeberlasser_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_PLZ.SizeF = New System.Drawing.SizeF(521.3125!, 42.00012!)
        Me.txtUeberlasser_PLZ.StylePriority.UseFont = False
        Me.txtUeberlasser_PLZ.Text = "txtUeberlasser_PLZ"
        Me.txtUeberlasser_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_PLZ.WordWrap = False
        '
        'txtUeberlasser_Ort
        '
        Me.txtUeberlasser_Ort.CanGrow = False
        Me.txtUeberlasser_Ort.Dpi = 254.0!
        Me.txtUeberlasser_Ort.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_Ort]")})
        Me.txtUeberlasser_Ort.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Ort.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 1101.98!)
        Me.txtUeberlasser_Ort.Name = "txtUeberlasser_Ort"
        Me.txtUeberlasser_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Ort.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Ort.StylePriority.UseFont = False
        Me.txtUeberlasser_Ort.Text = "txtUeberlasser_Ort"
        Me.txtUeberlasser_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Ort.WordWrap = False
        '
        'txtUeberlasser_Land
        '
        Me.txtUeberlasser_Land.CanGrow = False
        Me.txtUeberlasser_Land.Dpi = 254.0!
        Me.txtUeberlasser_Land.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_Land]")})
        Me.txtUeberlasser_Land.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Land.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 1143.98!)
        Me.txtUeberlasser_Land.Name = "txtUeberlasser_Land"
        Me.txtUeberlasser_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Land.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Land.StylePriority.UseFont = False
        Me.txtUeberlasser_Land.Text = "txtUeberlasser_Land"
        Me.txtUeberlasser_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Land.WordWrap = False
        '
        'lblUeberlasser_Firma
        '
        Me.lblUeberlasser_Firma.Dpi = 254.0!
        Me.lblUeberlasser_Firma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Firma.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 805.9791!)
        Me.lblUeberlasser_Firma.Name = "lblUeberlasser_Firma"
        Me.lblUeberlasser_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Firma.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblUeberlasser_Firma.StylePriority.UseFont = False
        Me.lblUeberlasser_Firma.Text = "Firmenname :"
        Me.lblUeberlasser_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtUeberlasser_Firma
        '
        Me.txtUeberlasser_Firma.CanGrow = False
        Me.txtUeberlasser_Firma.Dpi = 254.0!
        Me.txtUeberlasser_Firma.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_Firma]")})
        Me.txtUeberlasser_Firma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Firma.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 805.9791!)
        Me.txtUeberlasser_Firma.Name = "txtUeberlasser_Firma"
        Me.txtUeberlasser_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Firma.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_Firma.StylePriority.UseFont = False
        Me.txtUeberlasser_Firma.Text = "txtUeberlasser_Firma"
        Me.txtUeberlasser_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Firma.WordWrap = False
        '
        'lblUeberlasser_NWRPersonId
        '
        Me.lblUeberlasser_NWRPersonId.Dpi = 254.0!
        Me.lblUeberlasser_NWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_NWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 1216.792!)
        Me.lblUeberlasser_NWRPersonId.Name = "lblUeberlasser_NWRPersonId"
        Me.lblUeberlasser_NWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_NWRPersonId.SizeF = New System.Drawing.SizeF(298.2292!, 42.00012!)
        Me.lblUeberlasser_NWRPersonId.StylePriority.UseFont = False
        Me.lblUeberlasser_NWRPersonId.Text = "NWR Person-Id :"
        Me.lblUeberlasser_NWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_NWRErlaubnisId
        '
        Me.lblUeberlasser_NWRErlaubnisId.Dpi = 254.0!
        Me.lblUeberlasser_NWRErlaubnisId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_NWRErlaubnisId.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 1258.792!)
        Me.lblUeberlasser_NWRErlaubnisId.Name = "lblUeberlasser_NWRErlaubnisId"
        Me.lblUeberlasser_NWRErlaubnisId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_NWRErlaubnisId.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblUeberlasser_NWRErlaubnisId.StylePriority.UseFont = False
        Me.lblUeberlasser_NWRErlaubnisId.Text = "NWR Erlaubnis-Id :"
        Me.lblUeberlasser_NWRErlaubnisId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtUeberlasser_NWRPersonId
        '
        Me.txtUeberlasser_NWRPersonId.CanGrow = False
        Me.txtUeberlasser_NWRPersonId.Dpi = 254.0!
        Me.txtUeberlasser_NWRPersonId.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_NWRPersonID]")})
        Me.txtUeberlasser_NWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_NWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(348.396!, 1216.792!)
        Me.txtUeberlasser_NWRPersonId.Name = "txtUeberlasser_NWRPersonId"
        Me.txtUeberlasser_NWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_NWRPersonId.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_NWRPersonId.StylePriority.UseFont = False
        Me.txtUeberlasser_NWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_NWRPersonId.WordWrap = False
        '
        'txtUeberlasser_NWRErlaubnisId
        '
        Me.txtUeberlasser_NWRErlaubnisId.CanGrow = False
        Me.txtUeberlasser_NWRErlaubnisId.Dpi = 254.0!
        Me.txtUeberlasser_NWRErlaubnisId.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ueberlasser_NWRErlaubnisID]")})
        Me.txtUeberlasser_NWRErlaubnisId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_NWRErlaubnisId.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 1258.792!)
        Me.txtUeberlasser_NWRErlaubnisId.Name = "txtUeberlasser_NWRErlaubnisId"
        Me.txtUeberlasser_NWRErlaubnisId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_NWRErlaubnisId.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtUeberlasser_NWRErlaubnisId.StylePriority.UseFont = False
        Me.txtUeberlasser_NWRErlaubnisId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_NWRErlaubnisId.WordWrap = False
        '
        'lblBemerkung
        '
        Me.lblBemerkung.Dpi = 254.0!
        Me.lblBemerkung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBemerkung.LocationFloat = New DevExpress.Utils.PointFloat(923.9997!, 182.5625!)
        Me.lblBemerkung.Name = "lblBemerkung"
        Me.lblBemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBemerkung.SizeF = New System.Drawing.SizeF(317.0!, 42.0!)
        Me.lblBemerkung.StylePriority.UseFont = False
        Me.lblBemerkung.Text = "Bemerkung :"
        Me.lblBemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtBemerkung
        '
        Me.txtBemerkung.CanGrow = False
        Me.txtBemerkung.Dpi = 254.0!
        Me.txtBemerkung.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Bemerkung]")})
        Me.txtBemerkung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBemerkung.LocationFloat = New DevExpress.Utils.PointFloat(924.0003!, 224.5625!)
        Me.txtBemerkung.Multiline = True
        Me.txtBemerkung.Name = "txtBemerkung"
        Me.txtBemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBemerkung.SizeF = New System.Drawing.SizeF(836.0002!, 378.0002!)
        Me.txtBemerkung.StylePriority.UseFont = False
        Me.txtBemerkung.Text = "txtBemerkung"
        Me.txtBemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtAusfuehrung
        '
        Me.txtAusfuehrung.Dpi = 254.0!
        Me.txtAusfuehrung.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRwaffentechnischeAusfuehrung]")})
        Me.txtAusfuehrung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAusfuehrung.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 434.5626!)
        Me.txtAusfuehrung.Multiline = True
        Me.txtAusfuehrung.Name = "txtAusfuehrung"
        Me.txtAusfuehrung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAusfuehrung.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtAusfuehrung.StylePriority.UseFont = False
        Me.txtAusfuehrung.Text = "txtAusfuehrung"
        '
        'lblAusfuehrung
        '
        Me.lblAusfuehrung.Dpi = 254.0!
        Me.lblAusfuehrung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAusfuehrung.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 434.5626!)
        Me.lblAusfuehrung.Multiline = True
        Me.lblAusfuehrung.Name = "lblAusfuehrung"
        Me.lblAusfuehrung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAusfuehrung.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblAusfuehrung.StylePriority.UseFont = False
        Me.lblAusfuehrung.Text = "Ausführung"
        '
        'lblNWRWaffeIdLabel
        '
        Me.lblNWRWaffeIdLabel.Dpi = 254.0!
        Me.lblNWRWaffeIdLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNWRWaffeIdLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 182.5625!)
        Me.lblNWRWaffeIdLabel.Name = "lblNWRWaffeIdLabel"
        Me.lblNWRWaffeIdLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblNWRWaffeIdLabel.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblNWRWaffeIdLabel.StylePriority.UseFont = False
        Me.lblNWRWaffeIdLabel.Text = "NWR-Id:"
        Me.lblNWRWaffeIdLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblNWRWaffeId
        '
        Me.lblNWRWaffeId.CanShrink = True
        Me.lblNWRWaffeId.Dpi = 254.0!
        Me.lblNWRWaffeId.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRWaffenteilID]")})
        Me.lblNWRWaffeId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNWRWaffeId.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 182.5625!)
        Me.lblNWRWaffeId.Name = "lblNWRWaffeId"
        Me.lblNWRWaffeId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblNWRWaffeId.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.lblNWRWaffeId.StylePriority.UseFont = False
        Me.lblNWRWaffeId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtSeriennummer
        '
        Me.txtSeriennummer.CanShrink = True
        Me.txtSeriennummer.Dpi = 254.0!
        Me.txtSeriennummer.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Seriennummer]")})
        Me.txtSeriennummer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeriennummer.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 224.5625!)
        Me.txtSeriennummer.Name = "txtSeriennummer"
        Me.txtSeriennummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtSeriennummer.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtSeriennummer.StylePriority.UseFont = False
        Me.txtSeriennummer.Text = "txtSeriennummer"
        Me.txtSeriennummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblSeriennummer
        '
        Me.lblSeriennummer.Dpi = 254.0!
        Me.lblSeriennummer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeriennummer.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 224.5625!)
        Me.lblSeriennummer.Name = "lblSeriennummer"
        Me.lblSeriennummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblSeriennummer.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblSeriennummer.StylePriority.UseFont = False
        Me.lblSeriennummer.Text = "Seriennummer:"
        Me.lblSeriennummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWesentlichesWaffenteil
        '
        Me.lblWesentlichesWaffenteil.Dpi = 254.0!
        Me.lblWesentlichesWaffenteil.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWesentlichesWaffenteil.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 266.5625!)
        Me.lblWesentlichesWaffenteil.Name = "lblWesentlichesWaffenteil"
        Me.lblWesentlichesWaffenteil.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWesentlichesWaffenteil.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblWesentlichesWaffenteil.StylePriority.UseFont = False
        Me.lblWesentlichesWaffenteil.Text = "Wesentl. Waffenteil:"
        Me.lblWesentlichesWaffenteil.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWesentlichesWaffenteil
        '
        Me.txtWesentlichesWaffenteil.CanShrink = True
        Me.txtWesentlichesWaffenteil.Dpi = 254.0!
        Me.txtWesentlichesWaffenteil.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRWesentlichesWaffenteil]")})
        Me.txtWesentlichesWaffenteil.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWesentlichesWaffenteil.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 266.5625!)
        Me.txtWesentlichesWaffenteil.Name = "txtWesentlichesWaffenteil"
        Me.txtWesentlichesWaffenteil.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWesentlichesWaffenteil.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtWesentlichesWaffenteil.StylePriority.UseFont = False
        Me.txtWesentlichesWaffenteil.Text = "txtWesentlichesWaffenteil"
        Me.txtWesentlichesWaffenteil.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblHersteller
        '
        Me.lblHersteller.Dpi = 254.0!
        Me.lblHersteller.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHersteller.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 308.5626!)
        Me.lblHersteller.Name = "lblHersteller"
        Me.lblHersteller.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblHersteller.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblHersteller.StylePriority.UseFont = False
        Me.lblHersteller.Text = "Hersteller:"
        Me.lblHersteller.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtHersteller
        '
        Me.txtHersteller.CanShrink = True
        Me.txtHersteller.Dpi = 254.0!
        Me.txtHersteller.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRHerstellerbezeichnung]")})
        Me.txtHersteller.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHersteller.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 308.5626!)
        Me.txtHersteller.Name = "txtHersteller"
        Me.txtHersteller.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtHersteller.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtHersteller.StylePriority.UseFont = False
        Me.txtHersteller.Text = "txtHersteller"
        Me.txtHersteller.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtModell
        '
        Me.txtModell.CanShrink = True
        Me.txtModell.Dpi = 254.0!
        Me.txtModell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRModellbezeichnung]")})
        Me.txtModell.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModell.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 350.5626!)
        Me.txtModell.Name = "txtModell"
        Me.txtModell.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtModell.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtModell.StylePriority.UseFont = False
        Me.txtModell.Text = "txtModell"
        Me.txtModell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblModell
        '
        Me.lblModell.Dpi = 254.0!
        Me.lblModell.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModell.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 350.5626!)
        Me.lblModell.Name = "lblModell"
        Me.lblModell.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblModell.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblModell.StylePriority.UseFont = False
        Me.lblModell.Text = "Modellbezeichnung:"
        Me.lblModell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblKaliber
        '
        Me.lblKaliber.Dpi = 254.0!
        Me.lblKaliber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKaliber.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 392.5626!)
        Me.lblKaliber.Name = "lblKaliber"
        Me.lblKaliber.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblKaliber.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblKaliber.StylePriority.UseFont = False
        Me.lblKaliber.Text = "Kaliber:"
        Me.lblKaliber.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtKaliber
        '
        Me.txtKaliber.CanShrink = True
        Me.txtKaliber.Dpi = 254.0!
        Me.txtKaliber.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRKaliber1]")})
        Me.txtKaliber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKaliber.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 392.5626!)
        Me.txtKaliber.Name = "txtKaliber"
        Me.txtKaliber.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtKaliber.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtKaliber.StylePriority.UseFont = False
        Me.txtKaliber.Text = "txtKaliber"
        Me.txtKaliber.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblKategorie
        '
        Me.lblKategorie.Dpi = 254.0!
        Me.lblKategorie.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKategorie.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 476.5627!)
        Me.lblKategorie.Name = "lblKategorie"
        Me.lblKategorie.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblKategorie.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblKategorie.StylePriority.UseFont = False
        Me.lblKategorie.Text = "Kategorie:"
        Me.lblKategorie.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtKategorie
        '
        Me.txtKategorie.CanShrink = True
        Me.txtKategorie.Dpi = 254.0!
        Me.txtKategorie.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRwaffentypkategorie]")})
        Me.txtKategorie.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKategorie.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 476.5627!)
        Me.txtKategorie.Name = "txtKategorie"
        Me.txtKategorie.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtKategorie.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtKategorie.StylePriority.UseFont = False
        Me.txtKategorie.Text = "txtKategorie"
        Me.txtKategorie.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTypAnlage1
        '
        Me.lblTypAnlage1.Dpi = 254.0!
        Me.lblTypAnlage1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypAnlage1.LocationFloat = New DevExpress.Utils.PointFloat(37.8542!, 518.5627!)
        Me.lblTypAnlage1.Name = "lblTypAnlage1"
        Me.lblTypAnlage1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblTypAnlage1.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblTypAnlage1.StylePriority.UseFont = False
        Me.lblTypAnlage1.Text = "Typ Anlage 1:"
        Me.lblTypAnlage1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtTypAnlage1
        '
        Me.txtTypAnlage1.CanShrink = True
        Me.txtTypAnlage1.Dpi = 254.0!
        Me.txtTypAnlage1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRwaffentypAnlage1]")})
        Me.txtTypAnlage1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTypAnlage1.LocationFloat = New DevExpress.Utils.PointFloat(347.5418!, 518.5627!)
        Me.txtTypAnlage1.Name = "txtTypAnlage1"
        Me.txtTypAnlage1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtTypAnlage1.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtTypAnlage1.StylePriority.UseFont = False
        Me.txtTypAnlage1.Text = "txtTypAnlage1"
        Me.txtTypAnlage1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblTypFeingliederung
        '
        Me.lblTypFeingliederung.Dpi = 254.0!
        Me.lblTypFeingliederung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypFeingliederung.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 560.5627!)
        Me.lblTypFeingliederung.Name = "lblTypFeingliederung"
        Me.lblTypFeingliederung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblTypFeingliederung.SizeF = New System.Drawing.SizeF(298.2292!, 42.0!)
        Me.lblTypFeingliederung.StylePriority.UseFont = False
        Me.lblTypFeingliederung.Text = "Typ Feingliederung:"
        Me.lblTypFeingliederung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtTypFeingliederung
        '
        Me.txtTypFeingliederung.CanShrink = True
        Me.txtTypFeingliederung.Dpi = 254.0!
        Me.txtTypFeingliederung.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRwaffentypFeingliederung]")})
        Me.txtTypFeingliederung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTypFeingliederung.LocationFloat = New DevExpress.Utils.PointFloat(347.5417!, 560.5627!)
        Me.txtTypFeingliederung.Name = "txtTypFeingliederung"
        Me.txtTypFeingliederung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtTypFeingliederung.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtTypFeingliederung.StylePriority.UseFont = False
        Me.txtTypFeingliederung.Text = "txtTypFeingliederung"
        Me.txtTypFeingliederung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck1
        '
        Me.xrRechteck1.Dpi = 254.0!
        Me.xrRechteck1.LineWidth = 2
        Me.xrRechteck1.LocationFloat = New DevExpress.Utils.PointFloat(20.99997!, 169.3333!)
        Me.xrRechteck1.Name = "xrRechteck1"
        Me.xrRechteck1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck1.Shape = ShapeRectangle3
        Me.xrRechteck1.SizeF = New System.Drawing.SizeF(865.0!, 457.6042!)
        Me.xrRechteck1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Bezeichnung]")})
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 108.3733!)
        Me.XrLabel1.Multiline = True
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(1752.0!, 48.0!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "XrLabel1"
        '
        'txtLfdNr
        '
        Me.txtLfdNr.BackColor = System.Drawing.Color.Gainsboro
        Me.txtLfdNr.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.txtLfdNr.Dpi = 254.0!
        Me.txtLfdNr.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[EVBEVIOWaHaWTBuch].[Id]")})
        Me.txtLfdNr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLfdNr.LocationFloat = New DevExpress.Utils.PointFloat(437.0001!, 25.00001!)
        Me.txtLfdNr.Name = "txtLfdNr"
        Me.txtLfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtLfdNr.SizeF = New System.Drawing.SizeF(1336.0!, 56.0!)
        Me.txtLfdNr.Text = "xrlLfdNr"
        Me.txtLfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'xrRechteck3
        '
        Me.xrRechteck3.Dpi = 254.0!
        Me.xrRechteck3.LineWidth = 2
        Me.xrRechteck3.LocationFloat = New DevExpress.Utils.PointFloat(908.0001!, 169.3333!)
        Me.xrRechteck3.Name = "xrRechteck3"
        Me.xrRechteck3.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck3.Shape = ShapeRectangle4
        Me.xrRechteck3.SizeF = New System.Drawing.SizeF(865.0!, 457.6042!)
        Me.xrRechteck3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenbucheintrag
        '
        Me.lblWaffenbucheintrag.BackColor = System.Drawing.Color.Gainsboro
        Me.lblWaffenbucheintrag.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblWaffenbucheintrag.Dpi = 254.0!
        Me.lblWaffenbucheintrag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenbucheintrag.LocationFloat = New DevExpress.Utils.PointFloat(20.99997!, 25.00001!)
        Me.lblWaffenbucheintrag.Name = "lblWaffenbucheintrag"
        Me.lblWaffenbucheintrag.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenbucheintrag.SizeF = New System.Drawing.SizeF(429.8748!, 55.99999!)
        Me.lblWaffenbucheintrag.Text = " Waffenteilebucheintrag:"
        Me.lblWaffenbucheintrag.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrShape1
        '
        Me.XrShape1.Dpi = 254.0!
        Me.XrShape1.LineWidth = 2
        Me.XrShape1.LocationFloat = New DevExpress.Utils.PointFloat(20.99973!, 705.9789!)
        Me.XrShape1.Name = "XrShape1"
        Me.XrShape1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrShape1.Shape = ShapeRectangle5
        Me.XrShape1.SizeF = New System.Drawing.SizeF(865.0001!, 932.3957!)
        Me.XrShape1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrShape2
        '
        Me.XrShape2.Dpi = 254.0!
        Me.XrShape2.LineWidth = 2
        Me.XrShape2.LocationFloat = New DevExpress.Utils.PointFloat(908.0!, 705.9789!)
        Me.XrShape2.Name = "XrShape2"
        Me.XrShape2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrShape2.Shape = ShapeRectangle6
        Me.XrShape2.SizeF = New System.Drawing.SizeF(865.0001!, 932.3957!)
        Me.XrShape2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DsShotlLineWaffenteilebuch1
        '
        Me.DsShotlLineWaffenteilebuch1.DataSetName = "dsShotlLineWaffenteilebuch"
        Me.DsShotlLineWaffenteilebuch1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EVBEVIOWaHaWTBuchTableAdapter
        '
        Me.EVBEVIOWaHaWTBuchTableAdapter.ClearBeforeFill = True
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEigenNameLabel, Me.lblEigenNWRPIDLabel, Me.lblEigenNWRPID, Me.lblEigenName, Me.lblEigenNWREIDLabel, Me.lblEigenNWREID, Me.XrLabel2, Me.lblWaffenteilkarte})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 180.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblWaffenteilkarte
        '
        Me.lblWaffenteilkarte.Dpi = 254.0!
        Me.lblWaffenteilkarte.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenteilkarte.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 11.00002!)
        Me.lblWaffenteilkarte.Name = "lblWaffenteilkarte"
        Me.lblWaffenteilkarte.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenteilkarte.SizeF = New System.Drawing.SizeF(344.2083!, 53.0!)
        Me.lblWaffenteilkarte.Text = "Waffenteilkarte -"
        Me.lblWaffenteilkarte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'XrLabel2
        '
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[EVBEVIOWaHaWTBuch].[WTBuch]")})
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(365.2083!, 11.00002!)
        Me.XrLabel2.Multiline = True
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(809.6251!, 52.99999!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "XrLabel2"
        '
        'lblEigenNameLabel
        '
        Me.lblEigenNameLabel.Dpi = 254.0!
        Me.lblEigenNameLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(36.99984!, 78.93748!)
        Me.lblEigenNameLabel.Name = "lblEigenNameLabel"
        Me.lblEigenNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNameLabel.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblEigenNameLabel.StylePriority.UseFont = False
        Me.lblEigenNameLabel.Text = "Name :"
        Me.lblEigenNameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenNWRPIDLabel
        '
        Me.lblEigenNWRPIDLabel.Dpi = 254.0!
        Me.lblEigenNWRPIDLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNWRPIDLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.85506!, 120.9375!)
        Me.lblEigenNWRPIDLabel.Name = "lblEigenNWRPIDLabel"
        Me.lblEigenNWRPIDLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWRPIDLabel.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblEigenNWRPIDLabel.StylePriority.UseFont = False
        Me.lblEigenNWRPIDLabel.Text = "NWR Personen-Id :"
        Me.lblEigenNWRPIDLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenNWRPID
        '
        Me.lblEigenNWRPID.Dpi = 254.0!
        Me.lblEigenNWRPID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNWRPID.LocationFloat = New DevExpress.Utils.PointFloat(347.5423!, 120.9375!)
        Me.lblEigenNWRPID.Name = "lblEigenNWRPID"
        Me.lblEigenNWRPID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWRPID.SizeF = New System.Drawing.SizeF(539.3127!, 41.99999!)
        Me.lblEigenNWRPID.StylePriority.UseFont = False
        Me.lblEigenNWRPID.Text = "(Hier NWR P-ID)"
        Me.lblEigenNWRPID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenName
        '
        Me.lblEigenName.Dpi = 254.0!
        Me.lblEigenName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenName.LocationFloat = New DevExpress.Utils.PointFloat(347.5423!, 78.93753!)
        Me.lblEigenName.Name = "lblEigenName"
        Me.lblEigenName.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenName.SizeF = New System.Drawing.SizeF(539.3127!, 41.99999!)
        Me.lblEigenName.StylePriority.UseFont = False
        Me.lblEigenName.Text = "(Hier Name)"
        Me.lblEigenName.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenNWREIDLabel
        '
        Me.lblEigenNWREIDLabel.Dpi = 254.0!
        Me.lblEigenNWREIDLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNWREIDLabel.LocationFloat = New DevExpress.Utils.PointFloat(926.8557!, 120.9375!)
        Me.lblEigenNWREIDLabel.Name = "lblEigenNWREIDLabel"
        Me.lblEigenNWREIDLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWREIDLabel.SizeF = New System.Drawing.SizeF(279.9997!, 41.99999!)
        Me.lblEigenNWREIDLabel.StylePriority.UseFont = False
        Me.lblEigenNWREIDLabel.Text = "NWR Erlaubnis-Id :"
        Me.lblEigenNWREIDLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenNWREID
        '
        Me.lblEigenNWREID.Dpi = 254.0!
        Me.lblEigenNWREID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNWREID.LocationFloat = New DevExpress.Utils.PointFloat(1227.729!, 120.9375!)
        Me.lblEigenNWREID.Name = "lblEigenNWREID"
        Me.lblEigenNWREID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWREID.SizeF = New System.Drawing.SizeF(535.1256!, 41.99999!)
        Me.lblEigenNWREID.StylePriority.UseFont = False
        Me.lblEigenNWREID.Text = "(Hier NWR E-ID)"
        Me.lblEigenNWREID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'rptWTBuch
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.BottomMargin, Me.Detail, Me.PageHeader, Me.PageFooter})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.DsShotlLineWaffenteilebuch1})
        Me.DataAdapter = Me.EVBEVIOWaHaWTBuchTableAdapter
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Margins = New System.Drawing.Printing.Margins(150, 150, 150, 150)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.SnapGridSize = 25.0!
        Me.Version = "20.1"
        CType(Me.DsShotlLineWaffenteilebuch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
