<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptPulververkauf
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim xrRechteck1_BackShape_1 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim XrShape1_BackShape_1 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim XrShape2_BackShape_1 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_Anrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAusgangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAusgangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtMandantOrt = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtMandantPLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtMandantStrasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtMandantName = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEingangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasser_Nachname = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.lblErwerberTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasserTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck1 = New DevExpress.XtraReports.UI.XRShape()
        Me.txtPulverbezeichnung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtLfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenbucheintrag = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrShape1 = New DevExpress.XtraReports.UI.XRShape()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.EvbevioWaHaPulverbuch20TableAdapter1 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuch20TableAdapters.EVBEVIOWaHaPulverbuch20TableAdapter()
        Me.DsIxsaTorPulverbuch201 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuch20()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.txtBuch = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenkarte = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrShape2 = New DevExpress.XtraReports.UI.XRShape()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlOrtDatumLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLinie2 = New DevExpress.XtraReports.UI.XRLine()
        Me.xrlUnterschriftLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        CType(Me.DsIxsaTorPulverbuch201, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1, Me.xrlOrtDatumLabel, Me.xrLinie2, Me.xrlUnterschriftLabel, Me.txtErwerber_EWB_Ausstellungsbehoerde, Me.lblErwerber_EWB_Ausstellungsbehoerde, Me.XrLabel2, Me.XrLabel1, Me.txtErwerber_EWB_Ausstellungsdatum, Me.txtErwerber_EWB_Nummer, Me.lblErwerber_EWB_Ausstellungsdatum, Me.lblErwerber_EWB_Nummer, Me.txtErwerber_Nachname, Me.lblErwerber_Nachname, Me.txtErwerber_Vorname, Me.lblErwerber_Vorname, Me.txtErwerber_Anrede, Me.lblErwerber_Anrede, Me.txtAusgangsdatum, Me.lblAusgangsdatum, Me.txtMandantOrt, Me.txtMandantPLZ, Me.txtMandantStrasse, Me.txtMandantName, Me.txtEingangsdatum, Me.lblUeberlasser_Ort, Me.lblUeberlasser_PLZ, Me.lblUeberlasser_Strasse, Me.lblUeberlasser_Nachname, Me.lblEingangsdatum, Me.txtPulverform, Me.txtPulvertyp, Me.lblPulverform, Me.lblPulvertyp, Me.txtGewicht, Me.txtHerstellung, Me.txtPulvercode, Me.lblGewicht, Me.lblHerstellung, Me.lblPulvercode, Me.lblErwerberTitle, Me.lblUeberlasserTitle, Me.xrRechteck1, Me.txtPulverbezeichnung, Me.txtLfdNr, Me.lblWaffenbucheintrag, Me.XrShape1, Me.XrShape2})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 2588.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_EWB_Ausstellungsdatum
        '
        Me.txtErwerber_EWB_Ausstellungsdatum.CanGrow = False
        Me.txtErwerber_EWB_Ausstellungsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB_Ausstellungsdatum")})
        Me.txtErwerber_EWB_Ausstellungsdatum.Dpi = 254.0!
        Me.txtErwerber_EWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 934.9604!)
        Me.txtErwerber_EWB_Ausstellungsdatum.Name = "txtErwerber_EWB_Ausstellungsdatum"
        Me.txtErwerber_EWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Ausstellungsdatum.WordWrap = False
        '
        'txtErwerber_EWB_Nummer
        '
        Me.txtErwerber_EWB_Nummer.CanGrow = False
        Me.txtErwerber_EWB_Nummer.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB_Nummer")})
        Me.txtErwerber_EWB_Nummer.Dpi = 254.0!
        Me.txtErwerber_EWB_Nummer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 828.9604!)
        Me.txtErwerber_EWB_Nummer.Name = "txtErwerber_EWB_Nummer"
        Me.txtErwerber_EWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Nummer.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Nummer.WordWrap = False
        '
        'lblErwerber_EWB_Ausstellungsdatum
        '
        Me.lblErwerber_EWB_Ausstellungsdatum.Dpi = 254.0!
        Me.lblErwerber_EWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(925.9999!, 934.9604!)
        Me.lblErwerber_EWB_Ausstellungsdatum.Name = "lblErwerber_EWB_Ausstellungsdatum"
        Me.lblErwerber_EWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB_Ausstellungsdatum.Text = "Ausgestellt am :"
        Me.lblErwerber_EWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerber_EWB_Nummer
        '
        Me.lblErwerber_EWB_Nummer.Dpi = 254.0!
        Me.lblErwerber_EWB_Nummer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(925.9999!, 828.9604!)
        Me.lblErwerber_EWB_Nummer.Name = "lblErwerber_EWB_Nummer"
        Me.lblErwerber_EWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Nummer.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB_Nummer.Text = "EWB-Nr. :"
        Me.lblErwerber_EWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtErwerber_Nachname
        '
        Me.txtErwerber_Nachname.CanGrow = False
        Me.txtErwerber_Nachname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_Nachname")})
        Me.txtErwerber_Nachname.Dpi = 254.0!
        Me.txtErwerber_Nachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 722.9604!)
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
        Me.lblErwerber_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(925.9999!, 722.9604!)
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
        Me.txtErwerber_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 669.9601!)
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
        Me.lblErwerber_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(925.9999!, 669.9601!)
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
        Me.txtErwerber_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 616.9601!)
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
        Me.lblErwerber_Anrede.LocationFloat = New DevExpress.Utils.PointFloat(925.9999!, 616.9601!)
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
        Me.txtAusgangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 510.9599!)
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
        Me.lblAusgangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(925.9999!, 510.9601!)
        Me.lblAusgangsdatum.Name = "lblAusgangsdatum"
        Me.lblAusgangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAusgangsdatum.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblAusgangsdatum.Text = "Am :"
        Me.lblAusgangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtMandantOrt
        '
        Me.txtMandantOrt.CanGrow = False
        Me.txtMandantOrt.Dpi = 254.0!
        Me.txtMandantOrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMandantOrt.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 775.9601!)
        Me.txtMandantOrt.Name = "txtMandantOrt"
        Me.txtMandantOrt.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtMandantOrt.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtMandantOrt.Text = "Ort"
        Me.txtMandantOrt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtMandantOrt.WordWrap = False
        '
        'txtMandantPLZ
        '
        Me.txtMandantPLZ.CanGrow = False
        Me.txtMandantPLZ.Dpi = 254.0!
        Me.txtMandantPLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMandantPLZ.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 722.9601!)
        Me.txtMandantPLZ.Name = "txtMandantPLZ"
        Me.txtMandantPLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtMandantPLZ.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtMandantPLZ.Text = "PLZ"
        Me.txtMandantPLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtMandantPLZ.WordWrap = False
        '
        'txtMandantStrasse
        '
        Me.txtMandantStrasse.CanGrow = False
        Me.txtMandantStrasse.Dpi = 254.0!
        Me.txtMandantStrasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMandantStrasse.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 669.9601!)
        Me.txtMandantStrasse.Name = "txtMandantStrasse"
        Me.txtMandantStrasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtMandantStrasse.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtMandantStrasse.Text = "Straße"
        Me.txtMandantStrasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtMandantStrasse.WordWrap = False
        '
        'txtMandantName
        '
        Me.txtMandantName.CanGrow = False
        Me.txtMandantName.Dpi = 254.0!
        Me.txtMandantName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMandantName.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 616.9601!)
        Me.txtMandantName.Name = "txtMandantName"
        Me.txtMandantName.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtMandantName.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtMandantName.Text = "Name"
        Me.txtMandantName.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtMandantName.WordWrap = False
        '
        'txtEingangsdatum
        '
        Me.txtEingangsdatum.CanGrow = False
        Me.txtEingangsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Eingangsdatum")})
        Me.txtEingangsdatum.Dpi = 254.0!
        Me.txtEingangsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEingangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(307.0!, 510.9601!)
        Me.txtEingangsdatum.Name = "txtEingangsdatum"
        Me.txtEingangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEingangsdatum.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtEingangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEingangsdatum.WordWrap = False
        '
        'lblUeberlasser_Ort
        '
        Me.lblUeberlasser_Ort.Dpi = 254.0!
        Me.lblUeberlasser_Ort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Ort.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 775.9601!)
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
        Me.lblUeberlasser_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 722.9601!)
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
        Me.lblUeberlasser_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 669.9601!)
        Me.lblUeberlasser_Strasse.Name = "lblUeberlasser_Strasse"
        Me.lblUeberlasser_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Strasse.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Strasse.Text = "Straße :"
        Me.lblUeberlasser_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblUeberlasser_Nachname
        '
        Me.lblUeberlasser_Nachname.Dpi = 254.0!
        Me.lblUeberlasser_Nachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasser_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 616.9601!)
        Me.lblUeberlasser_Nachname.Name = "lblUeberlasser_Nachname"
        Me.lblUeberlasser_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasser_Nachname.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblUeberlasser_Nachname.Text = "Name :"
        Me.lblUeberlasser_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEingangsdatum
        '
        Me.lblEingangsdatum.Dpi = 254.0!
        Me.lblEingangsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEingangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 510.9601!)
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
        Me.txtPulverform.LocationFloat = New DevExpress.Utils.PointFloat(1192.0!, 265.0!)
        Me.txtPulverform.Name = "txtPulverform"
        Me.txtPulverform.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtPulverform.SizeF = New System.Drawing.SizeF(563.0002!, 42.0!)
        Me.txtPulverform.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtPulverform.WordWrap = False
        '
        'txtPulvertyp
        '
        Me.txtPulvertyp.CanGrow = False
        Me.txtPulvertyp.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Pulvertyp")})
        Me.txtPulvertyp.Dpi = 254.0!
        Me.txtPulvertyp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPulvertyp.LocationFloat = New DevExpress.Utils.PointFloat(1192.0!, 212.0!)
        Me.txtPulvertyp.Name = "txtPulvertyp"
        Me.txtPulvertyp.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtPulvertyp.SizeF = New System.Drawing.SizeF(563.0001!, 42.0!)
        Me.txtPulvertyp.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtPulvertyp.WordWrap = False
        '
        'lblPulverform
        '
        Me.lblPulverform.Dpi = 254.0!
        Me.lblPulverform.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulverform.LocationFloat = New DevExpress.Utils.PointFloat(921.9999!, 265.0!)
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
        Me.lblPulvertyp.LocationFloat = New DevExpress.Utils.PointFloat(921.9999!, 212.0!)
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
        'lblErwerberTitle
        '
        Me.lblErwerberTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblErwerberTitle.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblErwerberTitle.Dpi = 254.0!
        Me.lblErwerberTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerberTitle.LocationFloat = New DevExpress.Utils.PointFloat(910.0!, 436.9601!)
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
        Me.lblUeberlasserTitle.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 436.9601!)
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
        Me.xrRechteck1.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 185.0!)
        Me.xrRechteck1.Name = "xrRechteck1"
        Me.xrRechteck1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck1.Shape = xrRechteck1_BackShape_1
        Me.xrRechteck1.SizeF = New System.Drawing.SizeF(1752.0!, 222.6666!)
        Me.xrRechteck1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtPulverbezeichnung
        '
        Me.txtPulverbezeichnung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Pulverbezeichnung")})
        Me.txtPulverbezeichnung.Dpi = 254.0!
        Me.txtPulverbezeichnung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPulverbezeichnung.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 111.0!)
        Me.txtPulverbezeichnung.Name = "txtPulverbezeichnung"
        Me.txtPulverbezeichnung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtPulverbezeichnung.SizeF = New System.Drawing.SizeF(863.0!, 48.00001!)
        Me.txtPulverbezeichnung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtLfdNr
        '
        Me.txtLfdNr.BackColor = System.Drawing.Color.Gainsboro
        Me.txtLfdNr.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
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
        Me.lblWaffenbucheintrag.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Left) _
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
        'XrShape1
        '
        Me.XrShape1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Tag", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Anrede")})
        Me.XrShape1.Dpi = 254.0!
        Me.XrShape1.LineWidth = 2
        Me.XrShape1.LocationFloat = New DevExpress.Utils.PointFloat(910.0!, 494.96!)
        Me.XrShape1.Name = "XrShape1"
        Me.XrShape1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrShape1.Shape = XrShape1_BackShape_1
        Me.XrShape1.SizeF = New System.Drawing.SizeF(865.0!, 609.6042!)
        Me.XrShape1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        Me.txtBuch.LocationFloat = New DevExpress.Utils.PointFloat(341.6042!, 10.99997!)
        Me.txtBuch.Name = "txtBuch"
        Me.txtBuch.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBuch.SizeF = New System.Drawing.SizeF(778.0!, 53.0!)
        Me.txtBuch.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenkarte
        '
        Me.lblWaffenkarte.Dpi = 254.0!
        Me.lblWaffenkarte.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenkarte.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 10.99997!)
        Me.lblWaffenkarte.Name = "lblWaffenkarte"
        Me.lblWaffenkarte.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenkarte.SizeF = New System.Drawing.SizeF(320.6042!, 53.0!)
        Me.lblWaffenkarte.Text = "Pulververkauf"
        Me.lblWaffenkarte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'XrLabel1
        '
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(921.0!, 318.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(255.0!, 41.99997!)
        Me.XrLabel1.Text = "Vorüberlasser :"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrShape2
        '
        Me.XrShape2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Tag", Nothing, "EVBEVIOWaHaWaffenbuch.Ueberlasser_Anrede")})
        Me.XrShape2.Dpi = 254.0!
        Me.XrShape2.LineWidth = 2
        Me.XrShape2.LocationFloat = New DevExpress.Utils.PointFloat(23.00005!, 494.96!)
        Me.XrShape2.Name = "XrShape2"
        Me.XrShape2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrShape2.Shape = XrShape2_BackShape_1
        Me.XrShape2.SizeF = New System.Drawing.SizeF(865.0!, 609.6042!)
        Me.XrShape2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Ueberlasser_Firma")})
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1192.0!, 318.0!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(565.0001!, 41.99997!)
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.XrLabel2.WordWrap = False
        '
        'txtErwerber_EWB_Ausstellungsbehoerde
        '
        Me.txtErwerber_EWB_Ausstellungsbehoerde.CanGrow = False
        Me.txtErwerber_EWB_Ausstellungsbehoerde.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch20.Erwerber_EWB_Ausstellungsbehoerde")})
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErwerber_EWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(1196.0!, 881.9604!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Name = "txtErwerber_EWB_Ausstellungsbehoerde"
        Me.txtErwerber_EWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(561.0!, 42.0!)
        Me.txtErwerber_EWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtErwerber_EWB_Ausstellungsbehoerde.WordWrap = False
        '
        'lblErwerber_EWB_Ausstellungsbehoerde
        '
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerber_EWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(925.9999!, 881.9604!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Name = "lblErwerber_EWB_Ausstellungsbehoerde"
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(254.0!, 42.0!)
        Me.lblErwerber_EWB_Ausstellungsbehoerde.Text = "Ausgestellt von :"
        Me.lblErwerber_EWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlOrtDatumLabel
        '
        Me.xrlOrtDatumLabel.Dpi = 254.0!
        Me.xrlOrtDatumLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlOrtDatumLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 2496.729!)
        Me.xrlOrtDatumLabel.Name = "xrlOrtDatumLabel"
        Me.xrlOrtDatumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlOrtDatumLabel.SizeF = New System.Drawing.SizeF(650.0001!, 50.0!)
        Me.xrlOrtDatumLabel.Text = "Ort, Datum"
        Me.xrlOrtDatumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrLinie2
        '
        Me.xrLinie2.Dpi = 254.0!
        Me.xrLinie2.LineWidth = 2.0!
        Me.xrLinie2.LocationFloat = New DevExpress.Utils.PointFloat(1107.0!, 2480.729!)
        Me.xrLinie2.Name = "xrLinie2"
        Me.xrLinie2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrLinie2.SizeF = New System.Drawing.SizeF(650.0!, 10.0!)
        '
        'xrlUnterschriftLabel
        '
        Me.xrlUnterschriftLabel.CanGrow = False
        Me.xrlUnterschriftLabel.Dpi = 254.0!
        Me.xrlUnterschriftLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlUnterschriftLabel.LocationFloat = New DevExpress.Utils.PointFloat(1107.0!, 2496.729!)
        Me.xrlUnterschriftLabel.Name = "xrlUnterschriftLabel"
        Me.xrlUnterschriftLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlUnterschriftLabel.SizeF = New System.Drawing.SizeF(650.0!, 50.0!)
        Me.xrlUnterschriftLabel.Text = "Unterschrift, Firmenstempel"
        Me.xrlUnterschriftLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine1
        '
        Me.XrLine1.Dpi = 254.0!
        Me.XrLine1.LineWidth = 2.0!
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 2480.729!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.XrLine1.SizeF = New System.Drawing.SizeF(650.0!, 10.0!)
        '
        'rptPulververkauf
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
    Friend WithEvents EvbevioWaHaPulverbuch20TableAdapter1 As dsIxsaTorPulverbuch20TableAdapters.EVBEVIOWaHaPulverbuch20TableAdapter
    Friend WithEvents DsIxsaTorPulverbuch201 As dsIxsaTorPulverbuch20
    Friend WithEvents txtMandantOrt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtMandantPLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtMandantStrasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtMandantName As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEingangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasser_Nachname As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents txtErwerber_EWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_EWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtErwerber_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_Anrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAusgangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAusgangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrShape1 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrShape2 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents txtErwerber_EWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblErwerber_EWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlOrtDatumLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLinie2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents xrlUnterschriftLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
End Class
