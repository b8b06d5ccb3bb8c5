// Stand-in for DevExpress (commercial, not served by any registry): DevExpress.XtraEditors editors, each a
// plain WinForms control (TextBox, ComboBox, CheckBox, PictureBox ...) inside a BaseEdit, written from the
// program's callers only. EditValue/Text carry the value; EditValueChanged is raised on each change.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    /// <summary>Something that gives controls a common look (LayoutControl); only kept.</summary>
    public interface IStyleController { }

    public abstract class BaseEdit : Control
    {
        readonly RepositoryItem properties;
        protected readonly Control inner;
        protected object editValue;
        protected bool updating;
        public event EventHandler EditValueChanged;

        protected BaseEdit()
        {
            properties = CreateRepositoryItem();
            inner = CreateInner();
            inner.Dock = DockStyle.Fill;
            Controls.Add(inner);
            SetStyle(ControlStyles.Selectable, false);
            inner.TextChanged += (s, e) => { if (!updating) OnInnerChanged(); OnTextChanged(e); };
            inner.KeyDown += (s, e) => OnKeyDown(e);
            inner.KeyPress += (s, e) => OnKeyPress(e);
            inner.KeyUp += (s, e) => OnKeyUp(e);
            inner.Click += (s, e) => OnClick(e);
            inner.DoubleClick += (s, e) => OnDoubleClick(e);
            inner.GotFocus += (s, e) => OnGotFocus(e);
            inner.LostFocus += (s, e) => OnLostFocus(e);
            properties.PropertiesChanged += (s, e) => ApplyProperties();
            Size = new Size(100, 20);
        }

        protected abstract RepositoryItem CreateRepositoryItem();
        protected abstract Control CreateInner();
        protected RepositoryItem PropertiesBase => properties;

        /// <summary>Called when the user changed the inner control.</summary>
        protected virtual void OnInnerChanged() => SetEditValue(inner.Text);

        /// <summary>Shows the value in the inner control.</summary>
        protected virtual void ShowValue() => SetInnerText(properties.GetDisplayText(editValue));

        protected void SetInnerText(string text)
        {
            updating = true;
            try { inner.Text = text; } finally { updating = false; }
        }

        protected virtual void ApplyProperties()
        {
            properties.Appearance.ApplyTo(inner);
            // ReadOnly disables every inner control other than a text box, picture or link, so a
            // read-only check box or list turns grey and cannot take focus. A read-only DevExpress
            // editor stays enabled and only refuses changes.
            if (inner is TextBoxBase tb) tb.ReadOnly = properties.ReadOnly;
            else if (!(inner is PictureBox) && !(inner is LinkLabel)) inner.Enabled = !properties.ReadOnly;
        }

        protected void SetEditValue(object value)
        {
            bool changed = !RepositoryItemLookUpEdit.SameValue(editValue, value) || (editValue?.GetType() != value?.GetType());
            editValue = value;
            if (changed) OnEditValueChanged();
        }

        protected virtual void OnEditValueChanged() => EditValueChanged?.Invoke(this, EventArgs.Empty);

        [Bindable(true)]
        public virtual object EditValue
        {
            get => editValue;
            set { SetEditValue(value); ShowValue(); }
        }

        public override string Text
        {
            get => inner.Text;
            set { if (value != inner.Text) inner.Text = value; }
        }

        public new bool Focus() => inner.Focus();
        public object MenuManager { get; set; }
        public IStyleController StyleController { get; set; }
        static readonly System.Windows.Forms.ToolTip tips = new System.Windows.Forms.ToolTip();
        string toolTip;
        /// <summary>Shown when the mouse rests on the editor.</summary>
        public string ToolTip { get => toolTip; set { toolTip = value; tips.SetToolTip(inner, value); } }
        /// <summary>
        /// Only stored here: the shared WinForms ToolTip shows no icon, while DevExpress draws the
        /// chosen icon in the tip.
        /// </summary>
        public ToolTipIconType ToolTipIconType { get; set; }
    }

    public class TextEdit : BaseEdit
    {
        /// <summary>The arrow button of the editors with a drop-down.</summary>
        internal static Button DropButton()
        {
            var b = new Button { Dock = DockStyle.Right, Width = 18, TabStop = false };
            b.Paint += (s, e) => ControlPaint.DrawComboButton(e.Graphics, b.ClientRectangle, b.Enabled ? ButtonState.Normal : ButtonState.Inactive);
            return b;
        }

        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemTextEdit();
        protected override Control CreateInner() => new TextBox();
        public RepositoryItemTextEdit Properties => (RepositoryItemTextEdit)PropertiesBase;
        protected TextBox Box => inner as TextBox;

        protected override void ApplyProperties()
        {
            base.ApplyProperties();
            if (Box != null)
            {
                // A MaxLength of 0 becomes 32767, the WinForms TextBox default, so typing stops
                // there in this stub; DevExpress treats 0 as no limit.
                Box.MaxLength = Properties.MaxLength > 0 ? Properties.MaxLength : 32767;
                Box.PasswordChar = Properties.PasswordChar;
            }
        }

        public bool UseOptimizedRendering { get; set; }
    }

    public class MemoEdit : TextEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemMemoEdit();
        protected override Control CreateInner() => new TextBox { Multiline = true, ScrollBars = ScrollBars.Vertical, AcceptsReturn = true };
        public new RepositoryItemMemoEdit Properties => (RepositoryItemMemoEdit)PropertiesBase;
        protected override void ApplyProperties() { base.ApplyProperties(); Box.ScrollBars = Properties.ScrollBars; }
    }

    /// <summary>A number field; EditValue is a Decimal.</summary>
    public class CalcEdit : TextEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemCalcEdit();
        public new RepositoryItemCalcEdit Properties => (RepositoryItemCalcEdit)PropertiesBase;
        protected override void OnInnerChanged() => SetEditValue(decimal.TryParse(inner.Text, NumberStyles.Number, CultureInfo.CurrentCulture, out var d) ? d : 0m);
        public override object EditValue
        {
            get => editValue ?? 0m;
            set => base.EditValue = value == null || value is DBNull || (value is string s && s.Trim() == "") ? 0m : Convert.ToDecimal(value);
        }
    }

    /// <summary>A date field: the text is read as a date of the current culture; the button opens a calendar.</summary>
    public class DateEdit : TextEdit
    {
        readonly Button dropButton = DropButton();

        public DateEdit()
        {
            Controls.Add(dropButton);
            dropButton.Click += (s, e) => ShowCalendar();
            inner.Leave += (s, e) => { if (!Properties.ReadOnly) ShowValue(); };
        }

        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemDateEdit();
        public new RepositoryItemDateEdit Properties => (RepositoryItemDateEdit)PropertiesBase;

        protected override void OnInnerChanged()
        {
            string t = inner.Text.Trim();
            if (t == "") SetEditValue(null);
            else if (DateTime.TryParseExact(t, Properties.Format, CultureInfo.CurrentCulture, DateTimeStyles.None, out var d)
                  || DateTime.TryParse(t, CultureInfo.CurrentCulture, DateTimeStyles.None, out d))
                SetEditValue(d);
        }

        public override object EditValue
        {
            get => editValue;
            set
            {
                object v = value;
                if (v is DBNull) v = null;
                else if (v is string s) v = s.Trim() == "" ? null : DateTime.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, out var d) ? d : (object)s; // a text such as "(neu)" stays as it is
                else if (v != null && !(v is DateTime)) v = Convert.ToDateTime(v);
                base.EditValue = v;
            }
        }

        public DateTime DateTime
        {
            get => editValue is DateTime d ? d : DateTime.MinValue;
            set => EditValue = value;
        }

        protected override void ApplyProperties() { base.ApplyProperties(); dropButton.Enabled = !Properties.ReadOnly; }

        void ShowCalendar()
        {
            var cal = new MonthCalendar { MaxSelectionCount = 1 };
            if (editValue is DateTime d) cal.SetDate(d);
            var host = new ToolStripControlHost(cal) { Margin = Padding.Empty, Padding = Padding.Empty };
            var drop = new ToolStripDropDown { Padding = Padding.Empty };
            drop.Items.Add(host);
            cal.DateSelected += (s, e) => { drop.Close(); EditValue = e.Start.Date; inner.Focus(); };
            drop.Show(this, new Point(0, Height));
        }
    }

    /// <summary>A list with free text (or only the list with TextEditStyle DisableTextEditor).</summary>
    public class ComboBoxEdit : TextEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemComboBox();
        protected override Control CreateInner()
        {
            var c = new ComboBox();
            c.SelectedIndexChanged += (s, e) => { if (!updating) OnInnerChanged(); };
            return c;
        }
        public new RepositoryItemComboBox Properties => (RepositoryItemComboBox)PropertiesBase;
        protected ComboBox Combo => (ComboBox)inner;

        protected override void ApplyProperties()
        {
            base.ApplyProperties();
            updating = true;
            try
            {
                Combo.Enabled = !Properties.ReadOnly;
                // HideTextEditor is mapped to DropDownList like DisableTextEditor, so the chosen
                // text still shows. In DevExpress, HideTextEditor hides the text box and leaves
                // only the buttons.
                Combo.DropDownStyle = Properties.TextEditStyle == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList;
                Combo.MaxLength = Properties.MaxLength;
                IEnumerable<object> items = Properties.Items;
                if (Properties.Sorted) items = items.OrderBy(i => Convert.ToString(i), StringComparer.CurrentCulture);
                Combo.Items.Clear();
                Combo.Items.AddRange(items.ToArray());
            }
            finally { updating = false; }
            ShowValue();
        }

        protected override void OnInnerChanged() => SetEditValue(Combo.SelectedIndex >= 0 ? Combo.SelectedItem : (object)Combo.Text);

        protected override void ShowValue()
        {
            updating = true;
            try
            {
                int i = editValue == null ? -1 : Combo.Items.IndexOf(editValue);
                if (i < 0 && editValue != null) i = Combo.FindStringExact(editValue.ToString());
                Combo.SelectedIndex = i;
                if (i < 0 && Combo.DropDownStyle == ComboBoxStyle.DropDown) Combo.Text = Properties.GetDisplayText(editValue);
            }
            finally { updating = false; }
        }

        public override string Text
        {
            get => inner.Text;
            set => EditValue = value;
        }

        public int SelectedIndex
        {
            get => Combo.SelectedIndex;
            set => EditValue = value >= 0 && value < Combo.Items.Count ? Combo.Items[value] : null;
        }
    }

    /// <summary>A list of the rows of Properties.DataSource; EditValue is the ValueMember field of the chosen row,
    /// the text shows its DisplayMember field.</summary>
    public class LookUpEdit : TextEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemLookUpEdit();
        protected override Control CreateInner()
        {
            // A DropDownList only lets the user pick a row, not type. The DevExpress LookUpEdit by
            // default also accepts typed text to search the list.
            var c = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList };
            c.SelectedIndexChanged += (s, e) => { if (!updating) SetEditValue(Properties.ValueAt(c.SelectedIndex)); };
            c.DropDown += (s, e) => ShowValue();
            return c;
        }
        public new RepositoryItemLookUpEdit Properties => (RepositoryItemLookUpEdit)PropertiesBase;
        ComboBox Combo => (ComboBox)inner;

        IBindingList watched;
        bool stale = true, refreshQueued;

        protected override void ApplyProperties()
        {
            base.ApplyProperties();
            Combo.Enabled = !Properties.ReadOnly;
            var list = Properties.Rows as IBindingList;
            if (list != watched)
            {
                if (watched != null) watched.ListChanged -= OnListChanged;
                watched = list;
                if (watched != null) watched.ListChanged += OnListChanged;
            }
            stale = true;
            ShowValue();
        }

        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); if (stale) ShowValue(); }

        /// <summary>Many row changes in a row (a table being filled) give one refresh of the list.</summary>
        void OnListChanged(object sender, ListChangedEventArgs e)
        {
            stale = true;
            if (refreshQueued || !IsHandleCreated) return;
            refreshQueued = true;
            BeginInvoke((Action)(() => { refreshQueued = false; if (!IsDisposed) ShowValue(); }));
        }

        /// <summary>Reads the display texts of the rows again when the data source changed since.</summary>
        void FillList()
        {
            if (!stale) return;
            stale = false;
            updating = true;
            try
            {
                var texts = new object[Properties.Rows.Count];
                for (int i = 0; i < texts.Length; i++) texts[i] = Properties.DisplayAt(i);
                Combo.Items.Clear();
                Combo.Items.AddRange(texts);
            }
            finally { updating = false; }
        }

        protected override void OnInnerChanged() { }

        protected override void ShowValue()
        {
            updating = true;
            try
            {
                FillList();
                updating = true;
                int i = Properties.IndexOfValue(editValue);
                Combo.SelectedIndex = i < Combo.Items.Count ? i : -1;
            }
            finally { updating = false; }
        }

        public override object EditValue
        {
            get => editValue;
            set => base.EditValue = value is DBNull ? null : value;
        }

        /// <summary>The display text of the chosen row ("" when none).</summary>
        public override string Text
        {
            get { int i = Properties.IndexOfValue(editValue); return i < 0 ? "" : Properties.DisplayAt(i); }
            set
            {
                var rows = Properties.Rows;
                for (int i = 0; i < rows.Count; i++)
                    if (Properties.DisplayAt(i) == value) { ItemIndex = i; return; }
            }
        }

        public int ItemIndex
        {
            get => Properties.IndexOfValue(editValue);
            set => EditValue = Properties.ValueAt(value);
        }
    }

    /// <summary>Checked list in a drop-down; EditValue is the checked items joined by ", ".</summary>
    public class CheckedComboBoxEdit : TextEdit
    {
        readonly Button dropButton = DropButton();
        public CheckedComboBoxEdit()
        {
            Controls.Add(dropButton);
            Box.ReadOnly = true;
            dropButton.Click += (s, e) => ShowList();
        }
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemCheckedComboBoxEdit();
        public new RepositoryItemCheckedComboBoxEdit Properties => (RepositoryItemCheckedComboBoxEdit)PropertiesBase;
        protected override void OnInnerChanged() { }
        protected override void ApplyProperties() { base.ApplyProperties(); Box.ReadOnly = true; }

        public override object EditValue
        {
            get => editValue;
            set
            {
                var parts = Convert.ToString(value is DBNull ? null : value).Split(',').Select(p => p.Trim()).ToList();
                foreach (var item in Properties.Items) item.CheckState = parts.Contains(item.ToString());
                base.EditValue = value;
            }
        }

        void ShowList()
        {
            var list = new CheckedListBox { CheckOnClick = true, Width = Math.Max(Width, 150), Height = 150 };
            foreach (var item in Properties.Items) list.Items.Add(item, item.CheckState);
            var drop = new ToolStripDropDown { Padding = Padding.Empty };
            drop.Items.Add(new ToolStripControlHost(list) { Margin = Padding.Empty, Padding = Padding.Empty });
            drop.Closed += (s, e) =>
            {
                for (int i = 0; i < list.Items.Count; i++) Properties.Items[i].CheckState = list.GetItemChecked(i);
                string v = string.Join(", ", Properties.Items.Where(i => i.CheckState).Select(i => i.ToString()));
                SetEditValue(v);
                ShowValue();
            };
            drop.Show(this, new Point(0, Height));
        }
    }

    public class CheckEdit : BaseEdit
    {
        public event EventHandler CheckedChanged;
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemCheckEdit();
        protected override Control CreateInner()
        {
            var c = new CheckBox();
            c.CheckedChanged += (s, e) => { if (!updating) SetEditValue(c.Checked); };
            return c;
        }
        public RepositoryItemCheckEdit Properties => (RepositoryItemCheckEdit)PropertiesBase;
        CheckBox Box => (CheckBox)inner;

        protected override void OnInnerChanged() { }
        protected override void OnEditValueChanged() { base.OnEditValueChanged(); CheckedChanged?.Invoke(this, EventArgs.Empty); }
        protected override void ApplyProperties() { base.ApplyProperties(); SetInnerText(Properties.Caption); }
        protected override void ShowValue()
        {
            updating = true;
            try { Box.Checked = Checked; } finally { updating = false; }
        }

        public override object EditValue
        {
            get => Checked;
            // Here null and DBNull become false, since this stub has no grayed state. A DevExpress
            // CheckEdit with AllowGrayed set keeps null and shows it as indeterminate.
            set => base.EditValue = value != null && !(value is DBNull) && Convert.ToBoolean(value);
        }

        public bool Checked
        {
            get => editValue is bool b && b;
            set => EditValue = value;
        }

        public override string Text { get => Properties.Caption; set => Properties.Caption = value; }
    }

    /// <summary>Shows an Image (or the bytes of one); EditValue is what was set.</summary>
    public class PictureEdit : BaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemPictureEdit();
        protected override Control CreateInner() => new PictureBox();
        public RepositoryItemPictureEdit Properties => (RepositoryItemPictureEdit)PropertiesBase;
        PictureBox Box => (PictureBox)inner;
        protected override void OnInnerChanged() { }

        protected override void ApplyProperties()
        {
            base.ApplyProperties();
            switch (Properties.SizeMode)
            {
                case PictureSizeMode.Stretch: Box.SizeMode = PictureBoxSizeMode.StretchImage; break;
                case PictureSizeMode.Zoom:
                case PictureSizeMode.Squeeze: Box.SizeMode = PictureBoxSizeMode.Zoom; break;
                default: Box.SizeMode = PictureBoxSizeMode.Normal; break;
            }
        }

        protected override void ShowValue()
        {
            if (editValue is Image img) Box.Image = img;
            else if (editValue is byte[] bytes && bytes.Length > 0)
            {
                try { Box.Image = Image.FromStream(new MemoryStream(bytes)); } catch (ArgumentException) { Box.Image = null; }
            }
            else Box.Image = null;
        }
    }

    /// <summary>A link; clicking it opens EditValue (an address).</summary>
    public class HyperLinkEdit : BaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemHyperLinkEdit();
        protected override Control CreateInner()
        {
            var l = new LinkLabel();
            l.LinkClicked += (s, e) =>
            {
                string target = Convert.ToString(editValue);
                if (target != "") System.Diagnostics.Process.Start(target);
            };
            return l;
        }
        public RepositoryItemHyperLinkEdit Properties => (RepositoryItemHyperLinkEdit)PropertiesBase;
        protected override void OnInnerChanged() { }
        protected override void ShowValue() => SetInnerText(Properties.Caption != "" ? Properties.Caption : Convert.ToString(editValue));
        protected override void ApplyProperties() { base.ApplyProperties(); ShowValue(); }
    }

    public class ListBoxControl : ListBox, ISupportInitialize
    {
        public IStyleController StyleController { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }

    public class LabelControl : Label
    {
        LabelAutoSizeMode autoSizeMode;
        public LabelControl() { AutoSize = true; Appearance.Changed += (s, e) => ApplyAppearance(); }
        void ApplyAppearance()
        {
            Appearance.ApplyTo(this);
            if (Appearance.Options.UseTextOptions)
                TextAlign = Appearance.TextOptions.HAlignment == HorzAlignment.Center ? ContentAlignment.MiddleCenter
                    : Appearance.TextOptions.HAlignment == HorzAlignment.Far ? ContentAlignment.MiddleRight : ContentAlignment.MiddleLeft;
        }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        /// <summary>Horizontal (the default) sizes the label to its text; Vertical and None keep the width and wrap.</summary>
        public LabelAutoSizeMode AutoSizeMode
        {
            get => autoSizeMode;
            // Vertical turns AutoSize off in this stub, so the label keeps a fixed size and does
            // not grow in height. The DevExpress Vertical mode grows the height to fit the wrapped
            // text.
            set { autoSizeMode = value; AutoSize = value == LabelAutoSizeMode.Default || value == LabelAutoSizeMode.Horizontal; }
        }
        public IStyleController StyleController { get; set; }
    }

    public class ImageOptions
    {
        readonly ButtonBase owner;
        internal ImageOptions(ButtonBase owner) { this.owner = owner; }
        public Image Image
        {
            get => owner.Image;
            set
            {
                owner.Image = value;
                owner.TextImageRelation = value == null ? TextImageRelation.Overlay : TextImageRelation.ImageBeforeText;
            }
        }
    }

    public class SimpleButton : Button
    {
        public SimpleButton() { ImageOptions = new ImageOptions(this); Appearance.Changed += (s, e) => Appearance.ApplyTo(this); }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public ImageOptions ImageOptions { get; }
        public new Image Image { get => ImageOptions.Image; set => ImageOptions.Image = value; }
        public IStyleController StyleController { get; set; }
    }

    /// <summary>A button that opens its DropDownControl (a PopupMenu) below it.</summary>
    public class DropDownButton : SimpleButton
    {
        public XtraBars.PopupMenu DropDownControl { get; set; }
        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            // Every click opens the menu right after Click. In DevExpress, unless ActAsDropDown is
            // set, the main part only raises Click and the menu opens from a separate arrow part,
            // which this stub does not draw.
            DropDownControl?.ShowPopup(PointToScreen(new Point(0, Height)));
        }
    }

    /// <summary>Shows its Text (the code reads and writes only the Text); no bar code is drawn.</summary>
    public class BarCodeControl : Control
    {
        public BarCodeControl() { Appearance.Changed += (s, e) => { Appearance.ApplyTo(this); Invalidate(); }; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public double Module { get; set; }
        public bool ShowText { get; set; } = true;
        public XtraPrinting.BarCode.BarCodeGeneratorBase Symbology { get; set; }
        public IStyleController StyleController { get; set; }
        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); Invalidate(); }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.WordBreak | TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }

    /// <summary>Kept by a designer with no range control to serve; holds nothing.</summary>
    public class DateTimeChartRangeControlClient : Component, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }

    public class XtraForm : Form
    {
        public XtraForm() { IconOptions = new FormIconOptions(this); }
        public FormIconOptions IconOptions { get; }
    }

    public class FormIconOptions
    {
        readonly Form form;
        internal FormIconOptions(Form form) { this.form = form; }
        public Icon Icon { get => form.Icon; set { if (value != null) form.Icon = value; } }
    }
}
