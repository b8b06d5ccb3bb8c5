// Stand-in for DevExpress (commercial, not served by any registry): DevExpress.XtraLayout, written from the
// program's callers only. No layout engine: each control keeps its designer Location/Size (one left without bounds
// takes its item's place); the items add the
// caption labels, group frames and tab strips around them, and LayoutVisibility/Enabled/tab selection show,
// hide or disable what an item holds.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraLayout.Utils;

namespace DevExpress.XtraLayout.Utils
{
    public enum LayoutVisibility { Always, Never, OnlyInCustomization, OnlyInRuntime }

    public struct Padding
    {
        public Padding(int all) : this(all, all, all, all) { }
        public Padding(int left, int right, int top, int bottom) { Left = left; Right = right; Top = top; Bottom = bottom; }
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
    }
}

namespace DevExpress.XtraLayout
{
    public enum SizeConstraintsType { Default, SupportHorzAlignment, Custom }
    public enum MoveFocusDirection { AcrossThenDown, DownThenAcross }

    public class OptionsFocus { public MoveFocusDirection MoveFocusDirection { get; set; } }
    public class OptionsCustomizationForm { public Rectangle? DesignTimeCustomizationFormPositionAndSize { get; set; } }

    public class LayoutControl : Panel, ISupportInitialize, IStyleController
    {
        readonly List<Control> extras = new List<Control>();
        bool built;

        public LayoutControl() { AutoScroll = true; }

        public LayoutControlGroup Root { get; set; }
        /// <summary>
        /// AllowCustomization is stored and never read in this stub, so no customization menu or
        /// form opens at runtime, unlike DevExpress, where it lets the end user rearrange the
        /// layout.
        /// </summary>
        public bool AllowCustomization { get; set; }
        public bool AllowCustomizationMenu { get; set; }
        /// <summary>
        /// MoveFocusDirection is kept but never read here, so Tab moves through the child controls
        /// by their own TabIndex, unlike DevExpress, which orders focus across then down or down
        /// then across as set.
        /// </summary>
        public OptionsFocus OptionsFocus { get; } = new OptionsFocus();
        public OptionsCustomizationForm OptionsCustomizationForm { get; } = new OptionsCustomizationForm();
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel();
        /// <summary>
        /// Both methods do nothing in this stub, unlike DevExpress, where BeginInit and EndInit
        /// hold back layout updates until initialization ends and then apply them.
        /// </summary>
        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            Build();
        }

        /// <summary>Adds the captions, frames and tab strips of the items (once) and shows their state.</summary>
        void Build()
        {
            if (built || Root == null) return;
            built = true;
            Root.Attach(this, null);
            Root.BuildVisuals(true);
            UpdateItems();
        }

        internal void AddExtra(Control c, bool toBack)
        {
            extras.Add(c);
            Controls.Add(c);
            if (toBack) c.SendToBack();
        }

        /// <summary>Shows, hides and enables the controls after a change of an item.</summary>
        internal void UpdateItems()
        {
            if (!built) return;
            SuspendLayout();
            Root.Apply(true, true);
            ResumeLayout();
        }
    }

    public abstract class BaseLayoutItem : Component, ISupportInitialize
    {
        string text = "";
        bool textVisible = true;
        LayoutVisibility visibility;
        protected LayoutControl owner;
        protected BaseLayoutItem parent;

        public string Name { get; set; }
        public string Text { get => text; set { text = value ?? ""; TextChanged(); } }
        public string CustomizationFormText { get; set; }
        public Point Location { get; set; }
        public Size Size { get; set; }
        /// <summary>
        /// MaxSize, MinSize and SizeConstraintsType are stored and never read in this stub, unlike
        /// DevExpress, whose layout engine uses them to limit an item's size.
        /// </summary>
        public Size MaxSize { get; set; }
        public Size MinSize { get; set; }
        public SizeConstraintsType SizeConstraintsType { get; set; }
        public Size TextSize { get; set; }
        public bool TextVisible { get => textVisible; set { textVisible = value; owner?.UpdateItems(); } }
        public Locations TextLocation { get; set; }
        public int TextToControlDistance { get; set; } = 5;
        /// <summary>
        /// Padding is read only for a control left without bounds, and Spacing is never read,
        /// unlike DevExpress, where both shape every item's layout.
        /// </summary>
        public Utils.Padding Padding { get; set; } = new Utils.Padding(2);
        public Utils.Padding Spacing { get; set; }
        public bool AllowHotTrack { get; set; }
        public LayoutVisibility Visibility { get => visibility; set { visibility = value; owner?.UpdateItems(); } }
        public void BeginInit() { }
        public void EndInit() { }

        protected virtual void TextChanged() { }

        internal virtual void Attach(LayoutControl layout, BaseLayoutItem parentItem) { owner = layout; parent = parentItem; }
        internal virtual void BuildVisuals(bool isRoot) { }
        internal virtual void Apply(bool visible, bool enabled) { }
        internal virtual IEnumerable<Rectangle> ContentBounds() { yield break; }
        internal bool Shown => visibility == LayoutVisibility.Always || visibility == LayoutVisibility.OnlyInRuntime;

        internal static Rectangle Union(IEnumerable<Rectangle> rects)
        {
            Rectangle? r = null;
            foreach (var x in rects) r = r == null ? x : Rectangle.Union(r.Value, x);
            return r ?? Rectangle.Empty;
        }
    }

    public class EmptySpaceItem : BaseLayoutItem { }

    public class LayoutControlItem : BaseLayoutItem
    {
        Label caption;
        bool appliedShow = true, appliedEnabled = true;
        public Control Control { get; set; }
        public ContentAlignment ControlAlignment { get; set; }
        public bool FillControlToClientArea { get; set; } = true;

        protected override void TextChanged() { if (caption != null) caption.Text = Text; }

        internal override void BuildVisuals(bool isRoot)
        {
            if (Control == null) return;
            caption = new Label { Text = Text, AutoEllipsis = true, TextAlign = ContentAlignment.MiddleLeft, BackColor = Color.Transparent };
            Size ts = TextSize.Width > 0 ? TextSize : TextRenderer.MeasureText(Text, owner.Font);
            // A control the designer left without bounds (a localizable form whose resources name none) takes its
            // item's place: the root's 10 pixels, the item's padding and its caption.
            if (Control.Location.IsEmpty && !Size.IsEmpty)
            {
                int tw = TextVisible && TextLocation != Locations.Top ? ts.Width + TextToControlDistance : 0;
                Control.SetBounds(Location.X + 10 + Padding.Left + tw, Location.Y + 10 + Padding.Top,
                    Size.Width - Padding.Left - Padding.Right - tw, Size.Height - Padding.Top - Padding.Bottom);
            }
            var b = Control.Bounds;
            if (TextLocation == Locations.Top)
                caption.SetBounds(b.Left, b.Top - ts.Height - 4, Math.Max(ts.Width, b.Width), ts.Height + 2);
            else
                caption.SetBounds(b.Left - ts.Width - TextToControlDistance, b.Top + Math.Min(Math.Max(0, (b.Height - ts.Height) / 2), 3) , ts.Width + 2, ts.Height + 2);
            owner.AddExtra(caption, false);
        }

        internal override void Apply(bool visible, bool enabled)
        {
            bool show = visible && Shown;
            // Only a change of the item's state is passed on, so the code's own Enabled/Visible settings stay.
            if (Control != null && show != appliedShow) Control.Visible = show;
            if (Control != null && enabled != appliedEnabled) Control.Enabled = enabled;
            appliedShow = show; appliedEnabled = enabled;
            if (caption != null) { caption.Visible = show && TextVisible && Text != ""; caption.Enabled = enabled; }
        }

        internal override IEnumerable<Rectangle> ContentBounds()
        {
            if (Control != null) yield return Control.Bounds;
            if (caption != null && TextVisible && Text != "") yield return caption.Bounds;
        }
    }

    public class LayoutControlGroup : BaseLayoutItem
    {
        bool enabled = true;
        GroupBox frame;
        public LayoutControlGroup() { }
        public ItemCollection Items { get; } = new ItemCollection();
        public bool GroupBordersVisible { get; set; } = true;
        public DefaultBoolean EnableIndentsWithoutBorders { get; set; }
        public bool Enabled { get => enabled; set { enabled = value; owner?.UpdateItems(); } }
        internal bool IsTabPage;

        protected override void TextChanged() { if (frame != null) frame.Text = Text; }

        internal override void Attach(LayoutControl layout, BaseLayoutItem parentItem)
        {
            base.Attach(layout, parentItem);
            foreach (var i in Items) i.Attach(layout, this);
        }

        internal override void BuildVisuals(bool isRoot)
        {
            foreach (var i in Items) i.BuildVisuals(false);
            if (isRoot || IsTabPage || !GroupBordersVisible || !TextVisible) return;
            var r = Union(ContentBounds());
            if (r.IsEmpty) return;
            frame = new GroupBox { Text = Text };
            frame.SetBounds(r.Left - 8, r.Top - 22, r.Width + 16, r.Height + 30);
            owner.AddExtra(frame, true);
        }

        internal override void Apply(bool visible, bool parentEnabled)
        {
            bool show = visible && Shown;
            if (frame != null) frame.Visible = show;
            foreach (var i in Items) i.Apply(show, parentEnabled && enabled);
        }

        internal override IEnumerable<Rectangle> ContentBounds() => Items.SelectMany(i => i.ContentBounds());
    }

    public class TabbedControlGroup : BaseLayoutItem
    {
        LayoutControlGroup selected;
        TabControl strip;
        bool switching;
        public ItemCollection TabPages { get; } = new ItemCollection();

        public LayoutControlGroup SelectedTabPage
        {
            get => selected ?? TabPages.OfType<LayoutControlGroup>().FirstOrDefault();
            set
            {
                selected = value;
                int i = TabPages.IndexOf(value);
                if (strip != null && i >= 0 && strip.SelectedIndex != i) { switching = true; strip.SelectedIndex = i; switching = false; }
                owner?.UpdateItems();
            }
        }

        public int SelectedTabPageIndex
        {
            get => TabPages.IndexOf(SelectedTabPage);
            set { if (value >= 0 && value < TabPages.Count) SelectedTabPage = (LayoutControlGroup)TabPages[value]; }
        }

        internal override void Attach(LayoutControl layout, BaseLayoutItem parentItem)
        {
            base.Attach(layout, parentItem);
            foreach (var p in TabPages.OfType<LayoutControlGroup>()) { p.IsTabPage = true; p.Attach(layout, this); }
        }

        internal override void BuildVisuals(bool isRoot)
        {
            foreach (var p in TabPages) p.BuildVisuals(false);
            var r = Union(ContentBounds());
            if (r.IsEmpty) return;
            strip = new TabControl();
            foreach (var p in TabPages) strip.TabPages.Add(new TabPage(p.Text));
            strip.SetBounds(r.Left - 8, r.Top - 30, r.Width + 16, 24);
            strip.SelectedIndex = Math.Max(0, SelectedTabPageIndex);
            strip.SelectedIndexChanged += (s, e) => { if (!switching) SelectedTabPageIndex = strip.SelectedIndex; };
            owner.AddExtra(strip, false);
        }

        internal override void Apply(bool visible, bool enabled)
        {
            bool show = visible && Shown;
            if (strip != null) strip.Visible = show;
            var sel = SelectedTabPage;
            foreach (var p in TabPages) p.Apply(show && p == sel, enabled);
        }

        internal override IEnumerable<Rectangle> ContentBounds() => TabPages.SelectMany(p => p.ContentBounds());
    }

    public class ItemCollection : Collection<BaseLayoutItem>
    {
        public void AddRange(BaseLayoutItem[] items) { foreach (var i in items) Add(i); }
    }
}
