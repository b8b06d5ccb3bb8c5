// Stand-in for DevExpress XtraPrinting (commercial, not served by any registry): the plain document
// that reports and links produce — pages of positioned texts, lines and boxes in hundredths of an
// inch — with a simple preview window and printing through System.Drawing.Printing.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace DevExpress.XtraPrinting
{
    internal enum ItemKind { Box, Text, Line, Rectangle, CheckBox, Image }

    /// <summary>One thing drawn on a page; all sizes in hundredths of an inch.</summary>
    internal class PrintItem
    {
        public ItemKind Kind = ItemKind.Text;
        public RectangleF Bounds;
        public RectangleF Padding;          // left, top, right, bottom
        public string Text;
        public Font Font;
        public Color ForeColor = Color.Black, BackColor = Color.Transparent, BorderColor = Color.Black;
        public BorderSide Borders;
        public float BorderWidth = 1, LineWidth = 1;
        public TextAlignment Alignment;
        public bool WordWrap = true, CanGrow = true, Checked;
        public Image Image;

        public void Draw(Graphics g)
        {
            var r = Bounds;
            if (BackColor.A > 0) using (var b = new SolidBrush(BackColor)) g.FillRectangle(b, r);
            switch (Kind)
            {
                case ItemKind.Line:
                    using (var p = new Pen(ForeColor, LineWidth)) g.DrawLine(p, r.Left, r.Top + r.Height / 2, r.Right, r.Top + r.Height / 2);
                    break;
                case ItemKind.Rectangle:
                    using (var p = new Pen(ForeColor, LineWidth)) g.DrawRectangle(p, r.X + LineWidth / 2, r.Y + LineWidth / 2, r.Width - LineWidth, r.Height - LineWidth);
                    break;
                case ItemKind.Image:
                    g.DrawImage(Image, r);
                    break;
                case ItemKind.CheckBox:
                    float s = Math.Min(r.Height, Font.GetHeight(g)) - 2;
                    var box = new RectangleF(r.X + Padding.X, r.Y + (r.Height - s) / 2, s, s);
                    using (var p = new Pen(ForeColor)) g.DrawRectangle(p, box.X, box.Y, box.Width, box.Height);
                    if (Checked) using (var p = new Pen(ForeColor, 1.5f))
                            g.DrawLines(p, new[] { new PointF(box.X + s * .2f, box.Y + s * .5f), new PointF(box.X + s * .4f, box.Bottom - s * .2f), new PointF(box.Right - s * .15f, box.Y + s * .15f) });
                    DrawText(g, new RectangleF(box.Right + 4, r.Y, r.Right - box.Right - 4, r.Height));
                    break;
                case ItemKind.Text:
                    DrawText(g, new RectangleF(r.X + Padding.X, r.Y + Padding.Y, r.Width - Padding.X - Padding.Width, r.Height - Padding.Y - Padding.Height));
                    break;
            }
            if (Borders != BorderSide.None)
                using (var p = new Pen(BorderColor, BorderWidth))
                {
                    if ((Borders & BorderSide.Left) != 0) g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom);
                    if ((Borders & BorderSide.Top) != 0) g.DrawLine(p, r.Left, r.Top, r.Right, r.Top);
                    if ((Borders & BorderSide.Right) != 0) g.DrawLine(p, r.Right, r.Top, r.Right, r.Bottom);
                    if ((Borders & BorderSide.Bottom) != 0) g.DrawLine(p, r.Left, r.Bottom, r.Right, r.Bottom);
                }
        }

        void DrawText(Graphics g, RectangleF r)
        {
            if (string.IsNullOrEmpty(Text) || Font == null) return;
            int a = (int)Alignment;
            using (var f = new StringFormat())
            using (var b = new SolidBrush(ForeColor))
            {
                f.Alignment = (StringAlignment)(a % 3);
                f.LineAlignment = (StringAlignment)(a / 3);
                if (!WordWrap) f.FormatFlags |= StringFormatFlags.NoWrap;
                f.Trimming = StringTrimming.None;
                var clip = g.Clip;
                g.SetClip(new RectangleF(Bounds.X, Bounds.Y, Bounds.Width, CanGrow ? 10000 : Bounds.Height));
                g.DrawString(Text, Font, b, r, f);
                g.Clip = clip;
            }
        }
    }

    /// <summary>Pages of print items, shown in a preview window or sent to a printer.</summary>
    internal class PlainDocument
    {
        public readonly float PageWidth, PageHeight;
        public readonly List<List<PrintItem>> Pages = new List<List<PrintItem>>();
        public string PrinterName;

        public PlainDocument(float width, float height) { PageWidth = width; PageHeight = height; }

        public List<PrintItem> NewPage() { var p = new List<PrintItem>(); Pages.Add(p); return p; }

        /// <summary>Size of a paper kind (A4 or Letter) in hundredths of an inch.</summary>
        public static SizeF PaperSize(PaperKind kind, bool landscape)
        {
            var s = kind == PaperKind.Letter ? new SizeF(850, 1100) : new SizeF(827, 1169);
            return landscape ? new SizeF(s.Height, s.Width) : s;
        }

        public void DrawPage(Graphics g, int index)
        {
            g.PageUnit = GraphicsUnit.Display;
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias;
            foreach (var item in Pages[index]) item.Draw(g);
        }

        /// <summary>The page as a picture at 100 dots per inch (one dot per hundredth of an inch).</summary>
        public Bitmap RenderPage(int index)
        {
            var bmp = new Bitmap((int)Math.Ceiling(PageWidth), (int)Math.Ceiling(PageHeight));
            bmp.SetResolution(100, 100);
            using (var g = Graphics.FromImage(bmp)) { g.Clear(Color.White); DrawPage(g, index); }
            return bmp;
        }

        public void Print()
        {
            using (var pd = new PrintDocument())
            {
                if (!string.IsNullOrEmpty(PrinterName)) pd.PrinterSettings.PrinterName = PrinterName;
                using (var dlg = new PrintDialog { Document = pd, UseEXDialog = true })
                {
                    if (dlg.ShowDialog() != DialogResult.OK) return;
                }
                pd.DefaultPageSettings.Landscape = PageWidth > PageHeight;
                pd.DefaultPageSettings.PaperSize = new System.Drawing.Printing.PaperSize("Custom",
                    (int)Math.Min(PageWidth, PageHeight), (int)Math.Max(PageWidth, PageHeight));
                int i = 0;
                pd.PrintPage += (s, e) =>
                {
                    e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY);
                    DrawPage(e.Graphics, i++);
                    e.HasMorePages = i < Pages.Count;
                };
                pd.Print();
            }
        }

        public void ShowPreview(string title)
        {
            using (var f = new PreviewForm(this, title)) f.ShowDialog(Form.ActiveForm);
        }

        /// <summary>Plain preview: one page at a time, page buttons and a print button.</summary>
        class PreviewForm : Form
        {
            readonly PlainDocument _doc;
            readonly PictureBox _pic = new PictureBox { SizeMode = PictureBoxSizeMode.AutoSize, Location = new Point(10, 10) };
            readonly ToolStripLabel _lbl = new ToolStripLabel();
            int _page;

            public PreviewForm(PlainDocument doc, string title)
            {
                _doc = doc;
                Text = "Druckvorschau" + (string.IsNullOrEmpty(title) ? "" : " - " + title);
                Size = new Size(900, 900);
                StartPosition = FormStartPosition.CenterParent;
                var panel = new Panel { Dock = DockStyle.Fill, AutoScroll = true, BackColor = Color.DarkGray };
                panel.Controls.Add(_pic);
                var bar = new ToolStrip();
                bar.Items.Add(new ToolStripButton("Drucken...", null, (s, e) =>
                {
                    try { _doc.Print(); }
                    catch (Exception ex) { MessageBox.Show(ex.Message, "Drucken", MessageBoxButtons.OK, MessageBoxIcon.Error); }
                }));
                bar.Items.Add(new ToolStripButton("<", null, (s, e) => ShowPage(_page - 1)));
                bar.Items.Add(_lbl);
                bar.Items.Add(new ToolStripButton(">", null, (s, e) => ShowPage(_page + 1)));
                bar.Items.Add(new ToolStripButton("Schließen", null, (s, e) => Close()));
                Controls.Add(panel);
                Controls.Add(bar);
                ShowPage(0);
            }

            void ShowPage(int index)
            {
                if (index < 0 || index >= _doc.Pages.Count) return;
                _page = index;
                _pic.Image?.Dispose();
                _pic.Image = _doc.RenderPage(index);
                _lbl.Text = "Seite " + (index + 1) + " / " + _doc.Pages.Count;
            }
        }
    }
}
