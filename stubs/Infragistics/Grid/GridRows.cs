// Stand-in for the grid's row model (Infragistics.Win.UltraWinGrid): rows over the bound list items, their
// cells (reading and writing the bound properties), group-by rows, selection and summaries.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>A row of the grid: one item of the bound list (or a group of rows, see UltraGridGroupByRow).</summary>
    public class UltraGridRow
    {
        private CellsCollection cells;
        private AppearanceBase appearance, cellAppearance;
        private Dictionary<UltraGridColumn, object> unboundValues;
        private RowsCollection childRows;

        internal UltraGridRow(UltraGridBand band, object listObject, RowsCollection parentCollection)
        {
            Band = band;
            ListObject = listObject;
            ParentCollection = parentCollection;
        }

        public UltraGridBand Band { get; internal set; }
        public object ListObject { get; internal set; }
        public RowsCollection ParentCollection { get; internal set; }
        public UltraGridRow ParentRow { get { return ParentCollection == null ? null : ParentCollection.ParentRow; } }
        internal UltraGridBase Grid { get { return Band == null || Band.Layout == null ? null : Band.Layout.Grid; } }

        /// <summary>Position of the row in its collection.</summary>
        public int Index { get { return ParentCollection == null ? -1 : ParentCollection.IndexOf(this); } }
        /// <summary>Position of the item in the bound list.</summary>
        public int ListIndex
        {
            get
            {
                var list = ParentCollection == null ? null : ParentCollection.SourceList;
                return list == null || ListObject == null ? -1 : list.IndexOf(ListObject);
            }
        }
        public int VisibleIndex { get { return ParentCollection == null ? -1 : ParentCollection.VisibleRows().ToList().IndexOf(this); } }

        public virtual bool IsGroupByRow { get { return false; } }
        public bool IsDataRow { get { return !IsGroupByRow; } }
        public bool IsActiveRow { get { return Grid != null && ReferenceEquals(Grid.ActiveRow, this); } }
        /// <summary>
        /// Always false in this stub, so rows never count as filtered out and every row-counting or
        /// enumerating member that tests it is unaffected by column filters; Infragistics reports
        /// true for rows that the active row filters exclude.
        /// </summary>
        public bool IsFilteredOut { get { return false; } }
        public bool Hidden { get; set; }
        public bool Expanded { get; set; }
        public bool HasChild() { return childRows != null && childRows.Count > 0; }

        public CellsCollection Cells { get { return IsGroupByRow ? null : (cells ?? (cells = new CellsCollection(this))); } }
        public AppearanceBase Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public AppearanceBase CellAppearance { get { return cellAppearance ?? (cellAppearance = new Appearance()); } set { cellAppearance = value; } }
        internal bool HasAppearance { get { return appearance != null; } }
        internal bool HasCellAppearance { get { return cellAppearance != null; } }

        /// <summary>Rows of the child band (multi-band data from a DataSet relation).</summary>
        public RowsCollection ChildRows { get { return childRows; } internal set { childRows = value; } }

        public bool Selected
        {
            get { return Grid != null && Grid.Selected.Rows.Contains(this); }
            set
            {
                if (Grid == null) return;
                if (value) Grid.Selected.Rows.Add(this); else Grid.Selected.Rows.Remove(this);
            }
        }

        public object GetCellValue(UltraGridColumn column)
        {
            if (column == null) throw new ArgumentNullException("column");
            if (column.IsBound && ListObject != null) return column.PropertyDescriptor.GetValue(ListObject);
            object v;
            if (unboundValues != null && unboundValues.TryGetValue(column, out v)) return v;
            return column.DefaultCellValue;
        }

        public string GetCellText(UltraGridColumn column) { return column.FormatValue(GetCellValue(column)); }

        internal void SetCellValue(UltraGridColumn column, object value)
        {
            if (column.IsBound && ListObject != null)
            {
                var pd = column.PropertyDescriptor;
                if (pd.IsReadOnly) throw new InvalidOperationException("Column '" + column.Key + "' is read-only.");
                pd.SetValue(ListObject, ConvertForColumn(value, pd.PropertyType, ListObject is DataRowView));
            }
            else
            {
                if (unboundValues == null) unboundValues = new Dictionary<UltraGridColumn, object>();
                unboundValues[column] = value;
            }
            if (Grid != null) Grid.OnRowValuesChanged(this);
        }

        internal static object ConvertForColumn(object value, Type type, bool dataRow)
        {
            if (value == null || value is DBNull)
            {
                if (dataRow) return DBNull.Value;
                return type.IsValueType && Nullable.GetUnderlyingType(type) == null ? Activator.CreateInstance(type) : null;
            }
            Type target = Nullable.GetUnderlyingType(type) ?? type;
            if (target.IsInstanceOfType(value) || target == typeof(object)) return value;
            if (value is string && string.IsNullOrEmpty((string)value) && target != typeof(string))
                return dataRow ? (object)DBNull.Value : (target.IsValueType && target == type ? Activator.CreateInstance(target) : null);
            try
            {
                if (target.IsEnum) return Enum.ToObject(target, Convert.ChangeType(value, Enum.GetUnderlyingType(target), CultureInfo.CurrentCulture));
                return Convert.ChangeType(value, target, CultureInfo.CurrentCulture);
            }
            catch (Exception ex) when (ex is InvalidCastException || ex is FormatException || ex is OverflowException)
            {
                return value;
            }
        }

        /// <summary>Deletes the row's item from the bound list (asking first when displayPrompt is set).</summary>
        public bool Delete(bool displayPrompt)
        {
            if (displayPrompt &&
                MessageBox.Show("¿Eliminar la fila seleccionada?", "Eliminar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes)
                return false;
            var grid = Grid;
            if (grid != null) grid.DeleteRow(this);
            else if (ParentCollection != null) ParentCollection.RemoveInternal(this);
            return true;
        }

        public bool Delete() { return Delete(true); }

        /// <summary>Makes this the grid's active row.</summary>
        public void Activate() { if (Grid != null) Grid.ActiveRow = this; }

        /// <summary>Commits pending changes of the item to its list.</summary>
        public bool Update()
        {
            var eo = ListObject as IEditableObject;
            if (eo != null) eo.EndEdit();
            return true;
        }

        public void Refresh() { if (Grid != null) Grid.RefreshDisplay(); }
        public void Refresh(RefreshRow action)
        {
            if (action == RefreshRow.FireInitializeRow && Grid != null) Grid.FireInitializeRow(this, true);
            else Refresh();
        }

        public void ExpandAll() { Expanded = true; if (childRows != null) childRows.ExpandAll(true); }
        public void CollapseAll() { Expanded = false; if (childRows != null) childRows.CollapseAll(true); }
    }

    /// <summary>A row that groups the rows with one value of a group-by column.</summary>
    public class UltraGridGroupByRow : UltraGridRow
    {
        private string description;

        internal UltraGridGroupByRow(UltraGridBand band, UltraGridColumn column, object value, RowsCollection parentCollection)
            : base(band, null, parentCollection)
        {
            Column = column;
            Value = value;
            Rows = new RowsCollection(band, this);
        }

        public override bool IsGroupByRow { get { return true; } }
        public UltraGridColumn Column { get; private set; }
        public object Value { get; private set; }
        public RowsCollection Rows { get; private set; }
        public string ValueAsDisplayText { get { return Column.FormatValue(Value); } }
        public string Description
        {
            get { return description ?? (Column.Header.Caption + ": " + ValueAsDisplayText + " (" + Rows.Count + ")"); }
            set { description = value; }
        }
    }

    /// <summary>A cell: one column's value of one row.</summary>
    public class UltraGridCell
    {
        private AppearanceBase appearance, activeAppearance, buttonAppearance;
        private Activation? activation;

        internal UltraGridCell(UltraGridRow row, UltraGridColumn column) { Row = row; Column = column; }

        public UltraGridRow Row { get; private set; }
        public UltraGridColumn Column { get; private set; }
        public UltraGridBand Band { get { return Column.Band; } }

        public object Value
        {
            get { return Row.GetCellValue(Column); }
            set { Row.SetCellValue(Column, value); }
        }

        /// <summary>The value as it is shown: the column's Format applied.</summary>
        public string Text { get { return Column.FormatValue(Value); } }
        /// <summary>
        /// Returns the current value in this stub, so it never differs from Value; in Infragistics
        /// it gives the value the cell had before the pending edit of the row, which lets callers
        /// detect or undo changes.
        /// </summary>
        public object OriginalValue { get { return Value; } }

        public Activation Activation { get { return activation ?? Column.CellActivation; } set { activation = value; } }
        public AppearanceBase Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public AppearanceBase ActiveAppearance { get { return activeAppearance ?? (activeAppearance = new Appearance()); } set { activeAppearance = value; } }
        public AppearanceBase ButtonAppearance { get { return buttonAppearance ?? (buttonAppearance = new Appearance()); } set { buttonAppearance = value; } }
        internal bool HasAppearance { get { return appearance != null; } }

        public bool IsActiveCell { get { var g = Row.Grid; return g != null && ReferenceEquals(g.ActiveCell, this); } }
        public bool IsInEditMode { get { var g = Row.Grid; return g != null && g.IsInEditMode(this); } }
        public bool Selected { get; set; }
        public bool Hidden { get; set; }

        public void Activate() { var g = Row.Grid; if (g != null) g.ActiveCell = this; }
        public void Refresh() { var g = Row.Grid; if (g != null) g.RefreshDisplay(); }
    }

    /// <summary>The cells of a row, by column key, index or column.</summary>
    public class CellsCollection : IEnumerable
    {
        private readonly UltraGridRow row;
        private readonly Dictionary<UltraGridColumn, UltraGridCell> cells = new Dictionary<UltraGridColumn, UltraGridCell>();

        internal CellsCollection(UltraGridRow row) { this.row = row; }

        public int Count { get { return row.Band.Columns.Count; } }
        public UltraGridCell this[string key] { get { return this[row.Band.Columns[key]]; } }
        public UltraGridCell this[int index] { get { return this[row.Band.Columns[index]]; } }
        public UltraGridCell this[UltraGridColumn column]
        {
            get
            {
                if (column.Band != row.Band) column = row.Band.Columns[column.Key];
                UltraGridCell c;
                if (!cells.TryGetValue(column, out c)) { c = new UltraGridCell(row, column); cells[column] = c; }
                return c;
            }
        }
        public bool Contains(string key) { return row.Band.Columns.Exists(key); }
        public bool Exists(string key) { return Contains(key); }
        internal bool HasCell(UltraGridColumn column) { return cells.ContainsKey(column); }
        internal UltraGridCell Peek(UltraGridColumn column) { UltraGridCell c; cells.TryGetValue(column, out c); return c; }
        public IEnumerator GetEnumerator() { return row.Band.Columns.All().Select(c => this[c]).ToArray().GetEnumerator(); }
    }

    /// <summary>Enumerates rows (MoveNext/Current) over a snapshot.</summary>
    public class RowEnumerator : IEnumerator, IEnumerable
    {
        private readonly UltraGridRow[] items;
        private int pos = -1;
        internal RowEnumerator(UltraGridRow[] items) { this.items = items; }
        public UltraGridRow Current { get { return items[pos]; } }
        object IEnumerator.Current { get { return Current; } }
        public bool MoveNext() { return ++pos < items.Length; }
        public void Reset() { pos = -1; }
        public IEnumerator GetEnumerator() { return new RowEnumerator(items); }
    }

    /// <summary>The rows of one band under one parent (or of one group).</summary>
    public class RowsCollection : IEnumerable
    {
        private readonly List<UltraGridRow> list = new List<UltraGridRow>();

        internal RowsCollection(UltraGridBand band, UltraGridRow parentRow)
        {
            Band = band;
            ParentRow = parentRow;
            SummaryValues = new SummaryValuesCollection(this);
        }

        public UltraGridBand Band { get; internal set; }
        public UltraGridRow ParentRow { get; private set; }
        /// <summary>The bound list these rows come from (null for group-by collections).</summary>
        internal IList SourceList { get; set; }
        public SummaryValuesCollection SummaryValues { get; private set; }

        public int Count { get { return list.Count; } }
        public UltraGridRow this[int index] { get { return list[index]; } }
        public int IndexOf(UltraGridRow row) { return list.IndexOf(row); }
        public bool Contains(UltraGridRow row) { return list.Contains(row); }
        internal void AddInternal(UltraGridRow row) { row.ParentCollection = this; list.Add(row); }
        internal void RemoveInternal(UltraGridRow row) { list.Remove(row); }
        internal void ClearInternal() { list.Clear(); }
        internal List<UltraGridRow> Items { get { return list; } }
        public bool IsGroupByRows { get { return list.Count > 0 && list[0].IsGroupByRow; } }

        public RowEnumerator GetEnumerator() { return new RowEnumerator(list.ToArray()); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
        public UltraGridRow[] All { get { return list.ToArray(); } }
        public UltraGridRow[] ToArray() { return list.ToArray(); }

        internal IEnumerable<UltraGridRow> VisibleRows() { return list.Where(r => !r.Hidden); }

        /// <summary>Every data row under this collection (through groups and, when asked, child bands).</summary>
        internal IEnumerable<UltraGridRow> DataRows(bool includeChildBands)
        {
            foreach (var r in list)
            {
                var g = r as UltraGridGroupByRow;
                if (g != null) { foreach (var d in g.Rows.DataRows(includeChildBands)) yield return d; continue; }
                yield return r;
                if (includeChildBands && r.ChildRows != null)
                    foreach (var d in r.ChildRows.DataRows(true)) yield return d;
            }
        }

        public int VisibleRowCount
        {
            get
            {
                int n = 0;
                foreach (var r in VisibleRows())
                {
                    n++;
                    var g = r as UltraGridGroupByRow;
                    if (g != null && g.Expanded) n += g.Rows.VisibleRowCount;
                    else if (r.Expanded && r.ChildRows != null) n += r.ChildRows.VisibleRowCount;
                }
                return n;
            }
        }

        public int FilteredInNonGroupByRowCount { get { return DataRows(false).Count(r => !r.Hidden && !r.IsFilteredOut); } }
        public UltraGridRow[] GetFilteredInNonGroupByRows() { return DataRows(false).Where(r => !r.Hidden && !r.IsFilteredOut).ToArray(); }
        public UltraGridRow[] GetAllNonGroupByRows() { return DataRows(false).ToArray(); }

        /// <summary>Enumerates rows of the given type, through all groups and bands below.</summary>
        public IEnumerable GetRowEnumerator(GridRowType rowTypes, UltraGridBand band, UltraGridBand lowestLevelBand)
        {
            // The lowestLevelBand argument is ignored here, so data rows of every child band below
            // are included (only band filters the result), whereas Infragistics stops descending
            // at the given lowest band.
            IEnumerable<UltraGridRow> rows;
            if (rowTypes == GridRowType.DataRow) rows = DataRows(true);
            else rows = AllGroupByRows(this);
            if (band != null) rows = rows.Where(r => r.Band == band);
            return new RowEnumerator(rows.ToArray());
        }

        private static IEnumerable<UltraGridRow> AllGroupByRows(RowsCollection rows)
        {
            foreach (var r in rows.list)
            {
                var g = r as UltraGridGroupByRow;
                if (g == null) continue;
                yield return g;
                foreach (var x in AllGroupByRows(g.Rows)) yield return x;
            }
        }

        public void ExpandAll(bool recursive)
        {
            foreach (var r in list)
            {
                r.Expanded = true;
                if (!recursive) continue;
                var g = r as UltraGridGroupByRow;
                if (g != null) g.Rows.ExpandAll(true);
                else if (r.ChildRows != null) r.ChildRows.ExpandAll(true);
            }
            var grid = Band == null || Band.Layout == null ? null : Band.Layout.Grid;
            if (grid != null) grid.RefreshDisplay();
        }

        public void CollapseAll(bool recursive)
        {
            foreach (var r in list)
            {
                r.Expanded = false;
                if (!recursive) continue;
                var g = r as UltraGridGroupByRow;
                if (g != null) g.Rows.CollapseAll(true);
                else if (r.ChildRows != null) r.ChildRows.CollapseAll(true);
            }
            var grid = Band == null || Band.Layout == null ? null : Band.Layout.Grid;
            if (grid != null) grid.RefreshDisplay();
        }

        public void Refresh(RefreshRow action)
        {
            var grid = Band == null || Band.Layout == null ? null : Band.Layout.Grid;
            if (grid == null) return;
            if (action == RefreshRow.ReloadData) grid.ReloadData();
            else if (action == RefreshRow.FireInitializeRow) foreach (var r in DataRows(false).ToArray()) grid.FireInitializeRow(r, true);
            else grid.RefreshDisplay();
        }

        /// <summary>
        /// The recursive flag is ignored in this stub and the call acts exactly like
        /// Refresh(action) on this collection's own rows, whereas Infragistics also applies the
        /// refresh to descendant rows when it is true.
        /// </summary>
        public void Refresh(RefreshRow action, bool recursive) { Refresh(action); }
    }

    /// <summary>The selected rows of the grid.</summary>
    public class SelectedRowsCollection : IEnumerable
    {
        private readonly List<UltraGridRow> list = new List<UltraGridRow>();
        private readonly UltraGridBase grid;
        internal SelectedRowsCollection(UltraGridBase grid) { this.grid = grid; }
        public int Count { get { return list.Count; } }
        public UltraGridRow this[int index] { get { return list[index]; } }
        public bool Contains(UltraGridRow row) { return list.Contains(row); }
        public void Add(UltraGridRow row) { if (!list.Contains(row)) { list.Add(row); grid.OnSelectionChanged(); } }
        public void AddRange(UltraGridRow[] rows) { foreach (var r in rows) Add(r); }
        public void Remove(UltraGridRow row) { if (list.Remove(row)) grid.OnSelectionChanged(); }
        public void Clear() { if (list.Count > 0) { list.Clear(); grid.OnSelectionChanged(); } }
        internal void RemoveMissing(Func<UltraGridRow, bool> stillThere) { list.RemoveAll(r => !stillThere(r)); }
        public IEnumerator GetEnumerator() { return list.ToArray().GetEnumerator(); }
        public UltraGridRow[] All { get { return list.ToArray(); } }
    }

    public class SelectedCellsCollection : IEnumerable
    {
        private readonly List<UltraGridCell> list = new List<UltraGridCell>();
        public int Count { get { return list.Count; } }
        public UltraGridCell this[int index] { get { return list[index]; } }
        public void Add(UltraGridCell cell) { if (!list.Contains(cell)) list.Add(cell); }
        public void Clear() { list.Clear(); }
        public IEnumerator GetEnumerator() { return list.ToArray().GetEnumerator(); }
    }

    /// <summary>What is selected in the grid.</summary>
    public class Selected
    {
        internal Selected(UltraGridBase grid) { Rows = new SelectedRowsCollection(grid); Cells = new SelectedCellsCollection(); }
        public SelectedRowsCollection Rows { get; private set; }
        public SelectedCellsCollection Cells { get; private set; }
    }
}
