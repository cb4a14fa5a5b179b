// Part of the report viewer stand-in: what a report shows without a layout, read from a LocalReport (its
// name, its parameters, and each data source's columns and rows as text). The viewer and the PDF writer
// both show this content.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    internal sealed class ReportTable
    {
        public string Name;
        public string[] Columns;
        public List<string[]> Rows = new List<string[]>();
    }

    internal sealed class ReportContent
    {
        public string Title;
        public List<KeyValuePair<string, string>> Parameters = new List<KeyValuePair<string, string>>();
        public List<ReportTable> Tables = new List<ReportTable>();

        public static ReportContent From(LocalReport report)
        {
            var content = new ReportContent { Title = report.DisplayName };
            foreach (ReportParameter p in report.Parameters)
            {
                var values = new string[p.Values.Count];
                p.Values.CopyTo(values, 0);
                content.Parameters.Add(new KeyValuePair<string, string>(p.Name, string.Join(", ", values)));
            }
            foreach (ReportDataSource ds in report.DataSources)
                content.Tables.Add(Table(ds));
            return content;
        }

        /// <summary>
        /// Columns and rows of a data source value: a DataTable (its default view), DataView, BindingSource
        /// or a list of objects (their public properties), the way data binding reads them.
        /// </summary>
        private static ReportTable Table(ReportDataSource ds)
        {
            var table = new ReportTable { Name = ds.Name, Columns = new string[0] };
            if (ds.Value == null)
                return table;

            PropertyDescriptorCollection props = ListBindingHelper.GetListItemProperties(ds.Value);
            table.Columns = new string[props.Count];
            for (int i = 0; i < props.Count; i++)
                table.Columns[i] = props[i].Name;

            var items = ListBindingHelper.GetList(ds.Value) as IEnumerable;
            if (items == null)
                return table;
            foreach (object item in items)
            {
                var row = new string[props.Count];
                for (int i = 0; i < props.Count; i++)
                    row[i] = Convert.ToString(props[i].GetValue(item), CultureInfo.CurrentCulture);
                table.Rows.Add(row);
            }
            return table;
        }
    }
}
