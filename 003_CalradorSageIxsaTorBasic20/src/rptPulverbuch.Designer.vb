<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptPulverbuch
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the DevExpress Report Designer
    'It can be modified using the DevExpress Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ShapeRectangle1 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle2 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle3 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Dim ShapeRectangle4 As DevExpress.XtraPrinting.Shape.ShapeRectangle = New DevExpress.XtraPrinting.Shape.ShapeRectangle()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtEWB_GueltigBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEWB_GueltigVon = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEWB_LfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEWB_GueltigBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEWB_GueltigVon = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEWB_LfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtLand = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtOrt = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtStrasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtGeburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtGeburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtNachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtVorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAnrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblLand = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOrt = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStrasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGeburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGeburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblVorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAnrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBuchungsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBuchungsbemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBuchungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBuchungsmenge = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBuchungsart = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBuchungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBuchungsmenge = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBuchungsart = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck4 = New DevExpress.XtraReports.UI.XRShape()
        Me.xrRechteck3 = New DevExpress.XtraReports.UI.XRShape()
        Me.lblErwerbsberechtigungTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblUeberlasserErwerberTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrRechteck2 = New DevExpress.XtraReports.UI.XRShape()
        Me.xrRechteck1 = New DevExpress.XtraReports.UI.XRShape()
        Me.txtMunitionsbezeichnung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtLfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMunitionsbucheintrag = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.EvbevioWaHaPulverbuchTableAdapter1 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuchTableAdapters.EVBEVIOWaHaPulverbuchTableAdapter()
        Me.DsIxsaTorPulverbuch1 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuch()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.txtlBuch = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPulverkarte = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        CType(Me.DsIxsaTorPulverbuch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtEWB_GueltigBis, Me.txtEWB_GueltigVon, Me.txtEWB_Ausstellungsdatum, Me.txtEWB_Ausstellungsbehoerde, Me.txtEWB_LfdNr, Me.txtEWB_Nummer, Me.txtEWB, Me.lblEWB_GueltigBis, Me.lblEWB_GueltigVon, Me.lblEWB_Ausstellungsdatum, Me.lblEWB_Ausstellungsbehoerde, Me.lblEWB_LfdNr, Me.lblEWB_Nummer, Me.lblEWB, Me.txtLand, Me.txtOrt, Me.txtPLZ, Me.txtStrasse, Me.txtGeburtsdatum, Me.txtGeburtsort, Me.txtNachname, Me.txtVorname, Me.txtAnrede, Me.lblLand, Me.lblOrt, Me.lblPLZ, Me.lblStrasse, Me.lblGeburtsdatum, Me.lblGeburtsort, Me.lblNachname, Me.lblVorname, Me.lblAnrede, Me.txtBuchungsbemerkung, Me.lblBuchungsbemerkung, Me.txtBuchungsdatum, Me.txtBuchungsmenge, Me.txtBuchungsart, Me.lblBuchungsdatum, Me.lblBuchungsmenge, Me.lblBuchungsart, Me.xrRechteck4, Me.xrRechteck3, Me.lblErwerbsberechtigungTitle, Me.lblUeberlasserErwerberTitle, Me.xrRechteck2, Me.xrRechteck1, Me.txtMunitionsbezeichnung, Me.txtLfdNr, Me.lblMunitionsbucheintrag})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 2588.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtEWB_GueltigBis
        '
        Me.txtEWB_GueltigBis.CanGrow = False
        Me.txtEWB_GueltigBis.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.EWB_GueltigBis")})
        Me.txtEWB_GueltigBis.Dpi = 254.0!
        Me.txtEWB_GueltigBis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEWB_GueltigBis.LocationFloat = New DevExpress.Utils.PointFloat(1219.0!, 1125.0!)
        Me.txtEWB_GueltigBis.Name = "txtEWB_GueltigBis"
        Me.txtEWB_GueltigBis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEWB_GueltigBis.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtEWB_GueltigBis.Text = "txtEWB_GueltigBis"
        Me.txtEWB_GueltigBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEWB_GueltigBis.WordWrap = False
        '
        'txtEWB_GueltigVon
        '
        Me.txtEWB_GueltigVon.CanGrow = False
        Me.txtEWB_GueltigVon.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.EWB_GueltigVon")})
        Me.txtEWB_GueltigVon.Dpi = 254.0!
        Me.txtEWB_GueltigVon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEWB_GueltigVon.LocationFloat = New DevExpress.Utils.PointFloat(1219.0!, 1073.0!)
        Me.txtEWB_GueltigVon.Name = "txtEWB_GueltigVon"
        Me.txtEWB_GueltigVon.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEWB_GueltigVon.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtEWB_GueltigVon.Text = "txtEWB_GueltigVon"
        Me.txtEWB_GueltigVon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEWB_GueltigVon.WordWrap = False
        '
        'txtEWB_Ausstellungsdatum
        '
        Me.txtEWB_Ausstellungsdatum.CanGrow = False
        Me.txtEWB_Ausstellungsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.EWB_Ausstellungsdatum")})
        Me.txtEWB_Ausstellungsdatum.Dpi = 254.0!
        Me.txtEWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(1219.0!, 1020.0!)
        Me.txtEWB_Ausstellungsdatum.Name = "txtEWB_Ausstellungsdatum"
        Me.txtEWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtEWB_Ausstellungsdatum.Text = "txtEWB_Ausstellungsdatum"
        Me.txtEWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEWB_Ausstellungsdatum.WordWrap = False
        '
        'txtEWB_Ausstellungsbehoerde
        '
        Me.txtEWB_Ausstellungsbehoerde.CanGrow = False
        Me.txtEWB_Ausstellungsbehoerde.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.EWB_Ausstellungsbehoerde")})
        Me.txtEWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.txtEWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(1219.0!, 967.0001!)
        Me.txtEWB_Ausstellungsbehoerde.Name = "txtEWB_Ausstellungsbehoerde"
        Me.txtEWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtEWB_Ausstellungsbehoerde.Text = "txtEWB_Ausstellungsbehoerde"
        Me.txtEWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEWB_Ausstellungsbehoerde.WordWrap = False
        '
        'txtEWB_LfdNr
        '
        Me.txtEWB_LfdNr.CanGrow = False
        Me.txtEWB_LfdNr.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.EWB_LfdNr")})
        Me.txtEWB_LfdNr.Dpi = 254.0!
        Me.txtEWB_LfdNr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEWB_LfdNr.LocationFloat = New DevExpress.Utils.PointFloat(1219.0!, 914.0001!)
        Me.txtEWB_LfdNr.Name = "txtEWB_LfdNr"
        Me.txtEWB_LfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEWB_LfdNr.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtEWB_LfdNr.Text = "txtEWB_LfdNr"
        Me.txtEWB_LfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEWB_LfdNr.WordWrap = False
        '
        'txtEWB_Nummer
        '
        Me.txtEWB_Nummer.CanGrow = False
        Me.txtEWB_Nummer.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.EWB_Nummer")})
        Me.txtEWB_Nummer.Dpi = 254.0!
        Me.txtEWB_Nummer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(1219.0!, 862.0001!)
        Me.txtEWB_Nummer.Name = "txtEWB_Nummer"
        Me.txtEWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEWB_Nummer.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtEWB_Nummer.Text = "txtEWB_Nummer"
        Me.txtEWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEWB_Nummer.WordWrap = False
        '
        'txtEWB
        '
        Me.txtEWB.CanGrow = False
        Me.txtEWB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.EWB")})
        Me.txtEWB.Dpi = 254.0!
        Me.txtEWB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEWB.LocationFloat = New DevExpress.Utils.PointFloat(1219.0!, 806.0001!)
        Me.txtEWB.Name = "txtEWB"
        Me.txtEWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEWB.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtEWB.Text = "txtEWB"
        Me.txtEWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEWB.WordWrap = False
        '
        'lblEWB_GueltigBis
        '
        Me.lblEWB_GueltigBis.CanGrow = False
        Me.lblEWB_GueltigBis.Dpi = 254.0!
        Me.lblEWB_GueltigBis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEWB_GueltigBis.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1125.0!)
        Me.lblEWB_GueltigBis.Name = "lblEWB_GueltigBis"
        Me.lblEWB_GueltigBis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEWB_GueltigBis.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblEWB_GueltigBis.Text = "Gültig bis :"
        Me.lblEWB_GueltigBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEWB_GueltigVon
        '
        Me.lblEWB_GueltigVon.CanGrow = False
        Me.lblEWB_GueltigVon.Dpi = 254.0!
        Me.lblEWB_GueltigVon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEWB_GueltigVon.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 1073.0!)
        Me.lblEWB_GueltigVon.Name = "lblEWB_GueltigVon"
        Me.lblEWB_GueltigVon.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEWB_GueltigVon.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblEWB_GueltigVon.Text = "Gültig von :"
        Me.lblEWB_GueltigVon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEWB_Ausstellungsdatum
        '
        Me.lblEWB_Ausstellungsdatum.CanGrow = False
        Me.lblEWB_Ausstellungsdatum.Dpi = 254.0!
        Me.lblEWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(926.0001!, 1020.0!)
        Me.lblEWB_Ausstellungsdatum.Name = "lblEWB_Ausstellungsdatum"
        Me.lblEWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblEWB_Ausstellungsdatum.Text = "Ausgestellt am :"
        Me.lblEWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEWB_Ausstellungsbehoerde
        '
        Me.lblEWB_Ausstellungsbehoerde.CanGrow = False
        Me.lblEWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.lblEWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 966.9999!)
        Me.lblEWB_Ausstellungsbehoerde.Name = "lblEWB_Ausstellungsbehoerde"
        Me.lblEWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblEWB_Ausstellungsbehoerde.Text = "Ausgestellt von :"
        Me.lblEWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEWB_LfdNr
        '
        Me.lblEWB_LfdNr.CanGrow = False
        Me.lblEWB_LfdNr.Dpi = 254.0!
        Me.lblEWB_LfdNr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEWB_LfdNr.LocationFloat = New DevExpress.Utils.PointFloat(926.0001!, 914.0001!)
        Me.lblEWB_LfdNr.Name = "lblEWB_LfdNr"
        Me.lblEWB_LfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEWB_LfdNr.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblEWB_LfdNr.Text = "Laufende Nr. :"
        Me.lblEWB_LfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEWB_Nummer
        '
        Me.lblEWB_Nummer.CanGrow = False
        Me.lblEWB_Nummer.Dpi = 254.0!
        Me.lblEWB_Nummer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(926.0001!, 862.0001!)
        Me.lblEWB_Nummer.Name = "lblEWB_Nummer"
        Me.lblEWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEWB_Nummer.SizeF = New System.Drawing.SizeF(280.0!, 41.0!)
        Me.lblEWB_Nummer.Text = "EWB-Nr. :"
        Me.lblEWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEWB
        '
        Me.lblEWB.CanGrow = False
        Me.lblEWB.Dpi = 254.0!
        Me.lblEWB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEWB.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 806.0!)
        Me.lblEWB.Name = "lblEWB"
        Me.lblEWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEWB.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblEWB.Text = "EWB :"
        Me.lblEWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtLand
        '
        Me.txtLand.CanGrow = False
        Me.txtLand.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Land")})
        Me.txtLand.Dpi = 254.0!
        Me.txtLand.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLand.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 1231.0!)
        Me.txtLand.Name = "txtLand"
        Me.txtLand.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtLand.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtLand.Text = "txtLand"
        Me.txtLand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtLand.WordWrap = False
        '
        'txtOrt
        '
        Me.txtOrt.CanGrow = False
        Me.txtOrt.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Ort")})
        Me.txtOrt.Dpi = 254.0!
        Me.txtOrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrt.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 1178.0!)
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtOrt.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtOrt.Text = "txtOrt"
        Me.txtOrt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtOrt.WordWrap = False
        '
        'txtPLZ
        '
        Me.txtPLZ.CanGrow = False
        Me.txtPLZ.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.PLZ")})
        Me.txtPLZ.Dpi = 254.0!
        Me.txtPLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPLZ.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 1125.0!)
        Me.txtPLZ.Name = "txtPLZ"
        Me.txtPLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtPLZ.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtPLZ.Text = "txtPLZ"
        Me.txtPLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtPLZ.WordWrap = False
        '
        'txtStrasse
        '
        Me.txtStrasse.CanGrow = False
        Me.txtStrasse.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Straße")})
        Me.txtStrasse.Dpi = 254.0!
        Me.txtStrasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrasse.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 1073.0!)
        Me.txtStrasse.Name = "txtStrasse"
        Me.txtStrasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtStrasse.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtStrasse.Text = "txtStrasse"
        Me.txtStrasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtStrasse.WordWrap = False
        '
        'txtGeburtsdatum
        '
        Me.txtGeburtsdatum.CanGrow = False
        Me.txtGeburtsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Geburtsdatum")})
        Me.txtGeburtsdatum.Dpi = 254.0!
        Me.txtGeburtsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 1020.0!)
        Me.txtGeburtsdatum.Name = "txtGeburtsdatum"
        Me.txtGeburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtGeburtsdatum.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtGeburtsdatum.Text = "txtGeburtsdatum"
        Me.txtGeburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtGeburtsdatum.WordWrap = False
        '
        'txtGeburtsort
        '
        Me.txtGeburtsort.CanGrow = False
        Me.txtGeburtsort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Geburtsort")})
        Me.txtGeburtsort.Dpi = 254.0!
        Me.txtGeburtsort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeburtsort.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 966.9999!)
        Me.txtGeburtsort.Name = "txtGeburtsort"
        Me.txtGeburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtGeburtsort.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtGeburtsort.Text = "txtGeburtsort"
        Me.txtGeburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtGeburtsort.WordWrap = False
        '
        'txtNachname
        '
        Me.txtNachname.CanGrow = False
        Me.txtNachname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Nachname")})
        Me.txtNachname.Dpi = 254.0!
        Me.txtNachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNachname.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 914.0001!)
        Me.txtNachname.Name = "txtNachname"
        Me.txtNachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtNachname.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtNachname.Text = "txtNachname"
        Me.txtNachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtNachname.WordWrap = False
        '
        'txtVorname
        '
        Me.txtVorname.CanGrow = False
        Me.txtVorname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Vorname")})
        Me.txtVorname.Dpi = 254.0!
        Me.txtVorname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVorname.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 860.9999!)
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtVorname.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtVorname.Text = "txtVorname"
        Me.txtVorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtVorname.WordWrap = False
        '
        'txtAnrede
        '
        Me.txtAnrede.CanGrow = False
        Me.txtAnrede.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Anrede")})
        Me.txtAnrede.Dpi = 254.0!
        Me.txtAnrede.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnrede.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 807.9999!)
        Me.txtAnrede.Name = "txtAnrede"
        Me.txtAnrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAnrede.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtAnrede.Text = "txtAnrede"
        Me.txtAnrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtAnrede.WordWrap = False
        '
        'lblLand
        '
        Me.lblLand.CanGrow = False
        Me.lblLand.Dpi = 254.0!
        Me.lblLand.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLand.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1231.0!)
        Me.lblLand.Name = "lblLand"
        Me.lblLand.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblLand.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblLand.Text = "Land :"
        Me.lblLand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblOrt
        '
        Me.lblOrt.CanGrow = False
        Me.lblOrt.Dpi = 254.0!
        Me.lblOrt.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrt.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1178.0!)
        Me.lblOrt.Name = "lblOrt"
        Me.lblOrt.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblOrt.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblOrt.Text = "Ort :"
        Me.lblOrt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblPLZ
        '
        Me.lblPLZ.CanGrow = False
        Me.lblPLZ.Dpi = 254.0!
        Me.lblPLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPLZ.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1125.0!)
        Me.lblPLZ.Name = "lblPLZ"
        Me.lblPLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblPLZ.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblPLZ.Text = "PLZ :"
        Me.lblPLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblStrasse
        '
        Me.lblStrasse.CanGrow = False
        Me.lblStrasse.Dpi = 254.0!
        Me.lblStrasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStrasse.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1073.0!)
        Me.lblStrasse.Name = "lblStrasse"
        Me.lblStrasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblStrasse.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblStrasse.Text = "Straße :"
        Me.lblStrasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblGeburtsdatum
        '
        Me.lblGeburtsdatum.CanGrow = False
        Me.lblGeburtsdatum.Dpi = 254.0!
        Me.lblGeburtsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 1020.0!)
        Me.lblGeburtsdatum.Name = "lblGeburtsdatum"
        Me.lblGeburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblGeburtsdatum.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblGeburtsdatum.Text = "Geburtsdatum :"
        Me.lblGeburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblGeburtsort
        '
        Me.lblGeburtsort.CanGrow = False
        Me.lblGeburtsort.Dpi = 254.0!
        Me.lblGeburtsort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeburtsort.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 967.0!)
        Me.lblGeburtsort.Name = "lblGeburtsort"
        Me.lblGeburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblGeburtsort.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblGeburtsort.Text = "Geburtsort :"
        Me.lblGeburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblNachname
        '
        Me.lblNachname.CanGrow = False
        Me.lblNachname.Dpi = 254.0!
        Me.lblNachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNachname.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 914.0!)
        Me.lblNachname.Name = "lblNachname"
        Me.lblNachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblNachname.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblNachname.Text = "Nachname :"
        Me.lblNachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblVorname
        '
        Me.lblVorname.CanGrow = False
        Me.lblVorname.Dpi = 254.0!
        Me.lblVorname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVorname.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 861.0!)
        Me.lblVorname.Name = "lblVorname"
        Me.lblVorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblVorname.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblVorname.Text = "Vorname/Firma :"
        Me.lblVorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblAnrede
        '
        Me.lblAnrede.CanGrow = False
        Me.lblAnrede.Dpi = 254.0!
        Me.lblAnrede.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnrede.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 808.0!)
        Me.lblAnrede.Name = "lblAnrede"
        Me.lblAnrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAnrede.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblAnrede.Text = "Anrede :"
        Me.lblAnrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtBuchungsbemerkung
        '
        Me.txtBuchungsbemerkung.CanGrow = False
        Me.txtBuchungsbemerkung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Buchungsbemerkung")})
        Me.txtBuchungsbemerkung.Dpi = 254.0!
        Me.txtBuchungsbemerkung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuchungsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 243.0!)
        Me.txtBuchungsbemerkung.Multiline = True
        Me.txtBuchungsbemerkung.Name = "txtBuchungsbemerkung"
        Me.txtBuchungsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBuchungsbemerkung.SizeF = New System.Drawing.SizeF(836.0!, 444.0!)
        Me.txtBuchungsbemerkung.Text = "txtBuchungsbemerkung"
        Me.txtBuchungsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBuchungsbemerkung
        '
        Me.lblBuchungsbemerkung.CanGrow = False
        Me.lblBuchungsbemerkung.Dpi = 254.0!
        Me.lblBuchungsbemerkung.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuchungsbemerkung.LocationFloat = New DevExpress.Utils.PointFloat(926.0!, 196.0!)
        Me.lblBuchungsbemerkung.Name = "lblBuchungsbemerkung"
        Me.lblBuchungsbemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBuchungsbemerkung.SizeF = New System.Drawing.SizeF(196.0!, 42.0!)
        Me.lblBuchungsbemerkung.Text = "Bemerkung :"
        Me.lblBuchungsbemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtBuchungsdatum
        '
        Me.txtBuchungsdatum.CanGrow = False
        Me.txtBuchungsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Buchungsdatum")})
        Me.txtBuchungsdatum.Dpi = 254.0!
        Me.txtBuchungsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuchungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 318.0!)
        Me.txtBuchungsdatum.Name = "txtBuchungsdatum"
        Me.txtBuchungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBuchungsdatum.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtBuchungsdatum.Text = "txtBuchungsdatum"
        Me.txtBuchungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtBuchungsdatum.WordWrap = False
        '
        'txtBuchungsmenge
        '
        Me.txtBuchungsmenge.CanGrow = False
        Me.txtBuchungsmenge.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Buchungsmenge")})
        Me.txtBuchungsmenge.Dpi = 254.0!
        Me.txtBuchungsmenge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuchungsmenge.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 265.0!)
        Me.txtBuchungsmenge.Name = "txtBuchungsmenge"
        Me.txtBuchungsmenge.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBuchungsmenge.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtBuchungsmenge.Text = "txtBuchungsmenge"
        Me.txtBuchungsmenge.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtBuchungsmenge.WordWrap = False
        '
        'txtBuchungsart
        '
        Me.txtBuchungsart.CanGrow = False
        Me.txtBuchungsart.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Buchungsart")})
        Me.txtBuchungsart.Dpi = 254.0!
        Me.txtBuchungsart.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuchungsart.LocationFloat = New DevExpress.Utils.PointFloat(330.0!, 212.0!)
        Me.txtBuchungsart.Name = "txtBuchungsart"
        Me.txtBuchungsart.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBuchungsart.SizeF = New System.Drawing.SizeF(543.0!, 42.0!)
        Me.txtBuchungsart.Text = "txtBuchungsart"
        Me.txtBuchungsart.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtBuchungsart.WordWrap = False
        '
        'lblBuchungsdatum
        '
        Me.lblBuchungsdatum.CanGrow = False
        Me.lblBuchungsdatum.Dpi = 254.0!
        Me.lblBuchungsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuchungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 318.0!)
        Me.lblBuchungsdatum.Name = "lblBuchungsdatum"
        Me.lblBuchungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBuchungsdatum.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblBuchungsdatum.Text = "Buchungsdatum :"
        Me.lblBuchungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBuchungsmenge
        '
        Me.lblBuchungsmenge.CanGrow = False
        Me.lblBuchungsmenge.Dpi = 254.0!
        Me.lblBuchungsmenge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuchungsmenge.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 265.0!)
        Me.lblBuchungsmenge.Name = "lblBuchungsmenge"
        Me.lblBuchungsmenge.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBuchungsmenge.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblBuchungsmenge.Text = "Buchungsmenge :"
        Me.lblBuchungsmenge.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBuchungsart
        '
        Me.lblBuchungsart.CanGrow = False
        Me.lblBuchungsart.Dpi = 254.0!
        Me.lblBuchungsart.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuchungsart.LocationFloat = New DevExpress.Utils.PointFloat(37.0!, 212.0!)
        Me.lblBuchungsart.Name = "lblBuchungsart"
        Me.lblBuchungsart.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBuchungsart.SizeF = New System.Drawing.SizeF(280.0!, 42.0!)
        Me.lblBuchungsart.Text = "Buchungsart :"
        Me.lblBuchungsart.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck4
        '
        Me.xrRechteck4.Dpi = 254.0!
        Me.xrRechteck4.LineWidth = 2
        Me.xrRechteck4.LocationFloat = New DevExpress.Utils.PointFloat(911.9999!, 786.0!)
        Me.xrRechteck4.Name = "xrRechteck4"
        Me.xrRechteck4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck4.Shape = ShapeRectangle1
        Me.xrRechteck4.SizeF = New System.Drawing.SizeF(865.0!, 550.0!)
        Me.xrRechteck4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck3
        '
        Me.xrRechteck3.Dpi = 254.0!
        Me.xrRechteck3.LineWidth = 2
        Me.xrRechteck3.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 786.0!)
        Me.xrRechteck3.Name = "xrRechteck3"
        Me.xrRechteck3.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck3.Shape = ShapeRectangle2
        Me.xrRechteck3.SizeF = New System.Drawing.SizeF(865.0!, 550.0!)
        Me.xrRechteck3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblErwerbsberechtigungTitle
        '
        Me.lblErwerbsberechtigungTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblErwerbsberechtigungTitle.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblErwerbsberechtigungTitle.Dpi = 254.0!
        Me.lblErwerbsberechtigungTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErwerbsberechtigungTitle.LocationFloat = New DevExpress.Utils.PointFloat(911.9999!, 728.0!)
        Me.lblErwerbsberechtigungTitle.Name = "lblErwerbsberechtigungTitle"
        Me.lblErwerbsberechtigungTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblErwerbsberechtigungTitle.SizeF = New System.Drawing.SizeF(865.0!, 42.0!)
        Me.lblErwerbsberechtigungTitle.Text = "Erwerbsberechtigung"
        Me.lblErwerbsberechtigungTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblUeberlasserErwerberTitle
        '
        Me.lblUeberlasserErwerberTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblUeberlasserErwerberTitle.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.None), DevExpress.XtraPrinting.BorderSide)
        Me.lblUeberlasserErwerberTitle.Dpi = 254.0!
        Me.lblUeberlasserErwerberTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUeberlasserErwerberTitle.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 728.0!)
        Me.lblUeberlasserErwerberTitle.Name = "lblUeberlasserErwerberTitle"
        Me.lblUeberlasserErwerberTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblUeberlasserErwerberTitle.SizeF = New System.Drawing.SizeF(865.0!, 42.0!)
        Me.lblUeberlasserErwerberTitle.Text = "Überlasser / Erwerber"
        Me.lblUeberlasserErwerberTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'xrRechteck2
        '
        Me.xrRechteck2.Dpi = 254.0!
        Me.xrRechteck2.LineWidth = 2
        Me.xrRechteck2.LocationFloat = New DevExpress.Utils.PointFloat(911.9999!, 185.0!)
        Me.xrRechteck2.Name = "xrRechteck2"
        Me.xrRechteck2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck2.Shape = ShapeRectangle3
        Me.xrRechteck2.SizeF = New System.Drawing.SizeF(864.0!, 519.0!)
        Me.xrRechteck2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrRechteck1
        '
        Me.xrRechteck1.Dpi = 254.0!
        Me.xrRechteck1.LineWidth = 2
        Me.xrRechteck1.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 185.0!)
        Me.xrRechteck1.Name = "xrRechteck1"
        Me.xrRechteck1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrRechteck1.Shape = ShapeRectangle4
        Me.xrRechteck1.SizeF = New System.Drawing.SizeF(865.0!, 519.0!)
        Me.xrRechteck1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtMunitionsbezeichnung
        '
        Me.txtMunitionsbezeichnung.CanGrow = False
        Me.txtMunitionsbezeichnung.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Pulverbezeichnung")})
        Me.txtMunitionsbezeichnung.Dpi = 254.0!
        Me.txtMunitionsbezeichnung.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMunitionsbezeichnung.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 111.0!)
        Me.txtMunitionsbezeichnung.Name = "txtMunitionsbezeichnung"
        Me.txtMunitionsbezeichnung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtMunitionsbezeichnung.SizeF = New System.Drawing.SizeF(1752.0!, 48.0!)
        Me.txtMunitionsbezeichnung.Text = "txtMunitionsbezeichnung"
        Me.txtMunitionsbezeichnung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtLfdNr
        '
        Me.txtLfdNr.BackColor = System.Drawing.Color.Gainsboro
        Me.txtLfdNr.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.None), DevExpress.XtraPrinting.BorderSide)
        Me.txtLfdNr.CanGrow = False
        Me.txtLfdNr.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.LfdNr")})
        Me.txtLfdNr.Dpi = 254.0!
        Me.txtLfdNr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLfdNr.LocationFloat = New DevExpress.Utils.PointFloat(363.0!, 26.00003!)
        Me.txtLfdNr.Name = "txtLfdNr"
        Me.txtLfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtLfdNr.SizeF = New System.Drawing.SizeF(1413.0!, 56.0!)
        Me.txtLfdNr.Text = "txtLfdNr"
        Me.txtLfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMunitionsbucheintrag
        '
        Me.lblMunitionsbucheintrag.BackColor = System.Drawing.Color.Gainsboro
        Me.lblMunitionsbucheintrag.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.None) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                    Or DevExpress.XtraPrinting.BorderSide.None), DevExpress.XtraPrinting.BorderSide)
        Me.lblMunitionsbucheintrag.CanGrow = False
        Me.lblMunitionsbucheintrag.Dpi = 254.0!
        Me.lblMunitionsbucheintrag.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMunitionsbucheintrag.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 26.0!)
        Me.lblMunitionsbucheintrag.Name = "lblMunitionsbucheintrag"
        Me.lblMunitionsbucheintrag.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblMunitionsbucheintrag.SizeF = New System.Drawing.SizeF(342.0!, 56.0!)
        Me.lblMunitionsbucheintrag.Text = "Pulverbucheintrag:"
        Me.lblMunitionsbucheintrag.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'EvbevioWaHaPulverbuchTableAdapter1
        '
        Me.EvbevioWaHaPulverbuchTableAdapter1.ClearBeforeFill = True
        '
        'DsIxsaTorPulverbuch1
        '
        Me.DsIxsaTorPulverbuch1.DataSetName = "dsIxsaTorPulverbuch"
        Me.DsIxsaTorPulverbuch1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtlBuch, Me.lblPulverkarte})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 79.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'txtlBuch
        '
        Me.txtlBuch.CanGrow = False
        Me.txtlBuch.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaPulverbuch.Buch")})
        Me.txtlBuch.Dpi = 254.0!
        Me.txtlBuch.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtlBuch.LocationFloat = New DevExpress.Utils.PointFloat(297.0!, 11.0!)
        Me.txtlBuch.Name = "txtlBuch"
        Me.txtlBuch.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtlBuch.SizeF = New System.Drawing.SizeF(778.0!, 53.0!)
        Me.txtlBuch.Text = "txtlBuch"
        Me.txtlBuch.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblPulverkarte
        '
        Me.lblPulverkarte.CanGrow = False
        Me.lblPulverkarte.Dpi = 254.0!
        Me.lblPulverkarte.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPulverkarte.LocationFloat = New DevExpress.Utils.PointFloat(21.0!, 11.0!)
        Me.lblPulverkarte.Name = "lblPulverkarte"
        Me.lblPulverkarte.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblPulverkarte.SizeF = New System.Drawing.SizeF(275.0!, 53.0!)
        Me.lblPulverkarte.Text = "Pulverkarte -"
        Me.lblPulverkarte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rptPulverbuch
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.PageFooter})
        Me.DataAdapter = Me.EvbevioWaHaPulverbuchTableAdapter1
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(151, 151, 150, 150)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "13.2"
        CType(Me.DsIxsaTorPulverbuch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents EvbevioWaHaPulverbuchTableAdapter1 As Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuchTableAdapters.EVBEVIOWaHaPulverbuchTableAdapter
    Friend WithEvents DsIxsaTorPulverbuch1 As Calrador.Sage.IxsaTor.Basic20.dsIxsaTorPulverbuch
    Friend WithEvents txtEWB_GueltigBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEWB_GueltigVon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEWB_LfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtEWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEWB_GueltigBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEWB_GueltigVon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEWB_LfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtLand As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtOrt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtPLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtStrasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtGeburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtGeburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtVorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAnrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLand As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblOrt As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblStrasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGeburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGeburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAnrede As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtBuchungsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBuchungsbemerkung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtBuchungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtBuchungsmenge As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtBuchungsart As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBuchungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBuchungsmenge As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBuchungsart As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrRechteck4 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents xrRechteck3 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents lblErwerbsberechtigungTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUeberlasserErwerberTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrRechteck2 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents xrRechteck1 As DevExpress.XtraReports.UI.XRShape
    Friend WithEvents txtMunitionsbezeichnung As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtLfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMunitionsbucheintrag As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents txtlBuch As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPulverkarte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand

End Class
