// Stand-in for the Jet/ACE OLE DB provider's Excel reading (System.Data.OleDb with "Provider=Microsoft.Jet.OLEDB.4.0"
// or "Microsoft.ACE.OLEDB.12.0" and "Extended Properties=Excel ...;HDR=YES"), which Mono can't load. It offers only
// what the callers use: a connection to the workbook named by "Data Source=" and an adapter that fills a DataTable
// from "SELECT * FROM [Sheet$]", the first row giving the column names (HDR=YES). The workbook (.xls or .xlsx) is read
// through NPOI. The types are declared in the global namespace: Visual Basic binds a name in a containing namespace
// before an imported one, so a file that imports System.Data.OleDb gets these where its project references this
// assembly.
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using NPOI.SS.UserModel;

public sealed class OleDbConnection : IDisposable
{
    public OleDbConnection(string connectionString) { ConnectionString = connectionString; }

    public string ConnectionString { get; set; }

    public ConnectionState State { get; private set; }

    /// <summary>The workbook file named by "Data Source=".</summary>
    public string DataSource
    {
        get
        {
            Match m = Regex.Match(ConnectionString ?? "", @"Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase);
            return m.Success ? m.Groups[1].Value.Trim().Trim('"') : "";
        }
    }

    public void Open()
    {
        if (!File.Exists(DataSource)) throw new FileNotFoundException("No se encuentra el libro de Excel.", DataSource);
        State = ConnectionState.Open;
    }

    public void Close() { State = ConnectionState.Closed; }

    public void Dispose() { Close(); }
}

public sealed class OleDbDataAdapter : IDisposable
{
    private readonly string _select;
    private readonly OleDbConnection _connection;

    public OleDbDataAdapter(string selectCommandText, OleDbConnection selectConnection)
    {
        _select = selectCommandText;
        _connection = selectConnection;
    }

    /// <summary>Adds to the table one column per heading of the sheet's first row and one row per following row.</summary>
    public int Fill(DataTable dataTable)
    {
        Match m = Regex.Match(_select ?? "", @"^\s*SELECT\s+\*\s+FROM\s+\[([^\]]+)\$\]\s*$", RegexOptions.IgnoreCase);
        if (!m.Success) throw new NotSupportedException("Only SELECT * FROM [Sheet$] is read: " + _select);
        if (_connection.State != ConnectionState.Open) throw new InvalidOperationException("The connection is not open.");

        using (FileStream stream = File.OpenRead(_connection.DataSource))
        {
            IWorkbook libro = WorkbookFactory.Create(stream);
            ISheet hoja = libro.GetSheet(m.Groups[1].Value);
            if (hoja == null) throw new ArgumentException("'" + m.Groups[1].Value + "$' no es un nombre válido.");
            IRow titulos = hoja.GetRow(hoja.FirstRowNum);
            if (titulos == null) return 0;
            int columnas = titulos.LastCellNum;
            for (int c = 0; c < columnas; c++)
            {
                string nombre = titulos.GetCell(c) == null ? "F" + (c + 1) : titulos.GetCell(c).ToString();
                if (!dataTable.Columns.Contains(nombre)) dataTable.Columns.Add(nombre, typeof(object));
            }
            int filas = 0;
            for (int r = hoja.FirstRowNum + 1; r <= hoja.LastRowNum; r++)
            {
                IRow fila = hoja.GetRow(r);
                if (fila == null || fila.Cells.All(x => x.CellType == CellType.Blank)) continue;
                DataRow nueva = dataTable.NewRow();
                for (int c = 0; c < columnas; c++)
                {
                    nueva[c] = Valor(fila.GetCell(c));
                }
                dataTable.Rows.Add(nueva);
                filas++;
            }
            return filas;
        }
    }

    /// <summary>A cell as the provider gives it: a number as Double, a date as DateTime, text as String, empty as DBNull.</summary>
    private static object Valor(ICell celda)
    {
        if (celda == null) return DBNull.Value;
        CellType tipo = celda.CellType == CellType.Formula ? celda.CachedFormulaResultType : celda.CellType;
        switch (tipo)
        {
            case CellType.Numeric:
                if (DateUtil.IsCellDateFormatted(celda)) return celda.DateCellValue;
                return celda.NumericCellValue;
            case CellType.Boolean:
                return celda.BooleanCellValue;
            case CellType.String:
                return celda.StringCellValue == "" ? (object)DBNull.Value : celda.StringCellValue;
            default:
                return DBNull.Value;
        }
    }

    public void Dispose() { }
}
