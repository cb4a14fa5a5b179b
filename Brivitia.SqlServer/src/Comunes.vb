Imports System.Data.Common
Imports System.Text
Imports Brivitia.Datos

''' <summary>
''' Base of the SQL builders. Every builder made with the same DataAccess runs on its one
''' connection and transaction. The helpers turn values into the SQL Server literals that the
''' builders splice into their statements.
''' </summary>
Public Class Comunes

    ''' <summary>Alias of the column that GetCodigoMaximo reads back.</summary>
    Public Const CodigoMaximoColumnAlias As String = "Maximo"

    ''' <summary>Search condition: {0} is the column, {1} the value with its quotes doubled.</summary>
    Public Const FormatoBuscar As String = " WHERE {0} LIKE '%{1}%'"

    Protected _da As DataAccess

    Public Sub New(ByVal da As DataAccess)
        _da = da
    End Sub

#Region "Ejecución"

    Public Function GetDataTable(ByVal sql As String) As DataTable
        Return _da.GetDataTable(sql)
    End Function

    Public Function GetDataTable(ByVal sql As StringBuilder) As DataTable
        Return _da.GetDataTable(sql.ToString)
    End Function

    Public Sub Execute(ByVal sql As String)
        _da.ExecuteNonQuery(CrearComando(sql))
    End Sub

    Public Sub Execute(ByVal sql As StringBuilder)
        Execute(sql.ToString)
    End Sub

    ''' <summary>The reader runs on the shared connection; the caller closes it before the next statement.</summary>
    Public Function ExecuteReadear(ByVal sql As String) As DbDataReader
        Return CrearComando(sql).ExecuteReader()
    End Function

    Public Function ExecuteScalar(ByVal sql As String) As Object
        Using cmd As DbCommand = CrearComando(sql)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Hands the statement just executed on to the replication of the central server. That
    ''' server is not part of these programs: the statement has already run on this database by
    ''' Execute, and nothing more is done with it here.
    ''' </summary>
    Public Sub Sincroniza_I(ByVal sql As String, ByVal tabla As String)
    End Sub

    ''' <summary>Adds a named value to the command the caller is preparing in _da.Command.</summary>
    Public Sub AgregarParametro(ByVal nombre As String, ByVal valor As Object)
        Dim parametro As DbParameter = _da.Command.CreateParameter()
        parametro.ParameterName = nombre
        parametro.Value = If(valor, DBNull.Value)
        _da.Command.Parameters.Add(parametro)
    End Sub

    Private Function CrearComando(ByVal sql As String) As DbCommand
        Dim cmd As DbCommand = _da.Connection.CreateCommand()
        cmd.CommandText = sql
        cmd.CommandType = CommandType.Text
        cmd.Transaction = _da.Transaction
        Return cmd
    End Function

#End Region

#Region "Consultas comunes"

    ''' <summary>
    ''' The rows of selectTexto whose column contains valor. The column is looked up in
    ''' columnas (column shown -> expression it comes from) and otherwise prefixed with the alias.
    ''' </summary>
    Public Function Buscar(ByVal columna As String, ByVal valor As String, ByVal selectTexto As Action(Of StringBuilder),
                           ByVal prefijo As String, Optional ByVal columnas As Dictionary(Of String, String) = Nothing) As DataTable
        Dim stb As New StringBuilder()
        selectTexto(stb)
        Dim expresion As String
        If columnas IsNot Nothing AndAlso columnas.ContainsKey(columna) Then
            expresion = columnas(columna)
        ElseIf String.IsNullOrEmpty(prefijo) Then
            expresion = columna
        Else
            expresion = If(prefijo.EndsWith("."), prefijo, prefijo & ".") & columna
        End If
        stb.AppendLine(" WHERE " & expresion & " LIKE @valor")
        Return Consultar(_da, stb.ToString, "@valor", "%" & valor & "%")
    End Function

    ''' <summary>The highest value of campo in tabla (0 when there is none), optionally under a condition.</summary>
    Public Function GetCodigoMaximo(ByVal campo As String, ByVal tabla As String, Optional ByVal condicion As String = Nothing) As Long
        Dim stb As New StringBuilder()
        stb.Append("SELECT MAX(" & campo & ") AS " & CodigoMaximoColumnAlias & " FROM " & tabla)
        If Not String.IsNullOrEmpty(condicion) Then stb.Append(" WHERE " & condicion)
        Dim dt As DataTable = GetDataTable(stb.ToString)
        If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(CodigoMaximoColumnAlias)) Then Return 0
        Return CLng(dt.Rows(0)(CodigoMaximoColumnAlias))
    End Function

    ''' <summary>The declared length of a text column.</summary>
    Public Function GetAnchoCampo(ByVal tabla As String, ByVal campo As String) As Integer
        Return CInt(Consultar(_da, "SELECT CHARACTER_MAXIMUM_LENGTH FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = @tabla AND COLUMN_NAME = @campo",
                              "@tabla", tabla, "@campo", campo).Rows(0)(0))
    End Function

#End Region

#Region "Literales"

    ''' <summary>
    ''' A date as SQL Server text, without quotes: yyyyMMdd, with the time when conHora
    ''' (yyyyMMdd HH:mm:ss) and the milliseconds when also conMilisegundos.
    ''' </summary>
    Public Shared Function ObtenerFecha(ByVal fecha As Date, Optional ByVal conHora As Boolean = False, Optional ByVal conMilisegundos As Boolean = False) As String
        Dim formato As String = "yyyyMMdd"
        If conHora Then formato &= If(conMilisegundos, " HH:mm:ss.fff", " HH:mm:ss")
        Return fecha.ToString(formato, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>An optional date as a quoted literal, or NULL.</summary>
    Public Shared Function ObtenerFecha(ByVal fecha As Date?, Optional ByVal conHora As Boolean = False, Optional ByVal conMilisegundos As Boolean = False) As String
        If Not fecha.HasValue Then Return "NULL"
        Return "'" & ObtenerFecha(fecha.Value, conHora, conMilisegundos) & "'"
    End Function

    ''' <summary>A Boolean as a bit literal.</summary>
    Public Shared Function GetStringFromBoolean(ByVal valor As Boolean) As String
        Return If(valor, "1", "0")
    End Function

    ''' <summary>A number as a literal; 0 (an optional reference or number left unset) and no value give NULL.</summary>
    Public Shared Function GetStringFromNumber(ByVal valor As Long?) As String
        If Not valor.HasValue OrElse valor.Value = 0 Then Return "NULL"
        Return valor.Value.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>A text as a quoted literal with its quotes doubled, or NULL.</summary>
    Public Shared Function GetStringParaQueryConComillas(ByVal valor As String) As String
        If valor Is Nothing Then Return "NULL"
        Return "'" & valor.Replace("'", "''") & "'"
    End Function

    ''' <summary>Appends "AND alias.columna [NOT] IN (...)" for a non-empty list of texts.</summary>
    Public Shared Sub GetListaMultiples(ByVal stb As StringBuilder, ByVal valores As List(Of String), ByVal prefijo As String,
                                        ByVal columna As String, ByVal incluir As Boolean)
        If valores Is Nothing OrElse valores.Count = 0 Then Return
        stb.AppendLine(String.Format("   AND {0}.{1} {2}IN ({3})", prefijo, columna, If(incluir, "", "NOT "),
                                     String.Join(", ", valores.Select(Function(v) GetStringParaQueryConComillas(v)))))
    End Sub

    ''' <summary>Appends "AND alias.IdSucursal IN (...)" for a non-empty list of branches.</summary>
    Public Shared Sub GetListaSucursalesMultiples(ByVal stb As StringBuilder, ByVal sucursales As Brivitia.Entidades.Sucursal(), ByVal prefijo As String)
        If sucursales Is Nothing OrElse sucursales.Length = 0 Then Return
        stb.AppendLine(String.Format("   AND {0}.IdSucursal IN ({1})", prefijo, String.Join(", ", sucursales.Select(Function(s) s.Id.ToString(Globalization.CultureInfo.InvariantCulture)))))
    End Sub

    ''' <summary>
    ''' Appends "AND alias.IdCategoria IN (...)" for a non-empty list of categories. Each vertical has
    ''' its own category entity, so IdCategoria is read late-bound.
    ''' </summary>
    Public Shared Sub GetListaCategoriasMultiples(ByVal stb As StringBuilder, ByVal categorias As IEnumerable(Of Object), ByVal prefijo As String)
        If categorias Is Nothing OrElse Not categorias.Any() Then Return
        stb.AppendLine(String.Format("   AND {0}.IdCategoria IN ({1})", prefijo, String.Join(", ", categorias.Select(Function(c) CLng(c.IdCategoria).ToString(Globalization.CultureInfo.InvariantCulture)))))
    End Sub

#End Region

End Class
