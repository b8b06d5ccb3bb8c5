<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptBehoerdenmeldung
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.xrlErwerber_Firma = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffeNWRId = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffeNWRIdLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_NWRErlaubnisID = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_NWRPersonID = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_NWRErlaubnisIDLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_NWRPersonIDLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlUnterschriftLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLinie2 = New DevExpress.XtraReports.UI.XRLine()
        Me.xrlOrtDatumLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLinie1 = New DevExpress.XtraReports.UI.XRLine()
        Me.xrlOrtDatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlText = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlAusgangsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffenkaliber = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffenfabrikat = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffenhersteller = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffenart = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffennummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlAusgangsdatumLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffenkaliberLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffenfabrikatLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffenherstellerLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffenartLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlWaffennummerLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlGruppeWaffendetails = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_GueltigBis = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_GueltigVon = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_Ausstellungsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_Ausstellungsbehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrErwerber_EWB_LfdNr = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_Nummer = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_GueltigBisLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_GueltigVonLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_AusstellungsdatumLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_LfdNrLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWB_NummerLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_EWBLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlGruppeEWB = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_Land = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_Ort = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_PLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_Strasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_Geburtsdatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_Geburtsort = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_Nachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_Vorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_LandLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_OrtLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_PLZLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_StrasseLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_GeburtsdatumLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_GeburtsortLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_NachnameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlErwerber_VornameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlGruppeErwerber = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlBetreff = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlMeldebehoerde = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlDatum = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlAbsender = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrlCalrador = New DevExpress.XtraReports.UI.XRLabel()
        Me.DsIxsaTorWaffenbuch1 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorWaffenbuch()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.EvbevioWaHaWaffenbuchTableAdapter1 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorWaffenbuchTableAdapters.EVBEVIOWaHaWaffenbuchTableAdapter()
        Me.EvbevioWaHaWaffenbuchTableAdapter2 = New Calrador.Sage.IxsaTor.Basic20.dsIxsaTorWaffenbuchTableAdapters.EVBEVIOWaHaWaffenbuchTableAdapter()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        CType(Me.DsIxsaTorWaffenbuch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrlErwerber_Firma, Me.XrLabel1, Me.xrlWaffeNWRId, Me.xrlWaffeNWRIdLabel, Me.xrlErwerber_NWRErlaubnisID, Me.xrlErwerber_NWRPersonID, Me.xrlErwerber_NWRErlaubnisIDLabel, Me.xrlErwerber_NWRPersonIDLabel, Me.xrlUnterschriftLabel, Me.xrLinie2, Me.xrlOrtDatumLabel, Me.xrLinie1, Me.xrlOrtDatum, Me.xrlText, Me.xrlAusgangsdatum, Me.xrlWaffenkaliber, Me.xrlWaffenfabrikat, Me.xrlWaffenhersteller, Me.xrlWaffenart, Me.xrlWaffennummer, Me.xrlAusgangsdatumLabel, Me.xrlWaffenkaliberLabel, Me.xrlWaffenfabrikatLabel, Me.xrlWaffenherstellerLabel, Me.xrlWaffenartLabel, Me.xrlWaffennummerLabel, Me.xrlGruppeWaffendetails, Me.xrlErwerber_EWB_GueltigBis, Me.xrlErwerber_EWB_GueltigVon, Me.xrlErwerber_EWB_Ausstellungsdatum, Me.xrlErwerber_EWB_Ausstellungsbehoerde, Me.xrErwerber_EWB_LfdNr, Me.xrlErwerber_EWB_Nummer, Me.xrlErwerber_EWB, Me.xrlErwerber_EWB_GueltigBisLabel, Me.xrlErwerber_EWB_GueltigVonLabel, Me.xrlErwerber_EWB_AusstellungsdatumLabel, Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel, Me.xrlErwerber_EWB_LfdNrLabel, Me.xrlErwerber_EWB_NummerLabel, Me.xrlErwerber_EWBLabel, Me.xrlGruppeEWB, Me.xrlErwerber_Land, Me.xrlErwerber_Ort, Me.xrlErwerber_PLZ, Me.xrlErwerber_Strasse, Me.xrlErwerber_Geburtsdatum, Me.xrlErwerber_Geburtsort, Me.xrlErwerber_Nachname, Me.xrlErwerber_Vorname, Me.xrlErwerber_LandLabel, Me.xrlErwerber_OrtLabel, Me.xrlErwerber_PLZLabel, Me.xrlErwerber_StrasseLabel, Me.xrlErwerber_GeburtsdatumLabel, Me.xrlErwerber_GeburtsortLabel, Me.xrlErwerber_NachnameLabel, Me.xrlErwerber_VornameLabel, Me.xrlGruppeErwerber, Me.xrlBetreff, Me.xrlMeldebehoerde, Me.xrlDatum, Me.xrlAbsender, Me.xrlCalrador})
        Me.Detail.Dpi = 254.0!
        Me.Detail.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Detail.HeightF = 2588.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_Firma
        '
        Me.xrlErwerber_Firma.CanGrow = False
        Me.xrlErwerber_Firma.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Firma")})
        Me.xrlErwerber_Firma.Dpi = 254.0!
        Me.xrlErwerber_Firma.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_Firma.LocationFloat = New DevExpress.Utils.PointFloat(557.3542!, 984.3332!)
        Me.xrlErwerber_Firma.Name = "xrlErwerber_Firma"
        Me.xrlErwerber_Firma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_Firma.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_Firma.Text = "xrlErwerber_Firma"
        Me.xrlErwerber_Firma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 984.3333!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.XrLabel1.Text = "Firma"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffeNWRId
        '
        Me.xrlWaffeNWRId.CanGrow = False
        Me.xrlWaffeNWRId.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.NWRWaffeID")})
        Me.xrlWaffeNWRId.Dpi = 254.0!
        Me.xrlWaffeNWRId.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffeNWRId.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1944.041!)
        Me.xrlWaffeNWRId.Name = "xrlWaffeNWRId"
        Me.xrlWaffeNWRId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffeNWRId.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlWaffeNWRId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffeNWRIdLabel
        '
        Me.xrlWaffeNWRIdLabel.CanGrow = False
        Me.xrlWaffeNWRIdLabel.Dpi = 254.0!
        Me.xrlWaffeNWRIdLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffeNWRIdLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1944.041!)
        Me.xrlWaffeNWRIdLabel.Name = "xrlWaffeNWRIdLabel"
        Me.xrlWaffeNWRIdLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffeNWRIdLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlWaffeNWRIdLabel.Text = "Waffe NWR-Id"
        Me.xrlWaffeNWRIdLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_NWRErlaubnisID
        '
        Me.xrlErwerber_NWRErlaubnisID.CanGrow = False
        Me.xrlErwerber_NWRErlaubnisID.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_NWRErlaubnisID")})
        Me.xrlErwerber_NWRErlaubnisID.Dpi = 254.0!
        Me.xrlErwerber_NWRErlaubnisID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_NWRErlaubnisID.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1404.333!)
        Me.xrlErwerber_NWRErlaubnisID.Name = "xrlErwerber_NWRErlaubnisID"
        Me.xrlErwerber_NWRErlaubnisID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_NWRErlaubnisID.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_NWRErlaubnisID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_NWRPersonID
        '
        Me.xrlErwerber_NWRPersonID.CanGrow = False
        Me.xrlErwerber_NWRPersonID.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_NWRPersonID")})
        Me.xrlErwerber_NWRPersonID.Dpi = 254.0!
        Me.xrlErwerber_NWRPersonID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_NWRPersonID.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1362.333!)
        Me.xrlErwerber_NWRPersonID.Name = "xrlErwerber_NWRPersonID"
        Me.xrlErwerber_NWRPersonID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_NWRPersonID.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_NWRPersonID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_NWRErlaubnisIDLabel
        '
        Me.xrlErwerber_NWRErlaubnisIDLabel.Dpi = 254.0!
        Me.xrlErwerber_NWRErlaubnisIDLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_NWRErlaubnisIDLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1404.333!)
        Me.xrlErwerber_NWRErlaubnisIDLabel.Name = "xrlErwerber_NWRErlaubnisIDLabel"
        Me.xrlErwerber_NWRErlaubnisIDLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_NWRErlaubnisIDLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_NWRErlaubnisIDLabel.StylePriority.UseFont = False
        Me.xrlErwerber_NWRErlaubnisIDLabel.Text = "NWR Erlaubnis-Id"
        '
        'xrlErwerber_NWRPersonIDLabel
        '
        Me.xrlErwerber_NWRPersonIDLabel.Dpi = 254.0!
        Me.xrlErwerber_NWRPersonIDLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_NWRPersonIDLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1362.333!)
        Me.xrlErwerber_NWRPersonIDLabel.Name = "xrlErwerber_NWRPersonIDLabel"
        Me.xrlErwerber_NWRPersonIDLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_NWRPersonIDLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_NWRPersonIDLabel.StylePriority.UseFont = False
        Me.xrlErwerber_NWRPersonIDLabel.Text = "NWR Person-Id"
        '
        'xrlUnterschriftLabel
        '
        Me.xrlUnterschriftLabel.CanGrow = False
        Me.xrlUnterschriftLabel.Dpi = 254.0!
        Me.xrlUnterschriftLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlUnterschriftLabel.LocationFloat = New DevExpress.Utils.PointFloat(1048.0!, 2492.0!)
        Me.xrlUnterschriftLabel.Name = "xrlUnterschriftLabel"
        Me.xrlUnterschriftLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlUnterschriftLabel.SizeF = New System.Drawing.SizeF(650.0!, 50.0!)
        Me.xrlUnterschriftLabel.Text = "Unterschrift, Firmenstempel"
        Me.xrlUnterschriftLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrLinie2
        '
        Me.xrLinie2.Dpi = 254.0!
        Me.xrLinie2.LocationFloat = New DevExpress.Utils.PointFloat(1048.0!, 2476.0!)
        Me.xrLinie2.Name = "xrLinie2"
        Me.xrLinie2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrLinie2.SizeF = New System.Drawing.SizeF(650.0!, 10.0!)
        '
        'xrlOrtDatumLabel
        '
        Me.xrlOrtDatumLabel.Dpi = 254.0!
        Me.xrlOrtDatumLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlOrtDatumLabel.LocationFloat = New DevExpress.Utils.PointFloat(101.0!, 2492.0!)
        Me.xrlOrtDatumLabel.Name = "xrlOrtDatumLabel"
        Me.xrlOrtDatumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlOrtDatumLabel.SizeF = New System.Drawing.SizeF(550.0!, 50.0!)
        Me.xrlOrtDatumLabel.Text = "Ort, Datum"
        Me.xrlOrtDatumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrLinie1
        '
        Me.xrLinie1.Dpi = 254.0!
        Me.xrLinie1.LocationFloat = New DevExpress.Utils.PointFloat(101.0!, 2476.0!)
        Me.xrLinie1.Name = "xrLinie1"
        Me.xrLinie1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.xrLinie1.SizeF = New System.Drawing.SizeF(550.0!, 10.0!)
        '
        'xrlOrtDatum
        '
        Me.xrlOrtDatum.CanGrow = False
        Me.xrlOrtDatum.Dpi = 254.0!
        Me.xrlOrtDatum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlOrtDatum.LocationFloat = New DevExpress.Utils.PointFloat(101.0!, 2424.0!)
        Me.xrlOrtDatum.Name = "xrlOrtDatum"
        Me.xrlOrtDatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlOrtDatum.SizeF = New System.Drawing.SizeF(550.0!, 50.0!)
        Me.xrlOrtDatum.Text = "Musterstadt, 01.01.2012"
        Me.xrlOrtDatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlText
        '
        Me.xrlText.CanGrow = False
        Me.xrlText.Dpi = 254.0!
        Me.xrlText.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlText.LocationFloat = New DevExpress.Utils.PointFloat(101.0!, 2256.354!)
        Me.xrlText.Name = "xrlText"
        Me.xrlText.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlText.SizeF = New System.Drawing.SizeF(1600.0!, 52.0!)
        Me.xrlText.Text = "Der Erwerb wurde in die Erwerbsberechtigung eingetragen."
        Me.xrlText.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlAusgangsdatum
        '
        Me.xrlAusgangsdatum.CanGrow = False
        Me.xrlAusgangsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Ausgangsdatum")})
        Me.xrlAusgangsdatum.Dpi = 254.0!
        Me.xrlAusgangsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlAusgangsdatum.LocationFloat = New DevExpress.Utils.PointFloat(557.3542!, 2196.041!)
        Me.xrlAusgangsdatum.Name = "xrlAusgangsdatum"
        Me.xrlAusgangsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlAusgangsdatum.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlAusgangsdatum.Text = "xrlAusgangsdatum"
        Me.xrlAusgangsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffenkaliber
        '
        Me.xrlWaffenkaliber.CanGrow = False
        Me.xrlWaffenkaliber.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Waffenkaliber")})
        Me.xrlWaffenkaliber.Dpi = 254.0!
        Me.xrlWaffenkaliber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffenkaliber.LocationFloat = New DevExpress.Utils.PointFloat(557.3542!, 2154.041!)
        Me.xrlWaffenkaliber.Name = "xrlWaffenkaliber"
        Me.xrlWaffenkaliber.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffenkaliber.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlWaffenkaliber.Text = "xrlWaffenkaliber"
        Me.xrlWaffenkaliber.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffenfabrikat
        '
        Me.xrlWaffenfabrikat.CanGrow = False
        Me.xrlWaffenfabrikat.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Waffenfabrikat")})
        Me.xrlWaffenfabrikat.Dpi = 254.0!
        Me.xrlWaffenfabrikat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffenfabrikat.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 2112.041!)
        Me.xrlWaffenfabrikat.Name = "xrlWaffenfabrikat"
        Me.xrlWaffenfabrikat.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffenfabrikat.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlWaffenfabrikat.Text = "xrlWaffenfabrikat"
        Me.xrlWaffenfabrikat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffenhersteller
        '
        Me.xrlWaffenhersteller.CanGrow = False
        Me.xrlWaffenhersteller.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Waffenhersteller")})
        Me.xrlWaffenhersteller.Dpi = 254.0!
        Me.xrlWaffenhersteller.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffenhersteller.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 2070.041!)
        Me.xrlWaffenhersteller.Name = "xrlWaffenhersteller"
        Me.xrlWaffenhersteller.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffenhersteller.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlWaffenhersteller.Text = "xrlWaffenhersteller"
        Me.xrlWaffenhersteller.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffenart
        '
        Me.xrlWaffenart.CanGrow = False
        Me.xrlWaffenart.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Waffenart")})
        Me.xrlWaffenart.Dpi = 254.0!
        Me.xrlWaffenart.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffenart.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 2028.041!)
        Me.xrlWaffenart.Name = "xrlWaffenart"
        Me.xrlWaffenart.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffenart.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlWaffenart.Text = "xrlWaffenart"
        Me.xrlWaffenart.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffennummer
        '
        Me.xrlWaffennummer.CanGrow = False
        Me.xrlWaffennummer.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Waffennummer")})
        Me.xrlWaffennummer.Dpi = 254.0!
        Me.xrlWaffennummer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffennummer.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1986.041!)
        Me.xrlWaffennummer.Name = "xrlWaffennummer"
        Me.xrlWaffennummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffennummer.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlWaffennummer.Text = "xrlWaffennummer"
        Me.xrlWaffennummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlAusgangsdatumLabel
        '
        Me.xrlAusgangsdatumLabel.CanGrow = False
        Me.xrlAusgangsdatumLabel.Dpi = 254.0!
        Me.xrlAusgangsdatumLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlAusgangsdatumLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 2196.041!)
        Me.xrlAusgangsdatumLabel.Name = "xrlAusgangsdatumLabel"
        Me.xrlAusgangsdatumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlAusgangsdatumLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlAusgangsdatumLabel.Text = "Erwerb am"
        Me.xrlAusgangsdatumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffenkaliberLabel
        '
        Me.xrlWaffenkaliberLabel.CanGrow = False
        Me.xrlWaffenkaliberLabel.Dpi = 254.0!
        Me.xrlWaffenkaliberLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffenkaliberLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 2154.041!)
        Me.xrlWaffenkaliberLabel.Name = "xrlWaffenkaliberLabel"
        Me.xrlWaffenkaliberLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffenkaliberLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlWaffenkaliberLabel.Text = "Kaliber"
        Me.xrlWaffenkaliberLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffenfabrikatLabel
        '
        Me.xrlWaffenfabrikatLabel.CanGrow = False
        Me.xrlWaffenfabrikatLabel.Dpi = 254.0!
        Me.xrlWaffenfabrikatLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffenfabrikatLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 2112.041!)
        Me.xrlWaffenfabrikatLabel.Name = "xrlWaffenfabrikatLabel"
        Me.xrlWaffenfabrikatLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffenfabrikatLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlWaffenfabrikatLabel.Text = "Fabrikat/Modell"
        Me.xrlWaffenfabrikatLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffenherstellerLabel
        '
        Me.xrlWaffenherstellerLabel.CanGrow = False
        Me.xrlWaffenherstellerLabel.Dpi = 254.0!
        Me.xrlWaffenherstellerLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffenherstellerLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 2070.041!)
        Me.xrlWaffenherstellerLabel.Name = "xrlWaffenherstellerLabel"
        Me.xrlWaffenherstellerLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffenherstellerLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlWaffenherstellerLabel.Text = "Hersteller"
        Me.xrlWaffenherstellerLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffenartLabel
        '
        Me.xrlWaffenartLabel.CanGrow = False
        Me.xrlWaffenartLabel.Dpi = 254.0!
        Me.xrlWaffenartLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffenartLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 2028.041!)
        Me.xrlWaffenartLabel.Name = "xrlWaffenartLabel"
        Me.xrlWaffenartLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffenartLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlWaffenartLabel.Text = "Waffenart"
        Me.xrlWaffenartLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlWaffennummerLabel
        '
        Me.xrlWaffennummerLabel.CanGrow = False
        Me.xrlWaffennummerLabel.Dpi = 254.0!
        Me.xrlWaffennummerLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlWaffennummerLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1986.041!)
        Me.xrlWaffennummerLabel.Name = "xrlWaffennummerLabel"
        Me.xrlWaffennummerLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlWaffennummerLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlWaffennummerLabel.Text = "Waffennummer"
        Me.xrlWaffennummerLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlGruppeWaffendetails
        '
        Me.xrlGruppeWaffendetails.CanGrow = False
        Me.xrlGruppeWaffendetails.Dpi = 254.0!
        Me.xrlGruppeWaffendetails.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlGruppeWaffendetails.LocationFloat = New DevExpress.Utils.PointFloat(101.0!, 1876.354!)
        Me.xrlGruppeWaffendetails.Name = "xrlGruppeWaffendetails"
        Me.xrlGruppeWaffendetails.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlGruppeWaffendetails.SizeF = New System.Drawing.SizeF(1600.0!, 50.0!)
        Me.xrlGruppeWaffendetails.Text = "Weiterführende Daten zur erworbenen Waffe:"
        Me.xrlGruppeWaffendetails.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_GueltigBis
        '
        Me.xrlErwerber_EWB_GueltigBis.CanGrow = False
        Me.xrlErwerber_EWB_GueltigBis.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_GueltigBis")})
        Me.xrlErwerber_EWB_GueltigBis.Dpi = 254.0!
        Me.xrlErwerber_EWB_GueltigBis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_GueltigBis.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1802.354!)
        Me.xrlErwerber_EWB_GueltigBis.Name = "xrlErwerber_EWB_GueltigBis"
        Me.xrlErwerber_EWB_GueltigBis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_GueltigBis.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_EWB_GueltigBis.Text = "xrlErwerber_EWB_GueltigBis"
        Me.xrlErwerber_EWB_GueltigBis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_GueltigVon
        '
        Me.xrlErwerber_EWB_GueltigVon.CanGrow = False
        Me.xrlErwerber_EWB_GueltigVon.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_GueltigVon")})
        Me.xrlErwerber_EWB_GueltigVon.Dpi = 254.0!
        Me.xrlErwerber_EWB_GueltigVon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_GueltigVon.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1760.354!)
        Me.xrlErwerber_EWB_GueltigVon.Name = "xrlErwerber_EWB_GueltigVon"
        Me.xrlErwerber_EWB_GueltigVon.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_GueltigVon.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_EWB_GueltigVon.Text = "xrlErwerber_EWB_GueltigVon"
        Me.xrlErwerber_EWB_GueltigVon.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_Ausstellungsdatum
        '
        Me.xrlErwerber_EWB_Ausstellungsdatum.CanGrow = False
        Me.xrlErwerber_EWB_Ausstellungsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_Ausstellungsdatum")})
        Me.xrlErwerber_EWB_Ausstellungsdatum.Dpi = 254.0!
        Me.xrlErwerber_EWB_Ausstellungsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_Ausstellungsdatum.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1718.354!)
        Me.xrlErwerber_EWB_Ausstellungsdatum.Name = "xrlErwerber_EWB_Ausstellungsdatum"
        Me.xrlErwerber_EWB_Ausstellungsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_Ausstellungsdatum.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_EWB_Ausstellungsdatum.Text = "xrlErwerber_EWB_Ausstellungsdatum"
        Me.xrlErwerber_EWB_Ausstellungsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_Ausstellungsbehoerde
        '
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.CanGrow = False
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_Ausstellungsbehoerde")})
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.Dpi = 254.0!
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1676.354!)
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.Name = "xrlErwerber_EWB_Ausstellungsbehoerde"
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.Text = "xrlErwerber_EWB_Ausstellungsbehoerde"
        Me.xrlErwerber_EWB_Ausstellungsbehoerde.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrErwerber_EWB_LfdNr
        '
        Me.xrErwerber_EWB_LfdNr.CanGrow = False
        Me.xrErwerber_EWB_LfdNr.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_LfdNr")})
        Me.xrErwerber_EWB_LfdNr.Dpi = 254.0!
        Me.xrErwerber_EWB_LfdNr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrErwerber_EWB_LfdNr.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1634.354!)
        Me.xrErwerber_EWB_LfdNr.Name = "xrErwerber_EWB_LfdNr"
        Me.xrErwerber_EWB_LfdNr.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrErwerber_EWB_LfdNr.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrErwerber_EWB_LfdNr.Text = "xrErwerber_EWB_LfdNr"
        Me.xrErwerber_EWB_LfdNr.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_Nummer
        '
        Me.xrlErwerber_EWB_Nummer.CanGrow = False
        Me.xrlErwerber_EWB_Nummer.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB_Nummer")})
        Me.xrlErwerber_EWB_Nummer.Dpi = 254.0!
        Me.xrlErwerber_EWB_Nummer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_Nummer.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1592.354!)
        Me.xrlErwerber_EWB_Nummer.Name = "xrlErwerber_EWB_Nummer"
        Me.xrlErwerber_EWB_Nummer.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_Nummer.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_EWB_Nummer.Text = "xrlErwerber_EWB_Nummer"
        Me.xrlErwerber_EWB_Nummer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB
        '
        Me.xrlErwerber_EWB.CanGrow = False
        Me.xrlErwerber_EWB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_EWB")})
        Me.xrlErwerber_EWB.Dpi = 254.0!
        Me.xrlErwerber_EWB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1550.354!)
        Me.xrlErwerber_EWB.Name = "xrlErwerber_EWB"
        Me.xrlErwerber_EWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_EWB.Text = "xrlErwerber_EWB"
        Me.xrlErwerber_EWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_GueltigBisLabel
        '
        Me.xrlErwerber_EWB_GueltigBisLabel.CanGrow = False
        Me.xrlErwerber_EWB_GueltigBisLabel.Dpi = 254.0!
        Me.xrlErwerber_EWB_GueltigBisLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_GueltigBisLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1802.354!)
        Me.xrlErwerber_EWB_GueltigBisLabel.Name = "xrlErwerber_EWB_GueltigBisLabel"
        Me.xrlErwerber_EWB_GueltigBisLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_GueltigBisLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_EWB_GueltigBisLabel.Text = "Gültigkeit bis"
        Me.xrlErwerber_EWB_GueltigBisLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_GueltigVonLabel
        '
        Me.xrlErwerber_EWB_GueltigVonLabel.CanGrow = False
        Me.xrlErwerber_EWB_GueltigVonLabel.Dpi = 254.0!
        Me.xrlErwerber_EWB_GueltigVonLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_GueltigVonLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1760.354!)
        Me.xrlErwerber_EWB_GueltigVonLabel.Name = "xrlErwerber_EWB_GueltigVonLabel"
        Me.xrlErwerber_EWB_GueltigVonLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_GueltigVonLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_EWB_GueltigVonLabel.Text = "Gültigkeit von"
        Me.xrlErwerber_EWB_GueltigVonLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_AusstellungsdatumLabel
        '
        Me.xrlErwerber_EWB_AusstellungsdatumLabel.CanGrow = False
        Me.xrlErwerber_EWB_AusstellungsdatumLabel.Dpi = 254.0!
        Me.xrlErwerber_EWB_AusstellungsdatumLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_AusstellungsdatumLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1718.354!)
        Me.xrlErwerber_EWB_AusstellungsdatumLabel.Name = "xrlErwerber_EWB_AusstellungsdatumLabel"
        Me.xrlErwerber_EWB_AusstellungsdatumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_AusstellungsdatumLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_EWB_AusstellungsdatumLabel.Text = "Ausstellungsdatum"
        Me.xrlErwerber_EWB_AusstellungsdatumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_AusstellungsbehoerdeLabel
        '
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel.CanGrow = False
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel.Dpi = 254.0!
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1676.354!)
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel.Name = "xrlErwerber_EWB_AusstellungsbehoerdeLabel"
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel.Text = "Ausstellungsbehörde"
        Me.xrlErwerber_EWB_AusstellungsbehoerdeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_LfdNrLabel
        '
        Me.xrlErwerber_EWB_LfdNrLabel.CanGrow = False
        Me.xrlErwerber_EWB_LfdNrLabel.Dpi = 254.0!
        Me.xrlErwerber_EWB_LfdNrLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_LfdNrLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1634.354!)
        Me.xrlErwerber_EWB_LfdNrLabel.Name = "xrlErwerber_EWB_LfdNrLabel"
        Me.xrlErwerber_EWB_LfdNrLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_LfdNrLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_EWB_LfdNrLabel.Text = "Laufende Nummer"
        Me.xrlErwerber_EWB_LfdNrLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWB_NummerLabel
        '
        Me.xrlErwerber_EWB_NummerLabel.CanGrow = False
        Me.xrlErwerber_EWB_NummerLabel.Dpi = 254.0!
        Me.xrlErwerber_EWB_NummerLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWB_NummerLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1592.354!)
        Me.xrlErwerber_EWB_NummerLabel.Name = "xrlErwerber_EWB_NummerLabel"
        Me.xrlErwerber_EWB_NummerLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWB_NummerLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_EWB_NummerLabel.Text = "Berechtigungs-Nr."
        Me.xrlErwerber_EWB_NummerLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_EWBLabel
        '
        Me.xrlErwerber_EWBLabel.CanGrow = False
        Me.xrlErwerber_EWBLabel.Dpi = 254.0!
        Me.xrlErwerber_EWBLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_EWBLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1550.354!)
        Me.xrlErwerber_EWBLabel.Name = "xrlErwerber_EWBLabel"
        Me.xrlErwerber_EWBLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_EWBLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_EWBLabel.Text = "Erwerbsberechtigung"
        Me.xrlErwerber_EWBLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlGruppeEWB
        '
        Me.xrlGruppeEWB.CanGrow = False
        Me.xrlGruppeEWB.Dpi = 254.0!
        Me.xrlGruppeEWB.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlGruppeEWB.LocationFloat = New DevExpress.Utils.PointFloat(101.0!, 1476.354!)
        Me.xrlGruppeEWB.Name = "xrlGruppeEWB"
        Me.xrlGruppeEWB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlGruppeEWB.SizeF = New System.Drawing.SizeF(1600.0!, 50.0!)
        Me.xrlGruppeEWB.Text = "Folgende Berechtigungsdaten lagen uns hierfür vor:"
        Me.xrlGruppeEWB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_Land
        '
        Me.xrlErwerber_Land.CanGrow = False
        Me.xrlErwerber_Land.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Land")})
        Me.xrlErwerber_Land.Dpi = 254.0!
        Me.xrlErwerber_Land.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_Land.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1320.333!)
        Me.xrlErwerber_Land.Name = "xrlErwerber_Land"
        Me.xrlErwerber_Land.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_Land.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_Land.Text = "xrlErwerber_Land"
        Me.xrlErwerber_Land.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_Ort
        '
        Me.xrlErwerber_Ort.CanGrow = False
        Me.xrlErwerber_Ort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Ort")})
        Me.xrlErwerber_Ort.Dpi = 254.0!
        Me.xrlErwerber_Ort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_Ort.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1278.333!)
        Me.xrlErwerber_Ort.Name = "xrlErwerber_Ort"
        Me.xrlErwerber_Ort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_Ort.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_Ort.Text = "xrlErwerber_Ort"
        Me.xrlErwerber_Ort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_PLZ
        '
        Me.xrlErwerber_PLZ.CanGrow = False
        Me.xrlErwerber_PLZ.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_PLZ")})
        Me.xrlErwerber_PLZ.Dpi = 254.0!
        Me.xrlErwerber_PLZ.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_PLZ.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1236.333!)
        Me.xrlErwerber_PLZ.Name = "xrlErwerber_PLZ"
        Me.xrlErwerber_PLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_PLZ.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_PLZ.Text = "xrlErwerber_PLZ"
        Me.xrlErwerber_PLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_Strasse
        '
        Me.xrlErwerber_Strasse.CanGrow = False
        Me.xrlErwerber_Strasse.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Strasse")})
        Me.xrlErwerber_Strasse.Dpi = 254.0!
        Me.xrlErwerber_Strasse.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_Strasse.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1194.333!)
        Me.xrlErwerber_Strasse.Name = "xrlErwerber_Strasse"
        Me.xrlErwerber_Strasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_Strasse.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_Strasse.Text = "xrlErwerber_Strasse"
        Me.xrlErwerber_Strasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_Geburtsdatum
        '
        Me.xrlErwerber_Geburtsdatum.CanGrow = False
        Me.xrlErwerber_Geburtsdatum.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Geburtsdatum")})
        Me.xrlErwerber_Geburtsdatum.Dpi = 254.0!
        Me.xrlErwerber_Geburtsdatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_Geburtsdatum.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1152.333!)
        Me.xrlErwerber_Geburtsdatum.Name = "xrlErwerber_Geburtsdatum"
        Me.xrlErwerber_Geburtsdatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_Geburtsdatum.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_Geburtsdatum.Text = "xrlErwerber_Geburtsdatum"
        Me.xrlErwerber_Geburtsdatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_Geburtsort
        '
        Me.xrlErwerber_Geburtsort.CanGrow = False
        Me.xrlErwerber_Geburtsort.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Geburtsort")})
        Me.xrlErwerber_Geburtsort.Dpi = 254.0!
        Me.xrlErwerber_Geburtsort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_Geburtsort.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1110.333!)
        Me.xrlErwerber_Geburtsort.Name = "xrlErwerber_Geburtsort"
        Me.xrlErwerber_Geburtsort.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_Geburtsort.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_Geburtsort.Text = "xrlErwerber_Geburtsort"
        Me.xrlErwerber_Geburtsort.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_Nachname
        '
        Me.xrlErwerber_Nachname.CanGrow = False
        Me.xrlErwerber_Nachname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Nachname")})
        Me.xrlErwerber_Nachname.Dpi = 254.0!
        Me.xrlErwerber_Nachname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_Nachname.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1068.333!)
        Me.xrlErwerber_Nachname.Name = "xrlErwerber_Nachname"
        Me.xrlErwerber_Nachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_Nachname.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_Nachname.Text = "xrlErwerber_Nachname"
        Me.xrlErwerber_Nachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_Vorname
        '
        Me.xrlErwerber_Vorname.CanGrow = False
        Me.xrlErwerber_Vorname.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Erwerber_Vorname")})
        Me.xrlErwerber_Vorname.Dpi = 254.0!
        Me.xrlErwerber_Vorname.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_Vorname.LocationFloat = New DevExpress.Utils.PointFloat(558.3542!, 1026.333!)
        Me.xrlErwerber_Vorname.Name = "xrlErwerber_Vorname"
        Me.xrlErwerber_Vorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_Vorname.SizeF = New System.Drawing.SizeF(1140.0!, 42.0!)
        Me.xrlErwerber_Vorname.Text = "xrlErwerber_Vorname"
        Me.xrlErwerber_Vorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_LandLabel
        '
        Me.xrlErwerber_LandLabel.CanGrow = False
        Me.xrlErwerber_LandLabel.Dpi = 254.0!
        Me.xrlErwerber_LandLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_LandLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1320.333!)
        Me.xrlErwerber_LandLabel.Name = "xrlErwerber_LandLabel"
        Me.xrlErwerber_LandLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_LandLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_LandLabel.Text = "Land"
        Me.xrlErwerber_LandLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_OrtLabel
        '
        Me.xrlErwerber_OrtLabel.CanGrow = False
        Me.xrlErwerber_OrtLabel.Dpi = 254.0!
        Me.xrlErwerber_OrtLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_OrtLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1278.333!)
        Me.xrlErwerber_OrtLabel.Name = "xrlErwerber_OrtLabel"
        Me.xrlErwerber_OrtLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_OrtLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_OrtLabel.Text = "Ort"
        Me.xrlErwerber_OrtLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_PLZLabel
        '
        Me.xrlErwerber_PLZLabel.CanGrow = False
        Me.xrlErwerber_PLZLabel.Dpi = 254.0!
        Me.xrlErwerber_PLZLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_PLZLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1236.333!)
        Me.xrlErwerber_PLZLabel.Name = "xrlErwerber_PLZLabel"
        Me.xrlErwerber_PLZLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_PLZLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_PLZLabel.Text = "PLZ"
        Me.xrlErwerber_PLZLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_StrasseLabel
        '
        Me.xrlErwerber_StrasseLabel.CanGrow = False
        Me.xrlErwerber_StrasseLabel.Dpi = 254.0!
        Me.xrlErwerber_StrasseLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_StrasseLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1194.333!)
        Me.xrlErwerber_StrasseLabel.Name = "xrlErwerber_StrasseLabel"
        Me.xrlErwerber_StrasseLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_StrasseLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_StrasseLabel.Text = "Straße"
        Me.xrlErwerber_StrasseLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_GeburtsdatumLabel
        '
        Me.xrlErwerber_GeburtsdatumLabel.CanGrow = False
        Me.xrlErwerber_GeburtsdatumLabel.Dpi = 254.0!
        Me.xrlErwerber_GeburtsdatumLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_GeburtsdatumLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1152.333!)
        Me.xrlErwerber_GeburtsdatumLabel.Name = "xrlErwerber_GeburtsdatumLabel"
        Me.xrlErwerber_GeburtsdatumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_GeburtsdatumLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_GeburtsdatumLabel.Text = "Geburtsdatum"
        Me.xrlErwerber_GeburtsdatumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_GeburtsortLabel
        '
        Me.xrlErwerber_GeburtsortLabel.CanGrow = False
        Me.xrlErwerber_GeburtsortLabel.Dpi = 254.0!
        Me.xrlErwerber_GeburtsortLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_GeburtsortLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1110.333!)
        Me.xrlErwerber_GeburtsortLabel.Name = "xrlErwerber_GeburtsortLabel"
        Me.xrlErwerber_GeburtsortLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_GeburtsortLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_GeburtsortLabel.Text = "Geburtsort"
        Me.xrlErwerber_GeburtsortLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_NachnameLabel
        '
        Me.xrlErwerber_NachnameLabel.CanGrow = False
        Me.xrlErwerber_NachnameLabel.Dpi = 254.0!
        Me.xrlErwerber_NachnameLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_NachnameLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1068.333!)
        Me.xrlErwerber_NachnameLabel.Name = "xrlErwerber_NachnameLabel"
        Me.xrlErwerber_NachnameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_NachnameLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_NachnameLabel.Text = "Nachname"
        Me.xrlErwerber_NachnameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlErwerber_VornameLabel
        '
        Me.xrlErwerber_VornameLabel.CanGrow = False
        Me.xrlErwerber_VornameLabel.Dpi = 254.0!
        Me.xrlErwerber_VornameLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlErwerber_VornameLabel.LocationFloat = New DevExpress.Utils.PointFloat(135.3541!, 1026.333!)
        Me.xrlErwerber_VornameLabel.Name = "xrlErwerber_VornameLabel"
        Me.xrlErwerber_VornameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlErwerber_VornameLabel.SizeF = New System.Drawing.SizeF(410.0!, 42.0!)
        Me.xrlErwerber_VornameLabel.Text = "Vorname"
        Me.xrlErwerber_VornameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlGruppeErwerber
        '
        Me.xrlGruppeErwerber.CanGrow = False
        Me.xrlGruppeErwerber.Dpi = 254.0!
        Me.xrlGruppeErwerber.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlGruppeErwerber.LocationFloat = New DevExpress.Utils.PointFloat(101.0!, 910.0!)
        Me.xrlGruppeErwerber.Name = "xrlGruppeErwerber"
        Me.xrlGruppeErwerber.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlGruppeErwerber.SizeF = New System.Drawing.SizeF(1600.0!, 50.0!)
        Me.xrlGruppeErwerber.Text = "Angaben zur Person des Erwerbers:"
        Me.xrlGruppeErwerber.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlBetreff
        '
        Me.xrlBetreff.CanGrow = False
        Me.xrlBetreff.Dpi = 254.0!
        Me.xrlBetreff.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlBetreff.LocationFloat = New DevExpress.Utils.PointFloat(101.0!, 810.0!)
        Me.xrlBetreff.Name = "xrlBetreff"
        Me.xrlBetreff.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlBetreff.SizeF = New System.Drawing.SizeF(1600.0!, 50.0!)
        Me.xrlBetreff.Text = "Waffenerwerbsnachweis - Meldung des Überlassens gem. WaffG §34 Abs. 2"
        Me.xrlBetreff.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrlMeldebehoerde
        '
        Me.xrlMeldebehoerde.CanGrow = False
        Me.xrlMeldebehoerde.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EVBEVIOWaHaWaffenbuch.Meldebehoerde")})
        Me.xrlMeldebehoerde.Dpi = 254.0!
        Me.xrlMeldebehoerde.LocationFloat = New DevExpress.Utils.PointFloat(50.00002!, 450.0!)
        Me.xrlMeldebehoerde.Multiline = True
        Me.xrlMeldebehoerde.Name = "xrlMeldebehoerde"
        Me.xrlMeldebehoerde.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlMeldebehoerde.SizeF = New System.Drawing.SizeF(850.0!, 300.0!)
        Me.xrlMeldebehoerde.Text = "xrlMeldebehoerde"
        '
        'xrlDatum
        '
        Me.xrlDatum.CanGrow = False
        Me.xrlDatum.Dpi = 254.0!
        Me.xrlDatum.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.xrlDatum.LocationFloat = New DevExpress.Utils.PointFloat(50.00018!, 350.0!)
        Me.xrlDatum.Name = "xrlDatum"
        Me.xrlDatum.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlDatum.SizeF = New System.Drawing.SizeF(1637.354!, 49.99997!)
        Me.xrlDatum.StylePriority.UseFont = False
        Me.xrlDatum.StylePriority.UseTextAlignment = False
        Me.xrlDatum.Text = "Musterstadt, 01.01.2012"
        Me.xrlDatum.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrlAbsender
        '
        Me.xrlAbsender.Dpi = 254.0!
        Me.xrlAbsender.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.xrlAbsender.LocationFloat = New DevExpress.Utils.PointFloat(50.00018!, 400.0!)
        Me.xrlAbsender.Multiline = True
        Me.xrlAbsender.Name = "xrlAbsender"
        Me.xrlAbsender.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlAbsender.SizeF = New System.Drawing.SizeF(1637.354!, 49.99997!)
        Me.xrlAbsender.StylePriority.UseFont = False
        Me.xrlAbsender.Text = "Firma - Anschrift - DE-PLZ Ort"
        '
        'xrlCalrador
        '
        Me.xrlCalrador.CanGrow = False
        Me.xrlCalrador.Dpi = 254.0!
        Me.xrlCalrador.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xrlCalrador.LocationFloat = New DevExpress.Utils.PointFloat(50.0!, 20.0!)
        Me.xrlCalrador.Name = "xrlCalrador"
        Me.xrlCalrador.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrlCalrador.SizeF = New System.Drawing.SizeF(1650.0!, 50.0!)
        Me.xrlCalrador.StylePriority.UseFont = False
        Me.xrlCalrador.StylePriority.UseTextAlignment = False
        Me.xrlCalrador.Text = "Erstellt am 01.01.2012 mit der Waffenbuchsoftware ""CALRADOR IxsaTor Basic"" - Infos " & _
            "im Web unter www.waffenbuch.example"
        Me.xrlCalrador.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DsIxsaTorWaffenbuch1
        '
        Me.DsIxsaTorWaffenbuch1.DataSetName = "dsIxsaTorWaffenbuch"
        Me.DsIxsaTorWaffenbuch1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.TopMargin.HeightF = 150.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.StylePriority.UseFont = False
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
        'EvbevioWaHaWaffenbuchTableAdapter1
        '
        Me.EvbevioWaHaWaffenbuchTableAdapter1.ClearBeforeFill = True
        '
        'EvbevioWaHaWaffenbuchTableAdapter2
        '
        Me.EvbevioWaHaWaffenbuchTableAdapter2.ClearBeforeFill = True
        '
        'PageHeader
        '
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rptBehoerdenmeldung
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.PageFooter})
        Me.DataAdapter = Me.EvbevioWaHaWaffenbuchTableAdapter1
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(150, 150, 150, 150)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 25.0!
        Me.Version = "20.1"
        CType(Me.DsIxsaTorWaffenbuch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents xrlCalrador As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlUnterschriftLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLinie2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents xrlOrtDatumLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLinie1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents xrlOrtDatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlText As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlAusgangsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffenkaliber As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffenfabrikat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffenhersteller As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffenart As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffennummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlAusgangsdatumLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffenkaliberLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffenfabrikatLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffenherstellerLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffenartLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffennummerLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlGruppeWaffendetails As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_GueltigBis As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_GueltigVon As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_Ausstellungsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_Ausstellungsbehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrErwerber_EWB_LfdNr As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_Nummer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_GueltigBisLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_GueltigVonLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_AusstellungsdatumLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_AusstellungsbehoerdeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_LfdNrLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWB_NummerLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_EWBLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlGruppeEWB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_Land As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_Ort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_PLZ As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_Strasse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_Geburtsdatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_Geburtsort As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_Nachname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_Vorname As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_LandLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_OrtLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_PLZLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_StrasseLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_GeburtsdatumLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_GeburtsortLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_NachnameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_VornameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlGruppeErwerber As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlBetreff As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlMeldebehoerde As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlDatum As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlAbsender As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EvbevioWaHaWaffenbuchTableAdapter1 As Calrador.Sage.IxsaTor.Basic20.dsIxsaTorWaffenbuchTableAdapters.EVBEVIOWaHaWaffenbuchTableAdapter
    Friend WithEvents EvbevioWaHaWaffenbuchTableAdapter2 As Calrador.Sage.IxsaTor.Basic20.dsIxsaTorWaffenbuchTableAdapters.EVBEVIOWaHaWaffenbuchTableAdapter
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand

    Friend WithEvents DsIxsaTorWaffenbuch1 As Calrador.Sage.IxsaTor.Basic20.dsIxsaTorWaffenbuch
    Friend WithEvents xrlErwerber_NWRErlaubnisIDLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_NWRPersonIDLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffeNWRId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlWaffeNWRIdLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_NWRErlaubnisID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_NWRPersonID As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrlErwerber_Firma As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
End Class
