<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rptPulverbuch20
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ShapeRectangle1 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle2 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle3 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle4 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle5 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtErwerber_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtUeberlasser_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAusgangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAusgangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEingangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEingangsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_GueltigBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_GueltigVon = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_LfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_GueltigBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_GueltigVon = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_LfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAusgangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAusgangsdatum = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.txtPulverform = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPulvertyp = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPulverform = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPulvertyp = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtGewicht = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtHerstellung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPulvercode = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGewicht = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblHerstellung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPulvercode = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck7 = New DevExpress.XtraReports.UI.XRShape()
        Me.xrRechteck6 = New DevExpress.XtraReports.UI.XRShape()
        Me.xrRechteck5 = New DevExpress.XtraReports.UI.XRShape()
        Me.xrRechteck4 = New DevExpress.XtraReports.UI.XRShape()
        Me.lblErwerberTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasserTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck1 = New DevExpress.XtraReports.UI.XRShape()
        Me.txtPulverbezeichnung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtLfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenbucheintrag = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.EvbevioWaHaPulverbuch20TableAdapter1 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuch20TableAdapters.EVBEVIOWaHaPulverbuch20TableAdapter()
        Me.DsIxsaTorPulverbuch201 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuch20()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.txtBuch = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenkarte = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        CType(Me.DsIxsaTorPulverbuch201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtErwerber_Firma, Me.lblErwerber_Firma, Me.txtUeberlasser_Firma, Me.lblUeberlasser_Firma, Me.txtAusgangsbemerkung, Me.lblAusgangsbemerkung, Me.txtEingangsbemerkung, Me.lblEingangsbemerkung, Me.txtErwerber_EWB_GueltigBis, Me.txtErwerber_EWB_GueltigVon, Me.txtErwerber_EWB_Ausstellungsdatum, Me.txtErwerber_EWB_Ausstellungsbehoerde, Me.txtErwerber_EWB_LfdNr, Me.txtErwerber_EWB_Nummer, Me.txtErwerber_EWB, Me.lblErwerber_EWB_GueltigBis, Me.lblErwerber_EWB_GueltigVon, Me.lblErwerber_EWB_Ausstellungsdatum, Me.lblErwerber_EWB_Ausstellungsbehoerde, Me.lblErwerber_EWB_LfdNr, Me.lblErwerber_EWB_Nummer, Me.lblErwerber_EWB, Me.txtErwerber_Land, Me.lblErwerber_Land, Me.txtErwerber_Ort, Me.lblErwerber_Ort, Me.txtErwerber_PLZ, Me.lblErwerber_PLZ, Me.txtErwerber_Strasse, Me.lblErwerber_Strasse, Me.txtErwerber_Geburtsdatum, Me.lblErwerber_Geburtsdatum, Me.txtErwerber_Geburtsort, Me.lblErwerber_Geburtsort, Me.txtErwerber_Nachname, Me.lblErwerber_Nachname, Me.txtErwerber_Vorname, Me.lblErwerber_Vorname, Me.txtErwerber_Anrede, Me.lblErwerber_Anrede, Me.txtAusgangsdatum, Me.lblAusgangsdatum, Me.txtUeberlasser_Land, Me.txtUeberlasser_Ort, Me.txtUeberlasser_PLZ, Me.txtUeberlasser_Strasse, Me.txtUeberlasser_Geburtsdatum, Me.txtUeberlasser_Geburtsort, Me.txtUeberlasser_Nachname, Me.txtUeberlasser_Vorname, Me.txtUeberlasser_Anrede, Me.txtEingangsdatum, Me.lblUeberlasser_Land, Me.lblUeberlasser_Ort, Me.lblUeberlasser_PLZ, Me.lblUeberlasser_Strasse, Me.lblUeberlasser_Geburtsdatum, Me.lblUeberlasser_Geburtsort, Me.lblUeberlasser_Nachname, Me.lblUeberlasser_Vorname, Me.lblUeberlasserAnrede, Me.lblEingangsdatum, Me.txtPulverform, Me.txtPulvertyp, Me.lblPulverform, Me.lblPulvertyp, Me.txtGewicht, Me.txtHerstellung, Me.txtPulvercode, Me.lblGewicht, Me.lblHerstellung, Me.lblPulvercode, Me.xrRechteck7, Me.xrRechteck6, Me.xrRechteck5, Me.xrRechteck4, Me.lblErwerberTitle, Me.lblUeberlasserTitle, Me.xrRechteck1, Me.txtPulverbezeichnung, Me.txtLfdNr, Me.lblWaffenbucheintrag})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 2588.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Firma
        '
        Me.txtErwerber_Firma.CanGrow = False
        Me.txtErwerber_Firma.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Firma")})
        Me.txtErwerber_Firma.Dpi = 254.0!
        Me.txtErwerber_Firma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Firma.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 585.21!)
        Me.txtErwerber_Firma.Name = "txtErwerber_Firma"
        Me.txtErwerber_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Firma.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Firma.WordWrap = False
        '
        'lblErwerber_Firma
        '
        Me.lblErwerber_Firma.Dpi = 254.0!
        Me.lblErwerber_Firma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Firma.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 585.21!)
        Me.lblErwerber_Firma.Name = "lblErwerber_Firma"
        Me.lblErwerber_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Firma.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_Firma.Text = "Firmenname:"
        Me.lblErwerber_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtUeberlasser_Firma
        '
        Me.txtUeberlasser_Firma.CanGrow = False
        Me.txtUeberlasser_Firma.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Firma")})
        Me.txtUeberlasser_Firma.Dpi = 254.0!
        Me.txtUeberlasser_Firma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Firma.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 585.21!)
        Me.txtUeberlasser_Firma.Name = "txtUeberlasser_Firma"
        Me.txtUeberlasser_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Firma.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Firma.WordWrap = False
        '
        'lblUeberlasser_Firma
        '
        Me.lblUeberlasser_Firma.Dpi = 254.0!
        Me.lblUeberlasser_Firma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Firma.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 585.21!)
        Me.lblUeberlasser_Firma.Name = "lblUeberlasser_Firma"
        Me.lblUeberlasser_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Firma.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Firma.Text = "Firmenname:"
        Me.lblUeberlasser_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtAusgangsbemerkung
        '
        Me.txtAusgangsbemerkung.CanGrow = False
        Me.txtAusgangsbemerkung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ausgangsbemerkung")})
        Me.txtAusgangsbemerkung.Dpi = 254.0!
        Me.txtAusgangsbemerkung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAusgangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 1565.21!)
        Me.txtAusgangsbemerkung.Multiline = True
        Me.txtAusgangsbemerkung.Name = "txtAusgangsbemerkung"
        Me.txtAusgangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAusgangsbemerkung.SizeF = New System.Drawing.SizeF(836.0!, 500.0!)
        Me.txtAusgangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblAusgangsbemerkung
        '
        Me.lblAusgangsbemerkung.Dpi = 254.0!
        Me.lblAusgangsbemerkung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAusgangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1512.21!)
        Me.lblAusgangsbemerkung.Name = "lblAusgangsbemerkung"
        Me.lblAusgangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAusgangsbemerkung.SizeF = New System.Drawing.SizeF(370.0!, 42.0!)
        Me.lblAusgangsbemerkung.Text = "Ausgangsbemerkung :"
        Me.lblAusgangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtEingangsbemerkung
        '
        Me.txtEingangsbemerkung.CanGrow = False
        Me.txtEingangsbemerkung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Eingangsbemerkung")})
        Me.txtEingangsbemerkung.Dpi = 254.0!
        Me.txtEingangsbemerkung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEingangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1565.21!)
        Me.txtEingangsbemerkung.Multiline = True
        Me.txtEingangsbemerkung.Name = "txtEingangsbemerkung"
        Me.txtEingangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEingangsbemerkung.SizeF = New System.Drawing.SizeF(836.0!, 500.0!)
        Me.txtEingangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEingangsbemerkung
        '
        Me.lblEingangsbemerkung.Dpi = 254.0!
        Me.lblEingangsbemerkung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEingangsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1512.21!)
        Me.lblEingangsbemerkung.Name = "lblEingangsbemerkung"
        Me.lblEingangsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEingangsbemerkung.SizeF = New System.Drawing.SizeF(370.0!, 42.0!)
        Me.lblEingangsbemerkung.Text = "Eingangsbemerkung :"
        Me.lblEingangsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_EWB_GueltigBis
        '
        Me.txtErwerber_EWB_GueltigBis.CanGrow = False
        Me.txtErwerber_EWB_GueltigBis.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigBis")})
        Me.txtErwerber_EWB_GueltigBis.Dpi = 254.0!
        Me.txtErwerber_EWB_GueltigBis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_GueltigBis.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 1431.21!)
        Me.txtErwerber_EWB_GueltigBis.Name = "txtErwerber_EWB_GueltigBis"
        Me.txtErwerber_EWB_GueltigBis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_GueltigBis.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB_GueltigBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_GueltigBis.WordWrap = False
        '
        'txtErwerber_EWB_GueltigVon
        '
        Me.txtErwerber_EWB_GueltigVon.CanGrow = False
        Me.txtErwerber_EWB_GueltigVon.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB_GueltigVon")})
        Me.txtErwerber_EWB_GueltigVon.Dpi = 254.0!
        Me.txtErwerber_EWB_GueltigVon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_GueltigVon.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 1378.21!)
        Me.txtErwerber_EWB_GueltigVon.Name = "txtErwerber_EWB_GueltigVon"
        Me.txtErwerber_EWB_GueltigVon.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_GueltigVon.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB_GueltigVon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_GueltigVon.WordWrap = False
        '
        'txtErwerber_EWB_Ausstellungsdatum
        '
        Me.txtErwerber_EWB_Ausstellungsdatum.CanGrow = False
        Me.txtErwerber_EWB_Ausstellungsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB_Ausstellungsdatum")})
        Me.txtErwerber_EWB_Ausstellungsdatum.Dpi = 254.0!
        Me.txtErwerber_EWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 1325.21!)
        Me.txtErwerber_EWB_Ausstellungsdatum.Name = "txtErwerber_EWB_Ausstellungsdatum"
        Me.txtErwerber_EWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Ausstellungsdatum.WordWrap = False
        '
        'txtErwerber_EWB_Ausstellungsbehoerde
        '
        Me.txtErwerber_EWB_Ausstellungsbehoerde.CanGrow = False
        Me.txtErwerber_EWB_Ausstellungsbehoerde.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB_Ausstellungsbehoerde")})
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 1272.21!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Name = "txtErwerber_EWB_Ausstellungsbehoerde"
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Ausstellungsbehoerde.WordWrap = False
        '
        'txtErwerber_EWB_LfdNr
        '
        Me.txtErwerber_EWB_LfdNr.CanGrow = False
        Me.txtErwerber_EWB_LfdNr.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB_LfdNr")})
        Me.txtErwerber_EWB_LfdNr.Dpi = 254.0!
        Me.txtErwerber_EWB_LfdNr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_LfdNr.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 1219.21!)
        Me.txtErwerber_EWB_LfdNr.Name = "txtErwerber_EWB_LfdNr"
        Me.txtErwerber_EWB_LfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_LfdNr.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB_LfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_LfdNr.WordWrap = False
        '
        'txtErwerber_EWB_Nummer
        '
        Me.txtErwerber_EWB_Nummer.CanGrow = False
        Me.txtErwerber_EWB_Nummer.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB_Nummer")})
        Me.txtErwerber_EWB_Nummer.Dpi = 254.0!
        Me.txtErwerber_EWB_Nummer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 1166.21!)
        Me.txtErwerber_EWB_Nummer.Name = "txtErwerber_EWB_Nummer"
        Me.txtErwerber_EWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Nummer.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Nummer.WordWrap = False
        '
        'txtErwerber_EWB
        '
        Me.txtErwerber_EWB.CanGrow = False
        Me.txtErwerber_EWB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB")})
        Me.txtErwerber_EWB.Dpi = 254.0!
        Me.txtErwerber_EWB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 1114.21!)
        Me.txtErwerber_EWB.Name = "txtErwerber_EWB"
        Me.txtErwerber_EWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB.WordWrap = False
        '
        'lblErwerber_EWB_GueltigBis
        '
        Me.lblErwerber_EWB_GueltigBis.Dpi = 254.0!
        Me.lblErwerber_EWB_GueltigBis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_GueltigBis.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1431.21!)
        Me.lblErwerber_EWB_GueltigBis.Name = "lblErwerber_EWB_GueltigBis"
        Me.lblErwerber_EWB_GueltigBis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_GueltigBis.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB_GueltigBis.Text = "Gültig bis :"
        Me.lblErwerber_EWB_GueltigBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_GueltigVon
        '
        Me.lblErwerber_EWB_GueltigVon.Dpi = 254.0!
        Me.lblErwerber_EWB_GueltigVon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_GueltigVon.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1378.21!)
        Me.lblErwerber_EWB_GueltigVon.Name = "lblErwerber_EWB_GueltigVon"
        Me.lblErwerber_EWB_GueltigVon.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_GueltigVon.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB_GueltigVon.Text = "Gültig von :"
        Me.lblErwerber_EWB_GueltigVon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_Ausstellungsdatum
        '
        Me.lblErwerber_EWB_Ausstellungsdatum.Dpi = 254.0!
        Me.lblErwerber_EWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1325.21!)
        Me.lblErwerber_EWB_Ausstellungsdatum.Name = "lblErwerber_EWB_Ausstellungsdatum"
        Me.lblErwerber_EWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB_Ausstellungsdatum.Text = "Ausgestellt am :"
        Me.lblErwerber_EWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_Ausstellungsbehoerde
        '
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1272.21!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Name = "lblErwerber_EWB_Ausstellungsbehoerde"
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Text = "Ausgestellt von :"
        Me.lblErwerber_EWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_LfdNr
        '
        Me.lblErwerber_EWB_LfdNr.Dpi = 254.0!
        Me.lblErwerber_EWB_LfdNr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_LfdNr.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1219.21!)
        Me.lblErwerber_EWB_LfdNr.Name = "lblErwerber_EWB_LfdNr"
        Me.lblErwerber_EWB_LfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_LfdNr.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB_LfdNr.Text = "Laufende Nr. :"
        Me.lblErwerber_EWB_LfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_Nummer
        '
        Me.lblErwerber_EWB_Nummer.Dpi = 254.0!
        Me.lblErwerber_EWB_Nummer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1166.21!)
        Me.lblErwerber_EWB_Nummer.Name = "lblErwerber_EWB_Nummer"
        Me.lblErwerber_EWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Nummer.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB_Nummer.Text = "EWB-Nr. :"
        Me.lblErwerber_EWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB
        '
        Me.lblErwerber_EWB.Dpi = 254.0!
        Me.lblErwerber_EWB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1114.21!)
        Me.lblErwerber_EWB.Name = "lblErwerber_EWB"
        Me.lblErwerber_EWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB.Text = "EWB :"
        Me.lblErwerber_EWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Land
        '
        Me.txtErwerber_Land.CanGrow = False
        Me.txtErwerber_Land.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Land")})
        Me.txtErwerber_Land.Dpi = 254.0!
        Me.txtErwerber_Land.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Land.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 1008.21!)
        Me.txtErwerber_Land.Name = "txtErwerber_Land"
        Me.txtErwerber_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Land.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Land.WordWrap = False
        '
        'lblErwerber_Land
        '
        Me.lblErwerber_Land.Dpi = 254.0!
        Me.lblErwerber_Land.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Land.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1008.21!)
        Me.lblErwerber_Land.Name = "lblErwerber_Land"
        Me.lblErwerber_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Land.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_Land.Text = "Land :"
        Me.lblErwerber_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Ort
        '
        Me.txtErwerber_Ort.CanGrow = False
        Me.txtErwerber_Ort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Ort")})
        Me.txtErwerber_Ort.Dpi = 254.0!
        Me.txtErwerber_Ort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Ort.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 955.21!)
        Me.txtErwerber_Ort.Name = "txtErwerber_Ort"
        Me.txtErwerber_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Ort.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Ort.WordWrap = False
        '
        'lblErwerber_Ort
        '
        Me.lblErwerber_Ort.Dpi = 254.0!
        Me.lblErwerber_Ort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Ort.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 955.21!)
        Me.lblErwerber_Ort.Name = "lblErwerber_Ort"
        Me.lblErwerber_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Ort.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_Ort.Text = "Ort :"
        Me.lblErwerber_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_PLZ
        '
        Me.txtErwerber_PLZ.CanGrow = False
        Me.txtErwerber_PLZ.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_PLZ")})
        Me.txtErwerber_PLZ.Dpi = 254.0!
        Me.txtErwerber_PLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 902.21!)
        Me.txtErwerber_PLZ.Name = "txtErwerber_PLZ"
        Me.txtErwerber_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_PLZ.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_PLZ.WordWrap = False
        '
        'lblErwerber_PLZ
        '
        Me.lblErwerber_PLZ.Dpi = 254.0!
        Me.lblErwerber_PLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 902.21!)
        Me.lblErwerber_PLZ.Name = "lblErwerber_PLZ"
        Me.lblErwerber_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_PLZ.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_PLZ.Text = "PLZ :"
        Me.lblErwerber_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Strasse
        '
        Me.txtErwerber_Strasse.CanGrow = False
        Me.txtErwerber_Strasse.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Strasse")})
        Me.txtErwerber_Strasse.Dpi = 254.0!
        Me.txtErwerber_Strasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 849.2101!)
        Me.txtErwerber_Strasse.Name = "txtErwerber_Strasse"
        Me.txtErwerber_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Strasse.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Strasse.WordWrap = False
        '
        'lblErwerber_Strasse
        '
        Me.lblErwerber_Strasse.Dpi = 254.0!
        Me.lblErwerber_Strasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 849.2101!)
        Me.lblErwerber_Strasse.Name = "lblErwerber_Strasse"
        Me.lblErwerber_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Strasse.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_Strasse.Text = "Straße :"
        Me.lblErwerber_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Geburtsdatum
        '
        Me.txtErwerber_Geburtsdatum.CanGrow = False
        Me.txtErwerber_Geburtsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Geburtsdatum")})
        Me.txtErwerber_Geburtsdatum.Dpi = 254.0!
        Me.txtErwerber_Geburtsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 796.21!)
        Me.txtErwerber_Geburtsdatum.Name = "txtErwerber_Geburtsdatum"
        Me.txtErwerber_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Geburtsdatum.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Geburtsdatum.WordWrap = False
        '
        'lblErwerber_Geburtsdatum
        '
        Me.lblErwerber_Geburtsdatum.Dpi = 254.0!
        Me.lblErwerber_Geburtsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 796.21!)
        Me.lblErwerber_Geburtsdatum.Name = "lblErwerber_Geburtsdatum"
        Me.lblErwerber_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Geburtsdatum.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_Geburtsdatum.Text = "Geburtsdatum :"
        Me.lblErwerber_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Geburtsort
        '
        Me.txtErwerber_Geburtsort.CanGrow = False
        Me.txtErwerber_Geburtsort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Geburtsort")})
        Me.txtErwerber_Geburtsort.Dpi = 254.0!
        Me.txtErwerber_Geburtsort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 744.2101!)
        Me.txtErwerber_Geburtsort.Name = "txtErwerber_Geburtsort"
        Me.txtErwerber_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Geburtsort.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Geburtsort.WordWrap = False
        '
        'lblErwerber_Geburtsort
        '
        Me.lblErwerber_Geburtsort.Dpi = 254.0!
        Me.lblErwerber_Geburtsort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 744.2101!)
        Me.lblErwerber_Geburtsort.Name = "lblErwerber_Geburtsort"
        Me.lblErwerber_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Geburtsort.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_Geburtsort.Text = "Geburtsort :"
        Me.lblErwerber_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Nachname
        '
        Me.txtErwerber_Nachname.CanGrow = False
        Me.txtErwerber_Nachname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Nachname")})
        Me.txtErwerber_Nachname.Dpi = 254.0!
        Me.txtErwerber_Nachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 691.2101!)
        Me.txtErwerber_Nachname.Name = "txtErwerber_Nachname"
        Me.txtErwerber_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Nachname.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Nachname.WordWrap = False
        '
        'lblErwerber_Nachname
        '
        Me.lblErwerber_Nachname.Dpi = 254.0!
        Me.lblErwerber_Nachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 691.2101!)
        Me.lblErwerber_Nachname.Name = "lblErwerber_Nachname"
        Me.lblErwerber_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Nachname.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_Nachname.Text = "Nachname :"
        Me.lblErwerber_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Vorname
        '
        Me.txtErwerber_Vorname.CanGrow = False
        Me.txtErwerber_Vorname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Vorname")})
        Me.txtErwerber_Vorname.Dpi = 254.0!
        Me.txtErwerber_Vorname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 638.2101!)
        Me.txtErwerber_Vorname.Name = "txtErwerber_Vorname"
        Me.txtErwerber_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Vorname.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Vorname.WordWrap = False
        '
        'lblErwerber_Vorname
        '
        Me.lblErwerber_Vorname.Dpi = 254.0!
        Me.lblErwerber_Vorname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 638.2101!)
        Me.lblErwerber_Vorname.Name = "lblErwerber_Vorname"
        Me.lblErwerber_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Vorname.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_Vorname.Text = "Vorname:"
        Me.lblErwerber_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Anrede
        '
        Me.txtErwerber_Anrede.CanGrow = False
        Me.txtErwerber_Anrede.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Anrede")})
        Me.txtErwerber_Anrede.Dpi = 254.0!
        Me.txtErwerber_Anrede.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 532.21!)
        Me.txtErwerber_Anrede.Name = "txtErwerber_Anrede"
        Me.txtErwerber_Anrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_Anrede.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_Anrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_Anrede.WordWrap = False
        '
        'lblErwerber_Anrede
        '
        Me.lblErwerber_Anrede.Dpi = 254.0!
        Me.lblErwerber_Anrede.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 532.21!)
        Me.lblErwerber_Anrede.Name = "lblErwerber_Anrede"
        Me.lblErwerber_Anrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_Anrede.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_Anrede.Text = "Anrede :"
        Me.lblErwerber_Anrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtAusgangsdatum
        '
        Me.txtAusgangsdatum.CanGrow = False
        Me.txtAusgangsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ausgangsdatum")})
        Me.txtAusgangsdatum.Dpi = 254.0!
        Me.txtAusgangsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAusgangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 479.2099!)
        Me.txtAusgangsdatum.Name = "txtAusgangsdatum"
        Me.txtAusgangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAusgangsdatum.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtAusgangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtAusgangsdatum.WordWrap = False
        '
        'lblAusgangsdatum
        '
        Me.lblAusgangsdatum.Dpi = 254.0!
        Me.lblAusgangsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAusgangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 479.21!)
        Me.lblAusgangsdatum.Name = "lblAusgangsdatum"
        Me.lblAusgangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAusgangsdatum.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblAusgangsdatum.Text = "Am :"
        Me.lblAusgangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtUeberlasser_Land
        '
        Me.txtUeberlasser_Land.CanGrow = False
        Me.txtUeberlasser_Land.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Land")})
        Me.txtUeberlasser_Land.Dpi = 254.0!
        Me.txtUeberlasser_Land.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Land.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 1008.21!)
        Me.txtUeberlasser_Land.Name = "txtUeberlasser_Land"
        Me.txtUeberlasser_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Land.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Land.WordWrap = False
        '
        'txtUeberlasser_Ort
        '
        Me.txtUeberlasser_Ort.CanGrow = False
        Me.txtUeberlasser_Ort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Ort")})
        Me.txtUeberlasser_Ort.Dpi = 254.0!
        Me.txtUeberlasser_Ort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Ort.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 955.21!)
        Me.txtUeberlasser_Ort.Name = "txtUeberlasser_Ort"
        Me.txtUeberlasser_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Ort.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Ort.WordWrap = False
        '
        'txtUeberlasser_PLZ
        '
        Me.txtUeberlasser_PLZ.CanGrow = False
        Me.txtUeberlasser_PLZ.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_PLZ")})
        Me.txtUeberlasser_PLZ.Dpi = 254.0!
        Me.txtUeberlasser_PLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 902.21!)
        Me.txtUeberlasser_PLZ.Name = "txtUeberlasser_PLZ"
        Me.txtUeberlasser_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_PLZ.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_PLZ.WordWrap = False
        '
        'txtUeberlasser_Strasse
        '
        Me.txtUeberlasser_Strasse.CanGrow = False
        Me.txtUeberlasser_Strasse.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Strasse")})
        Me.txtUeberlasser_Strasse.Dpi = 254.0!
        Me.txtUeberlasser_Strasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 849.2101!)
        Me.txtUeberlasser_Strasse.Name = "txtUeberlasser_Strasse"
        Me.txtUeberlasser_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Strasse.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Strasse.WordWrap = False
        '
        'txtUeberlasser_Geburtsdatum
        '
        Me.txtUeberlasser_Geburtsdatum.CanGrow = False
        Me.txtUeberlasser_Geburtsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Geburtsdatum")})
        Me.txtUeberlasser_Geburtsdatum.Dpi = 254.0!
        Me.txtUeberlasser_Geburtsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 796.21!)
        Me.txtUeberlasser_Geburtsdatum.Name = "txtUeberlasser_Geburtsdatum"
        Me.txtUeberlasser_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Geburtsdatum.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Geburtsdatum.WordWrap = False
        '
        'txtUeberlasser_Geburtsort
        '
        Me.txtUeberlasser_Geburtsort.CanGrow = False
        Me.txtUeberlasser_Geburtsort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Geburtsort")})
        Me.txtUeberlasser_Geburtsort.Dpi = 254.0!
        Me.txtUeberlasser_Geburtsort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 744.2101!)
        Me.txtUeberlasser_Geburtsort.Name = "txtUeberlasser_Geburtsort"
        Me.txtUeberlasser_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Geburtsort.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Geburtsort.WordWrap = False
        '
        'txtUeberlasser_Nachname
        '
        Me.txtUeberlasser_Nachname.CanGrow = False
        Me.txtUeberlasser_Nachname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Nachname")})
        Me.txtUeberlasser_Nachname.Dpi = 254.0!
        Me.txtUeberlasser_Nachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 691.2101!)
        Me.txtUeberlasser_Nachname.Name = "txtUeberlasser_Nachname"
        Me.txtUeberlasser_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Nachname.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Nachname.WordWrap = False
        '
        'txtUeberlasser_Vorname
        '
        Me.txtUeberlasser_Vorname.CanGrow = False
        Me.txtUeberlasser_Vorname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Vorname")})
        Me.txtUeberlasser_Vorname.Dpi = 254.0!
        Me.txtUeberlasser_Vorname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 638.2101!)
        Me.txtUeberlasser_Vorname.Name = "txtUeberlasser_Vorname"
        Me.txtUeberlasser_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Vorname.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Vorname.WordWrap = False
        '
        'txtUeberlasser_Anrede
        '
        Me.txtUeberlasser_Anrede.CanGrow = False
        Me.txtUeberlasser_Anrede.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Anrede")})
        Me.txtUeberlasser_Anrede.Dpi = 254.0!
        Me.txtUeberlasser_Anrede.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUeberlasser_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 532.21!)
        Me.txtUeberlasser_Anrede.Name = "txtUeberlasser_Anrede"
        Me.txtUeberlasser_Anrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtUeberlasser_Anrede.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtUeberlasser_Anrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtUeberlasser_Anrede.WordWrap = False
        '
        'txtEingangsdatum
        '
        Me.txtEingangsdatum.CanGrow = False
        Me.txtEingangsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Eingangsdatum")})
        Me.txtEingangsdatum.Dpi = 254.0!
        Me.txtEingangsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEingangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 479.21!)
        Me.txtEingangsdatum.Name = "txtEingangsdatum"
        Me.txtEingangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEingangsdatum.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtEingangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEingangsdatum.WordWrap = False
        '
        'lblUeberlasser_Land
        '
        Me.lblUeberlasser_Land.Dpi = 254.0!
        Me.lblUeberlasser_Land.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Land.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1008.21!)
        Me.lblUeberlasser_Land.Name = "lblUeberlasser_Land"
        Me.lblUeberlasser_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Land.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.Suppress
        Me.lblUeberlasser_Land.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Land.Text = "Land :"
        Me.lblUeberlasser_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Ort
        '
        Me.lblUeberlasser_Ort.Dpi = 254.0!
        Me.lblUeberlasser_Ort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Ort.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 955.21!)
        Me.lblUeberlasser_Ort.Name = "lblUeberlasser_Ort"
        Me.lblUeberlasser_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Ort.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Ort.Text = "Ort :"
        Me.lblUeberlasser_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_PLZ
        '
        Me.lblUeberlasser_PLZ.Dpi = 254.0!
        Me.lblUeberlasser_PLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 902.21!)
        Me.lblUeberlasser_PLZ.Name = "lblUeberlasser_PLZ"
        Me.lblUeberlasser_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_PLZ.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_PLZ.Text = "PLZ :"
        Me.lblUeberlasser_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Strasse
        '
        Me.lblUeberlasser_Strasse.Dpi = 254.0!
        Me.lblUeberlasser_Strasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 849.2101!)
        Me.lblUeberlasser_Strasse.Name = "lblUeberlasser_Strasse"
        Me.lblUeberlasser_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Strasse.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Strasse.Text = "Straße :"
        Me.lblUeberlasser_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Geburtsdatum
        '
        Me.lblUeberlasser_Geburtsdatum.Dpi = 254.0!
        Me.lblUeberlasser_Geburtsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 796.21!)
        Me.lblUeberlasser_Geburtsdatum.Name = "lblUeberlasser_Geburtsdatum"
        Me.lblUeberlasser_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Geburtsdatum.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Geburtsdatum.Text = "Geburtsdatum :"
        Me.lblUeberlasser_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Geburtsort
        '
        Me.lblUeberlasser_Geburtsort.Dpi = 254.0!
        Me.lblUeberlasser_Geburtsort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 744.2101!)
        Me.lblUeberlasser_Geburtsort.Name = "lblUeberlasser_Geburtsort"
        Me.lblUeberlasser_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Geburtsort.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Geburtsort.Text = "Geburtsort :"
        Me.lblUeberlasser_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Nachname
        '
        Me.lblUeberlasser_Nachname.Dpi = 254.0!
        Me.lblUeberlasser_Nachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 691.2101!)
        Me.lblUeberlasser_Nachname.Name = "lblUeberlasser_Nachname"
        Me.lblUeberlasser_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Nachname.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Nachname.Text = "Nachname :"
        Me.lblUeberlasser_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Vorname
        '
        Me.lblUeberlasser_Vorname.Dpi = 254.0!
        Me.lblUeberlasser_Vorname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 638.2101!)
        Me.lblUeberlasser_Vorname.Name = "lblUeberlasser_Vorname"
        Me.lblUeberlasser_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Vorname.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Vorname.Text = "Vorname :"
        Me.lblUeberlasser_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasserAnrede
        '
        Me.lblUeberlasserAnrede.Dpi = 254.0!
        Me.lblUeberlasserAnrede.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasserAnrede.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 532.21!)
        Me.lblUeberlasserAnrede.Name = "lblUeberlasserAnrede"
        Me.lblUeberlasserAnrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasserAnrede.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasserAnrede.Text = "Anrede :"
        Me.lblUeberlasserAnrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEingangsdatum
        '
        Me.lblEingangsdatum.Dpi = 254.0!
        Me.lblEingangsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEingangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 479.21!)
        Me.lblEingangsdatum.Name = "lblEingangsdatum"
        Me.lblEingangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEingangsdatum.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblEingangsdatum.Text = "Am :"
        Me.lblEingangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtPulverform
        '
        Me.txtPulverform.CanGrow = False
        Me.txtPulverform.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Pulverform")})
        Me.txtPulverform.Dpi = 254.0!
        Me.txtPulverform.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPulverform.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 265.0!)
        Me.txtPulverform.Name = "txtPulverform"
        Me.txtPulverform.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtPulverform.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtPulverform.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtPulverform.WordWrap = False
        '
        'txtPulvertyp
        '
        Me.txtPulvertyp.CanGrow = False
        Me.txtPulvertyp.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Pulvertyp")})
        Me.txtPulvertyp.Dpi = 254.0!
        Me.txtPulvertyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPulvertyp.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 212.0!)
        Me.txtPulvertyp.Name = "txtPulvertyp"
        Me.txtPulvertyp.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtPulvertyp.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtPulvertyp.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtPulvertyp.WordWrap = False
        '
        'lblPulverform
        '
        Me.lblPulverform.Dpi = 254.0!
        Me.lblPulverform.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulverform.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 265.0!)
        Me.lblPulverform.Name = "lblPulverform"
        Me.lblPulverform.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblPulverform.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblPulverform.Text = "Pulverform :"
        Me.lblPulverform.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblPulvertyp
        '
        Me.lblPulvertyp.Dpi = 254.0!
        Me.lblPulvertyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulvertyp.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 212.0!)
        Me.lblPulvertyp.Name = "lblPulvertyp"
        Me.lblPulvertyp.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblPulvertyp.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblPulvertyp.Text = "Pulvertyp :"
        Me.lblPulvertyp.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtGewicht
        '
        Me.txtGewicht.CanGrow = False
        Me.txtGewicht.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Gewicht")})
        Me.txtGewicht.Dpi = 254.0!
        Me.txtGewicht.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGewicht.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 318.0!)
        Me.txtGewicht.Name = "txtGewicht"
        Me.txtGewicht.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtGewicht.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtGewicht.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtGewicht.WordWrap = False
        '
        'txtHerstellung
        '
        Me.txtHerstellung.CanGrow = False
        Me.txtHerstellung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Herstellungsjahr")})
        Me.txtHerstellung.Dpi = 254.0!
        Me.txtHerstellung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHerstellung.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 265.0!)
        Me.txtHerstellung.Name = "txtHerstellung"
        Me.txtHerstellung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtHerstellung.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtHerstellung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtHerstellung.WordWrap = False
        '
        'txtPulvercode
        '
        Me.txtPulvercode.CanGrow = False
        Me.txtPulvercode.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Pulvercode")})
        Me.txtPulvercode.Dpi = 254.0!
        Me.txtPulvercode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPulvercode.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 212.0!)
        Me.txtPulvercode.Name = "txtPulvercode"
        Me.txtPulvercode.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtPulvercode.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtPulvercode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtPulvercode.WordWrap = False
        '
        'lblGewicht
        '
        Me.lblGewicht.Dpi = 254.0!
        Me.lblGewicht.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGewicht.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 318.0!)
        Me.lblGewicht.Name = "lblGewicht"
        Me.lblGewicht.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblGewicht.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblGewicht.Text = "Gewicht :"
        Me.lblGewicht.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblHerstellung
        '
        Me.lblHerstellung.Dpi = 254.0!
        Me.lblHerstellung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHerstellung.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 265.0!)
        Me.lblHerstellung.Name = "lblHerstellung"
        Me.lblHerstellung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblHerstellung.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblHerstellung.Text = "Herstellung :"
        Me.lblHerstellung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblPulvercode
        '
        Me.lblPulvercode.Dpi = 254.0!
        Me.lblPulvercode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulvercode.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 212.0!)
        Me.lblPulvercode.Name = "lblPulvercode"
        Me.lblPulvercode.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblPulvercode.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblPulvercode.Text = "Pulvercode :"
        Me.lblPulvercode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck7
        '
        Me.xrRechteck7.Dpi = 254.0!
        Me.xrRechteck7.LineWidth = 2
        Me.xrRechteck7.LocationFloat = New DevExpress.Utils.PointFloat(908.0!, 1498.21!)
        Me.xrRechteck7.Name = "xrRechteck7"
        Me.xrRechteck7.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck7.Shape = ShapeRectangle1
        Me.xrRechteck7.SizeF = New System.Drawing.SizeF(865.0!, 585.0!)
        Me.xrRechteck7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck6
        '
        Me.xrRechteck6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Tag", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Anrede")})
        Me.xrRechteck6.Dpi = 254.0!
        Me.xrRechteck6.LineWidth = 2
        Me.xrRechteck6.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 1498.21!)
        Me.xrRechteck6.Name = "xrRechteck6"
        Me.xrRechteck6.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck6.Shape = ShapeRectangle2
        Me.xrRechteck6.SizeF = New System.Drawing.SizeF(865.0!, 585.0!)
        Me.xrRechteck6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck5
        '
        Me.xrRechteck5.Dpi = 254.0!
        Me.xrRechteck5.LineWidth = 2
        Me.xrRechteck5.LocationFloat = New DevExpress.Utils.PointFloat(910.0!, 463.2099!)
        Me.xrRechteck5.Name = "xrRechteck5"
        Me.xrRechteck5.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck5.Shape = ShapeRectangle3
        Me.xrRechteck5.SizeF = New System.Drawing.SizeF(865.0!, 1025.0!)
        Me.xrRechteck5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck4
        '
        Me.xrRechteck4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Tag", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Anrede")})
        Me.xrRechteck4.Dpi = 254.0!
        Me.xrRechteck4.LineWidth = 2
        Me.xrRechteck4.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 463.21!)
        Me.xrRechteck4.Name = "xrRechteck4"
        Me.xrRechteck4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck4.Shape = ShapeRectangle4
        Me.xrRechteck4.SizeF = New System.Drawing.SizeF(865.0!, 1025.0!)
        Me.xrRechteck4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerberTitle
        '
        Me.lblErwerberTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblErwerberTitle.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblErwerberTitle.Dpi = 254.0!
        Me.lblErwerberTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerberTitle.LocationFloat = New DevExpress.Utils.PointFloat(910.0!, 405.21!)
        Me.lblErwerberTitle.Name = "lblErwerberTitle"
        Me.lblErwerberTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerberTitle.SizeF = New System.Drawing.SizeF(865.0!, 42.0!)
        Me.lblErwerberTitle.Text = "Erwerber"
        Me.lblErwerberTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblUeberlasserTitle
        '
        Me.lblUeberlasserTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblUeberlasserTitle.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblUeberlasserTitle.Dpi = 254.0!
        Me.lblUeberlasserTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasserTitle.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 405.21!)
        Me.lblUeberlasserTitle.Name = "lblUeberlasserTitle"
        Me.lblUeberlasserTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasserTitle.SizeF = New System.Drawing.SizeF(865.0!, 42.0!)
        Me.lblUeberlasserTitle.Text = "Überlasser"
        Me.lblUeberlasserTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'xrRechteck1
        '
        Me.xrRechteck1.Dpi = 254.0!
        Me.xrRechteck1.LineWidth = 2
        Me.xrRechteck1.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 185.0!)
        Me.xrRechteck1.Name = "xrRechteck1"
        Me.xrRechteck1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck1.Shape = ShapeRectangle5
        Me.xrRechteck1.SizeF = New System.Drawing.SizeF(1752.0!, 196.2083!)
        Me.xrRechteck1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtPulverbezeichnung
        '
        Me.txtPulverbezeichnung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Pulverbezeichnung")})
        Me.txtPulverbezeichnung.Dpi = 254.0!
        Me.txtPulverbezeichnung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPulverbezeichnung.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 111.0!)
        Me.txtPulverbezeichnung.Name = "txtPulverbezeichnung"
        Me.txtPulverbezeichnung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtPulverbezeichnung.SizeF = New System.Drawing.SizeF(1752.0!, 48.0!)
        Me.txtPulverbezeichnung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtLfdNr
        '
        Me.txtLfdNr.BackColor = System.Drawing.Color.Gainsboro
        Me.txtLfdNr.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or (DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom)), DevExpress.XtraPrinting.BorderSide)
        Me.txtLfdNr.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.LfdNr")})
        Me.txtLfdNr.Dpi = 254.0!
        Me.txtLfdNr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLfdNr.LocationFloat = New DevExpress.Utils.PointFloat(376.0!, 26.0!)
        Me.txtLfdNr.Name = "txtLfdNr"
        Me.txtLfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtLfdNr.SizeF = New System.Drawing.SizeF(1397.0!, 56.0!)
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
        Me.lblWaffenbucheintrag.Text = "Pulverbucheintrag:"
        Me.lblWaffenbucheintrag.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'DsIxsaTorPulverbuch201
        '
        Me.DsIxsaTorPulverbuch201.DataSetName = "dsIxsaTorPulverbuch20"
        Me.DsIxsaTorPulverbuch201.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtBuch, Me.lblWaffenkarte})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 80.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'txtBuch
        '
        Me.txtBuch.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Buch")})
        Me.txtBuch.Dpi = 254.0!
        Me.txtBuch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuch.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 11.0!)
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
        Me.lblWaffenkarte.Text = "Pulverkarte -"
        Me.lblWaffenkarte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rptPulverbuch20
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.PageFooter})
        Me.DataAdapter = Me.EvbevioWaHaPulverbuch20TableAdapter1
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(150, 150, 150, 150)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.2"
        CType(Me.DsIxsaTorPulverbuch201, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents EvbevioWaHaPulverbuch20TableAdapter1 As Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuch20TableAdapters.EVBEVIOWaHaPulverbuch20TableAdapter
    Friend WithEvents DsIxsaTorPulverbuch201 As Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuch20
    Friend WithEvents txtUeberlasser_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEingangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasserAnrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEingangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPulverform As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPulvertyp As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPulverform As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPulvertyp As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtGewicht As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtHerstellung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPulvercode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGewicht As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHerstellung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPulvercode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrRechteck7 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents xrRechteck6 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents xrRechteck5 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents xrRechteck4 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents lblErwerberTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasserTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrRechteck1 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents txtPulverbezeichnung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtLfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblWaffenbucheintrag As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents txtBuch As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblWaffenkarte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents txtAusgangsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAusgangsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEingangsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEingangsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_GueltigBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_GueltigVon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_LfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_GueltigBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_GueltigVon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_LfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAusgangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAusgangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtUeberlasser_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Firma As DevExpress.XtraReports.UI.XRLabel
End Class
