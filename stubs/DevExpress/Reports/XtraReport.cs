// Stand-in for DevExpress XtraReports (commercial, not served by any registry), written from the
// program's reports and their callers: the report with its bands, bound row by row to its data
// source (filtered by FilterString), laid out into plain pages and shown in a plain preview.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Drawing.Printing;
using System.Linq;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports
{
    public enum ScriptLanguage { CSharp, VisualBasic }
}

namespace DevExpress.XtraReports.UI
{
    public class ComponentStorageCollection : Collection<IComponent>
    {
        public void AddRange(IComponent[] components) { foreach (var c in components) Add(c); }
    }

    public class XtraReport : Band
    {
        public XRControlCollection Bands => Controls;
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public object DataAdapter { get; set; }
        public string FilterString { get; set; }
        public string PrinterName { get; set; }
        public Margins Margins { get; set; } = new Margins(100, 100, 100, 100);
        public int PageWidth { get; set; }
        public int PageHeight { get; set; }
        public PaperKind PaperKind { get; set; } = PaperKind.Letter;
        public bool Landscape { get; set; }
        public ReportUnit ReportUnit { get; set; }
        public string Version { get; set; }
        public float SnapGridSize { get; set; }
        public ScriptLanguage ScriptLanguage { get; set; }
        public VerticalContentSplitting VerticalContentSplitting { get; set; }
        public XRControlStyleSheet StyleSheet { get; } = new XRControlStyleSheet();
        public ComponentStorageCollection ComponentStorage { get; } = new ComponentStorageCollection();

        /// <summary>FilterString is applied each time the document is made from the data.</summary>
        public void ApplyFiltering() { }

        /// <summary>The rows the detail band prints: the table of the data source (a DataSet's
        /// DataMember table), filtered by FilterString; one empty pass without a data source.</summary>
        List<DataRow> Rows()
        {
            var ds = DataSource as DataSet;
            var table = DataSource as DataTable ?? (DataSource as DataView)?.Table
                ?? (ds == null ? null : ds.Tables.Contains(DataMember ?? "") ? ds.Tables[DataMember] : ds.Tables.Cast<DataTable>().FirstOrDefault());
            if (table == null) return new List<DataRow> { null };
            var view = new DataView(table) { RowFilter = FilterString ?? "" };
            return view.Cast<DataRowView>().Select(v => v.Row).ToList();
        }

        internal PlainDocument CreatePlainDocument()
        {
            float k = 100f / Dpi;
            var paper = PlainDocument.PaperSize(PaperKind, Landscape);
            var doc = new PlainDocument(PageWidth > 0 ? PageWidth * k : paper.Width, PageHeight > 0 ? PageHeight * k : paper.Height)
            { PrinterName = PrinterName };
            float pageH = doc.PageHeight / k, left = Margins.Left;
            var top = Bands.OfType<TopMarginBand>().FirstOrDefault();
            var bottom = Bands.OfType<BottomMarginBand>().FirstOrDefault();
            var header = Bands.OfType<PageHeaderBand>().FirstOrDefault();
            var footer = Bands.OfType<PageFooterBand>().FirstOrDefault();
            var detail = Bands.OfType<DetailBand>().FirstOrDefault();
            float footerTop = pageH - Margins.Bottom - (footer?.HeightF ?? 0);
            List<PrintItem> page = null;
            float y = 0;
            DataRow last = null;

            void StartPage(DataRow row)
            {
                page = doc.NewPage();
                top?.RenderBand(row, left, 0, k, page);
                header?.RenderBand(row, left, Margins.Top, k, page);
                y = Margins.Top + (header?.HeightF ?? 0);
            }
            void EndPage(DataRow row)
            {
                footer?.RenderBand(row, left, footerTop, k, page);
                bottom?.RenderBand(row, left, pageH - Margins.Bottom, k, page);
            }

            foreach (var row in Rows())
            {
                if (page == null) StartPage(row);
                else if (detail != null && (detail.PageBreak == PageBreak.BeforeBand || detail.PageBreak == PageBreak.BeforeBandExceptFirstEntry
                         || y + detail.HeightF > footerTop))
                {
                    EndPage(last);
                    StartPage(row);
                }
                detail?.RenderBand(row, left, y, k, page);
                y += detail?.HeightF ?? 0;
                last = row;
            }
            if (page == null) StartPage(null);
            EndPage(last);
            return doc;
        }
    }

    /// <summary>Shows a report in the plain preview window, from which it can be printed.</summary>
    public class ReportPrintTool : IDisposable
    {
        readonly XtraReport _report;

        /// <summary>The second argument the callers pass changes nothing here.</summary>
        public ReportPrintTool(XtraReport report, bool option) { _report = report; }

        public void ShowPreviewDialog() => _report.CreatePlainDocument().ShowPreview(_report.Name ?? _report.GetType().Name);

        public void Dispose() { }
    }
}
