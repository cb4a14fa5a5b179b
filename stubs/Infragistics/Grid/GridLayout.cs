// Stand-in for the grid's layout model (Infragistics.Win.UltraWinGrid): layout, override settings, bands,
// columns and headers. Kept apart from the display: print, export and the screen all read this model.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Xml;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>Settings that a band takes from the layout unless it sets its own.</summary>
    public class UltraGridOverride
    {
        private readonly Dictionary<string, AppearanceBase> appearances = new Dictionary<string, AppearanceBase>();

        private AppearanceBase Get(string name)
        {
            AppearanceBase a;
            if (!appearances.TryGetValue(name, out a)) { a = new Appearance(); appearances[name] = a; }
            return a;
        }
        private void Set(string name, AppearanceBase value) { appearances[name] = value ?? new Appearance(); }
        internal bool HasAppearance(string name) { return appearances.ContainsKey(name); }

        public AppearanceBase ActiveCellAppearance { get { return Get("ActiveCell"); } set { Set("ActiveCell", value); } }
        public AppearanceBase ActiveRowAppearance { get { return Get("ActiveRow"); } set { Set("ActiveRow", value); } }
        public AppearanceBase CardAreaAppearance { get { return Get("CardArea"); } set { Set("CardArea", value); } }
        public AppearanceBase CellAppearance { get { return Get("Cell"); } set { Set("Cell", value); } }
        public AppearanceBase FilterRowAppearance { get { return Get("FilterRow"); } set { Set("FilterRow", value); } }
        public AppearanceBase FixedHeaderAppearance { get { return Get("FixedHeader"); } set { Set("FixedHeader", value); } }
        public AppearanceBase GroupByRowAppearance { get { return Get("GroupByRow"); } set { Set("GroupByRow", value); } }
        public AppearanceBase HeaderAppearance { get { return Get("Header"); } set { Set("Header", value); } }
        public AppearanceBase HotTrackHeaderAppearance { get { return Get("HotTrackHeader"); } set { Set("HotTrackHeader", value); } }
        public AppearanceBase RowAppearance { get { return Get("Row"); } set { Set("Row", value); } }
        public AppearanceBase RowSelectorHeaderAppearance { get { return Get("RowSelectorHeader"); } set { Set("RowSelectorHeader", value); } }
        public AppearanceBase SpecialRowSeparatorAppearance { get { return Get("SpecialRowSeparator"); } set { Set("SpecialRowSeparator", value); } }
        public AppearanceBase SummaryValueAppearance { get { return Get("SummaryValue"); } set { Set("SummaryValue", value); } }
        public AppearanceBase TemplateAddRowAppearance { get { return Get("TemplateAddRow"); } set { Set("TemplateAddRow", value); } }

        public DefaultableBoolean ActiveAppearancesEnabled { get; set; }
        public AllowAddNew AllowAddNew { get; set; }
        public AllowColMoving AllowColMoving { get; set; }
        public AllowColSizing AllowColSizing { get; set; }
        public AllowColSwapping AllowColSwapping { get; set; }
        public DefaultableBoolean AllowDelete { get; set; }
        public DefaultableBoolean AllowGroupBy { get; set; }
        public DefaultableBoolean AllowRowFiltering { get; set; }
        public AllowRowSummaries AllowRowSummaries { get; set; }
        public DefaultableBoolean AllowUpdate { get; set; }
        public UIElementBorderStyle BorderStyleCell { get; set; }
        public UIElementBorderStyle BorderStyleRow { get; set; }
        public UIElementBorderStyle BorderStyleSpecialRowSeparator { get; set; }
        public CellClickAction CellClickAction { get; set; }
        public int CellPadding { get; set; }
        public FilterOperatorDefaultValue FilterOperatorDefaultValue { get; set; }
        public FilterOperatorLocation FilterOperatorLocation { get; set; }
        public FilterUIType FilterUIType { get; set; }
        public GroupBySummaryDisplayStyle GroupBySummaryDisplayStyle { get; set; }
        public HeaderCheckBoxVisibility HeaderCheckBoxVisibility { get; set; }
        public HeaderClickAction HeaderClickAction { get; set; }
        public HeaderPlacement HeaderPlacement { get; set; }
        public HeaderStyle HeaderStyle { get; set; }
        public RowSelectorHeaderStyle RowSelectorHeaderStyle { get; set; }
        public RowSelectorNumberStyle RowSelectorNumberStyle { get; set; }
        public DefaultableBoolean RowSelectors { get; set; }
        public DefaultableBoolean SelectedAppearancesEnabled { get; set; }
        public SelectType SelectTypeCell { get; set; }
        public SelectType SelectTypeCol { get; set; }
        public SelectType SelectTypeGroupByRow { get; set; }
        public SelectType SelectTypeRow { get; set; }
        public SpecialRowSeparator SpecialRowSeparator { get; set; }
        public int SpecialRowSeparatorHeight { get; set; }
        public SummaryDisplayAreas SummaryDisplayArea { get; set; }
        public DefaultableBoolean SummaryFooterCaptionVisible { get; set; }
        public DefaultableBoolean WrapHeaderText { get; set; }
    }

    /// <summary>The group-by box above the grid (stored).</summary>
    public class GroupByBox
    {
        private AppearanceBase appearance, bandLabelAppearance, promptAppearance;
        public AppearanceBase Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public AppearanceBase BandLabelAppearance { get { return bandLabelAppearance ?? (bandLabelAppearance = new Appearance()); } set { bandLabelAppearance = value; } }
        public AppearanceBase PromptAppearance { get { return promptAppearance ?? (promptAppearance = new Appearance()); } set { promptAppearance = value; } }
        public UIElementBorderStyle BorderStyle { get; set; }
        public string Prompt { get; set; }
        public bool Hidden { get; set; }
        public ShowBandLabels ShowBandLabels { get; set; }
    }

    /// <summary>Position of a column or group in a row layout (stored).</summary>
    public class RowLayoutColumnInfo
    {
        public int OriginX { get; set; }
        public int OriginY { get; set; }
        public int SpanX { get; set; }
        public int SpanY { get; set; }
        public int LabelSpan { get; set; }
        public Size PreferredCellSize { get; set; }
        public Size PreferredLabelSize { get; set; }
    }

    /// <summary>A header: caption and position of a column, band or group.</summary>
    public class HeaderBase
    {
        private string caption;
        private AppearanceBase appearance;

        private int visiblePosition;
        public virtual string Caption { get { return caption ?? DefaultCaption; } set { caption = value; Changed(); } }
        protected virtual string DefaultCaption { get { return string.Empty; } }
        public int VisiblePosition { get { return visiblePosition; } set { visiblePosition = value; Changed(); } }
        /// <summary>A change the screen shows: the column's header tells its grid to show it again.</summary>
        protected virtual void Changed() { }
        public AppearanceBase Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public bool HasAppearance { get { return appearance != null; } }
        public bool Fixed { get; set; }
        public DefaultableBoolean FixOnRight { get; set; }
        public HeaderCheckBoxVisibility CheckBoxVisibility { get; set; }
        public TextOrientationInfo TextOrientation { get; set; }
        public bool Enabled { get; set; } = true;
    }

    public class ColumnHeader : HeaderBase
    {
        internal ColumnHeader(UltraGridColumn column) { Column = column; }
        public UltraGridColumn Column { get; private set; }
        protected override string DefaultCaption { get { return Column.Key ?? string.Empty; } }
        protected override void Changed() { if (Column != null) Column.Changed(); }
    }

    public class BandHeader : HeaderBase
    {
        internal BandHeader(UltraGridBand band) { Band = band; }
        public UltraGridBand Band { get; private set; }
        protected override string DefaultCaption { get { return Band.Key ?? string.Empty; } }
    }

    public class GroupHeader : HeaderBase
    {
        internal GroupHeader(UltraGridGroup group) { Group = group; }
        public UltraGridGroup Group { get; private set; }
        protected override string DefaultCaption { get { return Group.Key ?? string.Empty; } }
    }

    /// <summary>A column group of a band (stored).</summary>
    public class UltraGridGroup : KeyedSubObjectBase
    {
        public UltraGridGroup(int id) : this(null, id) { }
        public UltraGridGroup(string key, int id) : base(key)
        {
            Id = id;
            Header = new GroupHeader(this);
            RowLayoutGroupInfo = new RowLayoutColumnInfo();
        }
        public int Id { get; private set; }
        public GroupHeader Header { get; private set; }
        public RowLayoutColumnInfo RowLayoutGroupInfo { get; private set; }
    }

    public class GroupsCollection : KeyedSubObjectsCollectionBase<UltraGridGroup>
    {
        public void AddRange(UltraGridGroup[] groups) { foreach (var g in groups) Add(g); }
    }

    /// <summary>A column: bound to a property of the band's list, or unbound (its values kept per row).</summary>
    public class UltraGridColumn : KeyedSubObjectBase
    {
        private AppearanceBase cellAppearance, cellButtonAppearance, mergedCellAppearance;
        private Type dataType;
        private int width;

        public UltraGridColumn(string key) : this(key, -1) { }
        public UltraGridColumn(string key, int groupId) : this(key, groupId, null, 0, SortIndicator.None, false) { }
        /// <summary>
        /// In this stub groupId, valueList and sortIndex are ignored, whereas the grid's designer
        /// constructor applies them to the column's group, value list and sort position.
        /// </summary>
        public UltraGridColumn(string key, int groupId, object valueList, int sortIndex, SortIndicator sortIndicator, bool hidden)
            : base(key)
        {
            Header = new ColumnHeader(this);
            RowLayoutColumnInfo = new RowLayoutColumnInfo();
            SortIndicator = sortIndicator;
            Hidden = hidden;
            width = 100;
            Header.VisiblePosition = -1;
        }

        public ColumnHeader Header { get; private set; }
        public UltraGridBand Band { get; internal set; }
        public int Index { get { return Band == null ? -1 : Band.Columns.IndexOf(this); } }

        /// <summary>The property this column reads and writes, when it is bound.</summary>
        public PropertyDescriptor PropertyDescriptor { get; internal set; }
        public bool IsBound { get { return PropertyDescriptor != null; } }
        /// <summary>Created by binding (not by the designer or the code): dropped when a new source lacks it.</summary>
        internal bool FromSource { get; set; }
        public Type DataType
        {
            get { return dataType ?? (PropertyDescriptor != null ? PropertyDescriptor.PropertyType : typeof(string)); }
            set { dataType = value; }
        }

        private bool hidden;
        private string format, nullText;
        public bool Hidden { get { return hidden; } set { hidden = value; Changed(); } }
        public int Width { get { return width; } set { width = value; Changed(); } }
        public int MinWidth { get; set; }
        public int MaxWidth { get; set; }
        public string Format { get { return format; } set { format = value; Changed(); } }
        public IFormatProvider FormatInfo { get; set; }
        public string MaskInput { get; set; }
        public char PromptChar { get; set; }
        public Activation CellActivation { get; set; }
        public CellClickAction CellClickAction { get; set; }
        public ColumnStyle Style { get; set; }
        public ButtonDisplayStyle ButtonDisplayStyle { get; set; }
        public FilterOperatorDefaultValue FilterOperatorDefaultValue { get; set; }
        public FilterOperandDropDownItems FilterOperandDropDownItems { get; set; }
        public MergedCellStyle MergedCellStyle { get; set; }
        public MergedCellEvaluationType MergedCellEvaluationType { get; set; }
        public SortIndicator SortIndicator { get; set; }
        public object DefaultCellValue { get; set; }
        public string Formula { get; set; }
        public bool VertScrollBar { get; set; }
        public bool Nullable { get; set; }
        /// <summary>The text an empty (null) cell shows.</summary>
        public string NullText { get { return nullText; } set { nullText = value; Changed(); } }

        /// <summary>What the screen shows of the column changed: the grid shows its columns again once the code is done.</summary>
        internal void Changed()
        {
            var layout = Band == null ? null : Band.Layout;
            if (layout != null && layout.Grid != null) layout.Grid.ScheduleRefreshDisplay();
        }
        /// <summary>Whether the filter row filters this column (Default: as the band/layout says).</summary>
        public DefaultableBoolean AllowRowFiltering { get; set; }
        /// <summary>Whether the column hides while the rows are grouped by it (stored).</summary>
        public DefaultableBoolean HiddenWhenGroupBy { get; set; }
        public RowLayoutColumnInfo RowLayoutColumnInfo { get; private set; }

        public AppearanceBase CellAppearance { get { return cellAppearance ?? (cellAppearance = new Appearance()); } set { cellAppearance = value; } }
        public bool HasCellAppearance { get { return cellAppearance != null; } }
        public AppearanceBase CellButtonAppearance { get { return cellButtonAppearance ?? (cellButtonAppearance = new Appearance()); } set { cellButtonAppearance = value; } }
        public AppearanceBase MergedCellAppearance { get { return mergedCellAppearance ?? (mergedCellAppearance = new Appearance()); } set { mergedCellAppearance = value; } }

        /// <summary>Whether cells of this column take edits: column activation, then band and layout AllowUpdate.</summary>
        internal bool AllowsEdit
        {
            get
            {
                if (CellActivation != Activation.AllowEdit) return false;
                if (Band != null && Band.EffectiveOverride(o => o.AllowUpdate, DefaultableBoolean.Default) == DefaultableBoolean.False) return false;
                return true;
            }
        }

        /// <summary>The text of a value as this column shows it (its Format applied).</summary>
        public string FormatValue(object value)
        {
            if (value == null || value is DBNull) return NullText ?? string.Empty;
            if (!string.IsNullOrEmpty(Format))
            {
                var f = value as IFormattable;
                if (f != null)
                {
                    try { return f.ToString(Format, FormatInfo); } catch (FormatException) { }
                }
            }
            if (value is bool) return (bool)value ? "True" : "False";
            return Convert.ToString(value);
        }

        /// <summary>
        /// Both overloads do nothing in this stub, whereas the grid sizes the column's width to fit
        /// its header and cell contents.
        /// </summary>
        public void PerformAutoResize() { }
        public void PerformAutoResize(PerformAutoSizeType type) { }
    }

    /// <summary>Enumerates columns (MoveNext/Current) over a snapshot.</summary>
    public class ColumnEnumerator : IEnumerator
    {
        private readonly UltraGridColumn[] items;
        private int pos = -1;
        internal ColumnEnumerator(UltraGridColumn[] items) { this.items = items; }
        public UltraGridColumn Current { get { return items[pos]; } }
        object IEnumerator.Current { get { return Current; } }
        public bool MoveNext() { return ++pos < items.Length; }
        public void Reset() { pos = -1; }
    }

    /// <summary>The columns of a band, by key or index (the project also names this type UltraGridColumnsCollection).</summary>
    public class UltraGridColumnsCollection : IEnumerable
    {
        private readonly List<UltraGridColumn> list = new List<UltraGridColumn>();
        internal UltraGridColumnsCollection(UltraGridBand band) { Band = band; }

        public UltraGridBand Band { get; private set; }
        public int Count { get { return list.Count; } }
        public UltraGridColumn this[int index] { get { return list[index]; } }
        public UltraGridColumn this[string key]
        {
            get
            {
                int i = IndexOf(key);
                if (i < 0) throw new ArgumentException("Key not found: '" + key + "'", "key");
                return list[i];
            }
        }
        public UltraGridColumn this[UltraGridColumn column] { get { return this[column.Key]; } }

        public int IndexOf(string key)
        {
            for (int i = 0; i < list.Count; i++)
                if (string.Equals(list[i].Key, key, StringComparison.OrdinalIgnoreCase)) return i;
            return -1;
        }
        public int IndexOf(UltraGridColumn column) { return list.IndexOf(column); }
        public bool Exists(string key) { return IndexOf(key) >= 0; }
        public bool Contains(UltraGridColumn column) { return list.Contains(column); }

        /// <summary>Adds an unbound column.</summary>
        public UltraGridColumn Add(string key) { return Add(key, null); }
        public UltraGridColumn Add(string key, string caption)
        {
            var c = new UltraGridColumn(key);
            if (caption != null) c.Header.Caption = caption;
            Add(c);
            return c;
        }
        public int Add(UltraGridColumn column)
        {
            int existing = IndexOf(column.Key);
            if (existing >= 0 && !ReferenceEquals(list[existing], column))
                throw new ArgumentException("A column with key '" + column.Key + "' already exists.");
            if (existing >= 0) return existing;
            column.Band = Band;
            if (column.Header.VisiblePosition < 0) column.Header.VisiblePosition = list.Count;
            list.Add(column);
            return list.Count - 1;
        }
        public void AddRange(object[] columns) { foreach (var o in columns) Add((UltraGridColumn)o); }
        public void Remove(UltraGridColumn column) { if (list.Remove(column)) column.Band = null; }
        public void Remove(string key) { int i = IndexOf(key); if (i >= 0) Remove(list[i]); }
        public void ClearUnbound() { foreach (var c in list.ToArray()) if (!c.IsBound) Remove(c); }
        internal void Insert(int index, UltraGridColumn column) { column.Band = Band; list.Insert(index, column); }

        /// <summary>The visible columns in the order of their VisiblePosition.</summary>
        public UltraGridColumn[] VisibleInOrder()
        {
            return list.Where(c => !c.Hidden)
                       .Select((c, i) => new { c, i })
                       .OrderBy(x => x.c.Header.VisiblePosition).ThenBy(x => x.i)
                       .Select(x => x.c).ToArray();
        }

        public ColumnEnumerator GetEnumerator() { return new ColumnEnumerator(list.ToArray()); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
        public UltraGridColumn[] All() { return list.ToArray(); }
    }

    public class ColumnsCollection : UltraGridColumnsCollection
    {
        internal ColumnsCollection(UltraGridBand band) : base(band) { }
    }

    /// <summary>
    /// The band's column filters. The stand-in has no filter row (every row stays filtered in), so there is
    /// never a filter to clear.
    /// </summary>
    public class ColumnFiltersCollection
    {
        internal ColumnFiltersCollection() { }
        /// <summary>
        /// Count is fixed at zero and ClearAllFilters does nothing in this stub, whereas the grid's
        /// own collection holds the band's column filters and ClearAllFilters clears their
        /// conditions.
        /// </summary>
        public int Count { get { return 0; } }
        public void ClearAllFilters() { }
    }

    /// <summary>Columns the band is sorted (and grouped) by.</summary>
    public class SortedColumnsCollection : IEnumerable
    {
        private readonly List<UltraGridColumn> list = new List<UltraGridColumn>();
        private readonly HashSet<UltraGridColumn> groupBy = new HashSet<UltraGridColumn>();
        internal SortedColumnsCollection(UltraGridBand band) { Band = band; }
        public UltraGridBand Band { get; private set; }
        public int Count { get { return list.Count; } }
        public UltraGridColumn this[int index] { get { return list[index]; } }
        public UltraGridColumn this[string key] { get { return list.First(c => string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase)); } }

        public int Add(string key, bool descending) { return Add(Band.Columns[key], descending, false); }
        public int Add(string key, bool descending, bool groupBy) { return Add(Band.Columns[key], descending, groupBy); }
        public int Add(UltraGridColumn column, bool descending) { return Add(column, descending, false); }
        public int Add(UltraGridColumn column, bool descending, bool groupBy)
        {
            list.Remove(column);
            column.SortIndicator = descending ? SortIndicator.Descending : SortIndicator.Ascending;
            if (groupBy) this.groupBy.Add(column); else this.groupBy.Remove(column);
            // group-by columns come first, in the order they were added
            int at = groupBy ? list.Count(c => this.groupBy.Contains(c)) : list.Count;
            list.Insert(at, column);
            Band.OnSortChanged();
            return list.IndexOf(column);
        }
        public void Remove(UltraGridColumn column)
        {
            if (list.Remove(column)) { column.SortIndicator = SortIndicator.None; groupBy.Remove(column); Band.OnSortChanged(); }
        }
        public void Clear()
        {
            foreach (var c in list) c.SortIndicator = SortIndicator.None;
            list.Clear(); groupBy.Clear(); Band.OnSortChanged();
        }
        internal void ClearGroupBy()
        {
            if (groupBy.Count == 0) return;
            foreach (var c in groupBy) { list.Remove(c); c.SortIndicator = SortIndicator.None; }
            groupBy.Clear(); Band.OnSortChanged();
        }
        public bool IsGroupBy(UltraGridColumn column) { return groupBy.Contains(column); }
        internal UltraGridColumn[] GroupByColumns { get { return list.Where(c => groupBy.Contains(c)).ToArray(); } }
        public IEnumerator GetEnumerator() { return list.ToArray().GetEnumerator(); }
    }

    /// <summary>A band: the columns, summaries and settings of one level of the bound data.</summary>
    public class UltraGridBand : KeyedSubObjectBase
    {
        private UltraGridOverride bandOverride;

        public UltraGridBand(string key, int parentIndex) : base(key)
        {
            ParentIndex = parentIndex;
            Columns = new ColumnsCollection(this);
            Summaries = new SummarySettingsCollection(this);
            SortedColumns = new SortedColumnsCollection(this);
            Header = new BandHeader(this);
            Groups = new GroupsCollection();
            ColumnFilters = new ColumnFiltersCollection();
        }

        public ColumnFiltersCollection ColumnFilters { get; private set; }

        public int ParentIndex { get; internal set; }
        public UltraGridLayout Layout { get; internal set; }
        public int Index { get { return Layout == null ? -1 : Layout.Bands.IndexOf(this); } }
        public UltraGridBand ParentBand { get { return Layout == null || ParentIndex < 0 || ParentIndex >= Layout.Bands.Count ? null : Layout.Bands[ParentIndex]; } }
        /// <summary>The property of the parent band's items that gives this band's lists.</summary>
        internal PropertyDescriptor ParentProperty { get; set; }

        public ColumnsCollection Columns { get; private set; }
        public SummarySettingsCollection Summaries { get; private set; }
        public SortedColumnsCollection SortedColumns { get; private set; }
        public BandHeader Header { get; private set; }
        public GroupsCollection Groups { get; private set; }
        public UltraGridOverride Override { get { return bandOverride ?? (bandOverride = new UltraGridOverride()); } }
        public string SummaryFooterCaption { get; set; }
        public int ColHeaderLines { get; set; } = 1;
        public bool CardView { get; set; }
        public bool HeaderVisible { get; set; }
        public bool Hidden { get; set; }
        public bool ColHeadersVisible { get; set; } = true;

        /// <summary>The band's own override value, else the layout's, else the fallback.</summary>
        internal T EffectiveOverride<T>(Func<UltraGridOverride, T> get, T unset)
        {
            if (bandOverride != null)
            {
                T v = get(bandOverride);
                if (!EqualityComparer<T>.Default.Equals(v, unset)) return v;
            }
            if (Layout != null) return get(Layout.Override);
            return unset;
        }

        /// <summary>Restores the band's settings: sorting, summaries and column settings.</summary>
        public void Reset()
        {
            SortedColumns.Clear();
            Summaries.Clear();
            bandOverride = null;
            foreach (var c in Columns.All())
            {
                c.Hidden = false;
                c.Header.Caption = null;
                c.Format = null;
                c.CellActivation = Activation.AllowEdit;
            }
        }

        internal void OnSortChanged() { if (Layout != null && Layout.Grid != null) Layout.Grid.OnBandSortChanged(this); }
    }

    public class BandsCollection : IEnumerable
    {
        private readonly List<UltraGridBand> list = new List<UltraGridBand>();
        internal BandsCollection(UltraGridLayout layout) { Layout = layout; }
        public UltraGridLayout Layout { get; private set; }
        public int Count { get { return list.Count; } }
        /// <summary>A grid always has its root band (0), also before it is bound: binding fills that band.</summary>
        public UltraGridBand this[int index] { get { if (index == 0 && list.Count == 0) Add(new UltraGridBand("", -1)); return list[index]; } }
        public UltraGridBand this[string key]
        {
            get
            {
                var b = list.FirstOrDefault(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));
                if (b == null) throw new ArgumentException("Key not found: '" + key + "'", "key");
                return b;
            }
        }
        public bool Exists(string key) { return list.Any(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase)); }
        public int IndexOf(UltraGridBand band) { return list.IndexOf(band); }
        internal void Add(UltraGridBand band) { band.Layout = Layout; list.Add(band); }
        internal void Remove(UltraGridBand band) { list.Remove(band); }
        internal void Clear() { list.Clear(); }
        public IEnumerator GetEnumerator() { return list.ToArray().GetEnumerator(); }
    }

    /// <summary>The designer's bands; the layout takes their columns and settings.</summary>
    public class BandsSerializerCollection : IEnumerable
    {
        private readonly UltraGridLayout layout;
        internal BandsSerializerCollection(UltraGridLayout layout) { this.layout = layout; }
        public void Add(UltraGridBand band) { layout.AddDesignerBand(band); }
        public void AddRange(UltraGridBand[] bands) { foreach (var b in bands) Add(b); }
        public IEnumerator GetEnumerator() { return layout.Bands.GetEnumerator(); }
    }

    /// <summary>The grid's layout: its bands and the settings shared by all of them.</summary>
    public class UltraGridLayout
    {
        private AppearanceBase appearance;

        public UltraGridLayout()
        {
            Bands = new BandsCollection(this);
            BandsSerializer = new BandsSerializerCollection(this);
            Override = new UltraGridOverride();
            GroupByBox = new GroupByBox();
        }

        internal UltraGridLayout(UltraGridBase grid) : this() { Grid = grid; }

        public UltraGridBase Grid { get; internal set; }
        public BandsCollection Bands { get; private set; }
        public BandsSerializerCollection BandsSerializer { get; private set; }
        public UltraGridOverride Override { get; private set; }
        public GroupByBox GroupByBox { get; private set; }
        public RowsCollection Rows { get { return Grid == null ? null : Grid.Rows; } }

        public AppearanceBase Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public AutoFitStyle AutoFitStyle { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public DefaultableBoolean CaptionVisible { get; set; }
        public int MaxColScrollRegions { get; set; }
        public int MaxRowScrollRegions { get; set; }
        public RowConnectorStyle RowConnectorStyle { get; set; }
        public ScrollBounds ScrollBounds { get; set; }
        public ScrollStyle ScrollStyle { get; set; }
        public Scrollbars Scrollbars { get; set; }
        public Color SelectionOverlayColor { get; set; }
        public TabNavigation TabNavigation { get; set; }
        public DefaultableBoolean UseFixedHeaders { get; set; }
        public ViewStyle ViewStyle { get; set; }
        public ViewStyleBand ViewStyleBand { get; set; }

        internal void AddDesignerBand(UltraGridBand band)
        {
            int i = -1;
            for (int k = 0; k < Bands.Count; k++)
                if (string.Equals(Bands[k].Key, band.Key, StringComparison.OrdinalIgnoreCase)) i = k;
            if (i >= 0) Bands.Remove(Bands[i]);
            Bands.Add(band);
        }

        /// <summary>Removes every group-by column of every band.</summary>
        public void ClearGroupByColumns()
        {
            foreach (UltraGridBand b in Bands) b.SortedColumns.ClearGroupBy();
        }

        /// <summary>
        /// Does nothing in this stub, whereas the grid resizes its columns to fit their contents.
        /// </summary>
        public void PerformAutoResizeColumns(bool sizeHiddenColumns, PerformAutoSizeType type) { }

        /// <summary>
        /// Applies a saved layout (&lt;Layout&gt;&lt;Band Key&gt;&lt;Column Key Hidden Width VisiblePosition Caption/&gt;): for each column of each band found by key, its Hidden, Width,
        /// VisiblePosition and Caption. A file that is missing or not such a layout is ignored.
        /// </summary>
        public void LoadFromXml(string fileName)
        {
            // Unlike the grid's own LoadFromXml, which throws when the file cannot be opened, a
            // missing file or empty name just returns here.
            if (string.IsNullOrEmpty(fileName) || !File.Exists(fileName)) return;
            using (var s = File.OpenRead(fileName)) LoadFromXml(s);
        }

        /// <summary>Saves the layout that LoadFromXml applies: each band's columns with Hidden, Width, VisiblePosition and Caption.</summary>
        public void SaveAsXml(string fileName)
        {
            // The grid's own SaveAsXml serializes the whole layout, including overrides,
            // appearances and sorting; this stub writes only four settings per column, in its own
            // format.
            XmlDocument doc = new XmlDocument();
            XmlElement raiz = doc.CreateElement("Layout");
            doc.AppendChild(raiz);
            for (int i = 0; i < Bands.Count; i++)
            {
                UltraGridBand b = Bands[i];
                XmlElement be = doc.CreateElement("Band");
                be.SetAttribute("Key", b.Key ?? "");
                be.SetAttribute("Index", i.ToString());
                foreach (UltraGridColumn c in b.Columns)
                {
                    XmlElement ce = doc.CreateElement("Column");
                    ce.SetAttribute("Key", c.Key);
                    ce.SetAttribute("Hidden", c.Hidden.ToString());
                    ce.SetAttribute("Width", c.Width.ToString());
                    ce.SetAttribute("VisiblePosition", c.Header.VisiblePosition.ToString());
                    ce.SetAttribute("Caption", c.Header.Caption ?? "");
                    be.AppendChild(ce);
                }
                raiz.AppendChild(be);
            }
            doc.Save(fileName);
        }

        public void LoadFromXml(Stream stream)
        {
            XmlDocument doc = new XmlDocument();
            // Malformed XML is dropped without an error in this stub, whereas the grid's own
            // loader throws when the XML cannot be read.
            try { doc.Load(stream); } catch (XmlException) { return; }
            foreach (XmlElement be in doc.SelectNodes("/Layout/Band"))
            {
                string bkey = be.GetAttribute("Key");
                UltraGridBand band = null;
                foreach (UltraGridBand b in Bands) if (string.Equals(b.Key, bkey, StringComparison.OrdinalIgnoreCase)) band = b;
                int bi;
                if (band == null && int.TryParse(be.GetAttribute("Index"), out bi) && bi < Bands.Count) band = Bands[bi];
                if (band == null) continue;
                foreach (XmlElement ce in be.SelectNodes("Column"))
                {
                    string key = ce.GetAttribute("Key");
                    if (!band.Columns.Exists(key)) continue;
                    var c = band.Columns[key];
                    bool hidden; int w, pos;
                    if (bool.TryParse(ce.GetAttribute("Hidden"), out hidden)) c.Hidden = hidden;
                    if (int.TryParse(ce.GetAttribute("Width"), out w)) c.Width = w;
                    if (int.TryParse(ce.GetAttribute("VisiblePosition"), out pos)) c.Header.VisiblePosition = pos;
                    if (ce.HasAttribute("Caption")) c.Header.Caption = ce.GetAttribute("Caption");
                }
            }
            if (Grid != null) Grid.RefreshDisplay();
        }
    }
}
