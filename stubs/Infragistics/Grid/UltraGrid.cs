// Stand-in for the grid control (Infragistics.Win.UltraWinGrid.UltraGrid): binds a DataTable, DataView,
// DataSet (+DataMember), BindingSource, UltraDataSource or object list; builds bands and columns from the source,
// raises InitializeLayout then InitializeRow, keeps rows in step with the list, and shows them in a
// DataGridView child (display only: the model above is what the code reads and writes).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinCalcManager;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>A cell of the filter row (the stand-in has no filter row; the type exists for type checks).</summary>
    public class UltraGridFilterCell : UltraGridCell
    {
        internal UltraGridFilterCell(UltraGridRow row, UltraGridColumn column) : base(row, column) { }
    }

    public abstract class UltraGridBase : Control, ISupportInitialize
    {
        private readonly UltraGridLayout layout;
        private RowsCollection rows;
        private object dataSource;
        private string dataMember = string.Empty;
        private IList list;
        private IBindingList bindingList;
        private UltraGridRow activeRow;
        private UltraGridCell activeCell;
        private int initializing;
        private bool pendingBind;
        private bool rebuilding;
        internal readonly GridDisplay Display;

        protected UltraGridBase()
        {
            layout = new UltraGridLayout(this);
            Selected = new Selected(this);
            rows = new RowsCollection(null, null);
            Display = new GridDisplay(this);
            Display.Dock = DockStyle.Fill;
            Controls.Add(Display);
            SetStyle(ControlStyles.Selectable, true);
        }

        public UltraGridLayout DisplayLayout { get { return layout; } }
        public RowsCollection Rows { get { return rows; } }
        public Selected Selected { get; private set; }
        public UltraCalcManager CalcManager { get; set; }
        public UpdateMode UpdateMode { get; set; }
        public bool SyncWithCurrencyManager { get; set; } = true;

        [DefaultValue(null)]
        public object DataSource
        {
            get { return dataSource; }
            set { SetDataBinding(value, dataMember); }
        }

        [DefaultValue("")]
        public string DataMember
        {
            get { return dataMember; }
            set { SetDataBinding(dataSource, value); }
        }

        public override string Text
        {
            get { return base.Text; }
            set { base.Text = value; if (Display != null) Display.UpdateCaption(); }
        }

        public void SetDataBinding(object dataSource, string dataMember)
        {
            this.dataSource = dataSource;
            this.dataMember = dataMember ?? string.Empty;
            if (initializing > 0) { pendingBind = true; return; }
            Bind();
        }

        public void SetDataBinding(object dataSource, string dataMember, bool hideNewColumns)
        {
            // This stub ignores hideNewColumns, so every column of the source is shown. In the
            // Infragistics grid, true hides the source columns that the existing layout does not
            // already have.
            SetDataBinding(dataSource, dataMember);
        }

        public void BeginInit() { initializing++; }

        public void EndInit()
        {
            if (initializing > 0) initializing--;
            if (initializing == 0 && pendingBind) { pendingBind = false; Bind(); }
        }

        // ---- binding ----

        private static bool IsListProperty(PropertyDescriptor pd)
        {
            Type t = pd.PropertyType;
            if (t == typeof(string) || t == typeof(byte[]) || t.IsArray) return false;
            return typeof(IList).IsAssignableFrom(t) || typeof(IListSource).IsAssignableFrom(t);
        }

        private void ResolveSource(out IList resolved, out PropertyDescriptorCollection props, out string listName)
        {
            object source = dataSource;
            string member = dataMember;
            var ds = source as DataSet;
            if (ds != null && string.IsNullOrEmpty(member) && ds.Tables.Count > 0) member = ds.Tables[0].TableName;
            if (ds != null && !string.IsNullOrEmpty(member) && ds.Tables.Contains(member))
                resolved = ds.Tables[member].DefaultView;
            else
            {
                resolved = ListOf(source);
                if (!string.IsNullOrEmpty(member) && resolved != null)
                {
                    var pd = ItemProperties(resolved, null).Find(member, true);
                    resolved = pd == null || resolved.Count == 0 ? null : ListOf(pd.GetValue(resolved[0]));
                }
            }
            props = resolved == null ? null : ItemProperties(resolved, null);
            listName = member;
            var typed = resolved as ITypedList;
            if (string.IsNullOrEmpty(listName) && typed != null && !(resolved is DataView)) listName = typed.GetListName(null);
            var dv = resolved as DataView;
            if (string.IsNullOrEmpty(listName) && dv != null && dv.Table != null) listName = dv.Table.TableName;
            if (string.IsNullOrEmpty(listName)) listName = "Band 0";
        }

        /// <summary>The list a data source stands for: a list itself, a list source's list, or a sequence copied.</summary>
        internal static IList ListOf(object source)
        {
            if (source == null) return null;
            var ls = source as IListSource;
            if (ls != null)
            {
                var t = source as DataTable;
                return t != null ? t.DefaultView : ls.GetList();
            }
            var l = source as IList;
            if (l != null) return l;
            var e = source as IEnumerable;
            if (e != null && !(source is string)) return new ArrayList(e.Cast<object>().ToArray());
            return new ArrayList { source };
        }

        /// <summary>The properties of the list's items: its typed-list properties, else those of its item type.</summary>
        internal static PropertyDescriptorCollection ItemProperties(IList list, PropertyDescriptor[] accessors)
        {
            var typed = list as ITypedList;
            if (typed != null) return typed.GetItemProperties(accessors);
            var indexer = list.GetType().GetProperty("Item", new[] { typeof(int) });
            if (indexer != null && indexer.PropertyType != typeof(object)) return TypeDescriptor.GetProperties(indexer.PropertyType);
            if (list.Count > 0 && list[0] != null) return TypeDescriptor.GetProperties(list[0]);
            return new PropertyDescriptorCollection(new PropertyDescriptor[0]);
        }

        private void Bind()
        {
            Display.EndEditQuietly();
            if (bindingList != null) bindingList.ListChanged -= OnListChanged;
            bindingList = null;
            list = null;
            Selected.Rows.Clear();
            activeCell = null;
            activeRow = null;

            if (dataSource == null)
            {
                rows = new RowsCollection(layout.Bands.Count > 0 ? layout.Bands[0] : null, null);
                Display.Rebuild();
                return;
            }

            IList resolved;
            PropertyDescriptorCollection props;
            string listName;
            ResolveSource(out resolved, out props, out listName);
            list = resolved ?? new object[0];

            UltraGridBand root;
            if (layout.Bands.Count == 0) { root = new UltraGridBand(listName, -1); layout.Bands.Add(root); }
            else root = layout.Bands[0];
            SyncColumns(root, props);

            // child bands: one for each list property of the root items (DataSet relations); a designer band that no
            // relation of the source names is dropped, as the bands follow the bound data
            foreach (UltraGridBand b in layout.Bands.Cast<UltraGridBand>().Skip(1).ToArray())
                if (b.ParentProperty == null || props == null || props.Find(b.ParentProperty.Name, false) == null) layout.Bands.Remove(b);
            if (props != null)
            {
                foreach (PropertyDescriptor pd in props)
                {
                    if (!IsListProperty(pd)) continue;
                    UltraGridBand child = null;
                    foreach (UltraGridBand b in layout.Bands)
                        if (b != root && string.Equals(b.Key, pd.Name, StringComparison.OrdinalIgnoreCase)) child = b;
                    if (child == null) { child = new UltraGridBand(pd.Name, 0); layout.Bands.Add(child); }
                    child.ParentIndex = 0;
                    child.ParentProperty = pd;
                    SyncColumns(child, ItemProperties(resolved, new[] { pd }));
                }
            }

            bindingList = list as IBindingList;
            if (bindingList != null) bindingList.ListChanged += OnListChanged;

            OnInitializeLayout(new InitializeLayoutEventArgs(layout));

            rows = new RowsCollection(root, null) { SourceList = list };
            var created = new List<UltraGridRow>();
            FillRows(rows, root, list, null, created);
            ArrangeRows(rows, created);
            foreach (var r in created) FireInitializeRow(r, false);

            if (SyncWithCurrencyManager)
            {
                var first = rows.DataRows(false).FirstOrDefault();
                if (first != null) SetActiveRow(first, false);
            }
            Display.Rebuild();
        }

        private static void SyncColumns(UltraGridBand band, PropertyDescriptorCollection props)
        {
            var seen = new HashSet<UltraGridColumn>();
            if (props != null)
            {
                foreach (PropertyDescriptor pd in props)
                {
                    if (IsListProperty(pd)) continue;
                    UltraGridColumn c;
                    if (band.Columns.Exists(pd.Name)) c = band.Columns[pd.Name];
                    else
                    {
                        c = new UltraGridColumn(pd.Name) { FromSource = true };
                        band.Columns.Add(c);
                    }
                    c.PropertyDescriptor = pd;
                    seen.Add(c);
                }
            }
            foreach (var c in band.Columns.All())
            {
                if (seen.Contains(c)) continue;
                if (c.FromSource) band.Columns.Remove(c);
                else c.PropertyDescriptor = null;
            }
        }

        private bool MultiBand { get { return layout.ViewStyle == ViewStyle.MultiBand && layout.Bands.Count > 1; } }

        private void FillRows(RowsCollection target, UltraGridBand band, IList source, Dictionary<object, UltraGridRow> reuse, List<UltraGridRow> created)
        {
            foreach (object item in source)
            {
                UltraGridRow row = null;
                object key = IdentityOf(item);
                if (reuse != null && key != null && reuse.TryGetValue(key, out row)) { reuse.Remove(key); row.ListObject = item; }
                else { row = new UltraGridRow(band, item, target); created.Add(row); }
                target.AddInternal(row);
                if (MultiBand) FillChildRows(row, created);
            }
        }

        private void FillChildRows(UltraGridRow row, List<UltraGridRow> created)
        {
            foreach (UltraGridBand child in layout.Bands)
            {
                if (child.ParentProperty == null || child.ParentIndex != row.Band.Index) continue;
                var childList = ListOf(child.ParentProperty.GetValue(row.ListObject));
                var childRows = new RowsCollection(child, row) { SourceList = childList };
                if (childList != null)
                    foreach (object item in childList)
                    {
                        var cr = new UltraGridRow(child, item, childRows);
                        childRows.AddInternal(cr);
                        created.Add(cr);
                    }
                row.ChildRows = childRows;
                // This stub stops at the first child band whose parent is this row's band, so
                // ChildRows holds that one band's rows only. In the Infragistics grid, a row has
                // child rows for each of its child bands.
                return;
            }
        }

        private static object IdentityOf(object item)
        {
            var drv = item as DataRowView;
            if (drv != null) return drv.Row;
            return item;
        }

        /// <summary>Sorts the rows by the band's sorted columns and groups them by its group-by columns.</summary>
        private void ArrangeRows(RowsCollection target, List<UltraGridRow> created)
        {
            var band = target.Band;
            if (band == null) return;
            var data = target.DataRows(false).ToList();
            var sorted = band.SortedColumns.Cast<UltraGridColumn>().ToList();
            IEnumerable<UltraGridRow> ordered = data;
            if (sorted.Count > 0)
            {
                IOrderedEnumerable<UltraGridRow> o = null;
                foreach (var c in sorted)
                {
                    var col = c;
                    Func<UltraGridRow, object> key = r => NullToNone(r.GetCellValue(col));
                    bool desc = col.SortIndicator == SortIndicator.Descending;
                    if (o == null) o = desc ? data.OrderByDescending(key, ValueComparer.Instance) : data.OrderBy(key, ValueComparer.Instance);
                    else o = desc ? o.ThenByDescending(key, ValueComparer.Instance) : o.ThenBy(key, ValueComparer.Instance);
                }
                ordered = o;
            }
            var orderedList = ordered.ToList();
            target.ClearInternal();
            var groupCols = layout.ViewStyleBand == ViewStyleBand.OutlookGroupBy ? band.SortedColumns.GroupByColumns : new UltraGridColumn[0];
            Group(target, band, orderedList, groupCols, 0);
        }

        private void Group(RowsCollection target, UltraGridBand band, List<UltraGridRow> data, UltraGridColumn[] groupCols, int level)
        {
            if (level >= groupCols.Length)
            {
                foreach (var r in data) target.AddInternal(r);
                return;
            }
            var col = groupCols[level];
            foreach (var g in data.GroupBy(r => NullToNone(r.GetCellValue(col)), ValueComparer.Instance))
            {
                var first = g.First().GetCellValue(col);
                var gr = new UltraGridGroupByRow(band, col, first, target);
                target.AddInternal(gr);
                Group(gr.Rows, band, g.ToList(), groupCols, level + 1);
                OnInitializeGroupByRow(new InitializeGroupByRowEventArgs(gr, false));
            }
        }

        private static object NullToNone(object v) { return v is DBNull ? null : v; }

        private sealed class ValueComparer : IComparer<object>, IEqualityComparer<object>
        {
            public static readonly ValueComparer Instance = new ValueComparer();
            public int Compare(object x, object y)
            {
                if (x == null) return y == null ? 0 : -1;
                if (y == null) return 1;
                if (x.GetType() != y.GetType() && x is IConvertible && y is IConvertible)
                {
                    try { return Comparer.Default.Compare(Convert.ToDecimal(x), Convert.ToDecimal(y)); } catch (Exception) { }
                    return string.Compare(x.ToString(), y.ToString(), StringComparison.CurrentCulture);
                }
                try { return Comparer.Default.Compare(x, y); }
                catch (ArgumentException) { return string.Compare(x.ToString(), y.ToString(), StringComparison.CurrentCulture); }
            }
            public new bool Equals(object x, object y) { return Compare(x, y) == 0; }
            public int GetHashCode(object o) { return o == null ? 0 : (o is IConvertible && !(o is string) && !(o is DateTime) && !(o is bool) ? Convert.ToDecimal(o).GetHashCode() : o.GetHashCode()); }
        }

        internal void OnBandSortChanged(UltraGridBand band)
        {
            if (list == null || rebuilding || band != rows.Band) return;
            ArrangeRows(rows, new List<UltraGridRow>());
            Display.Rebuild();
        }

        private void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (rebuilding) return;
            switch (e.ListChangedType)
            {
                case ListChangedType.ItemChanged:
                    // In this stub, a changed item only redraws the display. The Infragistics grid
                    // also raises InitializeRow again for that row, with ReInitialize set to true.
                    Display.Rebuild();
                    return;
                case ListChangedType.PropertyDescriptorAdded:
                case ListChangedType.PropertyDescriptorChanged:
                case ListChangedType.PropertyDescriptorDeleted:
                    IList resolved; PropertyDescriptorCollection props; string name;
                    ResolveSource(out resolved, out props, out name);
                    if (layout.Bands.Count > 0) SyncColumns(layout.Bands[0], props);
                    Display.Rebuild();
                    return;
                default:
                    ReloadRows();
                    return;
            }
        }

        /// <summary>Reads the list again, keeping the row objects of items that are still there.</summary>
        private void ReloadRows()
        {
            if (list == null || rows.Band == null) return;
            rebuilding = true;
            var created = new List<UltraGridRow>();
            try
            {
                var reuse = new Dictionary<object, UltraGridRow>();
                foreach (var r in rows.DataRows(false))
                {
                    var k = IdentityOf(r.ListObject);
                    if (k != null && !reuse.ContainsKey(k)) reuse[k] = r;
                }
                rows.ClearInternal();
                FillRows(rows, rows.Band, list, reuse, created);
                ArrangeRows(rows, created);
                var still = new HashSet<UltraGridRow>(rows.DataRows(true));
                Selected.Rows.RemoveMissing(still.Contains);
                if (activeRow != null && !activeRow.IsGroupByRow && !still.Contains(activeRow)) { activeRow = null; activeCell = null; }
            }
            finally { rebuilding = false; }
            foreach (var r in created) FireInitializeRow(r, false);
            Display.Rebuild();
        }

        internal void ReloadData()
        {
            if (list == null) return;
            IList resolved; PropertyDescriptorCollection props; string name;
            ResolveSource(out resolved, out props, out name);
            if (!ReferenceEquals(resolved, list)) { Bind(); return; }
            ReloadRows();
        }

        internal void FireInitializeRow(UltraGridRow row, bool reInitialize)
        {
            OnInitializeRow(new InitializeRowEventArgs(row, reInitialize));
        }

        internal void DeleteRow(UltraGridRow row)
        {
            object item = row.ListObject;
            var drv = item as DataRowView;
            bool notified = false;
            if (drv != null) { drv.Delete(); notified = bindingList != null; }
            else if (item != null && row.ParentCollection != null && row.ParentCollection.SourceList != null && !row.ParentCollection.SourceList.IsFixedSize)
            {
                row.ParentCollection.SourceList.Remove(item);
                notified = ReferenceEquals(row.ParentCollection.SourceList, bindingList);
            }
            if (!notified)
            {
                if (row.ParentCollection != null) row.ParentCollection.RemoveInternal(row);
                Selected.Rows.Remove(row);
                if (ReferenceEquals(activeRow, row)) { activeRow = null; activeCell = null; }
                Display.Rebuild();
            }
        }

        internal void OnRowValuesChanged(UltraGridRow row) { Display.RefreshRow(row); }
        internal void OnSelectionChanged() { Display.SyncSelection(); }
        internal void RefreshDisplay() { Display.Rebuild(); }
        internal void ScheduleRefreshDisplay() { Display.ScheduleRebuild(); }

        // ---- active row / cell ----

        public UltraGridRow ActiveRow
        {
            get { return activeRow; }
            set { SetActiveRow(value, true); }
        }

        private void SetActiveRow(UltraGridRow value, bool raise)
        {
            if (ReferenceEquals(activeRow, value)) return;
            activeRow = value;
            if (activeCell != null && !ReferenceEquals(activeCell.Row, value)) activeCell = null;
            Display.ShowActive();
            // This stub raises only AfterRowActivate. The Infragistics grid also raises
            // BeforeRowDeactivate and BeforeRowActivate, and a handler can cancel the change
            // there.
            if (raise) OnAfterRowActivate(EventArgs.Empty);
        }

        public UltraGridCell ActiveCell
        {
            get { return activeCell; }
            set
            {
                if (ReferenceEquals(activeCell, value)) return;
                if (value != null) SetActiveRow(value.Row, true);
                activeCell = value;
                Display.ShowActive();
                // This stub raises only AfterCellActivate. The Infragistics grid also raises
                // BeforeCellDeactivate and BeforeCellActivate first, and a handler can cancel
                // them.
                if (value != null) OnAfterCellActivate(EventArgs.Empty);
            }
        }

        internal bool IsInEditMode(UltraGridCell cell) { return Display.IsEditing(cell); }

        /// <summary>Commits the pending edit and the active row's changes to the bound list.</summary>
        public void UpdateData()
        {
            Display.CommitEdit();
            if (activeRow != null && !activeRow.IsGroupByRow) activeRow.Update();
        }

        public bool PerformAction(UltraGridAction action)
        {
            return PerformAction(action, false, false);
        }

        public bool PerformAction(UltraGridAction action, bool shift, bool control)
        {
            switch (action)
            {
                case UltraGridAction.ExitEditMode:
                    return Display.CommitEdit();
                case UltraGridAction.CommitRow:
                    Display.CommitEdit();
                    if (activeRow != null && !activeRow.IsGroupByRow) activeRow.Update();
                    return true;
                case UltraGridAction.EnterEditMode:
                case UltraGridAction.EnterEditModeAndDropdown:
                    // EnterEditModeAndDropdown only starts editing in this stub. The Infragistics
                    // grid also drops down the cell's list or editor.
                    return Display.BeginEditActive();
                case UltraGridAction.BelowCell:
                case UltraGridAction.NextRow:
                    return MoveActive(1);
                case UltraGridAction.AboveCell:
                case UltraGridAction.PrevRow:
                    return MoveActive(-1);
                case UltraGridAction.FirstRowInGrid:
                    return MoveTo(VisibleDataRows().FirstOrDefault());
                case UltraGridAction.LastRowInGrid:
                    return MoveTo(VisibleDataRows().LastOrDefault());
                case UltraGridAction.DeleteRows:
                    // This stub deletes each selected row straight away, with no prompt and no
                    // BeforeRowsDeleted event. The Infragistics grid raises that event and by
                    // default asks the user to confirm the deletion.
                    foreach (var r in Selected.Rows.All) DeleteRow(r);
                    return true;
                case UltraGridAction.UndoCell:
                case UltraGridAction.UndoRow:
                    // In this stub, UndoCell and UndoRow only drop the editor's pending value. The
                    // Infragistics grid also restores the values the cell or row had before its
                    // changes since the last update.
                    Display.EndEditQuietly();
                    return true;
                default:
                    return false;
            }
        }

        private List<UltraGridRow> VisibleDataRows() { return Display.DisplayedRows().Where(r => !r.IsGroupByRow).ToList(); }

        private bool MoveActive(int step)
        {
            var visible = VisibleDataRows();
            if (visible.Count == 0) return false;
            int i = activeRow == null ? -1 : visible.IndexOf(activeRow);
            int j = i < 0 ? (step > 0 ? 0 : visible.Count - 1) : i + step;
            if (j < 0 || j >= visible.Count) return false;
            return MoveTo(visible[j]);
        }

        private bool MoveTo(UltraGridRow row)
        {
            if (row == null) return false;
            Display.CommitEdit();
            var column = activeCell != null ? activeCell.Column : null;
            if (column != null && row.Band == column.Band) ActiveCell = row.Cells[column];
            else ActiveRow = row;
            return true;
        }

        // ---- events ----

        public event InitializeLayoutEventHandler InitializeLayout;
        public event InitializeRowEventHandler InitializeRow;
        public event InitializeGroupByRowEventHandler InitializeGroupByRow;
        public event EventHandler AfterRowActivate;
        public event EventHandler AfterCellActivate;
        public event EventHandler AfterExitEditMode;
        public event EventHandler AfterSelectChange;
        public event CellEventHandler CellChange;
        public event CellEventHandler AfterCellUpdate;
        public event CellEventHandler ClickCellButton;
        public event ClickCellEventHandler ClickCell;
        public event DoubleClickCellEventHandler DoubleClickCell;
        public event DoubleClickRowEventHandler DoubleClickRow;
        public event AfterRowFilterChangedEventHandler AfterRowFilterChanged;

        protected virtual void OnInitializeLayout(InitializeLayoutEventArgs e) { var h = InitializeLayout; if (h != null) h(this, e); }
        protected virtual void OnInitializeRow(InitializeRowEventArgs e) { var h = InitializeRow; if (h != null) h(this, e); }
        protected virtual void OnInitializeGroupByRow(InitializeGroupByRowEventArgs e) { var h = InitializeGroupByRow; if (h != null) h(this, e); }
        protected virtual void OnAfterRowActivate(EventArgs e) { var h = AfterRowActivate; if (h != null) h(this, e); }
        protected virtual void OnAfterCellActivate(EventArgs e) { var h = AfterCellActivate; if (h != null) h(this, e); }
        internal void RaiseAfterExitEditMode() { var h = AfterExitEditMode; if (h != null) h(this, EventArgs.Empty); }
        internal void RaiseAfterSelectChange() { var h = AfterSelectChange; if (h != null) h(this, EventArgs.Empty); }
        internal void RaiseCellChange(UltraGridCell cell) { var h = CellChange; if (h != null) h(this, new CellEventArgs(cell)); }
        internal void RaiseAfterCellUpdate(UltraGridCell cell) { var h = AfterCellUpdate; if (h != null) h(this, new CellEventArgs(cell)); }
        internal void RaiseClickCellButton(UltraGridCell cell) { var h = ClickCellButton; if (h != null) h(this, new CellEventArgs(cell)); }
        internal void RaiseClickCell(UltraGridCell cell) { var h = ClickCell; if (h != null) h(this, new ClickCellEventArgs(cell)); }
        internal void RaiseDoubleClickCell(UltraGridCell cell) { var h = DoubleClickCell; if (h != null) h(this, new DoubleClickCellEventArgs(cell)); }
        internal void RaiseDoubleClickRow(UltraGridRow row) { var h = DoubleClickRow; if (h != null) h(this, new DoubleClickRowEventArgs(row)); }
        internal void RaiseAfterRowFilterChanged(UltraGridColumn column) { var h = AfterRowFilterChanged; if (h != null) h(this, new AfterRowFilterChangedEventArgs(column, rows)); }
        internal void RaiseKeyDown(KeyEventArgs e) { OnKeyDown(e); }
        internal void RaiseKeyUp(KeyEventArgs e) { OnKeyUp(e); }
        internal void RaiseKeyPress(KeyPressEventArgs e) { OnKeyPress(e); }
        internal void RaiseMouseDown(MouseEventArgs e) { OnMouseDown(e); }
        internal void RaiseMouseUp(MouseEventArgs e) { OnMouseUp(e); }
        internal void RaiseClick(EventArgs e) { OnClick(e); }
        internal void RaiseDoubleClick(EventArgs e) { OnDoubleClick(e); }

        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); Display.Rebuild(); }
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); Display.Focus(); }
    }

    /// <summary>The grid control.</summary>
    public class UltraGrid : UltraGridBase
    {
        public UltraGrid() { }
    }
}
