Partial Public Class rptWTBegleitschein
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Title = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.DetailData1Vertical = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.DetailData1VerticalFirstRow = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.DetailData1VerticalRow_Even = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.DetailData1VerticalLastRow_Even = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.HeaderData1Vertical = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.HeaderData1VerticalFirstRow = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.HeaderData1VerticalRow_Even = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.HeaderData1VerticalLastRow_Even = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblWaffenteilbegleitschein = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStandvom = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDatumJetzt = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPanel6 = New DevExpress.XtraReports.UI.XRPanel()
        Me.txtNachname = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tclblErlaubnistyp = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tclblErlaubnisnr = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tclblBehoerde = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tclblNWRID = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tclblGueltigBis = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tctxtErlaubnistyp = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tctxtErlaubnisnr = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tctxtBehoerde = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tctxtNWRID = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tctxtGueltigBis = New DevExpress.XtraReports.UI.XRTableCell()
        Me.txtErlaubnis = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtNWRPersonId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAnrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAnrede = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblFirma = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtFirma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblVorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtVorname = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAdresse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtStrasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtPLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtOrt = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtLand = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKundeLieferantInfo = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel7 = New DevExpress.XtraReports.UI.XRPanel()
        Me.lblDatumEingangAusgang = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDatumEingangAusgang = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBemerkung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEigenNWRErlaubnisID = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNWRErlaubnisID = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNWRID = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEigenNWRID = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenNameFirma = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEigenNameFirma = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEigenAdresse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEigenStrasse = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEigenPLZ = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEigenOrt = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtEigenLand = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel4 = New DevExpress.XtraReports.UI.XRPanel()
        Me.txtNWRWT4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtNWRWT3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtNWRWT2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtNWRWT1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSNWT4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSNWT3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSNWT2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSNWT1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWT4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWT3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWT2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWT1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNWRWaffeIdLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNWRWaffeId = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSNR = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtSNR = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSNRIDInfo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBeschreibendeInfos = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel2 = New DevExpress.XtraReports.UI.XRPanel()
        Me.lblTypFeingliederung = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtFeingliederung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTypAnlage1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAnlage1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKategorie = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtKategorie = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenart = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenart = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel3 = New DevExpress.XtraReports.UI.XRPanel()
        Me.lblWaffenkaliber4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenkaliber4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenkaliber3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenkaliber3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenkaliber2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenkaliber2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenkaliber1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenkaliber1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblKaliberGroup = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenhersteller = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenhersteller = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtWaffenfabrikat = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblWaffenfabrikat = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtBeschreibung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBeschreibung = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStammdatengruppe = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.EvbevioWaHaWTBuchTableAdapter1 = New Calrador.Sage.IxsaTor.Basic20.dsShotlLineWaffenteilebuchTableAdapters.EVBEVIOWaHaWTBuchTableAdapter()
        Me.DsShotlLineWaffenteilebuch1 = New Calrador.Sage.IxsaTor.Basic20.dsShotlLineWaffenteilebuch()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsShotlLineWaffenteilebuch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Title
        '
        Me.Title.BackColor = System.Drawing.Color.Transparent
        Me.Title.BorderColor = System.Drawing.Color.Black
        Me.Title.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.Title.BorderWidth = 1.0!
        Me.Title.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.Title.Name = "Title"
        '
        'PageInfo
        '
        Me.PageInfo.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PageInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.PageInfo.Name = "PageInfo"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        '
        'DetailData1Vertical
        '
        Me.DetailData1Vertical.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.DetailData1Vertical.BorderColor = System.Drawing.Color.White
        Me.DetailData1Vertical.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.DetailData1Vertical.BorderWidth = 2.0!
        Me.DetailData1Vertical.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.DetailData1Vertical.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.DetailData1Vertical.Name = "DetailData1Vertical"
        Me.DetailData1Vertical.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 15, 0, 0, 254.0!)
        Me.DetailData1Vertical.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailData1VerticalFirstRow
        '
        Me.DetailData1VerticalFirstRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.DetailData1VerticalFirstRow.BorderColor = System.Drawing.Color.White
        Me.DetailData1VerticalFirstRow.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.DetailData1VerticalFirstRow.BorderWidth = 2.0!
        Me.DetailData1VerticalFirstRow.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.DetailData1VerticalFirstRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.DetailData1VerticalFirstRow.Name = "DetailData1VerticalFirstRow"
        Me.DetailData1VerticalFirstRow.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 15, 0, 0, 254.0!)
        Me.DetailData1VerticalFirstRow.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailData1VerticalRow_Even
        '
        Me.DetailData1VerticalRow_Even.BackColor = System.Drawing.Color.Transparent
        Me.DetailData1VerticalRow_Even.BorderColor = System.Drawing.Color.White
        Me.DetailData1VerticalRow_Even.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.DetailData1VerticalRow_Even.BorderWidth = 2.0!
        Me.DetailData1VerticalRow_Even.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.DetailData1VerticalRow_Even.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.DetailData1VerticalRow_Even.Name = "DetailData1VerticalRow_Even"
        Me.DetailData1VerticalRow_Even.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 15, 0, 0, 254.0!)
        Me.DetailData1VerticalRow_Even.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailData1VerticalLastRow_Even
        '
        Me.DetailData1VerticalLastRow_Even.BackColor = System.Drawing.Color.Transparent
        Me.DetailData1VerticalLastRow_Even.BorderColor = System.Drawing.Color.White
        Me.DetailData1VerticalLastRow_Even.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailData1VerticalLastRow_Even.BorderWidth = 2.0!
        Me.DetailData1VerticalLastRow_Even.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.DetailData1VerticalLastRow_Even.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.DetailData1VerticalLastRow_Even.Name = "DetailData1VerticalLastRow_Even"
        Me.DetailData1VerticalLastRow_Even.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 15, 0, 0, 254.0!)
        Me.DetailData1VerticalLastRow_Even.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'HeaderData1Vertical
        '
        Me.HeaderData1Vertical.BackColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.HeaderData1Vertical.BorderColor = System.Drawing.Color.White
        Me.HeaderData1Vertical.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.HeaderData1Vertical.BorderWidth = 2.0!
        Me.HeaderData1Vertical.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HeaderData1Vertical.ForeColor = System.Drawing.Color.White
        Me.HeaderData1Vertical.Name = "HeaderData1Vertical"
        Me.HeaderData1Vertical.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 15, 0, 0, 254.0!)
        Me.HeaderData1Vertical.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'HeaderData1VerticalFirstRow
        '
        Me.HeaderData1VerticalFirstRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.HeaderData1VerticalFirstRow.BorderColor = System.Drawing.Color.White
        Me.HeaderData1VerticalFirstRow.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderData1VerticalFirstRow.BorderWidth = 2.0!
        Me.HeaderData1VerticalFirstRow.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HeaderData1VerticalFirstRow.ForeColor = System.Drawing.Color.White
        Me.HeaderData1VerticalFirstRow.Name = "HeaderData1VerticalFirstRow"
        Me.HeaderData1VerticalFirstRow.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 15, 0, 0, 254.0!)
        Me.HeaderData1VerticalFirstRow.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'HeaderData1VerticalRow_Even
        '
        Me.HeaderData1VerticalRow_Even.BackColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.HeaderData1VerticalRow_Even.BorderColor = System.Drawing.Color.White
        Me.HeaderData1VerticalRow_Even.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.HeaderData1VerticalRow_Even.BorderWidth = 2.0!
        Me.HeaderData1VerticalRow_Even.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HeaderData1VerticalRow_Even.ForeColor = System.Drawing.Color.White
        Me.HeaderData1VerticalRow_Even.Name = "HeaderData1VerticalRow_Even"
        Me.HeaderData1VerticalRow_Even.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 15, 0, 0, 254.0!)
        Me.HeaderData1VerticalRow_Even.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'HeaderData1VerticalLastRow_Even
        '
        Me.HeaderData1VerticalLastRow_Even.BackColor = System.Drawing.Color.FromArgb(CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(131, Byte), Integer))
        Me.HeaderData1VerticalLastRow_Even.BorderColor = System.Drawing.Color.White
        Me.HeaderData1VerticalLastRow_Even.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderData1VerticalLastRow_Even.BorderWidth = 2.0!
        Me.HeaderData1VerticalLastRow_Even.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HeaderData1VerticalLastRow_Even.ForeColor = System.Drawing.Color.White
        Me.HeaderData1VerticalLastRow_Even.Name = "HeaderData1VerticalLastRow_Even"
        Me.HeaderData1VerticalLastRow_Even.Padding = New DevExpress.XtraPrinting.PaddingInfo(15, 15, 0, 0, 254.0!)
        Me.HeaderData1VerticalLastRow_Even.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblWaffenteilbegleitschein, Me.lblStandvom, Me.lblDatumJetzt})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 123.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblWaffenteilbegleitschein
        '
        Me.lblWaffenteilbegleitschein.Dpi = 254.0!
        Me.lblWaffenteilbegleitschein.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenteilbegleitschein.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 11.00002!)
        Me.lblWaffenteilbegleitschein.Name = "lblWaffenteilbegleitschein"
        Me.lblWaffenteilbegleitschein.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenteilbegleitschein.SizeF = New System.Drawing.SizeF(579.6875!, 53.00001!)
        Me.lblWaffenteilbegleitschein.Text = "Waffenteilbegleitschein"
        Me.lblWaffenteilbegleitschein.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblStandvom
        '
        Me.lblStandvom.Dpi = 254.0!
        Me.lblStandvom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStandvom.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 64.00001!)
        Me.lblStandvom.Name = "lblStandvom"
        Me.lblStandvom.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblStandvom.SizeF = New System.Drawing.SizeF(150.0625!, 42.0!)
        Me.lblStandvom.StylePriority.UseFont = False
        Me.lblStandvom.Text = "Stand vom"
        Me.lblStandvom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblDatumJetzt
        '
        Me.lblDatumJetzt.Dpi = 254.0!
        Me.lblDatumJetzt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatumJetzt.LocationFloat = New DevExpress.Utils.PointFloat(171.0626!, 64.00001!)
        Me.lblDatumJetzt.Name = "lblDatumJetzt"
        Me.lblDatumJetzt.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblDatumJetzt.SizeF = New System.Drawing.SizeF(286.4173!, 41.99999!)
        Me.lblDatumJetzt.StylePriority.UseFont = False
        Me.lblDatumJetzt.Text = "(Hier Datum und Zeit)"
        Me.lblDatumJetzt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPanel6, Me.lblKundeLieferantInfo, Me.XrPanel7, Me.XrLabel2, Me.XrPanel4, Me.lblSNRIDInfo, Me.lblBeschreibendeInfos, Me.XrPanel2, Me.XrPanel3, Me.lblKaliberGroup, Me.XrPanel1, Me.lblStammdatengruppe})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 2027.729!
        Me.Detail.HierarchyPrintOptions.Indent = 50.8!
        Me.Detail.Name = "Detail"
        '
        'XrPanel6
        '
        Me.XrPanel6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel6.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtNachname, Me.XrTable1, Me.txtErlaubnis, Me.lblNWRPersonId, Me.txtNWRPersonId, Me.lblAnrede, Me.txtAnrede, Me.lblFirma, Me.txtFirma, Me.lblVorname, Me.txtVorname, Me.lblAdresse, Me.txtStrasse, Me.txtPLZ, Me.txtOrt, Me.txtLand})
        Me.XrPanel6.Dpi = 254.0!
        Me.XrPanel6.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 1003.792!)
        Me.XrPanel6.Name = "XrPanel6"
        Me.XrPanel6.SizeF = New System.Drawing.SizeF(1805.0!, 563.5627!)
        Me.XrPanel6.StylePriority.UseBorders = False
        '
        'txtNachname
        '
        Me.txtNachname.AnchorHorizontal = DevExpress.XtraReports.UI.HorizontalAnchorStyles.Left
        Me.txtNachname.AutoWidth = True
        Me.txtNachname.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtNachname.CanGrow = False
        Me.txtNachname.Dpi = 254.0!
        Me.txtNachname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNachname.LocationFloat = New DevExpress.Utils.PointFloat(542.4792!, 121.0417!)
        Me.txtNachname.Name = "txtNachname"
        Me.txtNachname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtNachname.SizeF = New System.Drawing.SizeF(611.0583!, 42.00012!)
        Me.txtNachname.StylePriority.UseBorders = False
        Me.txtNachname.StylePriority.UseFont = False
        Me.txtNachname.Text = "(Nachname)"
        Me.txtNachname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtNachname.WordWrap = False
        '
        'XrTable1
        '
        Me.XrTable1.BorderColor = System.Drawing.Color.Gray
        Me.XrTable1.Dpi = 254.0!
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 436.5627!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1, Me.XrTableRow2})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(1761.834!, 100.5416!)
        Me.XrTable1.StylePriority.UseBorderColor = False
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tclblErlaubnistyp, Me.tclblErlaubnisnr, Me.tclblBehoerde, Me.tclblNWRID, Me.tclblGueltigBis})
        Me.XrTableRow1.Dpi = 254.0!
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'tclblErlaubnistyp
        '
        Me.tclblErlaubnistyp.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tclblErlaubnistyp.Dpi = 254.0!
        Me.tclblErlaubnistyp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tclblErlaubnistyp.Multiline = True
        Me.tclblErlaubnistyp.Name = "tclblErlaubnistyp"
        Me.tclblErlaubnistyp.StylePriority.UseBorders = False
        Me.tclblErlaubnistyp.StylePriority.UseFont = False
        Me.tclblErlaubnistyp.Text = "Erlaubnistyp"
        Me.tclblErlaubnistyp.Weight = 0.90238592645008678R
        '
        'tclblErlaubnisnr
        '
        Me.tclblErlaubnisnr.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tclblErlaubnisnr.Dpi = 254.0!
        Me.tclblErlaubnisnr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tclblErlaubnisnr.Multiline = True
        Me.tclblErlaubnisnr.Name = "tclblErlaubnisnr"
        Me.tclblErlaubnisnr.StylePriority.UseBorders = False
        Me.tclblErlaubnisnr.StylePriority.UseFont = False
        Me.tclblErlaubnisnr.Text = "Nummer der Erlaubnis"
        Me.tclblErlaubnisnr.Weight = 1.1201889849661333R
        '
        'tclblBehoerde
        '
        Me.tclblBehoerde.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tclblBehoerde.Dpi = 254.0!
        Me.tclblBehoerde.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tclblBehoerde.Multiline = True
        Me.tclblBehoerde.Name = "tclblBehoerde"
        Me.tclblBehoerde.StylePriority.UseBorders = False
        Me.tclblBehoerde.StylePriority.UseFont = False
        Me.tclblBehoerde.Text = "Behörde"
        Me.tclblBehoerde.Weight = 1.180160018601884R
        '
        'tclblNWRID
        '
        Me.tclblNWRID.Borders = CType((DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tclblNWRID.Dpi = 254.0!
        Me.tclblNWRID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tclblNWRID.Multiline = True
        Me.tclblNWRID.Name = "tclblNWRID"
        Me.tclblNWRID.StylePriority.UseBorders = False
        Me.tclblNWRID.StylePriority.UseFont = False
        Me.tclblNWRID.Text = "NWR-ID"
        Me.tclblNWRID.Weight = 1.127650125785122R
        '
        'tclblGueltigBis
        '
        Me.tclblGueltigBis.Borders = DevExpress.XtraPrinting.BorderSide.Bottom
        Me.tclblGueltigBis.Dpi = 254.0!
        Me.tclblGueltigBis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.tclblGueltigBis.Multiline = True
        Me.tclblGueltigBis.Name = "tclblGueltigBis"
        Me.tclblGueltigBis.StylePriority.UseBorders = False
        Me.tclblGueltigBis.StylePriority.UseFont = False
        Me.tclblGueltigBis.Text = "Gültig bis"
        Me.tclblGueltigBis.Weight = 0.66961494419677431R
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tctxtErlaubnistyp, Me.tctxtErlaubnisnr, Me.tctxtBehoerde, Me.tctxtNWRID, Me.tctxtGueltigBis})
        Me.XrTableRow2.Dpi = 254.0!
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'tctxtErlaubnistyp
        '
        Me.tctxtErlaubnistyp.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.tctxtErlaubnistyp.Dpi = 254.0!
        Me.tctxtErlaubnistyp.Multiline = True
        Me.tctxtErlaubnistyp.Name = "tctxtErlaubnistyp"
        Me.tctxtErlaubnistyp.StylePriority.UseBorders = False
        Me.tctxtErlaubnistyp.Text = "(Erlaubnistyp)"
        Me.tctxtErlaubnistyp.Weight = 0.90238592645008678R
        '
        'tctxtErlaubnisnr
        '
        Me.tctxtErlaubnisnr.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.tctxtErlaubnisnr.Dpi = 254.0!
        Me.tctxtErlaubnisnr.Multiline = True
        Me.tctxtErlaubnisnr.Name = "tctxtErlaubnisnr"
        Me.tctxtErlaubnisnr.StylePriority.UseBorders = False
        Me.tctxtErlaubnisnr.Text = "(Erlaubnisnr)"
        Me.tctxtErlaubnisnr.Weight = 1.1201889849661333R
        '
        'tctxtBehoerde
        '
        Me.tctxtBehoerde.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.tctxtBehoerde.Dpi = 254.0!
        Me.tctxtBehoerde.Multiline = True
        Me.tctxtBehoerde.Name = "tctxtBehoerde"
        Me.tctxtBehoerde.StylePriority.UseBorders = False
        Me.tctxtBehoerde.Text = "(Behörde)"
        Me.tctxtBehoerde.Weight = 1.180160018601884R
        '
        'tctxtNWRID
        '
        Me.tctxtNWRID.Borders = DevExpress.XtraPrinting.BorderSide.Right
        Me.tctxtNWRID.Dpi = 254.0!
        Me.tctxtNWRID.Multiline = True
        Me.tctxtNWRID.Name = "tctxtNWRID"
        Me.tctxtNWRID.StylePriority.UseBorders = False
        Me.tctxtNWRID.Text = "(NWRID)"
        Me.tctxtNWRID.Weight = 1.127650125785122R
        '
        'tctxtGueltigBis
        '
        Me.tctxtGueltigBis.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.tctxtGueltigBis.Dpi = 254.0!
        Me.tctxtGueltigBis.Multiline = True
        Me.tctxtGueltigBis.Name = "tctxtGueltigBis"
        Me.tctxtGueltigBis.StylePriority.UseBorders = False
        Me.tctxtGueltigBis.Text = "(GueltigBis)"
        Me.tctxtGueltigBis.Weight = 0.66961494419677431R
        '
        'txtErlaubnis
        '
        Me.txtErlaubnis.BorderColor = System.Drawing.Color.Gray
        Me.txtErlaubnis.Borders = CType((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.txtErlaubnis.Dpi = 254.0!
        Me.txtErlaubnis.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErlaubnis.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 394.5627!)
        Me.txtErlaubnis.Name = "txtErlaubnis"
        Me.txtErlaubnis.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtErlaubnis.SizeF = New System.Drawing.SizeF(1761.834!, 42.0!)
        Me.txtErlaubnis.StylePriority.UseBorderColor = False
        Me.txtErlaubnis.StylePriority.UseBorders = False
        Me.txtErlaubnis.StylePriority.UseFont = False
        Me.txtErlaubnis.Text = "Erlaubnis"
        Me.txtErlaubnis.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblNWRPersonId
        '
        Me.lblNWRPersonId.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblNWRPersonId.Dpi = 254.0!
        Me.lblNWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(25.00041!, 163.0417!)
        Me.lblNWRPersonId.Name = "lblNWRPersonId"
        Me.lblNWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblNWRPersonId.SizeF = New System.Drawing.SizeF(349.9999!, 42.0!)
        Me.lblNWRPersonId.StylePriority.UseBorders = False
        Me.lblNWRPersonId.StylePriority.UseFont = False
        Me.lblNWRPersonId.Text = "NWR-Id :"
        Me.lblNWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtNWRPersonId
        '
        Me.txtNWRPersonId.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtNWRPersonId.CanGrow = False
        Me.txtNWRPersonId.Dpi = 254.0!
        Me.txtNWRPersonId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNWRPersonId.LocationFloat = New DevExpress.Utils.PointFloat(375.0004!, 163.0419!)
        Me.txtNWRPersonId.Name = "txtNWRPersonId"
        Me.txtNWRPersonId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtNWRPersonId.SizeF = New System.Drawing.SizeF(778.5371!, 41.99976!)
        Me.txtNWRPersonId.StylePriority.UseBorders = False
        Me.txtNWRPersonId.StylePriority.UseFont = False
        Me.txtNWRPersonId.Text = "(NWR-ID)"
        Me.txtNWRPersonId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtNWRPersonId.WordWrap = False
        '
        'lblAnrede
        '
        Me.lblAnrede.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblAnrede.Dpi = 254.0!
        Me.lblAnrede.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnrede.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 37.04175!)
        Me.lblAnrede.Name = "lblAnrede"
        Me.lblAnrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAnrede.SizeF = New System.Drawing.SizeF(349.9999!, 42.00012!)
        Me.lblAnrede.StylePriority.UseBorders = False
        Me.lblAnrede.StylePriority.UseFont = False
        Me.lblAnrede.Text = "Anrede :"
        Me.lblAnrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtAnrede
        '
        Me.txtAnrede.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtAnrede.CanGrow = False
        Me.txtAnrede.Dpi = 254.0!
        Me.txtAnrede.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnrede.LocationFloat = New DevExpress.Utils.PointFloat(375.0004!, 37.04175!)
        Me.txtAnrede.Name = "txtAnrede"
        Me.txtAnrede.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAnrede.SizeF = New System.Drawing.SizeF(778.5371!, 42.0!)
        Me.txtAnrede.StylePriority.UseBorders = False
        Me.txtAnrede.StylePriority.UseFont = False
        Me.txtAnrede.Text = "(Anrede)"
        Me.txtAnrede.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtAnrede.WordWrap = False
        '
        'lblFirma
        '
        Me.lblFirma.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblFirma.Dpi = 254.0!
        Me.lblFirma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirma.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 79.04175!)
        Me.lblFirma.Name = "lblFirma"
        Me.lblFirma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblFirma.SizeF = New System.Drawing.SizeF(349.9999!, 42.0!)
        Me.lblFirma.StylePriority.UseBorders = False
        Me.lblFirma.StylePriority.UseFont = False
        Me.lblFirma.Text = "Firmenname :"
        Me.lblFirma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtFirma
        '
        Me.txtFirma.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtFirma.CanGrow = False
        Me.txtFirma.Dpi = 254.0!
        Me.txtFirma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirma.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 79.04175!)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtFirma.SizeF = New System.Drawing.SizeF(778.5377!, 42.0!)
        Me.txtFirma.StylePriority.UseBorders = False
        Me.txtFirma.StylePriority.UseFont = False
        Me.txtFirma.Text = "(Firma)"
        Me.txtFirma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtFirma.WordWrap = False
        '
        'lblVorname
        '
        Me.lblVorname.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblVorname.Dpi = 254.0!
        Me.lblVorname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVorname.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 121.0417!)
        Me.lblVorname.Name = "lblVorname"
        Me.lblVorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblVorname.SizeF = New System.Drawing.SizeF(349.9999!, 42.0!)
        Me.lblVorname.StylePriority.UseBorders = False
        Me.lblVorname.StylePriority.UseFont = False
        Me.lblVorname.Text = "Name :"
        Me.lblVorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtVorname
        '
        Me.txtVorname.AutoWidth = True
        Me.txtVorname.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtVorname.CanShrink = True
        Me.txtVorname.Dpi = 254.0!
        Me.txtVorname.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVorname.LocationFloat = New DevExpress.Utils.PointFloat(375.8543!, 121.0417!)
        Me.txtVorname.Name = "txtVorname"
        Me.txtVorname.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtVorname.SizeF = New System.Drawing.SizeF(166.6248!, 42.0!)
        Me.txtVorname.StylePriority.UseBorders = False
        Me.txtVorname.StylePriority.UseFont = False
        Me.txtVorname.Text = "(Name)"
        Me.txtVorname.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtVorname.WordWrap = False
        '
        'lblAdresse
        '
        Me.lblAdresse.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblAdresse.Dpi = 254.0!
        Me.lblAdresse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdresse.LocationFloat = New DevExpress.Utils.PointFloat(25.00041!, 205.0425!)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblAdresse.SizeF = New System.Drawing.SizeF(349.9999!, 42.00037!)
        Me.lblAdresse.StylePriority.UseBorders = False
        Me.lblAdresse.StylePriority.UseFont = False
        Me.lblAdresse.Text = "Adresse :"
        Me.lblAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtStrasse
        '
        Me.txtStrasse.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtStrasse.CanGrow = False
        Me.txtStrasse.Dpi = 254.0!
        Me.txtStrasse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStrasse.LocationFloat = New DevExpress.Utils.PointFloat(375.0004!, 205.043!)
        Me.txtStrasse.Name = "txtStrasse"
        Me.txtStrasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtStrasse.SizeF = New System.Drawing.SizeF(778.5371!, 42.00024!)
        Me.txtStrasse.StylePriority.UseBorders = False
        Me.txtStrasse.StylePriority.UseFont = False
        Me.txtStrasse.Text = "(Strasse)"
        Me.txtStrasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtStrasse.WordWrap = False
        '
        'txtPLZ
        '
        Me.txtPLZ.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtPLZ.CanGrow = False
        Me.txtPLZ.Dpi = 254.0!
        Me.txtPLZ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPLZ.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 247.0432!)
        Me.txtPLZ.Name = "txtPLZ"
        Me.txtPLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtPLZ.SizeF = New System.Drawing.SizeF(778.5377!, 42.0!)
        Me.txtPLZ.StylePriority.UseBorders = False
        Me.txtPLZ.StylePriority.UseFont = False
        Me.txtPLZ.Text = "(PLZ)"
        Me.txtPLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtPLZ.WordWrap = False
        '
        'txtOrt
        '
        Me.txtOrt.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtOrt.CanGrow = False
        Me.txtOrt.Dpi = 254.0!
        Me.txtOrt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrt.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 289.043!)
        Me.txtOrt.Name = "txtOrt"
        Me.txtOrt.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtOrt.SizeF = New System.Drawing.SizeF(778.5377!, 42.00012!)
        Me.txtOrt.StylePriority.UseBorders = False
        Me.txtOrt.StylePriority.UseFont = False
        Me.txtOrt.Text = "(Ort)"
        Me.txtOrt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtOrt.WordWrap = False
        '
        'txtLand
        '
        Me.txtLand.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtLand.CanGrow = False
        Me.txtLand.Dpi = 254.0!
        Me.txtLand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLand.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 331.0431!)
        Me.txtLand.Name = "txtLand"
        Me.txtLand.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtLand.SizeF = New System.Drawing.SizeF(778.5377!, 42.0!)
        Me.txtLand.StylePriority.UseBorders = False
        Me.txtLand.StylePriority.UseFont = False
        Me.txtLand.Text = "(Land)"
        Me.txtLand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtLand.WordWrap = False
        '
        'lblKundeLieferantInfo
        '
        Me.lblKundeLieferantInfo.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblKundeLieferantInfo.Dpi = 254.0!
        Me.lblKundeLieferantInfo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKundeLieferantInfo.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 961.7921!)
        Me.lblKundeLieferantInfo.Name = "lblKundeLieferantInfo"
        Me.lblKundeLieferantInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblKundeLieferantInfo.SizeF = New System.Drawing.SizeF(204.4791!, 42.0!)
        Me.lblKundeLieferantInfo.StylePriority.UseBorders = False
        Me.lblKundeLieferantInfo.StylePriority.UseFont = False
        Me.lblKundeLieferantInfo.Text = "Kunde"
        Me.lblKundeLieferantInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPanel7
        '
        Me.XrPanel7.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel7.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDatumEingangAusgang, Me.txtDatumEingangAusgang, Me.lblBemerkung, Me.txtBemerkung, Me.txtEigenNWRErlaubnisID, Me.lblEigenNWRErlaubnisID, Me.lblEigenNWRID, Me.txtEigenNWRID, Me.lblEigenNameFirma, Me.txtEigenNameFirma, Me.lblEigenAdresse, Me.txtEigenStrasse, Me.txtEigenPLZ, Me.txtEigenOrt, Me.txtEigenLand})
        Me.XrPanel7.Dpi = 254.0!
        Me.XrPanel7.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 1641.437!)
        Me.XrPanel7.Name = "XrPanel7"
        Me.XrPanel7.SizeF = New System.Drawing.SizeF(1805.0!, 386.2916!)
        Me.XrPanel7.StylePriority.UseBorders = False
        '
        'lblDatumEingangAusgang
        '
        Me.lblDatumEingangAusgang.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblDatumEingangAusgang.Dpi = 254.0!
        Me.lblDatumEingangAusgang.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatumEingangAusgang.LocationFloat = New DevExpress.Utils.PointFloat(25.85436!, 19.37463!)
        Me.lblDatumEingangAusgang.Name = "lblDatumEingangAusgang"
        Me.lblDatumEingangAusgang.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblDatumEingangAusgang.SizeF = New System.Drawing.SizeF(349.9999!, 42.00037!)
        Me.lblDatumEingangAusgang.StylePriority.UseBorders = False
        Me.lblDatumEingangAusgang.StylePriority.UseFont = False
        Me.lblDatumEingangAusgang.Text = "Datum:"
        Me.lblDatumEingangAusgang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtDatumEingangAusgang
        '
        Me.txtDatumEingangAusgang.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtDatumEingangAusgang.CanGrow = False
        Me.txtDatumEingangAusgang.Dpi = 254.0!
        Me.txtDatumEingangAusgang.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatumEingangAusgang.LocationFloat = New DevExpress.Utils.PointFloat(375.8543!, 19.37524!)
        Me.txtDatumEingangAusgang.Name = "txtDatumEingangAusgang"
        Me.txtDatumEingangAusgang.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtDatumEingangAusgang.SizeF = New System.Drawing.SizeF(486.7707!, 42.00012!)
        Me.txtDatumEingangAusgang.StylePriority.UseBorders = False
        Me.txtDatumEingangAusgang.StylePriority.UseFont = False
        Me.txtDatumEingangAusgang.Text = "(Datum)"
        Me.txtDatumEingangAusgang.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtDatumEingangAusgang.WordWrap = False
        '
        'lblBemerkung
        '
        Me.lblBemerkung.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblBemerkung.Dpi = 254.0!
        Me.lblBemerkung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblBemerkung.LocationFloat = New DevExpress.Utils.PointFloat(25.85435!, 61.37646!)
        Me.lblBemerkung.Name = "lblBemerkung"
        Me.lblBemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBemerkung.SizeF = New System.Drawing.SizeF(349.1454!, 42.0!)
        Me.lblBemerkung.StylePriority.UseBorders = False
        Me.lblBemerkung.StylePriority.UseFont = False
        Me.lblBemerkung.Text = "Bemerkung :"
        Me.lblBemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtBemerkung
        '
        Me.txtBemerkung.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtBemerkung.CanGrow = False
        Me.txtBemerkung.Dpi = 254.0!
        Me.txtBemerkung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBemerkung.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 103.3765!)
        Me.txtBemerkung.Multiline = True
        Me.txtBemerkung.Name = "txtBemerkung"
        Me.txtBemerkung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBemerkung.SizeF = New System.Drawing.SizeF(836.7713!, 253.8112!)
        Me.txtBemerkung.StylePriority.UseBorders = False
        Me.txtBemerkung.StylePriority.UseFont = False
        Me.txtBemerkung.Text = "(Bemerkung)"
        Me.txtBemerkung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtEigenNWRErlaubnisID
        '
        Me.txtEigenNWRErlaubnisID.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtEigenNWRErlaubnisID.CanGrow = False
        Me.txtEigenNWRErlaubnisID.Dpi = 254.0!
        Me.txtEigenNWRErlaubnisID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtEigenNWRErlaubnisID.LocationFloat = New DevExpress.Utils.PointFloat(1293.23!, 315.1876!)
        Me.txtEigenNWRErlaubnisID.Name = "txtEigenNWRErlaubnisID"
        Me.txtEigenNWRErlaubnisID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEigenNWRErlaubnisID.SizeF = New System.Drawing.SizeF(486.7708!, 42.0!)
        Me.txtEigenNWRErlaubnisID.StylePriority.UseBorders = False
        Me.txtEigenNWRErlaubnisID.StylePriority.UseFont = False
        Me.txtEigenNWRErlaubnisID.Text = "(NWR E-ID)"
        Me.txtEigenNWRErlaubnisID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEigenNWRErlaubnisID.WordWrap = False
        '
        'lblEigenNWRErlaubnisID
        '
        Me.lblEigenNWRErlaubnisID.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblEigenNWRErlaubnisID.Dpi = 254.0!
        Me.lblEigenNWRErlaubnisID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEigenNWRErlaubnisID.LocationFloat = New DevExpress.Utils.PointFloat(943.2305!, 315.1876!)
        Me.lblEigenNWRErlaubnisID.Name = "lblEigenNWRErlaubnisID"
        Me.lblEigenNWRErlaubnisID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWRErlaubnisID.SizeF = New System.Drawing.SizeF(349.9999!, 42.0!)
        Me.lblEigenNWRErlaubnisID.StylePriority.UseBorders = False
        Me.lblEigenNWRErlaubnisID.StylePriority.UseFont = False
        Me.lblEigenNWRErlaubnisID.Text = "NWR Erlaubnis-ID:"
        Me.lblEigenNWRErlaubnisID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblEigenNWRID
        '
        Me.lblEigenNWRID.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblEigenNWRID.Dpi = 254.0!
        Me.lblEigenNWRID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNWRID.LocationFloat = New DevExpress.Utils.PointFloat(943.2305!, 61.375!)
        Me.lblEigenNWRID.Name = "lblEigenNWRID"
        Me.lblEigenNWRID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNWRID.SizeF = New System.Drawing.SizeF(349.9999!, 42.0!)
        Me.lblEigenNWRID.StylePriority.UseBorders = False
        Me.lblEigenNWRID.StylePriority.UseFont = False
        Me.lblEigenNWRID.Text = "NWR-Id :"
        Me.lblEigenNWRID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtEigenNWRID
        '
        Me.txtEigenNWRID.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtEigenNWRID.CanGrow = False
        Me.txtEigenNWRID.Dpi = 254.0!
        Me.txtEigenNWRID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEigenNWRID.LocationFloat = New DevExpress.Utils.PointFloat(1293.23!, 61.375!)
        Me.txtEigenNWRID.Name = "txtEigenNWRID"
        Me.txtEigenNWRID.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEigenNWRID.SizeF = New System.Drawing.SizeF(486.77!, 42.0!)
        Me.txtEigenNWRID.StylePriority.UseBorders = False
        Me.txtEigenNWRID.StylePriority.UseFont = False
        Me.txtEigenNWRID.Text = "(NWR-ID)"
        Me.txtEigenNWRID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEigenNWRID.WordWrap = False
        '
        'lblEigenNameFirma
        '
        Me.lblEigenNameFirma.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblEigenNameFirma.Dpi = 254.0!
        Me.lblEigenNameFirma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenNameFirma.LocationFloat = New DevExpress.Utils.PointFloat(943.2299!, 19.375!)
        Me.lblEigenNameFirma.Name = "lblEigenNameFirma"
        Me.lblEigenNameFirma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenNameFirma.SizeF = New System.Drawing.SizeF(349.9999!, 42.0!)
        Me.lblEigenNameFirma.StylePriority.UseBorders = False
        Me.lblEigenNameFirma.StylePriority.UseFont = False
        Me.lblEigenNameFirma.Text = "Name / Firma :"
        Me.lblEigenNameFirma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtEigenNameFirma
        '
        Me.txtEigenNameFirma.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtEigenNameFirma.CanGrow = False
        Me.txtEigenNameFirma.Dpi = 254.0!
        Me.txtEigenNameFirma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEigenNameFirma.LocationFloat = New DevExpress.Utils.PointFloat(1293.23!, 19.375!)
        Me.txtEigenNameFirma.Name = "txtEigenNameFirma"
        Me.txtEigenNameFirma.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEigenNameFirma.SizeF = New System.Drawing.SizeF(486.7707!, 42.0!)
        Me.txtEigenNameFirma.StylePriority.UseBorders = False
        Me.txtEigenNameFirma.StylePriority.UseFont = False
        Me.txtEigenNameFirma.Text = "(Name)"
        Me.txtEigenNameFirma.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEigenNameFirma.WordWrap = False
        '
        'lblEigenAdresse
        '
        Me.lblEigenAdresse.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblEigenAdresse.Dpi = 254.0!
        Me.lblEigenAdresse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEigenAdresse.LocationFloat = New DevExpress.Utils.PointFloat(943.2305!, 103.3756!)
        Me.lblEigenAdresse.Name = "lblEigenAdresse"
        Me.lblEigenAdresse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblEigenAdresse.SizeF = New System.Drawing.SizeF(349.9999!, 42.00037!)
        Me.lblEigenAdresse.StylePriority.UseBorders = False
        Me.lblEigenAdresse.StylePriority.UseFont = False
        Me.lblEigenAdresse.Text = "Adresse :"
        Me.lblEigenAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtEigenStrasse
        '
        Me.txtEigenStrasse.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtEigenStrasse.CanGrow = False
        Me.txtEigenStrasse.Dpi = 254.0!
        Me.txtEigenStrasse.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEigenStrasse.LocationFloat = New DevExpress.Utils.PointFloat(1293.23!, 103.3763!)
        Me.txtEigenStrasse.Name = "txtEigenStrasse"
        Me.txtEigenStrasse.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEigenStrasse.SizeF = New System.Drawing.SizeF(486.7707!, 42.00012!)
        Me.txtEigenStrasse.StylePriority.UseBorders = False
        Me.txtEigenStrasse.StylePriority.UseFont = False
        Me.txtEigenStrasse.Text = "(Strasse)"
        Me.txtEigenStrasse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEigenStrasse.WordWrap = False
        '
        'txtEigenPLZ
        '
        Me.txtEigenPLZ.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtEigenPLZ.CanGrow = False
        Me.txtEigenPLZ.Dpi = 254.0!
        Me.txtEigenPLZ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEigenPLZ.LocationFloat = New DevExpress.Utils.PointFloat(1293.23!, 145.3763!)
        Me.txtEigenPLZ.Name = "txtEigenPLZ"
        Me.txtEigenPLZ.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEigenPLZ.SizeF = New System.Drawing.SizeF(486.7707!, 42.00012!)
        Me.txtEigenPLZ.StylePriority.UseBorders = False
        Me.txtEigenPLZ.StylePriority.UseFont = False
        Me.txtEigenPLZ.Text = "(PLZ)"
        Me.txtEigenPLZ.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEigenPLZ.WordWrap = False
        '
        'txtEigenOrt
        '
        Me.txtEigenOrt.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtEigenOrt.CanGrow = False
        Me.txtEigenOrt.Dpi = 254.0!
        Me.txtEigenOrt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEigenOrt.LocationFloat = New DevExpress.Utils.PointFloat(1293.23!, 187.3763!)
        Me.txtEigenOrt.Name = "txtEigenOrt"
        Me.txtEigenOrt.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEigenOrt.SizeF = New System.Drawing.SizeF(486.7707!, 42.0!)
        Me.txtEigenOrt.StylePriority.UseBorders = False
        Me.txtEigenOrt.StylePriority.UseFont = False
        Me.txtEigenOrt.Text = "(Ort)"
        Me.txtEigenOrt.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEigenOrt.WordWrap = False
        '
        'txtEigenLand
        '
        Me.txtEigenLand.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtEigenLand.CanGrow = False
        Me.txtEigenLand.Dpi = 254.0!
        Me.txtEigenLand.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEigenLand.LocationFloat = New DevExpress.Utils.PointFloat(1293.23!, 229.376!)
        Me.txtEigenLand.Name = "txtEigenLand"
        Me.txtEigenLand.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtEigenLand.SizeF = New System.Drawing.SizeF(486.7707!, 42.0!)
        Me.txtEigenLand.StylePriority.UseBorders = False
        Me.txtEigenLand.StylePriority.UseFont = False
        Me.txtEigenLand.Text = "(Land)"
        Me.txtEigenLand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtEigenLand.WordWrap = False
        '
        'XrLabel2
        '
        Me.XrLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 1599.437!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(241.5208!, 42.0!)
        Me.XrLabel2.StylePriority.UseBorders = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Eigene Daten"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPanel4
        '
        Me.XrPanel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtNWRWT4, Me.txtNWRWT3, Me.txtNWRWT2, Me.txtNWRWT1, Me.txtSNWT4, Me.txtSNWT3, Me.txtSNWT2, Me.txtSNWT1, Me.XrLabel15, Me.XrLabel14, Me.XrLabel13, Me.XrLabel12, Me.XrLabel11, Me.XrLabel10, Me.XrLabel9, Me.XrLabel8, Me.txtWT4, Me.txtWT3, Me.txtWT2, Me.txtWT1, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.XrLabel3, Me.lblNWRWaffeIdLabel, Me.lblNWRWaffeId, Me.lblSNR, Me.txtSNR, Me.XrLabel1})
        Me.XrPanel4.Dpi = 254.0!
        Me.XrPanel4.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 632.3958!)
        Me.XrPanel4.Name = "XrPanel4"
        Me.XrPanel4.SizeF = New System.Drawing.SizeF(1805.0!, 314.8542!)
        Me.XrPanel4.StylePriority.UseBorders = False
        '
        'txtNWRWT4
        '
        Me.txtNWRWT4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtNWRWT4.Dpi = 254.0!
        Me.txtNWRWT4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtNWRWT4.LocationFloat = New DevExpress.Utils.PointFloat(1225.0!, 224.9996!)
        Me.txtNWRWT4.Multiline = True
        Me.txtNWRWT4.Name = "txtNWRWT4"
        Me.txtNWRWT4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtNWRWT4.SizeF = New System.Drawing.SizeF(566.8336!, 50.00012!)
        Me.txtNWRWT4.StylePriority.UseBorders = False
        Me.txtNWRWT4.StylePriority.UseFont = False
        Me.txtNWRWT4.Text = "-"
        '
        'txtNWRWT3
        '
        Me.txtNWRWT3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtNWRWT3.Dpi = 254.0!
        Me.txtNWRWT3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtNWRWT3.LocationFloat = New DevExpress.Utils.PointFloat(1225.0!, 174.9996!)
        Me.txtNWRWT3.Multiline = True
        Me.txtNWRWT3.Name = "txtNWRWT3"
        Me.txtNWRWT3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtNWRWT3.SizeF = New System.Drawing.SizeF(566.8336!, 50.00012!)
        Me.txtNWRWT3.StylePriority.UseBorders = False
        Me.txtNWRWT3.StylePriority.UseFont = False
        Me.txtNWRWT3.Text = "-"
        '
        'txtNWRWT2
        '
        Me.txtNWRWT2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtNWRWT2.Dpi = 254.0!
        Me.txtNWRWT2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtNWRWT2.LocationFloat = New DevExpress.Utils.PointFloat(1225.0!, 124.9996!)
        Me.txtNWRWT2.Multiline = True
        Me.txtNWRWT2.Name = "txtNWRWT2"
        Me.txtNWRWT2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtNWRWT2.SizeF = New System.Drawing.SizeF(566.8336!, 50.00012!)
        Me.txtNWRWT2.StylePriority.UseBorders = False
        Me.txtNWRWT2.StylePriority.UseFont = False
        Me.txtNWRWT2.Text = "-"
        '
        'txtNWRWT1
        '
        Me.txtNWRWT1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtNWRWT1.Dpi = 254.0!
        Me.txtNWRWT1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtNWRWT1.LocationFloat = New DevExpress.Utils.PointFloat(1225.0!, 74.99988!)
        Me.txtNWRWT1.Multiline = True
        Me.txtNWRWT1.Name = "txtNWRWT1"
        Me.txtNWRWT1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtNWRWT1.SizeF = New System.Drawing.SizeF(566.8336!, 50.00012!)
        Me.txtNWRWT1.StylePriority.UseBorders = False
        Me.txtNWRWT1.StylePriority.UseFont = False
        Me.txtNWRWT1.Text = "-"
        '
        'txtSNWT4
        '
        Me.txtSNWT4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtSNWT4.Dpi = 254.0!
        Me.txtSNWT4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSNWT4.LocationFloat = New DevExpress.Utils.PointFloat(737.6882!, 225.0002!)
        Me.txtSNWT4.Multiline = True
        Me.txtSNWT4.Name = "txtSNWT4"
        Me.txtSNWT4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtSNWT4.SizeF = New System.Drawing.SizeF(319.9372!, 50.00006!)
        Me.txtSNWT4.StylePriority.UseBorders = False
        Me.txtSNWT4.StylePriority.UseFont = False
        Me.txtSNWT4.Text = "-"
        '
        'txtSNWT3
        '
        Me.txtSNWT3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtSNWT3.Dpi = 254.0!
        Me.txtSNWT3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSNWT3.LocationFloat = New DevExpress.Utils.PointFloat(736.8336!, 175.0002!)
        Me.txtSNWT3.Multiline = True
        Me.txtSNWT3.Name = "txtSNWT3"
        Me.txtSNWT3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtSNWT3.SizeF = New System.Drawing.SizeF(319.9372!, 50.00006!)
        Me.txtSNWT3.StylePriority.UseBorders = False
        Me.txtSNWT3.StylePriority.UseFont = False
        Me.txtSNWT3.Text = "-"
        '
        'txtSNWT2
        '
        Me.txtSNWT2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtSNWT2.Dpi = 254.0!
        Me.txtSNWT2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSNWT2.LocationFloat = New DevExpress.Utils.PointFloat(737.6882!, 124.9998!)
        Me.txtSNWT2.Multiline = True
        Me.txtSNWT2.Name = "txtSNWT2"
        Me.txtSNWT2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtSNWT2.SizeF = New System.Drawing.SizeF(319.9372!, 50.00006!)
        Me.txtSNWT2.StylePriority.UseBorders = False
        Me.txtSNWT2.StylePriority.UseFont = False
        Me.txtSNWT2.Text = "-"
        '
        'txtSNWT1
        '
        Me.txtSNWT1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtSNWT1.Dpi = 254.0!
        Me.txtSNWT1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSNWT1.LocationFloat = New DevExpress.Utils.PointFloat(737.6882!, 75.00006!)
        Me.txtSNWT1.Multiline = True
        Me.txtSNWT1.Name = "txtSNWT1"
        Me.txtSNWT1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtSNWT1.SizeF = New System.Drawing.SizeF(319.9372!, 50.00006!)
        Me.txtSNWT1.StylePriority.UseBorders = False
        Me.txtSNWT1.StylePriority.UseFont = False
        Me.txtSNWT1.Text = "-"
        '
        'XrLabel15
        '
        Me.XrLabel15.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel15.Dpi = 254.0!
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(1082.104!, 224.9997!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(142.895!, 50.0!)
        Me.XrLabel15.StylePriority.UseBorders = False
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.Text = "NWR-Id :"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel14.Dpi = 254.0!
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(1082.104!, 174.9997!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(142.895!, 50.0!)
        Me.XrLabel14.StylePriority.UseBorders = False
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "NWR-Id :"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel13.Dpi = 254.0!
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(1082.104!, 124.9998!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(142.895!, 50.0!)
        Me.XrLabel13.StylePriority.UseBorders = False
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "NWR-Id :"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel12
        '
        Me.XrLabel12.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel12.Dpi = 254.0!
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(1082.104!, 75.00006!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(142.895!, 50.0!)
        Me.XrLabel12.StylePriority.UseBorders = False
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = "NWR-Id :"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel11.Dpi = 254.0!
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(595.5631!, 224.9997!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(142.1251!, 50.0!)
        Me.XrLabel11.StylePriority.UseBorders = False
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "SNR:"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel10.Dpi = 254.0!
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(594.7086!, 174.9997!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(142.1251!, 50.0!)
        Me.XrLabel10.StylePriority.UseBorders = False
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "SNR:"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel9.Dpi = 254.0!
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(595.5631!, 124.9999!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(142.1251!, 50.0!)
        Me.XrLabel9.StylePriority.UseBorders = False
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "SNR:"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel8.Dpi = 254.0!
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(595.5631!, 74.99994!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(142.1251!, 50.0!)
        Me.XrLabel8.StylePriority.UseBorders = False
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "SNR:"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWT4
        '
        Me.txtWT4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWT4.Dpi = 254.0!
        Me.txtWT4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtWT4.LocationFloat = New DevExpress.Utils.PointFloat(135.0835!, 224.9998!)
        Me.txtWT4.Multiline = True
        Me.txtWT4.Name = "txtWT4"
        Me.txtWT4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWT4.SizeF = New System.Drawing.SizeF(460.4796!, 50.00006!)
        Me.txtWT4.StylePriority.UseBorders = False
        Me.txtWT4.StylePriority.UseFont = False
        Me.txtWT4.Text = "-"
        '
        'txtWT3
        '
        Me.txtWT3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWT3.Dpi = 254.0!
        Me.txtWT3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtWT3.LocationFloat = New DevExpress.Utils.PointFloat(134.2289!, 174.9997!)
        Me.txtWT3.Multiline = True
        Me.txtWT3.Name = "txtWT3"
        Me.txtWT3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWT3.SizeF = New System.Drawing.SizeF(460.4796!, 50.00006!)
        Me.txtWT3.StylePriority.UseBorders = False
        Me.txtWT3.StylePriority.UseFont = False
        Me.txtWT3.Text = "-"
        '
        'txtWT2
        '
        Me.txtWT2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWT2.Dpi = 254.0!
        Me.txtWT2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtWT2.LocationFloat = New DevExpress.Utils.PointFloat(135.0835!, 125.0!)
        Me.txtWT2.Multiline = True
        Me.txtWT2.Name = "txtWT2"
        Me.txtWT2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWT2.SizeF = New System.Drawing.SizeF(460.4796!, 50.00006!)
        Me.txtWT2.StylePriority.UseBorders = False
        Me.txtWT2.StylePriority.UseFont = False
        Me.txtWT2.Text = "-"
        '
        'txtWT1
        '
        Me.txtWT1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWT1.Dpi = 254.0!
        Me.txtWT1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtWT1.LocationFloat = New DevExpress.Utils.PointFloat(135.0835!, 74.99994!)
        Me.txtWT1.Multiline = True
        Me.txtWT1.Name = "txtWT1"
        Me.txtWT1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWT1.SizeF = New System.Drawing.SizeF(460.4796!, 50.00006!)
        Me.txtWT1.StylePriority.UseBorders = False
        Me.txtWT1.StylePriority.UseFont = False
        Me.txtWT1.Text = "-"
        '
        'XrLabel7
        '
        Me.XrLabel7.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel7.Dpi = 254.0!
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(25.85436!, 224.9998!)
        Me.XrLabel7.Multiline = True
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(109.2291!, 50.0!)
        Me.XrLabel7.StylePriority.UseBorders = False
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "Teil 4:"
        '
        'XrLabel6
        '
        Me.XrLabel6.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel6.Dpi = 254.0!
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 174.9998!)
        Me.XrLabel6.Multiline = True
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(109.2291!, 50.0!)
        Me.XrLabel6.StylePriority.UseBorders = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Teil 3:"
        '
        'XrLabel5
        '
        Me.XrLabel5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 124.9999!)
        Me.XrLabel5.Multiline = True
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(109.2291!, 50.0!)
        Me.XrLabel5.StylePriority.UseBorders = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Teil 2:"
        '
        'XrLabel4
        '
        Me.XrLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(25.85436!, 74.99994!)
        Me.XrLabel4.Multiline = True
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(109.2291!, 50.0!)
        Me.XrLabel4.StylePriority.UseBorders = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Teil 1:"
        '
        'XrLabel3
        '
        Me.XrLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRWesentlichesWaffenteil]")})
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(134.2289!, 24.99994!)
        Me.XrLabel3.Multiline = True
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(461.3342!, 50.0!)
        Me.XrLabel3.StylePriority.UseBorders = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "XrLabel3"
        '
        'lblNWRWaffeIdLabel
        '
        Me.lblNWRWaffeIdLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblNWRWaffeIdLabel.Dpi = 254.0!
        Me.lblNWRWaffeIdLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNWRWaffeIdLabel.LocationFloat = New DevExpress.Utils.PointFloat(1082.104!, 25.0!)
        Me.lblNWRWaffeIdLabel.Name = "lblNWRWaffeIdLabel"
        Me.lblNWRWaffeIdLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblNWRWaffeIdLabel.SizeF = New System.Drawing.SizeF(142.895!, 50.0!)
        Me.lblNWRWaffeIdLabel.StylePriority.UseBorders = False
        Me.lblNWRWaffeIdLabel.StylePriority.UseFont = False
        Me.lblNWRWaffeIdLabel.Text = "NWR-Id :"
        Me.lblNWRWaffeIdLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblNWRWaffeId
        '
        Me.lblNWRWaffeId.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblNWRWaffeId.CanGrow = False
        Me.lblNWRWaffeId.Dpi = 254.0!
        Me.lblNWRWaffeId.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRWaffenteilID]")})
        Me.lblNWRWaffeId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNWRWaffeId.LocationFloat = New DevExpress.Utils.PointFloat(1225.0!, 25.0!)
        Me.lblNWRWaffeId.Name = "lblNWRWaffeId"
        Me.lblNWRWaffeId.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblNWRWaffeId.SizeF = New System.Drawing.SizeF(566.8336!, 50.0!)
        Me.lblNWRWaffeId.StylePriority.UseBorders = False
        Me.lblNWRWaffeId.StylePriority.UseFont = False
        Me.lblNWRWaffeId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.lblNWRWaffeId.WordWrap = False
        '
        'lblSNR
        '
        Me.lblSNR.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblSNR.Dpi = 254.0!
        Me.lblSNR.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSNR.LocationFloat = New DevExpress.Utils.PointFloat(595.5631!, 24.99994!)
        Me.lblSNR.Name = "lblSNR"
        Me.lblSNR.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblSNR.SizeF = New System.Drawing.SizeF(142.1251!, 50.0!)
        Me.lblSNR.StylePriority.UseBorders = False
        Me.lblSNR.StylePriority.UseFont = False
        Me.lblSNR.Text = "SNR:"
        Me.lblSNR.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtSNR
        '
        Me.txtSNR.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtSNR.CanGrow = False
        Me.txtSNR.Dpi = 254.0!
        Me.txtSNR.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Seriennummer]")})
        Me.txtSNR.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSNR.LocationFloat = New DevExpress.Utils.PointFloat(737.6882!, 24.99994!)
        Me.txtSNR.Name = "txtSNR"
        Me.txtSNR.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtSNR.SizeF = New System.Drawing.SizeF(319.9372!, 50.0!)
        Me.txtSNR.StylePriority.UseBorders = False
        Me.txtSNR.StylePriority.UseFont = False
        Me.txtSNR.Text = "txtSNR"
        Me.txtSNR.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtSNR.WordWrap = False
        '
        'XrLabel1
        '
        Me.XrLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 24.99994!)
        Me.XrLabel1.Multiline = True
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(109.2291!, 50.0!)
        Me.XrLabel1.StylePriority.UseBorders = False
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Waffe:"
        '
        'lblSNRIDInfo
        '
        Me.lblSNRIDInfo.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblSNRIDInfo.Dpi = 254.0!
        Me.lblSNRIDInfo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSNRIDInfo.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 590.3958!)
        Me.lblSNRIDInfo.Name = "lblSNRIDInfo"
        Me.lblSNRIDInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblSNRIDInfo.SizeF = New System.Drawing.SizeF(411.48!, 42.0!)
        Me.lblSNRIDInfo.StylePriority.UseBorders = False
        Me.lblSNRIDInfo.StylePriority.UseFont = False
        Me.lblSNRIDInfo.Text = "Seriennummer und NWR-ID"
        Me.lblSNRIDInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBeschreibendeInfos
        '
        Me.lblBeschreibendeInfos.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblBeschreibendeInfos.Dpi = 254.0!
        Me.lblBeschreibendeInfos.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeschreibendeInfos.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 222.4583!)
        Me.lblBeschreibendeInfos.Name = "lblBeschreibendeInfos"
        Me.lblBeschreibendeInfos.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBeschreibendeInfos.SizeF = New System.Drawing.SizeF(451.5002!, 42.0!)
        Me.lblBeschreibendeInfos.StylePriority.UseBorders = False
        Me.lblBeschreibendeInfos.StylePriority.UseFont = False
        Me.lblBeschreibendeInfos.Text = "Beschreibende Informationen"
        Me.lblBeschreibendeInfos.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPanel2
        '
        Me.XrPanel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTypFeingliederung, Me.txtFeingliederung, Me.lblTypAnlage1, Me.txtAnlage1, Me.lblKategorie, Me.txtKategorie, Me.lblWaffenart, Me.txtWaffenart})
        Me.XrPanel2.Dpi = 254.0!
        Me.XrPanel2.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 264.4583!)
        Me.XrPanel2.Name = "XrPanel2"
        Me.XrPanel2.SizeF = New System.Drawing.SizeF(890.0!, 305.0!)
        Me.XrPanel2.StylePriority.UseBorders = False
        '
        'lblTypFeingliederung
        '
        Me.lblTypFeingliederung.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.lblTypFeingliederung.Dpi = 254.0!
        Me.lblTypFeingliederung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypFeingliederung.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 235.0!)
        Me.lblTypFeingliederung.Name = "lblTypFeingliederung"
        Me.lblTypFeingliederung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblTypFeingliederung.SizeF = New System.Drawing.SizeF(350.0!, 50.0!)
        Me.lblTypFeingliederung.StylePriority.UseBorders = False
        Me.lblTypFeingliederung.StylePriority.UseFont = False
        Me.lblTypFeingliederung.Text = "Waffentyp Feingliederung:"
        Me.lblTypFeingliederung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtFeingliederung
        '
        Me.txtFeingliederung.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtFeingliederung.Dpi = 254.0!
        Me.txtFeingliederung.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRwaffentypFeingliederung]")})
        Me.txtFeingliederung.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFeingliederung.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 234.9999!)
        Me.txtFeingliederung.Multiline = True
        Me.txtFeingliederung.Name = "txtFeingliederung"
        Me.txtFeingliederung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtFeingliederung.SizeF = New System.Drawing.SizeF(486.7707!, 50.00006!)
        Me.txtFeingliederung.StylePriority.UseBorders = False
        Me.txtFeingliederung.StylePriority.UseFont = False
        Me.txtFeingliederung.Text = "txtFeingliederung"
        '
        'lblTypAnlage1
        '
        Me.lblTypAnlage1.BorderColor = System.Drawing.Color.Gray
        Me.lblTypAnlage1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.lblTypAnlage1.Dpi = 254.0!
        Me.lblTypAnlage1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypAnlage1.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 155.0001!)
        Me.lblTypAnlage1.Name = "lblTypAnlage1"
        Me.lblTypAnlage1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblTypAnlage1.SizeF = New System.Drawing.SizeF(349.9999!, 80.0!)
        Me.lblTypAnlage1.StylePriority.UseBorderColor = False
        Me.lblTypAnlage1.StylePriority.UseBorders = False
        Me.lblTypAnlage1.StylePriority.UseFont = False
        Me.lblTypAnlage1.Text = "Waffentyp Anlage 1:"
        Me.lblTypAnlage1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtAnlage1
        '
        Me.txtAnlage1.BorderColor = System.Drawing.Color.Gray
        Me.txtAnlage1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtAnlage1.Dpi = 254.0!
        Me.txtAnlage1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRwaffentypAnlage1]")})
        Me.txtAnlage1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAnlage1.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 155.0001!)
        Me.txtAnlage1.Multiline = True
        Me.txtAnlage1.Name = "txtAnlage1"
        Me.txtAnlage1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtAnlage1.SizeF = New System.Drawing.SizeF(486.7707!, 79.99997!)
        Me.txtAnlage1.StylePriority.UseBorderColor = False
        Me.txtAnlage1.StylePriority.UseBorders = False
        Me.txtAnlage1.StylePriority.UseFont = False
        Me.txtAnlage1.Text = "txtAnlage1"
        '
        'lblKategorie
        '
        Me.lblKategorie.BorderColor = System.Drawing.Color.Gray
        Me.lblKategorie.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.lblKategorie.Dpi = 254.0!
        Me.lblKategorie.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKategorie.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 105.0001!)
        Me.lblKategorie.Name = "lblKategorie"
        Me.lblKategorie.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblKategorie.SizeF = New System.Drawing.SizeF(349.9999!, 50.0!)
        Me.lblKategorie.StylePriority.UseBorderColor = False
        Me.lblKategorie.StylePriority.UseBorders = False
        Me.lblKategorie.StylePriority.UseFont = False
        Me.lblKategorie.Text = "Waffenkategorie:"
        Me.lblKategorie.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtKategorie
        '
        Me.txtKategorie.BorderColor = System.Drawing.Color.Gray
        Me.txtKategorie.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.txtKategorie.Dpi = 254.0!
        Me.txtKategorie.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRwaffentypkategorie]")})
        Me.txtKategorie.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtKategorie.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 105.0!)
        Me.txtKategorie.Multiline = True
        Me.txtKategorie.Name = "txtKategorie"
        Me.txtKategorie.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtKategorie.SizeF = New System.Drawing.SizeF(486.7707!, 50.00009!)
        Me.txtKategorie.StylePriority.UseBorderColor = False
        Me.txtKategorie.StylePriority.UseBorders = False
        Me.txtKategorie.StylePriority.UseFont = False
        Me.txtKategorie.Text = "txtKategorie"
        '
        'lblWaffenart
        '
        Me.lblWaffenart.BorderColor = System.Drawing.Color.Gray
        Me.lblWaffenart.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblWaffenart.Dpi = 254.0!
        Me.lblWaffenart.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenart.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 25.0!)
        Me.lblWaffenart.Name = "lblWaffenart"
        Me.lblWaffenart.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenart.SizeF = New System.Drawing.SizeF(349.9999!, 80.0!)
        Me.lblWaffenart.StylePriority.UseBorderColor = False
        Me.lblWaffenart.StylePriority.UseBorders = False
        Me.lblWaffenart.StylePriority.UseFont = False
        Me.lblWaffenart.Text = "Waffentechnische Ausführung :"
        Me.lblWaffenart.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWaffenart
        '
        Me.txtWaffenart.BorderColor = System.Drawing.Color.Gray
        Me.txtWaffenart.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWaffenart.CanGrow = False
        Me.txtWaffenart.Dpi = 254.0!
        Me.txtWaffenart.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRwaffentechnischeAusfuehrung]")})
        Me.txtWaffenart.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenart.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 25.0!)
        Me.txtWaffenart.Multiline = True
        Me.txtWaffenart.Name = "txtWaffenart"
        Me.txtWaffenart.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenart.SizeF = New System.Drawing.SizeF(486.7707!, 79.99997!)
        Me.txtWaffenart.StylePriority.UseBorderColor = False
        Me.txtWaffenart.StylePriority.UseBorders = False
        Me.txtWaffenart.StylePriority.UseFont = False
        Me.txtWaffenart.Text = "txtWaffenart"
        Me.txtWaffenart.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenart.WordWrap = False
        '
        'XrPanel3
        '
        Me.XrPanel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblWaffenkaliber4, Me.txtWaffenkaliber4, Me.lblWaffenkaliber3, Me.txtWaffenkaliber3, Me.lblWaffenkaliber2, Me.txtWaffenkaliber2, Me.lblWaffenkaliber1, Me.txtWaffenkaliber1})
        Me.XrPanel3.Dpi = 254.0!
        Me.XrPanel3.LocationFloat = New DevExpress.Utils.PointFloat(936.0004!, 264.4583!)
        Me.XrPanel3.Name = "XrPanel3"
        Me.XrPanel3.SizeF = New System.Drawing.SizeF(889.9999!, 209.0208!)
        Me.XrPanel3.StylePriority.UseBorders = False
        '
        'lblWaffenkaliber4
        '
        Me.lblWaffenkaliber4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblWaffenkaliber4.Dpi = 254.0!
        Me.lblWaffenkaliber4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenkaliber4.LocationFloat = New DevExpress.Utils.PointFloat(24.99976!, 151.0!)
        Me.lblWaffenkaliber4.Name = "lblWaffenkaliber4"
        Me.lblWaffenkaliber4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenkaliber4.SizeF = New System.Drawing.SizeF(267.0211!, 42.0!)
        Me.lblWaffenkaliber4.StylePriority.UseBorders = False
        Me.lblWaffenkaliber4.StylePriority.UseFont = False
        Me.lblWaffenkaliber4.Text = "Kaliber 4:"
        Me.lblWaffenkaliber4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWaffenkaliber4
        '
        Me.txtWaffenkaliber4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWaffenkaliber4.CanGrow = False
        Me.txtWaffenkaliber4.Dpi = 254.0!
        Me.txtWaffenkaliber4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRKaliber4]")})
        Me.txtWaffenkaliber4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenkaliber4.LocationFloat = New DevExpress.Utils.PointFloat(292.0209!, 151.0!)
        Me.txtWaffenkaliber4.Name = "txtWaffenkaliber4"
        Me.txtWaffenkaliber4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenkaliber4.SizeF = New System.Drawing.SizeF(584.8125!, 42.0!)
        Me.txtWaffenkaliber4.StylePriority.UseBorders = False
        Me.txtWaffenkaliber4.StylePriority.UseFont = False
        Me.txtWaffenkaliber4.Text = "txtWaffenkaliber1"
        Me.txtWaffenkaliber4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenkaliber4.WordWrap = False
        '
        'lblWaffenkaliber3
        '
        Me.lblWaffenkaliber3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblWaffenkaliber3.Dpi = 254.0!
        Me.lblWaffenkaliber3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenkaliber3.LocationFloat = New DevExpress.Utils.PointFloat(24.99915!, 109.0!)
        Me.lblWaffenkaliber3.Name = "lblWaffenkaliber3"
        Me.lblWaffenkaliber3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenkaliber3.SizeF = New System.Drawing.SizeF(267.0211!, 42.0!)
        Me.lblWaffenkaliber3.StylePriority.UseBorders = False
        Me.lblWaffenkaliber3.StylePriority.UseFont = False
        Me.lblWaffenkaliber3.Text = "Kaliber 3:"
        Me.lblWaffenkaliber3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWaffenkaliber3
        '
        Me.txtWaffenkaliber3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWaffenkaliber3.CanGrow = False
        Me.txtWaffenkaliber3.Dpi = 254.0!
        Me.txtWaffenkaliber3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRKaliber3]")})
        Me.txtWaffenkaliber3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenkaliber3.LocationFloat = New DevExpress.Utils.PointFloat(292.0203!, 109.0!)
        Me.txtWaffenkaliber3.Name = "txtWaffenkaliber3"
        Me.txtWaffenkaliber3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenkaliber3.SizeF = New System.Drawing.SizeF(584.8125!, 42.0!)
        Me.txtWaffenkaliber3.StylePriority.UseBorders = False
        Me.txtWaffenkaliber3.StylePriority.UseFont = False
        Me.txtWaffenkaliber3.Text = "txtWaffenkaliber1"
        Me.txtWaffenkaliber3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenkaliber3.WordWrap = False
        '
        'lblWaffenkaliber2
        '
        Me.lblWaffenkaliber2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblWaffenkaliber2.Dpi = 254.0!
        Me.lblWaffenkaliber2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenkaliber2.LocationFloat = New DevExpress.Utils.PointFloat(24.99976!, 67.00003!)
        Me.lblWaffenkaliber2.Name = "lblWaffenkaliber2"
        Me.lblWaffenkaliber2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenkaliber2.SizeF = New System.Drawing.SizeF(267.0211!, 42.0!)
        Me.lblWaffenkaliber2.StylePriority.UseBorders = False
        Me.lblWaffenkaliber2.StylePriority.UseFont = False
        Me.lblWaffenkaliber2.Text = "Kaliber 2:"
        Me.lblWaffenkaliber2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWaffenkaliber2
        '
        Me.txtWaffenkaliber2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWaffenkaliber2.CanGrow = False
        Me.txtWaffenkaliber2.Dpi = 254.0!
        Me.txtWaffenkaliber2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRKaliber2]")})
        Me.txtWaffenkaliber2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenkaliber2.LocationFloat = New DevExpress.Utils.PointFloat(292.0209!, 67.00003!)
        Me.txtWaffenkaliber2.Name = "txtWaffenkaliber2"
        Me.txtWaffenkaliber2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenkaliber2.SizeF = New System.Drawing.SizeF(584.8125!, 42.0!)
        Me.txtWaffenkaliber2.StylePriority.UseBorders = False
        Me.txtWaffenkaliber2.StylePriority.UseFont = False
        Me.txtWaffenkaliber2.Text = "txtWaffenkaliber1"
        Me.txtWaffenkaliber2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenkaliber2.WordWrap = False
        '
        'lblWaffenkaliber1
        '
        Me.lblWaffenkaliber1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblWaffenkaliber1.Dpi = 254.0!
        Me.lblWaffenkaliber1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenkaliber1.LocationFloat = New DevExpress.Utils.PointFloat(24.99915!, 25.0!)
        Me.lblWaffenkaliber1.Name = "lblWaffenkaliber1"
        Me.lblWaffenkaliber1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenkaliber1.SizeF = New System.Drawing.SizeF(267.0211!, 42.0!)
        Me.lblWaffenkaliber1.StylePriority.UseBorders = False
        Me.lblWaffenkaliber1.StylePriority.UseFont = False
        Me.lblWaffenkaliber1.Text = "Kaliber 1:"
        Me.lblWaffenkaliber1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWaffenkaliber1
        '
        Me.txtWaffenkaliber1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWaffenkaliber1.CanGrow = False
        Me.txtWaffenkaliber1.Dpi = 254.0!
        Me.txtWaffenkaliber1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRKaliber1]")})
        Me.txtWaffenkaliber1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenkaliber1.LocationFloat = New DevExpress.Utils.PointFloat(292.0203!, 25.0!)
        Me.txtWaffenkaliber1.Name = "txtWaffenkaliber1"
        Me.txtWaffenkaliber1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenkaliber1.SizeF = New System.Drawing.SizeF(584.8125!, 42.0!)
        Me.txtWaffenkaliber1.StylePriority.UseBorders = False
        Me.txtWaffenkaliber1.StylePriority.UseFont = False
        Me.txtWaffenkaliber1.Text = "txtWaffenkaliber1"
        Me.txtWaffenkaliber1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenkaliber1.WordWrap = False
        '
        'lblKaliberGroup
        '
        Me.lblKaliberGroup.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblKaliberGroup.Dpi = 254.0!
        Me.lblKaliberGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKaliberGroup.LocationFloat = New DevExpress.Utils.PointFloat(936.0004!, 222.4583!)
        Me.lblKaliberGroup.Name = "lblKaliberGroup"
        Me.lblKaliberGroup.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblKaliberGroup.SizeF = New System.Drawing.SizeF(451.5002!, 42.0!)
        Me.lblKaliberGroup.StylePriority.UseBorders = False
        Me.lblKaliberGroup.StylePriority.UseFont = False
        Me.lblKaliberGroup.Text = "Kaliber"
        Me.lblKaliberGroup.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPanel1
        '
        Me.XrPanel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel17, Me.XrLabel16, Me.lblWaffenhersteller, Me.txtWaffenhersteller, Me.txtWaffenfabrikat, Me.lblWaffenfabrikat, Me.txtBeschreibung, Me.lblBeschreibung})
        Me.XrPanel1.Dpi = 254.0!
        Me.XrPanel1.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 67.00003!)
        Me.XrPanel1.Name = "XrPanel1"
        Me.XrPanel1.SizeF = New System.Drawing.SizeF(1805.0!, 129.6458!)
        Me.XrPanel1.StylePriority.UseBorders = False
        '
        'XrLabel17
        '
        Me.XrLabel17.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel17.Dpi = 254.0!
        Me.XrLabel17.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRWesentlichesWaffenteil]")})
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(1225.0!, 67.00003!)
        Me.XrLabel17.Multiline = True
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(521.3131!, 42.00002!)
        Me.XrLabel17.StylePriority.UseBorders = False
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.Text = "XrLabel17"
        '
        'XrLabel16
        '
        Me.XrLabel16.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel16.Dpi = 254.0!
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(875.0002!, 67.00003!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(349.9999!, 42.0!)
        Me.XrLabel16.StylePriority.UseBorders = False
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = "Waffenteil :"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblWaffenhersteller
        '
        Me.lblWaffenhersteller.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblWaffenhersteller.Dpi = 254.0!
        Me.lblWaffenhersteller.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenhersteller.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 67.00003!)
        Me.lblWaffenhersteller.Name = "lblWaffenhersteller"
        Me.lblWaffenhersteller.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenhersteller.SizeF = New System.Drawing.SizeF(349.9999!, 42.0!)
        Me.lblWaffenhersteller.StylePriority.UseBorders = False
        Me.lblWaffenhersteller.StylePriority.UseFont = False
        Me.lblWaffenhersteller.Text = "Hersteller :"
        Me.lblWaffenhersteller.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtWaffenhersteller
        '
        Me.txtWaffenhersteller.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWaffenhersteller.CanGrow = False
        Me.txtWaffenhersteller.Dpi = 254.0!
        Me.txtWaffenhersteller.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRHerstellerbezeichnung]")})
        Me.txtWaffenhersteller.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenhersteller.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 67.00003!)
        Me.txtWaffenhersteller.Name = "txtWaffenhersteller"
        Me.txtWaffenhersteller.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenhersteller.SizeF = New System.Drawing.SizeF(499.9998!, 42.0!)
        Me.txtWaffenhersteller.StylePriority.UseBorders = False
        Me.txtWaffenhersteller.StylePriority.UseFont = False
        Me.txtWaffenhersteller.Text = "txtWaffenhersteller"
        Me.txtWaffenhersteller.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenhersteller.WordWrap = False
        '
        'txtWaffenfabrikat
        '
        Me.txtWaffenfabrikat.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtWaffenfabrikat.CanGrow = False
        Me.txtWaffenfabrikat.Dpi = 254.0!
        Me.txtWaffenfabrikat.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NWRModellbezeichnung]")})
        Me.txtWaffenfabrikat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaffenfabrikat.LocationFloat = New DevExpress.Utils.PointFloat(1225.0!, 25.00001!)
        Me.txtWaffenfabrikat.Name = "txtWaffenfabrikat"
        Me.txtWaffenfabrikat.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtWaffenfabrikat.SizeF = New System.Drawing.SizeF(521.3125!, 42.0!)
        Me.txtWaffenfabrikat.StylePriority.UseBorders = False
        Me.txtWaffenfabrikat.StylePriority.UseFont = False
        Me.txtWaffenfabrikat.Text = "txtWaffenfabrikat"
        Me.txtWaffenfabrikat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.txtWaffenfabrikat.WordWrap = False
        '
        'lblWaffenfabrikat
        '
        Me.lblWaffenfabrikat.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblWaffenfabrikat.Dpi = 254.0!
        Me.lblWaffenfabrikat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaffenfabrikat.LocationFloat = New DevExpress.Utils.PointFloat(874.9996!, 25.00001!)
        Me.lblWaffenfabrikat.Name = "lblWaffenfabrikat"
        Me.lblWaffenfabrikat.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblWaffenfabrikat.SizeF = New System.Drawing.SizeF(350.0!, 41.99999!)
        Me.lblWaffenfabrikat.StylePriority.UseBorders = False
        Me.lblWaffenfabrikat.StylePriority.UseFont = False
        Me.lblWaffenfabrikat.Text = "Modellbezeichnung :"
        Me.lblWaffenfabrikat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtBeschreibung
        '
        Me.txtBeschreibung.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.txtBeschreibung.Dpi = 254.0!
        Me.txtBeschreibung.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Bezeichnung]")})
        Me.txtBeschreibung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeschreibung.LocationFloat = New DevExpress.Utils.PointFloat(374.9997!, 25.00001!)
        Me.txtBeschreibung.Name = "txtBeschreibung"
        Me.txtBeschreibung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.txtBeschreibung.SizeF = New System.Drawing.SizeF(500.0!, 41.99999!)
        Me.txtBeschreibung.StylePriority.UseBorders = False
        Me.txtBeschreibung.StylePriority.UseFont = False
        Me.txtBeschreibung.Text = "(Hier Name)"
        Me.txtBeschreibung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblBeschreibung
        '
        Me.lblBeschreibung.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblBeschreibung.Dpi = 254.0!
        Me.lblBeschreibung.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeschreibung.LocationFloat = New DevExpress.Utils.PointFloat(24.99977!, 25.00001!)
        Me.lblBeschreibung.Name = "lblBeschreibung"
        Me.lblBeschreibung.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblBeschreibung.SizeF = New System.Drawing.SizeF(350.0!, 41.99999!)
        Me.lblBeschreibung.StylePriority.UseBorders = False
        Me.lblBeschreibung.StylePriority.UseFont = False
        Me.lblBeschreibung.Text = "Beschreibung :"
        Me.lblBeschreibung.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblStammdatengruppe
        '
        Me.lblStammdatengruppe.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblStammdatengruppe.Dpi = 254.0!
        Me.lblStammdatengruppe.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStammdatengruppe.LocationFloat = New DevExpress.Utils.PointFloat(21.00001!, 25.00001!)
        Me.lblStammdatengruppe.Name = "lblStammdatengruppe"
        Me.lblStammdatengruppe.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblStammdatengruppe.SizeF = New System.Drawing.SizeF(285.0!, 42.0!)
        Me.lblStammdatengruppe.StylePriority.UseBorders = False
        Me.lblStammdatengruppe.StylePriority.UseFont = False
        Me.lblStammdatengruppe.Text = "Artikelstammdaten"
        Me.lblStammdatengruppe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'EvbevioWaHaWTBuchTableAdapter1
        '
        Me.EvbevioWaHaWTBuchTableAdapter1.ClearBeforeFill = True
        '
        'DsShotlLineWaffenteilebuch1
        '
        Me.DsShotlLineWaffenteilebuch1.DataSetName = "dsShotlLineWaffenteilebuch"
        Me.DsShotlLineWaffenteilebuch1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'rptWTBegleitschein
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.Detail, Me.PageFooter})
        Me.ComponentStorage.AddRange(New System.ComponentModel.IComponent() {Me.DsShotlLineWaffenteilebuch1})
        Me.DataAdapter = Me.EvbevioWaHaWTBuchTableAdapter1
        Me.DataMember = "EVBEVIOWaHaWTBuch"
        Me.DataSource = Me.DsShotlLineWaffenteilebuch1
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(148, 153, 150, 150)
        Me.PageHeight = 2794
        Me.PageWidth = 2159
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.SnapGridSize = 25.0!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.Title, Me.PageInfo, Me.DetailData1Vertical, Me.DetailData1VerticalFirstRow, Me.DetailData1VerticalRow_Even, Me.DetailData1VerticalLastRow_Even, Me.HeaderData1Vertical, Me.HeaderData1VerticalFirstRow, Me.HeaderData1VerticalRow_Even, Me.HeaderData1VerticalLastRow_Even})
        Me.Version = "20.1"
        Me.VerticalContentSplitting = DevExpress.XtraPrinting.VerticalContentSplitting.Smart
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsShotlLineWaffenteilebuch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
