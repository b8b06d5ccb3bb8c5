<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class rptNWRMeldecenterProtokoll
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the report designer
    'It can be modified using the report designer.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xrtcMeldungId = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtcNWRDatum = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtcNWRMeldungsart = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtcNWRSeriennummer = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtcNWRTransaktionsId = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtcNWRStatustext = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtcNWRVerarbeitungstext = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtcNWRFehlercode = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtcNWRFehlercodetext = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrtcNWRWeitereInfo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DsNWRMeldecenterProtokoll1 = New Calrador.Sage.IxsaTor.Basic20.dsNWRMeldecenterProtokoll()
        Me.NWRMeldecenterProtokollTableAdapter = New Calrador.Sage.IxsaTor.Basic20.dsNWRMeldecenterProtokollTableAdapters.NWRMeldecenterProtokollTableAdapter()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CustomInstaller1 = New MySql.Data.MySqlClient.CustomInstaller()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblProtokoll = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsNWRMeldecenterProtokoll1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrTable1})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 64.0!
        Me.Detail.HierarchyPrintOptions.Indent = 50.8!
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBorders = False
        '
        'XrTable1
        '
        Me.XrTable1.Dpi = 254.0!
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(2670.0!, 64.0!)
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xrtcMeldungId, Me.xrtcNWRDatum, Me.xrtcNWRMeldungsart, Me.xrtcNWRSeriennummer, Me.xrtcNWRTransaktionsId, Me.xrtcNWRStatustext, Me.xrtcNWRVerarbeitungstext, Me.xrtcNWRFehlercode, Me.xrtcNWRFehlercodetext, Me.xrtcNWRWeitereInfo})
        Me.XrTableRow1.Dpi = 254.0!
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 0.5609756097560976
        '
        'xrtcMeldungId
        '
        Me.xrtcMeldungId.Dpi = 254.0!
        Me.xrtcMeldungId.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[K_MeldungID]")})
        Me.xrtcMeldungId.Multiline = True
        Me.xrtcMeldungId.Name = "xrtcMeldungId"
        Me.xrtcMeldungId.Text = "xrtcMeldungId"
        Me.xrtcMeldungId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.xrtcMeldungId.Weight = 1.024487503390256
        '
        'xrtcNWRDatum
        '
        Me.xrtcNWRDatum.Dpi = 254.0!
        Me.xrtcNWRDatum.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[K_Datum]")})
        Me.xrtcNWRDatum.Multiline = True
        Me.xrtcNWRDatum.Name = "xrtcNWRDatum"
        Me.xrtcNWRDatum.Text = "xrtcNWRDatum"
        Me.xrtcNWRDatum.TextFormatString = "{0:d}"
        Me.xrtcNWRDatum.Weight = 1.6827824976422945
        '
        'xrtcNWRMeldungsart
        '
        Me.xrtcNWRMeldungsart.Dpi = 254.0!
        Me.xrtcNWRMeldungsart.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[MeldungsartText]")})
        Me.xrtcNWRMeldungsart.Multiline = True
        Me.xrtcNWRMeldungsart.Name = "xrtcNWRMeldungsart"
        Me.xrtcNWRMeldungsart.Text = "xrtcNWRMeldungsart"
        Me.xrtcNWRMeldungsart.Weight = 1.9732114167077437
        '
        'xrtcNWRSeriennummer
        '
        Me.xrtcNWRSeriennummer.Dpi = 254.0!
        Me.xrtcNWRSeriennummer.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[K_Seriennummer]")})
        Me.xrtcNWRSeriennummer.Multiline = True
        Me.xrtcNWRSeriennummer.Name = "xrtcNWRSeriennummer"
        Me.xrtcNWRSeriennummer.Text = "xrtcNWRSeriennummer"
        Me.xrtcNWRSeriennummer.Weight = 2.1087378851105587
        '
        'xrtcNWRTransaktionsId
        '
        Me.xrtcNWRTransaktionsId.Dpi = 254.0!
        Me.xrtcNWRTransaktionsId.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TransaktionsID]")})
        Me.xrtcNWRTransaktionsId.Multiline = True
        Me.xrtcNWRTransaktionsId.Name = "xrtcNWRTransaktionsId"
        Me.xrtcNWRTransaktionsId.Text = "xrtcNWRTransaktionsId"
        Me.xrtcNWRTransaktionsId.Weight = 2.9800114663799153
        '
        'xrtcNWRStatustext
        '
        Me.xrtcNWRStatustext.Dpi = 254.0!
        Me.xrtcNWRStatustext.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Statustext]")})
        Me.xrtcNWRStatustext.Multiline = True
        Me.xrtcNWRStatustext.Name = "xrtcNWRStatustext"
        Me.xrtcNWRStatustext.Text = "xrtcNWRStatustext"
        Me.xrtcNWRStatustext.Weight = 1.9538461538461538
        '
        'xrtcNWRVerarbeitungstext
        '
        Me.xrtcNWRVerarbeitungstext.Dpi = 254.0!
        Me.xrtcNWRVerarbeitungstext.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Verarbeitungstext]")})
        Me.xrtcNWRVerarbeitungstext.Multiline = True
        Me.xrtcNWRVerarbeitungstext.Name = "xrtcNWRVerarbeitungstext"
        Me.xrtcNWRVerarbeitungstext.Text = "xrtcNWRVerarbeitungstext"
        Me.xrtcNWRVerarbeitungstext.Weight = 2.805758715349053
        '
        'xrtcNWRFehlercode
        '
        Me.xrtcNWRFehlercode.Dpi = 254.0!
        Me.xrtcNWRFehlercode.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRFehlertext]")})
        Me.xrtcNWRFehlercode.Multiline = True
        Me.xrtcNWRFehlercode.Name = "xrtcNWRFehlercode"
        Me.xrtcNWRFehlercode.Text = "xrtcNWRFehlercode"
        Me.xrtcNWRFehlercode.Weight = 0.850233189113818
        '
        'xrtcNWRFehlercodetext
        '
        Me.xrtcNWRFehlercodetext.Dpi = 254.0!
        Me.xrtcNWRFehlercodetext.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[FehlercodeText]")})
        Me.xrtcNWRFehlercodetext.Multiline = True
        Me.xrtcNWRFehlercodetext.Name = "xrtcNWRFehlercodetext"
        Me.xrtcNWRFehlercodetext.Text = "xrtcNWRFehlercodetext"
        Me.xrtcNWRFehlercodetext.Weight = 2.2055465570755906
        '
        'xrtcNWRWeitereInfo
        '
        Me.xrtcNWRWeitereInfo.Dpi = 254.0!
        Me.xrtcNWRWeitereInfo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[WeitereInformationen]")})
        Me.xrtcNWRWeitereInfo.Multiline = True
        Me.xrtcNWRWeitereInfo.Name = "xrtcNWRWeitereInfo"
        Me.xrtcNWRWeitereInfo.Text = "xrtcNWRWeitereInfo"
        Me.xrtcNWRWeitereInfo.Weight = 1.9538461538461538
        '
        'DsNWRMeldecenterProtokoll1
        '
        Me.DsNWRMeldecenterProtokoll1.DataSetName = "dsNWRMeldecenterProtokoll"
        Me.DsNWRMeldecenterProtokoll1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'NWRMeldecenterProtokollTableAdapter
        '
        Me.NWRMeldecenterProtokollTableAdapter.ClearBeforeFill = True
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblProtokoll, Me.XrTable2})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 154.7708!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrTable2
        '
        Me.XrTable2.Dpi = 254.0!
        Me.XrTable2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 90.77078!)
        Me.XrTable2.Name = "XrTable2"
        Me.XrTable2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.XrTable2.SizeF = New System.Drawing.SizeF(2670.0!, 64.0!)
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell11, Me.XrTableCell12, Me.XrTableCell13, Me.XrTableCell14, Me.XrTableCell15, Me.XrTableCell16, Me.XrTableCell17, Me.XrTableCell18, Me.XrTableCell19, Me.XrTableCell20})
        Me.XrTableRow2.Dpi = 254.0!
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 0.5609756097560976
        '
        'XrTableCell11
        '
        Me.XrTableCell11.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell11.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell11.Dpi = 254.0!
        Me.XrTableCell11.Multiline = True
        Me.XrTableCell11.Name = "XrTableCell11"
        Me.XrTableCell11.StylePriority.UseBackColor = False
        Me.XrTableCell11.StylePriority.UseBorders = False
        Me.XrTableCell11.Text = "ID"
        Me.XrTableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell11.Weight = 1.024487503390256
        '
        'XrTableCell12
        '
        Me.XrTableCell12.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell12.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell12.Dpi = 254.0!
        Me.XrTableCell12.Multiline = True
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StylePriority.UseBackColor = False
        Me.XrTableCell12.StylePriority.UseBorders = False
        Me.XrTableCell12.Text = "Meldungsdatum"
        Me.XrTableCell12.Weight = 1.6827824976422945
        '
        'XrTableCell13
        '
        Me.XrTableCell13.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell13.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell13.Dpi = 254.0!
        Me.XrTableCell13.Multiline = True
        Me.XrTableCell13.Name = "XrTableCell13"
        Me.XrTableCell13.StylePriority.UseBackColor = False
        Me.XrTableCell13.StylePriority.UseBorders = False
        Me.XrTableCell13.Text = "Meldungsart"
        Me.XrTableCell13.Weight = 1.9732114167077437
        '
        'XrTableCell14
        '
        Me.XrTableCell14.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell14.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell14.Dpi = 254.0!
        Me.XrTableCell14.Multiline = True
        Me.XrTableCell14.Name = "XrTableCell14"
        Me.XrTableCell14.StylePriority.UseBackColor = False
        Me.XrTableCell14.StylePriority.UseBorders = False
        Me.XrTableCell14.Text = "Seriennummer"
        Me.XrTableCell14.Weight = 2.1087378851105587
        '
        'XrTableCell15
        '
        Me.XrTableCell15.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell15.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell15.Dpi = 254.0!
        Me.XrTableCell15.Multiline = True
        Me.XrTableCell15.Name = "XrTableCell15"
        Me.XrTableCell15.StylePriority.UseBackColor = False
        Me.XrTableCell15.StylePriority.UseBorders = False
        Me.XrTableCell15.Text = "Transaktions ID"
        Me.XrTableCell15.Weight = 2.9800114663799153
        '
        'XrTableCell16
        '
        Me.XrTableCell16.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell16.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell16.Dpi = 254.0!
        Me.XrTableCell16.Multiline = True
        Me.XrTableCell16.Name = "XrTableCell16"
        Me.XrTableCell16.StylePriority.UseBackColor = False
        Me.XrTableCell16.StylePriority.UseBorders = False
        Me.XrTableCell16.Text = "Status"
        Me.XrTableCell16.Weight = 1.9538461538461538
        '
        'XrTableCell17
        '
        Me.XrTableCell17.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell17.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell17.Dpi = 254.0!
        Me.XrTableCell17.Multiline = True
        Me.XrTableCell17.Name = "XrTableCell17"
        Me.XrTableCell17.StylePriority.UseBackColor = False
        Me.XrTableCell17.StylePriority.UseBorders = False
        Me.XrTableCell17.Text = "Verarbeitungstext"
        Me.XrTableCell17.Weight = 2.805758715349053
        '
        'XrTableCell18
        '
        Me.XrTableCell18.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell18.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell18.Dpi = 254.0!
        Me.XrTableCell18.Multiline = True
        Me.XrTableCell18.Name = "XrTableCell18"
        Me.XrTableCell18.StylePriority.UseBackColor = False
        Me.XrTableCell18.StylePriority.UseBorders = False
        Me.XrTableCell18.Text = "FC"
        Me.XrTableCell18.Weight = 0.8502331891138182
        '
        'XrTableCell19
        '
        Me.XrTableCell19.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell19.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell19.Dpi = 254.0!
        Me.XrTableCell19.Multiline = True
        Me.XrTableCell19.Name = "XrTableCell19"
        Me.XrTableCell19.StylePriority.UseBackColor = False
        Me.XrTableCell19.StylePriority.UseBorders = False
        Me.XrTableCell19.Text = "Fehlercode Text"
        Me.XrTableCell19.Weight = 2.2055465570755906
        '
        'XrTableCell20
        '
        Me.XrTableCell20.BackColor = System.Drawing.Color.Silver
        Me.XrTableCell20.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrTableCell20.Dpi = 254.0!
        Me.XrTableCell20.Multiline = True
        Me.XrTableCell20.Name = "XrTableCell20"
        Me.XrTableCell20.StylePriority.UseBackColor = False
        Me.XrTableCell20.StylePriority.UseBorders = False
        Me.XrTableCell20.Text = "Weitere Info"
        Me.XrTableCell20.Weight = 1.9538461538461538
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'lblProtokoll
        '
        Me.lblProtokoll.Dpi = 254.0!
        Me.lblProtokoll.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProtokoll.LocationFloat = New DevExpress.Utils.PointFloat(14.04178!, 11.29001!)
        Me.lblProtokoll.Multiline = True
        Me.lblProtokoll.Name = "lblProtokoll"
        Me.lblProtokoll.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.lblProtokoll.SizeF = New System.Drawing.SizeF(2013.479!, 58.42!)
        Me.lblProtokoll.StylePriority.UseFont = False
        Me.lblProtokoll.Text = "NWR Meldeprotokoll"
        '
        'rptNWRMeldecenterProtokoll
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.BottomMargin, Me.Detail, Me.PageHeader, Me.PageFooter})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.DsNWRMeldecenterProtokoll1})
        Me.DataAdapter = Me.NWRMeldecenterProtokollTableAdapter
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(150, 150, 150, 150)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.SnapGridSize = 25.0!
        Me.Version = "20.1"
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsNWRMeldecenterProtokoll1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DsNWRMeldecenterProtokoll1 As dsNWRMeldecenterProtokoll
    Friend WithEvents NWRMeldecenterProtokollTableAdapter As dsNWRMeldecenterProtokollTableAdapters.NWRMeldecenterProtokollTableAdapter
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xrtcMeldungId As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrtcNWRDatum As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrtcNWRMeldungsart As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrtcNWRSeriennummer As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrtcNWRTransaktionsId As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrtcNWRStatustext As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrtcNWRVerarbeitungstext As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrtcNWRFehlercode As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrtcNWRFehlercodetext As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrtcNWRWeitereInfo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents CustomInstaller1 As MySql.Data.MySqlClient.CustomInstaller
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblProtokoll As DevExpress.XtraReports.UI.XRLabel
End Class
