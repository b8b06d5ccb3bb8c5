// Stand-in for DevExpress XtraReports (commercial, not served by any registry), written from the
// program's report designers and callers: report controls and bands. A control takes its values
// from its data bindings and expression bindings for the current data row, raises BeforePrint and
// adds what it shows to the plain document. Style properties not set are taken from the parent.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Globalization;
using System.Text.RegularExpressions;
using DevExpress.Utils;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.UI
{
    public enum HorizontalAnchorStyles { None, Left }
    public enum ValueSuppressType { Leave, Suppress }
    public enum PageBreak { None, BeforeBand, BeforeBandExceptFirstEntry }
    public enum ReportUnit { HundredthsOfAnInch, TenthsOfAMillimeter }

    public class StylePriority
    {
        public bool UseFont { get; set; } = true;
        public bool UseBorders { get; set; } = true;
        public bool UseBorderColor { get; set; } = true;
        public bool UseBackColor { get; set; } = true;
        public bool UseTextAlignment { get; set; } = true;
    }

    public class HierarchyPrintOptions
    {
        public float Indent { get; set; }
    }

    /// <summary>Binds a control property ("Text", "CheckBoxState") to a column of the report's data
    /// row; the member may carry the table name in front ("Table.Column").</summary>
    public class XRBinding
    {
        /// <summary>
        /// The data source argument is ignored in this stub, unlike XtraReports, whose binding
        /// keeps it. Here the member is always looked up in the row being rendered.
        /// </summary>
        public XRBinding(string propertyName, object dataSource, string dataMember) { PropertyName = propertyName; DataMember = dataMember; }
        internal readonly string PropertyName, DataMember;
    }

    /// <summary>Expression binding; the expressions the reports use are field references such as
    /// "[Column]" or "[Table].[Column]".</summary>
    public class ExpressionBinding
    {
        /// <summary>
        /// The event name is ignored in this stub, unlike XtraReports, whose expression binding
        /// keeps it to choose when it is evaluated.
        /// </summary>
        public ExpressionBinding(string eventName, string propertyName, string expression) { PropertyName = propertyName; Expression = expression; }
        internal readonly string PropertyName, Expression;
    }

    public class XRBindingCollection : Collection<XRBinding>
    {
        public XRBinding Add(string propertyName, object dataSource, string dataMember)
        { var b = new XRBinding(propertyName, dataSource, dataMember); Add(b); return b; }
        public void AddRange(XRBinding[] bindings) { foreach (var b in bindings) Add(b); }
    }

    public class ExpressionBindingCollection : Collection<ExpressionBinding>
    {
        public void AddRange(ExpressionBinding[] bindings) { foreach (var b in bindings) Add(b); }
    }

    /// <summary>Child controls (also bands of a report, rows of a table, cells of a row).</summary>
    public class XRControlCollection : Collection<XRControl>
    {
        readonly XRControl _owner;
        internal XRControlCollection(XRControl owner) { _owner = owner; }
        public void AddRange(XRControl[] controls) { foreach (var c in controls) Add(c); }
        protected override void InsertItem(int index, XRControl item) { item.Parent = _owner; base.InsertItem(index, item); }
    }

    public class XRControlStyle : Component
    {
        public string Name { get; set; }
        public Color BackColor { get; set; }
        public Color BorderColor { get; set; }
        public BorderSide Borders { get; set; }
        public float BorderWidth { get; set; }
        public Font Font { get; set; }
        public Color ForeColor { get; set; }
        public PaddingInfo Padding { get; set; }
        public TextAlignment TextAlignment { get; set; }
    }

    public class XRControlStyleSheet : Collection<XRControlStyle>
    {
        public void AddRange(XRControlStyle[] styles) { foreach (var s in styles) Add(s); }
    }

    public class XRControl : Component, ISupportInitialize
    {
        Font _font; Color? _fore, _back, _borderColor; float? _borderWidth; BorderSide? _borders;
        TextAlignment? _align; PaddingInfo? _padding;

        public XRControl() { Controls = new XRControlCollection(this); }

        internal XRControl Parent;
        public XRControlCollection Controls { get; }
        public string Name { get; set; }
        public string Text { get; set; }
        public bool Visible { get; set; } = true;
        public float Dpi { get; set; } = 100;
        public PointFloat LocationFloat { get; set; }
        public PointFloat LocationF { get => LocationFloat; set => LocationFloat = value; }
        public float LeftF => LocationFloat.X;
        public float TopF => LocationFloat.Y;
        public SizeF SizeF { get; set; }
        public float HeightF { get => SizeF.Height; set => SizeF = new SizeF(SizeF.Width, value); }
        public bool CanGrow { get; set; } = true;
        /// <summary>
        /// This stub only stores CanShrink; a control never shrinks here, unlike XtraReports, where
        /// an empty control with CanShrink set gives up its height.
        /// </summary>
        public bool CanShrink { get; set; }
        public bool WordWrap { get; set; } = true;
        public bool Multiline { get; set; }
        public bool AutoWidth { get; set; }
        public string TextFormatString { get; set; }
        public ValueSuppressType ProcessNullValues { get; set; }
        public HorizontalAnchorStyles AnchorHorizontal { get; set; }
        public StylePriority StylePriority { get; } = new StylePriority();
        public XRBindingCollection DataBindings { get; } = new XRBindingCollection();
        public ExpressionBindingCollection ExpressionBindings { get; } = new ExpressionBindingCollection();

        public Font Font { get => _font ?? Parent?.Font ?? new Font("Times New Roman", 9.75f); set => _font = value; }
        public Color ForeColor { get => _fore ?? Parent?.ForeColor ?? Color.Black; set => _fore = value; }
        public Color BackColor { get => _back ?? Parent?.BackColor ?? Color.Transparent; set => _back = value; }
        public Color BorderColor { get => _borderColor ?? Parent?.BorderColor ?? Color.Black; set => _borderColor = value; }
        public float BorderWidth { get => _borderWidth ?? Parent?.BorderWidth ?? 1; set => _borderWidth = value; }
        public BorderSide Borders { get => _borders ?? Parent?.Borders ?? BorderSide.None; set => _borders = value; }
        public TextAlignment TextAlignment { get => _align ?? Parent?.TextAlignment ?? TextAlignment.TopLeft; set => _align = value; }
        public PaddingInfo Padding { get => _padding ?? Parent?.Padding ?? default(PaddingInfo); set => _padding = value; }

        public event PrintEventHandler BeforePrint;

        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>Takes the bound values for the row, raises BeforePrint and adds the control and its
        /// children to the page (r = its place in report units, k = hundredths of an inch per unit).</summary>
        internal void Render(DataRow row, RectangleF r, float k, System.Collections.Generic.List<PrintItem> page)
        {
            if (row != null && !ApplyBindings(row)) return;
            var e = new PrintEventArgs();
            BeforePrint?.Invoke(this, e);
            if (e.Cancel || !Visible) return;
            var item = new PrintItem
            {
                Kind = ItemKind.Box, Bounds = new RectangleF(r.X * k, r.Y * k, r.Width * k, r.Height * k),
                ForeColor = ForeColor, BackColor = BackColor, BorderColor = BorderColor, Borders = Borders,
                BorderWidth = BorderWidth, Font = Font, Alignment = TextAlignment, WordWrap = WordWrap || Multiline, CanGrow = CanGrow
            };
            var p = Padding;
            float pk = 100f / (p.Dpi > 0 ? p.Dpi : 100);
            item.Padding = new RectangleF(p.Left * pk, p.Top * pk, p.Right * pk, p.Bottom * pk);
            Fill(item);
            page.Add(item);
            RenderChildren(row, r, k, page);
        }

        internal virtual void Fill(PrintItem item) { }

        internal virtual void RenderChildren(DataRow row, RectangleF r, float k, System.Collections.Generic.List<PrintItem> page)
        {
            foreach (var c in Controls)
                c.Render(row, new RectangleF(r.X + c.LeftF, r.Y + c.TopF, c.SizeF.Width, c.SizeF.Height), k, page);
        }

        /// <summary>Sets the bound properties from the row; false when a null value suppresses the control.</summary>
        bool ApplyBindings(DataRow row)
        {
            foreach (var b in DataBindings)
                if (!SetBound(b.PropertyName, Field(row, b.DataMember))) return false;
            foreach (var b in ExpressionBindings)
            {
                // This stub reads only the last bracketed field name, so "[Table].[Column]" gives
                // "Column". XtraReports evaluates the whole expression, so anything other than a
                // plain field reference gives a different value here.
                var m = Regex.Match(b.Expression ?? "", @"\[([^\]]+)\]\s*$");
                if (m.Success && !SetBound(b.PropertyName, Field(row, m.Groups[1].Value))) return false;
            }
            return true;
        }

        static object Field(DataRow row, string member)
        {
            if (string.IsNullOrEmpty(member)) return null;
            var cols = row.Table.Columns;
            if (!cols.Contains(member)) member = member.Substring(member.LastIndexOf('.') + 1);
            return cols.Contains(member) ? row[member] : null;
        }

        bool SetBound(string property, object value)
        {
            if (value == DBNull.Value) value = null;
            if (value == null && ProcessNullValues != ValueSuppressType.Leave) return false;
            if (property == "Text")
                Text = value == null ? "" : !string.IsNullOrEmpty(TextFormatString) ? string.Format(CultureInfo.CurrentCulture, TextFormatString, value)
                    : Convert.ToString(value, CultureInfo.CurrentCulture);
            else SetValue(property, value);
            return true;
        }

        internal virtual void SetValue(string property, object value) { }
    }

    public class XRLabel : XRControl
    {
        internal override void Fill(PrintItem item) { item.Kind = ItemKind.Text; item.Text = Text; }
    }

    public class XRTableCell : XRLabel
    {
        public double Weight { get; set; } = 1;
    }

    public class XRTableRow : XRControl
    {
        public double Weight { get; set; } = 1;
        public XRControlCollection Cells => Controls;

        internal override void RenderChildren(DataRow row, RectangleF r, float k, System.Collections.Generic.List<PrintItem> page)
        {
            double total = 0;
            foreach (XRTableCell c in Cells) total += c.Weight;
            float x = r.X;
            foreach (XRTableCell c in Cells)
            {
                float w = (float)(r.Width * c.Weight / (total > 0 ? total : 1));
                c.Render(row, new RectangleF(x, r.Y, w, r.Height), k, page);
                x += w;
            }
        }
    }

    public class XRTable : XRControl
    {
        public XRControlCollection Rows => Controls;

        internal override void RenderChildren(DataRow row, RectangleF r, float k, System.Collections.Generic.List<PrintItem> page)
        {
            double total = 0;
            foreach (XRTableRow c in Rows) total += c.Weight;
            float y = r.Y;
            foreach (XRTableRow c in Rows)
            {
                float h = (float)(r.Height * c.Weight / (total > 0 ? total : 1));
                c.Render(row, new RectangleF(r.X, y, r.Width, h), k, page);
                y += h;
            }
        }
    }

    public class XRPanel : XRControl { }

    public class XRLine : XRControl
    {
        public float LineWidth { get; set; } = 1;
        internal override void Fill(PrintItem item) { item.Kind = ItemKind.Line; item.LineWidth = LineWidth; }
    }

    public class XRShape : XRControl
    {
        public DevExpress.XtraPrinting.Shape.ShapeBase Shape { get; set; }
        public int LineWidth { get; set; } = 1;
        /// <summary>
        /// The Shape setting is ignored in this stub: every shape is drawn as a rectangle, unlike
        /// XtraReports, which draws the chosen shape.
        /// </summary>
        internal override void Fill(PrintItem item) { item.Kind = ItemKind.Rectangle; item.LineWidth = LineWidth; }
    }

    public class XRCheckBox : XRControl
    {
        bool _checked;
        internal override void Fill(PrintItem item)
        { item.Kind = ItemKind.CheckBox; item.Text = Text; item.Checked = _checked; }
        /// <summary>
        /// This stub keeps only a checked or unchecked flag, so an indeterminate state shows as
        /// unchecked. XtraReports keeps all three check states.
        /// </summary>
        internal override void SetValue(string property, object value)
        {
            if (property == "CheckBoxState")
                _checked = value is string s ? bool.TryParse(s, out var b) && b : value != null && Convert.ToBoolean(value);
        }
    }

    public class Band : XRControl
    {
        public PageBreak PageBreak { get; set; }
        public HierarchyPrintOptions HierarchyPrintOptions { get; } = new HierarchyPrintOptions();

        /// <summary>Band controls are drawn without the band's own box.</summary>
        internal void RenderBand(DataRow row, float left, float top, float k, System.Collections.Generic.List<PrintItem> page)
        {
            if (Visible) RenderChildren(row, new RectangleF(left, top, 0, HeightF), k, page);
        }
    }

    public class DetailBand : Band { }
    public class TopMarginBand : Band { }
    public class BottomMarginBand : Band { }
    public class PageHeaderBand : Band { }
    public class PageFooterBand : Band { }
}
