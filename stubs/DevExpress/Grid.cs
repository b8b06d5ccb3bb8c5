// Stand-in for DevExpress (commercial, not served by any registry): DevExpress.XtraGrid and DevExpress.Data,
// written from the program's callers only. A GridControl is a DataGridView bound through a BindingSource;
// its GridView gives row handles (the row's place in the sorted, filtered list), the focused row, filters,
// sorting, editing events and a layout file.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.Data
{
    public enum ColumnSortOrder { None, Ascending, Descending }
    public enum SummaryItemType { Sum, Min, Max, Count, Average, Custom, None }
}

namespace DevExpress.XtraGrid
{
    public class GridControl : Control, ISupportInitialize
    {
        public const int InvalidRowHandle = int.MinValue;
        public const int NewItemRowHandle = int.MinValue + 1;
        public const int AutoFilterRowHandle = int.MinValue + 2;

        internal readonly DataGridView Grid = new DataGridView();
        internal readonly BindingSource Binding = new BindingSource();
        internal readonly Panel FilterPanel = new Panel { Dock = DockStyle.Top, Height = 22, Visible = false };
        internal readonly Button NewItemBar = new Button { Dock = DockStyle.Top, Height = 22, Visible = false, TabStop = false };
        object dataSource;
        BaseView mainView;

        public GridControl()
        {
            Grid.Dock = DockStyle.Fill;
            Grid.AutoGenerateColumns = false;
            Grid.AllowUserToAddRows = false;
            Grid.AllowUserToDeleteRows = false;
            Grid.RowHeadersWidth = 24;
            Controls.Add(Grid);
            Controls.Add(FilterPanel);
            Controls.Add(NewItemBar);
            Grid.KeyDown += (s, e) => OnKeyDown(e);
            Grid.Click += (s, e) => OnClick(e);
            Grid.DoubleClick += (s, e) => OnDoubleClick(e);
            Size = new Size(400, 200);
        }

        public object DataSource
        {
            get => dataSource;
            set
            {
                dataSource = value;
                // A table gets a view of its own, so a filter or sort here does not reach other users of the table.
                Binding.DataSource = value is DataTable table ? new DataView(table) : value;
                (mainView as GridView)?.Bind();
            }
        }

        public BaseView MainView
        {
            get => mainView;
            set { mainView = value; if (value != null) value.GridControl = this; }
        }

        public ViewList<BaseView> ViewCollection { get; } = new ViewList<BaseView>();
        public ViewList<RepositoryItem> RepositoryItems { get; } = new ViewList<RepositoryItem>();
        public Control EmbeddedNavigator { get; } = new Control();
        public object MenuManager { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>Shows the columns even before a data source is set.</summary>
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            if (Grid.Columns.Count == 0) (mainView as GridView)?.Bind();
        }

        /// <summary>Shows the grid's visible rows as a printable table.</summary>
        public void ShowPrintPreview() => (mainView as GridView)?.ShowPrintPreview();

    }

    public class ViewList<T> : Collection<T>
    {
        public void AddRange(T[] items) { foreach (var i in items) Add(i); }
    }

    /// <summary>Summaries the designers set; the plain grid shows no footer, so they are kept only.</summary>
    public class GridSummaryItem { }

    public class GridColumnSummaryItem : GridSummaryItem
    {
        public GridColumnSummaryItem(SummaryItemType summaryType) { }
    }

    public class GridGroupSummaryItem : GridSummaryItem
    {
        public GridGroupSummaryItem(SummaryItemType summaryType, string fieldName, GridColumn showInColumn, string displayFormat) { }
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public class OptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public DefaultBoolean AllowGroup { get; set; } = DefaultBoolean.Default;
        public bool AllowIncrementalSearch { get; set; } = true;
    }

    public class FormatInfo
    {
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; } = "";
    }

    public class GridColumn : Component
    {
        public string Caption { get; set; } = "";
        public string FieldName { get; set; } = "";
        public string Name { get; set; }
        public bool Visible { get; set; }
        public int VisibleIndex { get; set; } = -1;
        public int Width { get; set; } = 75;
        public OptionsColumn OptionsColumn { get; } = new OptionsColumn();
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public RepositoryItem ColumnEdit { get; set; }
        public XtraGrid.ViewList<XtraGrid.GridSummaryItem> Summary { get; } = new XtraGrid.ViewList<XtraGrid.GridSummaryItem>();
        internal DataGridViewColumn GridColumnOf;
    }

    public class GridColumnSortInfo
    {
        public GridColumnSortInfo(GridColumn column, ColumnSortOrder sortOrder) { Column = column; SortOrder = sortOrder; }
        public GridColumn Column { get; }
        public ColumnSortOrder SortOrder { get; }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public enum ShowFilterPanelMode { Default, ShowAlways, Never }

    public class FocusedRowChangedEventArgs : EventArgs
    {
        public FocusedRowChangedEventArgs(int prevFocusedRowHandle, int focusedRowHandle)
        { PrevFocusedRowHandle = prevFocusedRowHandle; FocusedRowHandle = focusedRowHandle; }
        public int PrevFocusedRowHandle { get; }
        public int FocusedRowHandle { get; }
    }
    public delegate void FocusedRowChangedEventHandler(object sender, FocusedRowChangedEventArgs e);

    public class RowObjectEventArgs : EventArgs
    {
        public RowObjectEventArgs(int rowHandle, object row) { RowHandle = rowHandle; Row = row; }
        public int RowHandle { get; }
        public object Row { get; }
    }
    public delegate void RowObjectEventHandler(object sender, RowObjectEventArgs e);

    public class PrintInitializeEventArgs : EventArgs
    {
        public PrintInitializeEventArgs(object printingSystem) { PrintingSystem = printingSystem; }
        public object PrintingSystem { get; }
    }
    public delegate void PrintInitializeEventHandler(object sender, PrintInitializeEventArgs e);

    public abstract class BaseView : Component, ISupportInitialize
    {
        GridControl gridControl;
        public string Name { get; set; }
        public GridControl GridControl
        {
            get => gridControl;
            set { if (gridControl == value) return; gridControl = value; Attach(); }
        }
        protected virtual void Attach() { }
        public void BeginInit() { }
        public void EndInit() { }
    }

    public abstract class ColumnView : BaseView
    {
        public XtraGrid.ViewList<GridColumn> Columns { get; } = new XtraGrid.ViewList<GridColumn>();
        public XtraGrid.ViewList<GridColumnSortInfo> SortInfo { get; } = new XtraGrid.ViewList<GridColumnSortInfo>();
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum NewItemRowPosition { None, Top, Bottom }

    public class InitNewRowEventArgs : EventArgs
    {
        public InitNewRowEventArgs(int rowHandle) { RowHandle = rowHandle; }
        public int RowHandle { get; }
    }
    public delegate void InitNewRowEventHandler(object sender, InitNewRowEventArgs e);

    public class GridOptionsBehavior { public bool Editable { get; set; } = true; public bool AutoExpandAllGroups { get; set; } }
    public class GridOptionsCustomization { public bool AllowRowSizing { get; set; } }
    public class GridOptionsFilter { public bool AllowMRUFilterList { get; set; } public bool AllowFilterEditor { get; set; } public bool AllowColumnMRUFilterList { get; set; } }
    public class GridOptionsLayoutColumns { public bool StoreAllOptions { get; set; } }
    public class GridOptionsLayout { public GridOptionsLayoutColumns Columns { get; } = new GridOptionsLayoutColumns(); }
    public class GridOptionsView
    {
        public bool ColumnAutoWidth { get; set; } = true;
        public bool ShowGroupPanel { get; set; } = true;
        public bool ShowAutoFilterRow { get; set; }
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public bool ShowFooter { get; set; }
        public bool ShowGroupExpandCollapseButtons { get; set; } = true;
        public NewItemRowPosition NewItemRowPosition { get; set; }
    }

    public class GridView : ColumnView
    {
        string activeFilter = "";
        int lastHandle = GridControl.InvalidRowHandle;
        object lastRow;
        bool bound;
        int? pseudoHandle; // the new item row, the filter row or a group row focused instead of a data row
        DataRowView dirtyView;
        DataTable watched;
        readonly Dictionary<GridColumn, TextBox> filterBoxes = new Dictionary<GridColumn, TextBox>();

        public GridView() { }
        public GridView(IContainer container) { container?.Add(this); }

        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event InitNewRowEventHandler InitNewRow;
        public event RowObjectEventHandler RowUpdated;
        public event PrintInitializeEventHandler PrintInitialize;

        public GridOptionsBehavior OptionsBehavior { get; } = new GridOptionsBehavior();
        public GridOptionsCustomization OptionsCustomization { get; } = new GridOptionsCustomization();
        public GridOptionsFilter OptionsFilter { get; } = new GridOptionsFilter();
        public GridOptionsLayout OptionsLayout { get; } = new GridOptionsLayout();
        public GridOptionsView OptionsView { get; } = new GridOptionsView();
        public XtraGrid.ViewList<GridSummaryItem> GroupSummary { get; } = new XtraGrid.ViewList<GridSummaryItem>();
        public int GroupCount { get; set; }
        public string NewItemRowText { get; set; } = "";

        DataGridView Grid => GridControl?.Grid;
        BindingSource Binding => GridControl?.Binding;

        protected override void Attach()
        {
            var g = Grid;
            if (g == null) return;
            Binding.PositionChanged += (s, e) => CheckFocus();
            Binding.ListChanged += (s, e) => { if (e.ListChangedType == ListChangedType.Reset) CheckFocus(); };
            // What the code does on a move (reload the grid, ...) must not run inside the grid's own cell change.
            g.CurrentCellChanged += (s, e) =>
            {
                // The grid moving its current cell when the filter row's text filters the rows, or when a row is added to a
                // grouped view, keeps the filter row or the group row focused.
                if (g.CurrentCell != null && (pseudoHandle != GridControl.AutoFilterRowHandle && pseudoHandle != -1 || g.ContainsFocus)) pseudoHandle = null;
                if (GridControl.IsHandleCreated) GridControl.BeginInvoke((Action)(() => { if (GridControl.IsDisposed) return; EndRowEdit(); CheckFocus(); }));
                else CheckFocus();
            };
            // A click on a row ends the focus on the new item row or the filter row (also on the grid's current row).
            g.CellClick += (s, e) =>
            {
                if (pseudoHandle == null || e.RowIndex < 0 || e.RowIndex >= Binding.Count) return;
                pseudoHandle = null;
                Binding.Position = e.RowIndex;
                CheckFocus();
            };
            // The row being edited keeps its values until the user leaves it (Mono's grid would write each cell at once).
            g.CellBeginEdit += (s, e) =>
            {
                var v = e.RowIndex >= 0 && e.RowIndex < Binding.Count ? Binding[e.RowIndex] as DataRowView : null;
                if (v == null) return;
                if (!v.IsEdit && !v.IsNew) v.BeginEdit();
                dirtyView = v;
            };
            g.DataError += (s, e) => { MessageBox.Show(e.Exception.Message); e.ThrowException = false; };
            g.ColumnWidthChanged += (s, e) => PlaceFilterBoxes();
            g.Scroll += (s, e) => PlaceFilterBoxes();
            g.Resize += (s, e) => PlaceFilterBoxes();
            GridControl.Leave += (s, e) => Commit();
            GridControl.NewItemBar.Click += (s, e) => StartNewRow();
        }

        /// <summary>A row the user changed in the grid is written to its table: RowUpdated follows.</summary>
        void OnRowChanged(object sender, DataRowChangeEventArgs e)
        {
            if (dirtyView == null || e.Row != dirtyView.Row || (e.Action != DataRowAction.Add && e.Action != DataRowAction.Change)) return;
            dirtyView = null;
            var args = new RowObjectEventArgs(FocusedRowHandle, e.Row);
            bool added = e.Action == DataRowAction.Add;
            // Raised after the grid has finished the move that wrote the row (the code may rebind the grid).
            Action raise = () =>
            {
                if (GridControl.IsDisposed) return;
                // Mono's grid keeps an extra row for a committed new row; the rows are read again.
                if (added) Binding.ResetBindings(false);
                RowUpdated?.Invoke(this, args);
            };
            if (GridControl.IsHandleCreated) GridControl.BeginInvoke(raise); else raise();
        }

        void Commit()
        {
            Grid.EndEdit();
            Binding.EndEdit();
            EndRowEdit();
        }

        /// <summary>Ends the edit of a row the user left.</summary>
        void EndRowEdit()
        {
            var v = dirtyView;
            var current = Grid.CurrentCell != null && Grid.CurrentCell.RowIndex < Binding.Count ? Binding[Grid.CurrentCell.RowIndex] : null;
            if (v != null && (v != current || !Grid.ContainsFocus) && (v.IsEdit || v.IsNew)) v.EndEdit();
        }

        /// <summary>The new item row: a new row of the list, focused, InitNewRow raised.</summary>
        void StartNewRow()
        {
            if (!Binding.AllowNew) return;
            Commit();
            object item = Binding.AddNew();
            Binding.Position = Binding.IndexOf(item);
            pseudoHandle = null;
            dirtyView = item as DataRowView;
            InitNewRow?.Invoke(this, new InitNewRowEventArgs(GridControl.NewItemRowHandle));
            CheckFocus();
            var first = Grid.Columns.Cast<DataGridViewColumn>().Where(c => c.Visible && !c.ReadOnly).OrderBy(c => c.DisplayIndex).FirstOrDefault();
            if (first != null && Binding.Position < Grid.Rows.Count) Grid.CurrentCell = Grid.Rows[Binding.Position].Cells[first.Index];
            Grid.Focus();
        }

        /// <summary>Builds the grid's columns and binds it; called when the data source is set.</summary>
        internal void Bind()
        {
            var g = Grid;
            g.DataSource = null;
            g.Columns.Clear();
            var table = (GridControl.DataSource as DataTable) ?? (GridControl.DataSource as DataView)?.Table;
            foreach (var c in Columns)
            {
                Type type = table != null && table.Columns.Contains(c.FieldName) ? table.Columns[c.FieldName].DataType : typeof(string);
                DataGridViewColumn col = type == typeof(bool) ? new DataGridViewCheckBoxColumn() : (DataGridViewColumn)new DataGridViewTextBoxColumn();
                col.DataPropertyName = c.FieldName;
                col.HeaderText = c.Caption;
                col.Name = c.Name ?? c.FieldName;
                col.Width = c.Width;
                col.Visible = c.Visible && c.VisibleIndex >= 0;
                col.ReadOnly = !c.OptionsColumn.AllowEdit;
                if (c.DisplayFormat.FormatType != FormatType.None) col.DefaultCellStyle.Format = c.DisplayFormat.FormatString;
                if (c.ColumnEdit is RepositoryItemTextEdit te && te.MaxLength > 0 && col is DataGridViewTextBoxColumn tc) tc.MaxInputLength = te.MaxLength;
                c.GridColumnOf = col;
                g.Columns.Add(col);
            }
            if (Columns.Count == 0) g.AutoGenerateColumns = true;
            var shown = Columns.Where(c => c.GridColumnOf.Visible).OrderBy(c => c.VisibleIndex).ToList();
            for (int i = 0; i < shown.Count; i++) shown[i].GridColumnOf.DisplayIndex = i;
            if (OptionsView.ColumnAutoWidth) g.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill;
            g.ReadOnly = !OptionsBehavior.Editable;
            // The new item row is a bar above the rows (the grid's own new row is unusable on a bound list under Mono).
            var bar = GridControl.NewItemBar;
            bar.Visible = GridControl.DataSource != null && OptionsBehavior.Editable && OptionsView.NewItemRowPosition != NewItemRowPosition.None;
            bar.Text = NewItemRowText != "" ? NewItemRowText : "+";
            g.AllowUserToResizeRows = OptionsCustomization.AllowRowSizing;
            g.SelectionMode = OptionsBehavior.Editable ? DataGridViewSelectionMode.CellSelect : DataGridViewSelectionMode.FullRowSelect;
            g.MultiSelect = false;
            ApplySort();
            ApplyFilter();
            if (watched != null) watched.RowChanged -= OnRowChanged;
            watched = table;
            if (watched != null) watched.RowChanged += OnRowChanged;
            g.DataSource = Binding;
            bound = true;
            pseudoHandle = null;
            // A grouped view starts on its first group row (handle -1), not on a data row.
            if (GroupCount > 0 && Binding.Count > 0) { pseudoHandle = -1; g.CurrentCell = null; }
            BuildFilterRow();
            CheckFocus();
        }

        void ApplySort()
        {
            var parts = SortInfo.Where(s => s.SortOrder != ColumnSortOrder.None && s.Column != null)
                .Select(s => s.Column.FieldName + (s.SortOrder == ColumnSortOrder.Descending ? " DESC" : " ASC"));
            string sort = string.Join(", ", parts);
            if (Binding.SupportsSorting && sort != "") Binding.Sort = sort;
        }

        /// <summary>The filter set by the code and by the filter row, joined.</summary>
        void ApplyFilter()
        {
            if (Binding == null || !Binding.SupportsFiltering) return;
            var parts = new List<string>();
            if (!string.IsNullOrEmpty(activeFilter)) parts.Add("(" + activeFilter + ")");
            foreach (var kv in filterBoxes)
                if (kv.Value.Text != "")
                    parts.Add("Convert([" + kv.Key.FieldName + "], 'System.String') LIKE '" + kv.Value.Text.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]") + "*'");
            string filter = string.Join(" AND ", parts);
            try { Binding.Filter = filter; }
            catch (Exception ex) when (ex is EvaluateException || ex is FormatException || ex is InvalidCastException)
            {
                // A value that cannot be read as the column's type matches no row.
                Binding.Filter = "1 = 0";
            }
            CheckFocus();
        }

        /// <summary>A criteria text such as "LfdNr = '12'"; rows not matching it are hidden.</summary>
        public string ActiveFilterString
        {
            get => activeFilter;
            set { activeFilter = value ?? ""; if (bound) ApplyFilter(); }
        }

        void BuildFilterRow()
        {
            var panel = GridControl.FilterPanel;
            panel.Controls.Clear();
            filterBoxes.Clear();
            panel.Visible = OptionsView.ShowAutoFilterRow;
            if (!OptionsView.ShowAutoFilterRow) return;
            foreach (var c in Columns.Where(c => c.GridColumnOf.Visible))
            {
                var box = new TextBox();
                box.TextChanged += (s, e) => ApplyFilter();
                // While the user types in the filter row, the filter row is the focused row (no data row).
                box.Enter += (s, e) => { pseudoHandle = GridControl.AutoFilterRowHandle; CheckFocus(); };
                filterBoxes[c] = box;
                panel.Controls.Add(box);
            }
            PlaceFilterBoxes();
        }

        void PlaceFilterBoxes()
        {
            foreach (var kv in filterBoxes)
            {
                var r = Grid.GetColumnDisplayRectangle(kv.Key.GridColumnOf.Index, false);
                kv.Value.Visible = r.Width > 0;
                kv.Value.SetBounds(r.X, 0, r.Width, GridControl.FilterPanel.Height);
            }
        }

        void CheckFocus()
        {
            if (Binding == null) return;
            int handle = FocusedRowHandle;
            object row = GetDataRow(handle);
            if (handle == lastHandle && ReferenceEquals(row, lastRow)) return;
            int prev = lastHandle;
            lastHandle = handle; lastRow = row;
            FocusedRowChanged?.Invoke(this, new FocusedRowChangedEventArgs(prev, handle));
        }

        /// <summary>The focused row: its index in the shown list; NewItemRowHandle on a new row or when no row is focused; InvalidRowHandle when empty.</summary>
        public int FocusedRowHandle
        {
            get
            {
                if (Grid == null) return GridControl.InvalidRowHandle;
                if (pseudoHandle != null) return pseudoHandle.Value;
                if (Binding.Count == 0 || Binding.Position < 0) return GridControl.InvalidRowHandle;
                if (Binding[Binding.Position] is DataRowView v && v.IsNew) return GridControl.NewItemRowHandle;
                return Binding.Position;
            }
            set
            {
                var g = Grid;
                if (g == null) return;
                if (value == GridControl.NewItemRowHandle && GridControl.NewItemBar.Visible)
                    StartNewRow();
                else if (value == GridControl.NewItemRowHandle || value == GridControl.AutoFilterRowHandle && OptionsView.ShowAutoFilterRow)
                {
                    // No data row is focused until the user picks one.
                    Commit();
                    pseudoHandle = value;
                    g.CurrentCell = null;
                    if (value == GridControl.AutoFilterRowHandle) filterBoxes.Values.FirstOrDefault(b => b.Visible)?.Focus();
                }
                else if (value >= 0 && value < Binding.Count)
                {
                    pseudoHandle = null;
                    Binding.Position = value;
                }
                CheckFocus();
            }
        }

        public bool IsDataRow(int rowHandle) => rowHandle >= 0 && Binding != null && rowHandle < Binding.Count;

        /// <summary>The DataRow shown at the handle (the new row while it is being entered), or Nothing.</summary>
        public DataRow GetDataRow(int rowHandle)
        {
            if (Binding == null) return null;
            if (rowHandle == GridControl.NewItemRowHandle)
                return Binding.Position >= 0 && Binding.Position < Binding.Count && Binding[Binding.Position] is DataRowView nv && nv.IsNew ? nv.Row : null;
            return rowHandle >= 0 && rowHandle < Binding.Count ? (Binding[rowHandle] as DataRowView)?.Row : null;
        }

        public void SetRowCellValue(int rowHandle, GridColumn column, object value)
        {
            int index = rowHandle == GridControl.NewItemRowHandle ? Binding.Position : rowHandle;
            if (index >= 0 && index < Grid.Rows.Count && column.GridColumnOf != null)
                Grid.Rows[index].Cells[column.GridColumnOf.Index].Value = value ?? DBNull.Value;
        }

        /// <summary>Removes the row from its table (a DataRow is marked deleted).</summary>
        public void DeleteRow(int rowHandle)
        {
            if (IsDataRow(rowHandle)) Binding.RemoveAt(rowHandle);
        }

        /// <summary>Writes the columns' order, width, visibility and the sort to an XML file.</summary>
        public void SaveLayoutToXml(string xmlFile)
        {
            var doc = new XElement("GridLayout",
                Columns.Select(c => new XElement("Column",
                    new XAttribute("Name", c.Name ?? c.FieldName),
                    new XAttribute("Visible", c.GridColumnOf?.Visible ?? c.Visible),
                    new XAttribute("VisibleIndex", c.GridColumnOf?.DisplayIndex ?? c.VisibleIndex),
                    new XAttribute("Width", c.GridColumnOf?.Width ?? c.Width))),
                new XElement("Sort", Binding?.Sort ?? ""));
            using (var file = System.IO.File.Create(xmlFile)) doc.Save(file);
        }

        /// <summary>Reads a file written by SaveLayoutToXml.</summary>
        public void RestoreLayoutFromXml(string xmlFile)
        {
            XElement doc;
            using (var file = System.IO.File.OpenRead(xmlFile)) doc = XElement.Load(file);
            foreach (var e in doc.Elements("Column"))
            {
                var c = Columns.FirstOrDefault(x => (x.Name ?? x.FieldName) == (string)e.Attribute("Name"));
                if (c == null) continue;
                c.Visible = (bool)e.Attribute("Visible");
                c.VisibleIndex = c.Visible ? (int)e.Attribute("VisibleIndex") : -1;
                c.Width = (int)e.Attribute("Width");
                if (c.GridColumnOf != null) { c.GridColumnOf.Visible = c.Visible; c.GridColumnOf.Width = c.Width; }
            }
            foreach (var c in Columns.Where(x => x.GridColumnOf != null && x.Visible).OrderBy(x => x.VisibleIndex))
                c.GridColumnOf.DisplayIndex = Math.Min(c.VisibleIndex, Grid.Columns.Count - 1);
            string sort = (string)doc.Element("Sort") ?? "";
            if (bound && sort != "" && Binding.SupportsSorting) Binding.Sort = sort;
        }

        /// <summary>Prints the shown columns and rows as a plain table in a print preview (page settings from PrintInitialize).</summary>
        internal void ShowPrintPreview()
        {
            var link = new XtraPrinting.PrintableComponentLink { Component = GridControl };
            var ps = link.PrintingSystem;
            PrintInitialize?.Invoke(this, new PrintInitializeEventArgs(ps));
            link.Landscape = ps.PageSettings.Landscape;
            link.PaperKind = ps.PageSettings.PaperKind;
            link.Margins = new Margins(ps.PageSettings.LeftMargin, ps.PageSettings.RightMargin, ps.PageSettings.TopMargin, ps.PageSettings.BottomMargin);
            link.CreateDocument();
            link.ShowPreviewDialog();
        }
    }
}
