// Stand-in for DevExpress (commercial, not served by any registry): DevExpress.XtraBars, written from the
// program's callers only. A Bar shows as a MenuStrip in the form's top dock control, a PopupMenu as a
// ContextMenuStrip; clicking an entry raises the item's ItemClick.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars
{
    public enum BarDockStyle { None, Left, Top, Right, Bottom, Standalone }
    public enum BarItemVisibility { Always, Never, OnlyInCustomizing, OnlyInRuntime }
    public enum BarItemPaintStyle { Standard, Caption, CaptionInMenu, CaptionGlyph }
    public enum BarLinkUserDefines { None, Caption, Glyph, PaintStyle, Width, KeyTip }

    public class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item, object link) { Item = item; Link = link; }
        public BarItem Item { get; }
        public object Link { get; }
    }
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public class BarItemImageOptions
    {
        internal event EventHandler Changed;
        Image image; int imageIndex = -1;
        public Image Image { get => image; set { image = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public int ImageIndex { get => imageIndex; set { imageIndex = value; Changed?.Invoke(this, EventArgs.Empty); } }
    }

    public class LinkPersistInfo
    {
        public LinkPersistInfo(BarItem item) { Item = item; }
        public LinkPersistInfo(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        /// <summary>
        /// The user-define flags and paint style are ignored in this stub, so the link keeps the
        /// item's own look; DevExpress applies them to the link.
        /// </summary>
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, BarItemPaintStyle paintStyle) { Item = item; }
        public BarItem Item { get; }
        public bool BeginGroup { get; }
    }

    public class LinksInfo : Collection<LinkPersistInfo>
    {
        public void AddRange(LinkPersistInfo[] links) { foreach (var l in links) Add(l); }

        /// <summary>Menu entries for the links (a separator before each group start).</summary>
        internal IEnumerable<ToolStripItem> CreateEntries(BarManager manager)
        {
            foreach (var l in this)
            {
                if (l.Item == null) continue;
                if (l.BeginGroup) yield return new ToolStripSeparator();
                yield return l.Item.CreateEntry(manager);
            }
        }
    }

    public abstract class BarItem : Component
    {
        readonly List<ToolStripItem> entries = new List<ToolStripItem>();
        string caption = "";
        bool enabled = true;
        BarItemVisibility visibility;
        protected BarManager manager;

        protected BarItem() { ImageOptions.Changed += (s, e) => Update(); }

        public event ItemClickEventHandler ItemClick;
        public string Name { get; set; }
        public int Id { get; set; }
        public string Caption { get => caption; set { caption = value ?? ""; Update(); } }
        public bool Enabled { get => enabled; set { enabled = value; Update(); } }
        public BarItemVisibility Visibility { get => visibility; set { visibility = value; Update(); } }
        public BarItemImageOptions ImageOptions { get; } = new BarItemImageOptions();
        public int ImageIndex { get => ImageOptions.ImageIndex; set => ImageOptions.ImageIndex = value; }
        public BarManager Manager { get => manager; set => manager = value; }

        internal ToolStripItem CreateEntry(BarManager barManager)
        {
            manager = manager ?? barManager;
            var entry = NewEntry();
            entries.Add(entry);
            UpdateEntry(entry);
            return entry;
        }

        protected virtual ToolStripMenuItem NewEntry()
        {
            var entry = new ToolStripMenuItem();
            entry.Click += (s, e) => OnItemClick(entry);
            return entry;
        }

        protected virtual void OnItemClick(object link) => ItemClick?.Invoke(this, new ItemClickEventArgs(this, link));

        /// <summary>A click on the item, as from its menu entry (nothing while it is disabled).</summary>
        public void PerformClick() { if (enabled) OnItemClick(null); }

        protected virtual void UpdateEntry(ToolStripItem entry)
        {
            entry.Text = caption;
            entry.Enabled = enabled;
            entry.Available = visibility == BarItemVisibility.Always || visibility == BarItemVisibility.OnlyInRuntime;
            var images = manager?.Images?.Images;
            entry.Image = ImageOptions.Image ?? (images != null && ImageIndex >= 0 && ImageIndex < images.Count ? images[ImageIndex] : null);
        }

        void Update() { foreach (var e in entries) UpdateEntry(e); }
    }

    public class BarButtonItem : BarItem { }

    public class BarCheckItem : BarItem
    {
        bool isChecked;
        public bool Checked { get => isChecked; set { isChecked = value; UpdateChecks(); } }
        readonly List<ToolStripMenuItem> checks = new List<ToolStripMenuItem>();
        protected override ToolStripMenuItem NewEntry() { var e = base.NewEntry(); checks.Add(e); e.Checked = isChecked; return e; }
        protected override void OnItemClick(object link) { Checked = !isChecked; base.OnItemClick(link); }
        void UpdateChecks() { foreach (var c in checks) c.Checked = isChecked; }
    }

    /// <summary>Lists the toolbars to switch them on or off; with one fixed menu there is nothing to list.</summary>
    public class BarToolbarsListItem : BarItem
    {
        /// <summary>
        /// Always hidden in this stub, whereas in DevExpress this item expands into a list of the
        /// manager's toolbars.
        /// </summary>
        protected override void UpdateEntry(ToolStripItem entry) { base.UpdateEntry(entry); entry.Available = false; }
    }

    public class BarSubItem : BarItem
    {
        public LinksInfo LinksPersistInfo { get; } = new LinksInfo();
        protected override ToolStripMenuItem NewEntry()
        {
            var entry = new ToolStripMenuItem();
            // The drop-down is filled once, when the entry is made, so links added later do not
            // appear; DevExpress builds a sub-item's menu from its current links.
            entry.DropDownItems.AddRange(LinksPersistInfo.CreateEntries(manager).ToArray());
            return entry;
        }
    }

    public class OptionsBar
    {
        public bool MultiLine { get; set; }
        public bool UseWholeRow { get; set; }
    }

    public class Bar
    {
        public string BarName { get; set; }
        public string Text { get; set; }
        public int DockCol { get; set; }
        public int DockRow { get; set; }
        public BarDockStyle DockStyle { get; set; }
        public OptionsBar OptionsBar { get; } = new OptionsBar();
        public LinksInfo LinksPersistInfo { get; } = new LinksInfo();
    }

    public class BarDockControl : Panel
    {
        public BarManager Manager { get; set; }
    }

    public class BarManager : Component, ISupportInitialize
    {
        public BarManager() { }
        public BarManager(IContainer container) { container?.Add(this); }

        public bool AllowCustomization { get; set; }
        public Control Form { get; set; }
        public ImageCollection Images { get; set; }
        public Bar MainMenu { get; set; }
        public int MaxItemId { get; set; }
        public BarList<Bar> Bars { get; } = new BarList<Bar>();
        public BarList<BarItem> Items { get; } = new BarList<BarItem>();
        public BarList<BarDockControl> DockControls { get; } = new BarList<BarDockControl>();
        public BarList<RepositoryItem> RepositoryItems { get; } = new BarList<RepositoryItem>();
        public void BeginInit() { }

        /// <summary>Puts a MenuStrip for each bar into the top dock control.</summary>
        public void EndInit()
        {
            foreach (var i in Items) i.Manager = i.Manager ?? this;
            var top = DockControls.FirstOrDefault(d => d.Dock == DockStyle.Top);
            if (top == null) return;
            int height = 0;
            // Every bar becomes a MenuStrip in the top dock control, whatever its DockStyle,
            // DockRow or DockCol, and only once, at EndInit. DevExpress places each bar by those
            // settings.
            foreach (var bar in Bars.AsEnumerable().Reverse())
            {
                var strip = new MenuStrip { Dock = DockStyle.Top, Text = bar.Text };
                strip.Items.AddRange(bar.LinksPersistInfo.CreateEntries(this).ToArray());
                top.Controls.Add(strip);
                height += strip.PreferredSize.Height;
            }
            if (height > 0) top.Height = height;
        }
    }

    public class BarList<T> : Collection<T>
    {
        public void AddRange(T[] items) { foreach (var i in items) Add(i); }
    }

    /// <summary>A context menu of the links; ShowPopup opens it at a screen point.</summary>
    public class PopupMenu : Component, ISupportInitialize
    {
        ContextMenuStrip menu;
        public PopupMenu() { }
        public PopupMenu(IContainer container) { container?.Add(this); }
        public string Name { get; set; }
        public BarManager Manager { get; set; }
        public LinksInfo LinksPersistInfo { get; } = new LinksInfo();
        public void BeginInit() { }
        public void EndInit() { }

        internal void ShowPopup(Point screenPoint)
        {
            if (menu == null)
            {
                menu = new ContextMenuStrip();
                menu.Items.AddRange(LinksPersistInfo.CreateEntries(Manager).ToArray());
            }
            menu.Show(screenPoint);
        }
    }
}

