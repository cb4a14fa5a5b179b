Imports System.Reflection
Imports Brivitia.Datos
Imports Brivitia.Entidades

''' <summary>
''' Rules of a lookup table with an id and a name (kinds of company, brands, sheds...): every row,
''' one by id, one by its exact name and a search by a column. Each row fills the properties of the
''' entity that are named as its columns.
''' </summary>
Public Class TablaSimple(Of T As {Entidad, New})
    Inherits Base

    Private ReadOnly _tabla As String
    Private ReadOnly _columnaId As String
    Private ReadOnly _columnaNombre As String

    Protected Sub New(ByVal accesoDatos As DataAccess, ByVal tabla As String, ByVal columnaId As String, ByVal columnaNombre As String)
        NombreEntidad = tabla
        da = accesoDatos
        _tabla = tabla
        _columnaId = columnaId
        _columnaNombre = columnaNombre
    End Sub

    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() da.GetDataTable("SELECT * FROM " & _tabla & " ORDER BY " & _columnaNombre))
    End Function

    ''' <summary>The rows whose column (one of the table's) contains the value.</summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Return EjecutaConConexion(
            Function()
                Dim columnas As DataColumnCollection = da.GetDataTable("SELECT * FROM " & _tabla & " WHERE 1 = 0").Columns
                If Not columnas.Contains(entidad.Columna) Then Throw New ArgumentException("Columna de búsqueda no válida: " & entidad.Columna)
                Return SqlServer.ConsultarConParametros(da, "SELECT * FROM " & _tabla & " WHERE " & columnas(entidad.Columna).ColumnName & " LIKE @valor ORDER BY " & _columnaNombre,
                                                        "@valor", "%" & Convert.ToString(entidad.Valor) & "%")
            End Function)
    End Function

    ''' <summary>The row of the id (an enum value stands for its name), or an empty entity when there is none.</summary>
    Public Function GetUno(ByVal id As Object) As T
        Return EjecutaConConexion(Function() _GetUno(id))
    End Function

    Public Function GetUna(ByVal id As Object) As T
        Return GetUno(id)
    End Function

    Public Function _GetUno(ByVal id As Object) As T
        If TypeOf id Is [Enum] Then id = id.ToString()
        Return CargaEntidad(Of T)(SqlServer.ConsultarConParametros(da, "SELECT * FROM " & _tabla & " WHERE " & _columnaId & " = @id", "@id", id),
                                  AddressOf Cargar, Function() New T, AccionesSiNoExisteRegistro.Vacio, Nothing)
    End Function

    Public Function _GetUna(ByVal id As Object) As T
        Return _GetUno(id)
    End Function

    Public Function GetTodas() As List(Of T)
        Return EjecutaConConexion(Function() _GetTodas())
    End Function

    Public Function GetTodos() As List(Of T)
        Return GetTodas()
    End Function

    Public Function _GetTodas() As List(Of T)
        Return CargaLista(Of T)(da.GetDataTable("SELECT * FROM " & _tabla & " ORDER BY " & _columnaNombre), AddressOf Cargar, Function() New T)
    End Function

    ''' <summary>The rows named exactly so.</summary>
    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, "SELECT * FROM " & _tabla & " WHERE " & _columnaNombre & " = @nombre", "@nombre", nombre))
    End Function

    ''' <summary>True when a row is named exactly so.</summary>
    Public Function ExistePorNombreExacto(ByVal nombre As String) As Boolean
        Return GetPorNombreExacto(nombre).Rows.Count > 0
    End Function

    ''' <summary>The rows whose name contains the text.</summary>
    Public Function GetFiltradoPorNombre(ByVal nombre As String) As DataTable
        Return EjecutaConConexion(Function() SqlServer.ConsultarConParametros(da, "SELECT * FROM " & _tabla & " WHERE " & _columnaNombre & " LIKE @nombre ORDER BY " & _columnaNombre,
                                                                               "@nombre", "%" & nombre & "%"))
    End Function

    ''' <summary>The highest id of the table (0 when it is empty).</summary>
    Public Function GetCodigoMaximo() As Long
        Return EjecutaConConexion(Function() New SqlServer.Comunes(da).GetCodigoMaximo(_columnaId, _tabla))
    End Function

    ''' <summary>Inserts the entity in a transaction of its own; an entity without id takes the highest one plus one.</summary>
    Public Overrides Sub Insertar(ByVal entidad As Entidad)
        EjecutaConTransaccion(Sub()
                                  Dim id As PropertyInfo = GetType(T).GetProperty(_columnaId, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                                  If id IsNot Nothing AndAlso CLng(id.GetValue(entidad, Nothing)) = 0 Then
                                      id.SetValue(entidad, Convert.ChangeType(New SqlServer.Comunes(da).GetCodigoMaximo(_columnaId, _tabla) + 1, id.PropertyType), Nothing)
                                  End If
                                  _Insertar(CType(entidad, T))
                              End Sub)
    End Sub

    ''' <summary>Inserts the entity, each column of the table from the property of its name, on the caller's connection.</summary>
    Public Sub _Insertar(ByVal entidad As T)
        Dim columnas As New List(Of String)
        Dim pares As New List(Of Object)
        For Each columna As DataColumn In da.GetDataTable("SELECT * FROM " & _tabla & " WHERE 1 = 0").Columns
            Dim p As PropertyInfo = GetType(T).GetProperty(columna.ColumnName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If p Is Nothing OrElse Not p.CanRead Then Continue For
            columnas.Add(columna.ColumnName)
            pares.Add("@" & columna.ColumnName)
            pares.Add(p.GetValue(entidad, Nothing))
        Next
        SqlServer.EjecutarConParametros(da, "INSERT INTO " & _tabla & " (" & String.Join(", ", columnas) & ") VALUES (" & String.Join(", ", columnas.Select(Function(c) "@" & c)) & ")",
                                        pares.ToArray())
    End Sub

    ''' <summary>Sets each writable property of o named as a column of the row to the column's value.</summary>
    Public Shared Sub Cargar(ByVal o As Object, ByVal dr As DataRow)
        For Each columna As DataColumn In dr.Table.Columns
            Dim p As PropertyInfo = o.GetType().GetProperty(columna.ColumnName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
            If p Is Nothing OrElse Not p.CanWrite OrElse IsDBNull(dr(columna)) Then Continue For
            Dim tipo As Type = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
            If tipo.IsPrimitive OrElse tipo Is GetType(String) OrElse tipo Is GetType(Decimal) OrElse tipo Is GetType(Date) Then
                p.SetValue(o, Convert.ChangeType(dr(columna), tipo, Globalization.CultureInfo.InvariantCulture), Nothing)
            End If
        Next
    End Sub

End Class
