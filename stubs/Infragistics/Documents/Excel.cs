// Stand-in for the suite's spreadsheet document model (Infragistics.Documents.Excel): a workbook of
// worksheets, rows and cells, handed on to NPOI, so Save writes a real .xls (Excel 97-2003) or .xlsx file.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;
using NPOI.XSSF.UserModel;

namespace Infragistics.Documents.Excel
{
    /// <summary>
    /// Only two formats exist in this stub, while the library's WorkbookFormat also has
    /// macro-enabled and template variants of the Excel 2007 format.
    /// </summary>
    public enum WorkbookFormat { Excel97To2003 = 0, Excel2007 = 1 }

    public class Workbook
    {
        private ICellStyle dateStyle, boldStyle;

        public Workbook() : this(WorkbookFormat.Excel97To2003) { }

        public Workbook(WorkbookFormat format)
        {
            CurrentFormat = format;
            Inner = format == WorkbookFormat.Excel2007 ? (IWorkbook)new XSSFWorkbook() : new HSSFWorkbook();
            Worksheets = new WorksheetCollection(this);
        }

        internal IWorkbook Inner { get; private set; }
        public WorkbookFormat CurrentFormat { get; private set; }
        public WorksheetCollection Worksheets { get; private set; }

        /// <summary>The format a file name asks for: .xlsx is Excel 2007, anything else Excel 97-2003.</summary>
        public static WorkbookFormat FormatOf(string fileName)
        {
            return string.Equals(Path.GetExtension(fileName), ".xlsx", StringComparison.OrdinalIgnoreCase) ? WorkbookFormat.Excel2007 : WorkbookFormat.Excel97To2003;
        }

        public void Save(string fileName)
        {
            // In this stub both Save overloads quietly add an empty sheet named Sheet1 to a
            // workbook that has no worksheets, whereas the library's Save throws an
            // InvalidOperationException for such a workbook.
            if (Worksheets.Count == 0) Worksheets.Add("Sheet1");
            using (var f = File.Create(fileName)) Inner.Write(f, false);
        }

        public void Save(Stream stream)
        {
            if (Worksheets.Count == 0) Worksheets.Add("Sheet1");
            Inner.Write(stream, true);
        }

        /// <summary>Reads a workbook file (.xls or .xlsx).</summary>
        public static Workbook Load(string fileName)
        {
            using (var f = File.OpenRead(fileName))
            {
                var inner = WorkbookFactory.Create(f);
                return new Workbook(inner is XSSFWorkbook ? WorkbookFormat.Excel2007 : WorkbookFormat.Excel97To2003, inner);
            }
        }

        private Workbook(WorkbookFormat format, IWorkbook inner)
        {
            CurrentFormat = format;
            Inner = inner;
            Worksheets = new WorksheetCollection(this);
            for (int i = 0; i < inner.NumberOfSheets; i++) Worksheets.Wrap(inner.GetSheetAt(i));
        }

        internal ICellStyle DateStyle
        {
            get
            {
                if (dateStyle == null)
                {
                    dateStyle = Inner.CreateCellStyle();
                    dateStyle.DataFormat = Inner.CreateDataFormat().GetFormat("dd/mm/yyyy");
                }
                return dateStyle;
            }
        }

        internal ICellStyle BoldStyle
        {
            get
            {
                if (boldStyle == null)
                {
                    boldStyle = Inner.CreateCellStyle();
                    var f = Inner.CreateFont();
                    f.IsBold = true;
                    boldStyle.SetFont(f);
                }
                return boldStyle;
            }
        }
    }

    public class WorksheetCollection : IEnumerable
    {
        private readonly Workbook workbook;
        private readonly List<Worksheet> list = new List<Worksheet>();
        internal WorksheetCollection(Workbook workbook) { this.workbook = workbook; }

        public int Count { get { return list.Count; } }
        public Worksheet this[int index] { get { return list[index]; } }
        public Worksheet this[string name] { get { return list.Find(w => string.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase)); } }

        public Worksheet Add(string name)
        {
            var ws = new Worksheet(workbook, workbook.Inner.CreateSheet(name));
            list.Add(ws);
            return ws;
        }

        internal void Wrap(ISheet sheet) { list.Add(new Worksheet(workbook, sheet)); }
        public IEnumerator GetEnumerator() { return list.ToArray().GetEnumerator(); }
    }

    public class Worksheet
    {
        internal Worksheet(Workbook workbook, ISheet sheet)
        {
            Workbook = workbook;
            Inner = sheet;
            Rows = new WorksheetRowCollection(this);
        }

        internal ISheet Inner { get; private set; }
        public Workbook Workbook { get; private set; }
        public string Name { get { return Inner.SheetName; } }
        public WorksheetRowCollection Rows { get; private set; }
    }

    public class WorksheetRowCollection : IEnumerable
    {
        private readonly Worksheet sheet;
        internal WorksheetRowCollection(Worksheet sheet) { this.sheet = sheet; }

        public WorksheetRow this[int index]
        {
            get { return new WorksheetRow(sheet, sheet.Inner.GetRow(index) ?? sheet.Inner.CreateRow(index)); }
        }

        public IEnumerator GetEnumerator()
        {
            var rows = new List<WorksheetRow>();
            for (int i = sheet.Inner.FirstRowNum; i <= sheet.Inner.LastRowNum; i++)
            {
                var r = sheet.Inner.GetRow(i);
                if (r != null) rows.Add(new WorksheetRow(sheet, r));
            }
            return rows.GetEnumerator();
        }
    }

    public class WorksheetRow
    {
        internal WorksheetRow(Worksheet sheet, IRow row) { Worksheet = sheet; Inner = row; Cells = new WorksheetCellCollection(this); }
        internal IRow Inner { get; private set; }
        public Worksheet Worksheet { get; private set; }
        public int Index { get { return Inner.RowNum; } }
        public WorksheetCellCollection Cells { get; private set; }
    }

    public class WorksheetCellCollection
    {
        private readonly WorksheetRow row;
        internal WorksheetCellCollection(WorksheetRow row) { this.row = row; }
        public WorksheetCell this[int index]
        {
            get { return new WorksheetCell(row, row.Inner.GetCell(index) ?? row.Inner.CreateCell(index)); }
        }
    }

    /// <summary>A cell: Value writes numbers, dates, booleans and text as such, and reads them back.</summary>
    public class WorksheetCell
    {
        private readonly WorksheetRow row;
        internal WorksheetCell(WorksheetRow row, ICell cell) { this.row = row; Inner = cell; }
        internal ICell Inner { get; private set; }

        public object Value
        {
            get
            {
                switch (Inner.CellType)
                {
                    case CellType.Numeric: return DateUtil.IsCellDateFormatted(Inner) ? (object)Inner.DateCellValue : Inner.NumericCellValue;
                    case CellType.Boolean: return Inner.BooleanCellValue;
                    case CellType.String: return Inner.StringCellValue;
                    case CellType.Formula: return Inner.CellFormula;
                    default: return null;
                }
            }
            set
            {
                if (value == null || value is DBNull) { Inner.SetBlank(); return; }
                if (value is DateTime)
                {
                    Inner.SetCellValue((DateTime)value);
                    Inner.CellStyle = row.Worksheet.Workbook.DateStyle;
                    return;
                }
                if (value is bool) { Inner.SetCellValue((bool)value); return; }
                if (value is byte || value is short || value is int || value is long || value is float || value is double || value is decimal ||
                    value is sbyte || value is ushort || value is uint || value is ulong)
                {
                    Inner.SetCellValue(Convert.ToDouble(value));
                    return;
                }
                Inner.SetCellValue(Convert.ToString(value));
            }
        }

        internal void MakeBold() { Inner.CellStyle = row.Worksheet.Workbook.BoldStyle; }
    }
}
