// Stand-in for the suite's in-memory data source (Infragistics.Win.UltraWinDataSource): a band of typed
// columns and rows of values, bindable as a list (IBindingList + ITypedList) by the grid.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinDataSource
{
    public class UltraDataColumn : KeyedSubObjectBase
    {
        private Type dataType = typeof(string);
        public UltraDataColumn(string key) : base(key) { }
        public Type DataType { get { return dataType; } set { dataType = value ?? typeof(string); } }
        public object DefaultValue { get; set; }
        public bool ReadOnly { get; set; }
    }

    public class UltraDataColumnsCollection : KeyedSubObjectsCollectionBase<UltraDataColumn>
    {
        private readonly UltraDataBand band;
        internal UltraDataColumnsCollection(UltraDataBand band) { this.band = band; }
        public UltraDataColumn Add(string key) { var c = new UltraDataColumn(key); Add(c); return c; }
        public UltraDataColumn Add(string key, Type dataType) { var c = new UltraDataColumn(key) { DataType = dataType }; Add(c); return c; }
        public void AddRange(object[] columns) { foreach (var o in columns) Add((UltraDataColumn)o); }
        public void AddRange(UltraDataColumn[] columns) { foreach (var c in columns) Add(c); }
        protected override void OnAdded(UltraDataColumn item) { band.OnSchemaChanged(); }
        protected override void OnRemoved(UltraDataColumn item) { band.OnSchemaChanged(); }
    }

    /// <summary>A row of the data source: one value per column of its band.</summary>
    public class UltraDataRow
    {
        private readonly Dictionary<UltraDataColumn, object> values = new Dictionary<UltraDataColumn, object>();
        internal UltraDataRow(UltraDataBand band) { Band = band; }
        public UltraDataBand Band { get; private set; }
        public int Index { get { return Band.Rows.IndexOf(this); } }

        public object this[string key] { get { return this[Band.Columns[key]]; } set { this[Band.Columns[key]] = value; } }
        public object this[int index] { get { return this[Band.Columns[index]]; } set { this[Band.Columns[index]] = value; } }
        public object this[UltraDataColumn column]
        {
            get { object v; return values.TryGetValue(column, out v) ? v : column.DefaultValue; }
            set { values[column] = value; Band.Rows.OnItemChanged(this); }
        }
        public object GetCellValue(UltraDataColumn column) { return this[column]; }
        public void SetCellValue(UltraDataColumn column, object value) { this[column] = value; }
        internal void SetCellValueQuiet(UltraDataColumn column, object value) { values[column] = value; }
    }

    /// <summary>The rows of the band, as a bindable list whose item properties are the band's columns.</summary>
    public class UltraDataRowsCollection : IBindingList, ITypedList
    {
        private readonly List<UltraDataRow> list = new List<UltraDataRow>();
        private readonly UltraDataBand band;
        internal UltraDataRowsCollection(UltraDataBand band) { this.band = band; }

        public event ListChangedEventHandler ListChanged;
        private void Raise(ListChangedType type, int index) { var h = ListChanged; if (h != null) h(this, new ListChangedEventArgs(type, index)); }
        internal void OnItemChanged(UltraDataRow row) { Raise(ListChangedType.ItemChanged, list.IndexOf(row)); }
        internal void OnSchemaChanged() { Raise(ListChangedType.PropertyDescriptorChanged, -1); }

        public UltraDataRow this[int index] { get { return list[index]; } }
        public int Count { get { return list.Count; } }
        public int IndexOf(UltraDataRow row) { return list.IndexOf(row); }

        public UltraDataRow Add() { return Add(null); }
        public UltraDataRow Add(object[] cellValues)
        {
            var r = new UltraDataRow(band);
            list.Add(r);
            if (cellValues != null)
                for (int i = 0; i < cellValues.Length && i < band.Columns.Count; i++) r.SetCellValueQuiet(band.Columns[i], cellValues[i]);
            Raise(ListChangedType.ItemAdded, list.Count - 1);
            return r;
        }
        public void Remove(UltraDataRow row) { int i = list.IndexOf(row); if (i >= 0) { list.RemoveAt(i); Raise(ListChangedType.ItemDeleted, i); } }
        public void Clear() { list.Clear(); Raise(ListChangedType.Reset, -1); }
        public void SetCount(int count)
        {
            while (list.Count > count) list.RemoveAt(list.Count - 1);
            while (list.Count < count) list.Add(new UltraDataRow(band));
            Raise(ListChangedType.Reset, -1);
        }

        // ITypedList: the band's columns as item properties
        public PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors)
        {
            return new PropertyDescriptorCollection(band.Columns.Select(c => (PropertyDescriptor)new ColumnDescriptor(c)).ToArray());
        }
        public string GetListName(PropertyDescriptor[] listAccessors) { return band.Key; }

        private sealed class ColumnDescriptor : PropertyDescriptor
        {
            private readonly UltraDataColumn column;
            public ColumnDescriptor(UltraDataColumn column) : base(column.Key, null) { this.column = column; }
            public override Type ComponentType { get { return typeof(UltraDataRow); } }
            public override bool IsReadOnly { get { return column.ReadOnly; } }
            public override Type PropertyType { get { return column.DataType; } }
            public override bool CanResetValue(object component) { return false; }
            public override object GetValue(object component) { return ((UltraDataRow)component)[column]; }
            public override void ResetValue(object component) { }
            public override void SetValue(object component, object value) { ((UltraDataRow)component)[column] = value; }
            public override bool ShouldSerializeValue(object component) { return false; }
        }

        // IList / IBindingList
        object IList.this[int index] { get { return list[index]; } set { throw new NotSupportedException(); } }
        bool IList.IsReadOnly { get { return false; } }
        bool IList.IsFixedSize { get { return false; } }
        int IList.Add(object value) { throw new NotSupportedException(); }
        bool IList.Contains(object value) { return list.Contains(value as UltraDataRow); }
        int IList.IndexOf(object value) { return list.IndexOf(value as UltraDataRow); }
        void IList.Insert(int index, object value) { throw new NotSupportedException(); }
        void IList.Remove(object value) { var r = value as UltraDataRow; if (r != null) Remove(r); }
        void IList.RemoveAt(int index) { Remove(list[index]); }
        object ICollection.SyncRoot { get { return this; } }
        bool ICollection.IsSynchronized { get { return false; } }
        void ICollection.CopyTo(Array array, int index) { ((ICollection)list).CopyTo(array, index); }
        public IEnumerator GetEnumerator() { return list.ToArray().GetEnumerator(); }
        bool IBindingList.AllowNew { get { return true; } }
        bool IBindingList.AllowEdit { get { return true; } }
        bool IBindingList.AllowRemove { get { return true; } }
        bool IBindingList.SupportsChangeNotification { get { return true; } }
        bool IBindingList.SupportsSearching { get { return false; } }
        bool IBindingList.SupportsSorting { get { return false; } }
        bool IBindingList.IsSorted { get { return false; } }
        PropertyDescriptor IBindingList.SortProperty { get { return null; } }
        ListSortDirection IBindingList.SortDirection { get { return ListSortDirection.Ascending; } }
        object IBindingList.AddNew() { return Add(); }
        void IBindingList.AddIndex(PropertyDescriptor property) { }
        void IBindingList.ApplySort(PropertyDescriptor property, ListSortDirection direction) { throw new NotSupportedException(); }
        int IBindingList.Find(PropertyDescriptor property, object key) { throw new NotSupportedException(); }
        void IBindingList.RemoveIndex(PropertyDescriptor property) { }
        void IBindingList.RemoveSort() { }
    }

    public class UltraDataBand : KeyedSubObjectBase
    {
        internal UltraDataBand(string key) : base(key)
        {
            Columns = new UltraDataColumnsCollection(this);
            Rows = new UltraDataRowsCollection(this);
        }
        public UltraDataColumnsCollection Columns { get; private set; }
        public UltraDataRowsCollection Rows { get; private set; }
        internal void OnSchemaChanged() { Rows.OnSchemaChanged(); }
    }

    /// <summary>The data source component: its root band; bound as the list of the band's rows.</summary>
    public class UltraDataSource : Component, IListSource, ISupportInitialize
    {
        public UltraDataSource() { Band = new UltraDataBand("Band 0"); }
        public UltraDataSource(IContainer container) : this() { if (container != null) container.Add(this); }
        public UltraDataBand Band { get; private set; }
        public UltraDataRowsCollection Rows { get { return Band.Rows; } }
        bool IListSource.ContainsListCollection { get { return false; } }
        IList IListSource.GetList() { return Band.Rows; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
