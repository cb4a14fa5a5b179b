// Stand-in for the report viewer's ReportDataSource and its collection: a named data set (a DataTable,
// DataView, BindingSource or list) handed to a report, found again by name.
using System;
using System.Collections.ObjectModel;

namespace Microsoft.Reporting.WinForms
{
    public sealed class ReportDataSource
    {
        public ReportDataSource()
        {
        }

        public ReportDataSource(string name, object dataSourceValue)
        {
            Name = name;
            Value = dataSourceValue;
        }

        public string Name { get; set; }

        public object Value { get; set; }
    }

    public sealed class ReportDataSourceCollection : Collection<ReportDataSource>
    {
        /// <summary>The data source with that name (case-insensitive, as data set names are), or null.</summary>
        public ReportDataSource this[string name]
        {
            get
            {
                foreach (ReportDataSource ds in this)
                {
                    if (string.Equals(ds.Name, name, StringComparison.OrdinalIgnoreCase))
                        return ds;
                }
                return null;
            }
        }
    }
}
