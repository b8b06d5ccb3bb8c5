// Stand-in for DevExpress (commercial, not served by any registry): DevExpress.XtraEditors.Repository,
// the settings objects behind each editor (Properties) and grid column editors, from the callers only.
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Mask;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItem : Component, ISupportInitialize
    {
        bool readOnly;
        string nullText = "";
        internal event EventHandler PropertiesChanged;
        public RepositoryItem() { Appearance.Changed += (s, e) => OnPropertiesChanged(); }
        protected internal void OnPropertiesChanged() => PropertiesChanged?.Invoke(this, EventArgs.Empty);

        public string Name { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public bool ReadOnly { get => readOnly; set { readOnly = value; OnPropertiesChanged(); } }
        public bool AllowFocused { get; set; } = true;
        public bool AutoHeight { get; set; } = true;
        public string NullText { get => nullText; set { nullText = value ?? ""; OnPropertiesChanged(); } }
        public BorderStyles BorderStyle { get; set; }
        /// <summary>
        /// BeginInit does nothing here, so each setter inside an init block raises
        /// PropertiesChanged at once and EndInit raises it once more. DevExpress holds such change
        /// notifications back until EndInit.
        /// </summary>
        public void BeginInit() { }
        public void EndInit() => OnPropertiesChanged();

        /// <summary>The text shown for a value (used by grid columns with this editor).</summary>
        public virtual string GetDisplayText(object value) => value == null || value is DBNull ? "" : value.ToString();
    }

    public class RepositoryItemTextEdit : RepositoryItem
    {
        int maxLength; char passwordChar;
        public int MaxLength { get => maxLength; set { maxLength = value; OnPropertiesChanged(); } }
        public char PasswordChar { get => passwordChar; set { passwordChar = value; OnPropertiesChanged(); } }
        public MaskProperties Mask { get; } = new MaskProperties();
    }

    public class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        TextEditStyles textEditStyle;
        public EditorButtonCollection Buttons { get; } = new EditorButtonCollection();
        public TextEditStyles TextEditStyle { get => textEditStyle; set { textEditStyle = value; OnPropertiesChanged(); } }
    }

    public class RepositoryItemPopupBase : RepositoryItemButtonEdit
    {
        public int PopupWidth { get; set; }
        public DefaultBoolean AllowNullInput { get; set; } = DefaultBoolean.Default;
    }

    public class RepositoryItemComboBox : RepositoryItemPopupBase
    {
        bool sorted;
        public RepositoryItemComboBox() { Items.Changed += (s, e) => OnPropertiesChanged(); }
        public ComboBoxItemCollection Items { get; } = new ComboBoxItemCollection();
        public bool Sorted { get => sorted; set { sorted = value; OnPropertiesChanged(); } }
    }

    public class RepositoryItemCheckedComboBoxEdit : RepositoryItemPopupBase
    {
        public CheckedListBoxItemCollection Items { get; } = new CheckedListBoxItemCollection();
    }

    public class RepositoryItemLookUpEdit : RepositoryItemPopupBase
    {
        object dataSource; string displayMember = "", valueMember = "";
        public object DataSource { get => dataSource; set { dataSource = value; OnPropertiesChanged(); } }
        public string DisplayMember { get => displayMember; set { displayMember = value ?? ""; OnPropertiesChanged(); } }
        public string ValueMember { get => valueMember; set { valueMember = value ?? ""; OnPropertiesChanged(); } }
        public LookUpColumnInfoCollection Columns { get; } = new LookUpColumnInfoCollection();
        public bool ShowFooter { get; set; } = true;
        public bool ShowHeader { get; set; } = true;

        /// <summary>The rows of the data source (a DataTable gives its default view).</summary>
        internal IList Rows
        {
            get
            {
                object ds = dataSource;
                if (ds is IListSource ls) ds = ls.GetList();
                return ds as IList ?? new object[0];
            }
        }

        internal static object FieldValue(object row, string field)
        {
            if (row == null) return null;
            if (string.IsNullOrEmpty(field)) return row;
            if (row is DataRowView drv) return drv.Row.Table.Columns.Contains(field) ? drv[field] : null;
            if (row is DataRow dr) return dr.Table.Columns.Contains(field) ? dr[field] : null;
            var p = TypeDescriptor.GetProperties(row)[field];
            return p?.GetValue(row);
        }

        internal static bool SameValue(object a, object b)
        {
            if (a is DBNull) a = null;
            if (b is DBNull) b = null;
            if (a == null || b == null) return a == null && b == null;
            return a.Equals(b) || string.Equals(Convert.ToString(a), Convert.ToString(b), StringComparison.Ordinal);
        }

        internal int IndexOfValue(object value)
        {
            IList rows = Rows;
            for (int i = 0; i < rows.Count; i++)
                if (SameValue(FieldValue(rows[i], valueMember), value)) return i;
            return -1;
        }

        internal object ValueAt(int index) { IList rows = Rows; return index >= 0 && index < rows.Count ? FieldValue(rows[index], valueMember) : null; }
        internal string DisplayAt(int index)
        {
            IList rows = Rows;
            if (index < 0 || index >= rows.Count) return "";
            object v = FieldValue(rows[index], displayMember != "" ? displayMember : valueMember);
            return v == null || v is DBNull ? "" : v.ToString();
        }

        /// <summary>Index of the first data source row whose field holds the value, or -1.</summary>
        public int GetDataSourceRowIndex(string fieldName, object value)
        {
            IList rows = Rows;
            for (int i = 0; i < rows.Count; i++)
                if (SameValue(FieldValue(rows[i], fieldName), value)) return i;
            return -1;
        }

        /// <summary>The data source row whose value field holds the key, or Nothing.</summary>
        public object GetDataSourceRowByKeyValue(object keyValue)
        {
            int i = IndexOfValue(keyValue);
            return i < 0 ? null : Rows[i];
        }

        public override string GetDisplayText(object value) { int i = IndexOfValue(value); return i < 0 ? "" : DisplayAt(i); }
    }

    public class RepositoryItemDateEdit : RepositoryItemPopupBase
    {
        public RepositoryItemButtonEdit CalendarTimeProperties { get; } = new RepositoryItemButtonEdit();
        /// <summary>
        /// MinValue and MaxValue are only stored here, and nothing keeps a date inside them. The
        /// DevExpress date editor limits the dates it accepts to this range.
        /// </summary>
        public DateTime MinValue { get; set; }
        public DateTime MaxValue { get; set; }

        internal string Format => Mask.MaskType == MaskType.DateTime || Mask.MaskType == MaskType.DateTimeAdvancingCaret
            ? (string.IsNullOrEmpty(Mask.EditMask) ? "d" : Mask.EditMask) : "d";

        public override string GetDisplayText(object value) => value is DateTime d ? d.ToString(Format) : base.GetDisplayText(value);
    }

    public class RepositoryItemMemoEdit : RepositoryItemTextEdit
    {
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
    }

    public class RepositoryItemCalcEdit : RepositoryItemPopupBase { }

    public class RepositoryItemHyperLinkEdit : RepositoryItemButtonEdit
    {
        string caption = "";
        public string Caption { get => caption; set { caption = value ?? ""; OnPropertiesChanged(); } }
    }

    public class RepositoryItemCheckEdit : RepositoryItem
    {
        string caption = "";
        public string Caption { get => caption; set { caption = value ?? ""; OnPropertiesChanged(); } }
        public HorzAlignment GlyphAlignment { get; set; }
    }

    public class RepositoryItemPictureEdit : RepositoryItem
    {
        PictureSizeMode sizeMode;
        public PictureSizeMode SizeMode { get => sizeMode; set { sizeMode = value; OnPropertiesChanged(); } }
        public CameraMenuItemVisibility ShowCameraMenuItem { get; set; }
        public bool ShowMenu { get; set; } = true;
    }
}
