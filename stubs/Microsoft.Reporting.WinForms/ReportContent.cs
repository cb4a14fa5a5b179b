// Part of the report viewer stand-in: what a report shows without a layout, read from a LocalReport (its
// name, its parameters, and each data source's columns and rows as text; a byte[] column as images). The
// viewer and the PDF writer both show this content.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing.Imaging;
using System.Globalization;
using System.IO;
using System.Windows.Forms;

namespace Microsoft.Reporting.WinForms
{
    internal sealed class ReportTable
    {
        public string Name;
        public string[] Columns;
        /// <summary>Per column: an image column (byte[]), whose cells hold the image as PNG bytes or null.</summary>
        public bool[] Images;
        public List<object[]> Rows = new List<object[]>();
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
            var table = new ReportTable { Name = ds.Name, Columns = new string[0], Images = new bool[0] };
            if (ds.Value == null)
                return table;

            PropertyDescriptorCollection props = ListBindingHelper.GetListItemProperties(ds.Value);
            table.Columns = new string[props.Count];
            table.Images = new bool[props.Count];
            for (int i = 0; i < props.Count; i++)
            {
                table.Columns[i] = props[i].Name;
                table.Images[i] = props[i].PropertyType == typeof(byte[]);
            }

            var items = ListBindingHelper.GetList(ds.Value) as IEnumerable;
            if (items == null)
                return table;
            foreach (object item in items)
            {
                var row = new object[props.Count];
                for (int i = 0; i < props.Count; i++)
                    row[i] = table.Images[i] ? Png(props[i].GetValue(item)) : Convert.ToString(props[i].GetValue(item), CultureInfo.CurrentCulture);
                table.Rows.Add(row);
            }
            return table;
        }

        /// <summary>The image that the bytes hold (PNG, JPEG, BMP, GIF ...) as PNG, or null where they hold none.</summary>
        private static byte[] Png(object value)
        {
            var bytes = value as byte[];
            if (bytes == null || bytes.Length == 0)
                return null;
            try
            {
                using (var input = new MemoryStream(bytes))
                using (var image = System.Drawing.Image.FromStream(input))
                using (var png = new MemoryStream())
                {
                    image.Save(png, ImageFormat.Png);
                    return png.ToArray();
                }
            }
            catch (ArgumentException)
            {
                return null;
            }
        }
    }
}
