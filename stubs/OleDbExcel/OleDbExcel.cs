// Stand-in for the Jet/ACE OLE DB provider's Excel reading (System.Data.OleDb with "Provider=Microsoft.Jet.OLEDB.4.0"
// or "Microsoft.ACE.OLEDB.12.0" and "Extended Properties=Excel ...;HDR=YES"), which Mono can't load. It offers only
// what the callers use: a connection to the workbook named by "Data Source=" and an adapter that fills a DataTable
// (or a DataSet's table) from "SELECT * FROM [Sheet$]" or from a cell range ("[Sheet$A1:M20]", "[A1:M20]" of the
// first sheet), the first row read giving the column names (HDR=YES). The workbook (.xls or .xlsx) is read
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

    public OleDbDataAdapter() { }

    public OleDbDataAdapter(string selectCommandText, OleDbConnection selectConnection)
    {
        _select = selectCommandText;
        _connection = selectConnection;
    }

    /// <summary>Fills the set's table "Table" (added when missing), as the provider's adapter does for a set.</summary>
    public int Fill(DataSet dataSet)
    {
        DataTable tabla = dataSet.Tables.Contains("Table") ? dataSet.Tables["Table"] : dataSet.Tables.Add("Table");
        return Fill(tabla);
    }

    /// <summary>
    /// Adds to the table one column per heading of the first row read and one row per following row. The FROM names a
    /// sheet ("[Sheet$]"), a range of a sheet ("[Sheet$A1:M20]") or a range of the first sheet ("[A1:M20]", "[A1:GN]":
    /// a reference without a row number runs to the sheet's last row).
    /// </summary>
    public int Fill(DataTable dataTable)
    {
        Match m = Regex.Match(_select ?? "", @"^\s*SELECT\s+\*\s+FROM\s+\[(?:([^\]$]+)\$)?(?:([A-Za-z]+)(\d*):([A-Za-z]+)(\d*))?\]\s*$", RegexOptions.IgnoreCase);
        if (!m.Success || (!m.Groups[1].Success && !m.Groups[2].Success)) throw new NotSupportedException("Only SELECT * FROM [Sheet$], [Sheet$A1:M20] or [A1:M20] is read: " + _select);
        if (_connection.State != ConnectionState.Open) throw new InvalidOperationException("The connection is not open.");

        using (FileStream stream = File.OpenRead(_connection.DataSource))
        {
            IWorkbook libro = WorkbookFactory.Create(stream);
            ISheet hoja = m.Groups[1].Success ? libro.GetSheet(m.Groups[1].Value) : libro.GetSheetAt(0);
            if (hoja == null) throw new ArgumentException("'" + m.Groups[1].Value + "$' no es un nombre válido.");
            bool rango = m.Groups[2].Success;
            int primeraFila = rango && m.Groups[3].Value != "" ? int.Parse(m.Groups[3].Value) - 1 : hoja.FirstRowNum;
            int ultimaFila = rango && m.Groups[5].Value != "" ? Math.Min(int.Parse(m.Groups[5].Value) - 1, hoja.LastRowNum) : hoja.LastRowNum;
            IRow titulos = hoja.GetRow(primeraFila);
            if (titulos == null) return 0;
            int primeraColumna = rango ? Columna(m.Groups[2].Value) : 0;
            int columnas = rango ? Columna(m.Groups[4].Value) - primeraColumna + 1 : titulos.LastCellNum;
            for (int c = 0; c < columnas; c++)
            {
                ICell titulo = titulos.GetCell(primeraColumna + c);
                string nombre = titulo == null || titulo.ToString() == "" ? "F" + (c + 1) : titulo.ToString();
                if (rango && dataTable.Columns.Contains(nombre)) nombre = "F" + (c + 1);
                if (!dataTable.Columns.Contains(nombre)) dataTable.Columns.Add(nombre, typeof(object));
            }
            int filas = 0;
            for (int r = primeraFila + 1; r <= ultimaFila; r++)
            {
                IRow fila = hoja.GetRow(r);
                if (fila == null || fila.Cells.All(x => x.CellType == CellType.Blank)) continue;
                DataRow nueva = dataTable.NewRow();
                for (int c = 0; c < columnas; c++)
                {
                    nueva[c] = Valor(fila.GetCell(primeraColumna + c));
                }
                dataTable.Rows.Add(nueva);
                filas++;
            }
            return filas;
        }
    }

    /// <summary>The zero-based index of a column's letters: A is 0, Z 25, AA 26.</summary>
    private static int Columna(string letras)
    {
        int n = 0;
        foreach (char l in letras.ToUpperInvariant()) n = n * 26 + (l - 'A' + 1);
        return n - 1;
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
