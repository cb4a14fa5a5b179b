''' <summary>
''' Business rules for the CondicionesGanancias table. Writes go through EjecutaSP, which runs one
''' insert, update or delete call of the SqlServer CondicionesGanancias class inside its own opened
''' connection and transaction. Reads either call that class's GetAll query or build SELECT text
''' from SelectFiltrado plus a WHERE clause, then run it through da. CargarUno maps each row to a
''' CondicionGanancia entity, so every query feeding it must return the four columns it reads.
''' GetUno opens and closes the connection around _GetUno, which expects da to be usable already.
''' </summary>
Public Class CondicionesGanancias
    Inherits Brivitia.Reglas.Base

    Sub New()
        MyBase.NombreEntidad = "CondicionesGanancias"
        ' The parameterless constructor owns a new DataAccess, while the Friend overload below
        ' shares a caller's DataAccess, so every call goes through that caller's connection
        ' object.
        da = New Datos.DataAccess
    End Sub

    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        MyBase.NombreEntidad = "CondicionesGanancias"
        da = accesoDatos
    End Sub

#Region "Metodos Generador"
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insert)
    End Sub

    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Update)
    End Sub

    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Delete)
    End Sub

    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        SelectFiltrado(SQL)
        ' ColumnaBusqueda maps the requested column to a whitelisted CG. name or throws
        ' ArgumentException, and single quotes in the value are doubled. For example, column
        ' "nombrecondicionganancias" with value "O'B" gives WHERE CG.NombreCondicionGanancias LIKE
        ' '%O''B%'.
        SQL.AppendLine("  WHERE " & ColumnaBusqueda(entidad.Columna) & " LIKE '%" & entidad.Valor.ToString.Replace("'", "''") & "%'")
        Return da.GetDataTable(SQL.ToString)
    End Function
    Public Overrides Function GetAll() As DataTable
        Return (New SqlServer.CondicionesGanancias(da)).CondicionesGanancias_GA
    End Function
    Private Function GetAll2(ByVal SoloActivos As Boolean) As DataTable
        Return (New SqlServer.CondicionesGanancias(da)).CondicionesGanancias_GA(SoloActivos)
    End Function

    Public Function GetCodigoMaximo() As Integer
        Dim SQL As New System.Text.StringBuilder("")
        SQL.Length = 0
        With SQL
            .Append("SELECT MAX(IdCondicionGanancias) AS Maximo")
            .Append(" FROM CondicionesGanancias")
        End With
        Dim dt As DataTable = da.GetDataTable(SQL.ToString)
        Dim IdMax As Integer = 0
        ' MAX over an empty table returns NULL, which reads as empty text here, so the method
        ' returns 0. Otherwise the highest id is parsed, e.g. 7.
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0).Item("Maximo").ToString) Then
            IdMax = Integer.Parse(dt.Rows(0).Item("Maximo").ToString)
        End If
        Return IdMax
    End Function

    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As Brivitia.Reglas.Base.TipoSP)
        Dim o As Entidades.CondicionGanancia
        ' DirectCast runs before the Try, so an entity of another type throws InvalidCastException
        ' without opening a connection or a transaction.
        o = DirectCast(entidad, Entidades.CondicionGanancia)

        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim R As New Brivitia.CysaBex.SqlServer.CondicionesGanancias(da)
            Select Case tipo
                Case Brivitia.Reglas.Base.TipoSP.Insert
                    R.CondicionesGanancias_I(o.IdCondicionGanancias, o.NombreCondicionGanancias, o.NombreCondicionGananciasAbrev, o.Activo)
                Case Brivitia.Reglas.Base.TipoSP.Update
                    R.CondicionesGanancias_U(o.IdCondicionGanancias, o.NombreCondicionGanancias, o.NombreCondicionGananciasAbrev, o.Activo)
                Case Brivitia.Reglas.Base.TipoSP.Delete
                    R.CondicionesGanancias_D(o.IdCondicionGanancias)
            End Select
            ' The commit happens only after the single procedure call returns. Any exception rolls
            ' back and is rethrown, and the Finally closes the connection in both cases.
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Private Function GetPorId(IdCondicionGanancias As Int16) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        SelectFiltrado(SQL)
        ' The Int16 id is appended as plain digits, so it needs no quoting.
        SQL.AppendLine("  WHERE IdCondicionGanancias = " & IdCondicionGanancias.ToString)
        Return da.GetDataTable(SQL.ToString)
    End Function
    Private Shared Function ColumnaBusqueda(ByVal columna As String) As String
        Dim permitidas As String() = {"IdCondicionGanancias", "NombreCondicionGanancias", "NombreCondicionGananciasAbrev", "Activo"}
        Dim nombre As String = If(columna, "").Trim
        ' A leading CG. is stripped ignoring case, so "Activo" and "cg.activo" both give
        ' "CG.Activo". Any other name, including Nothing, ends in the ArgumentException.
        If nombre.StartsWith("CG.", StringComparison.OrdinalIgnoreCase) Then nombre = nombre.Substring(3)
        For Each c As String In permitidas
            If String.Equals(c, nombre, StringComparison.OrdinalIgnoreCase) Then Return "CG." & c
        Next
        Throw New ArgumentException("Columna de búsqueda no válida: " & columna)
    End Function
    Private Sub SelectFiltrado(ByRef stb As System.Text.StringBuilder)
        'IMPORTANTE: No modificar el orden de las columnas
        With stb
            ' Clearing Length makes the text start at SELECT even if the caller had already
            ' appended to the builder.
            .Length = 0
            .AppendLine("SELECT CG.IdCondicionGanancias")
            .AppendLine("      ,CG.NombreCondicionGanancias")
            .AppendLine("      ,CG.NombreCondicionGananciasAbrev")
            .AppendLine("      ,CG.Activo")
            .AppendLine("  FROM CondicionesGanancias CG")
        End With
    End Sub
    Private Sub CargarUno(ByVal o As Entidades.CondicionGanancia, ByVal dr As DataRow)
        With o
            ' Int16.Parse throws on a NULL or an id above 32767. Boolean.Parse expects the
            ' "True"/"False" text that a bit column yields, so a NULL Activo also throws.
            .IdCondicionGanancias = Int16.Parse(dr("IdCondicionGanancias").ToString)
            .NombreCondicionGanancias = dr("NombreCondicionGanancias").ToString
            .NombreCondicionGananciasAbrev = dr("NombreCondicionGananciasAbrev").ToString
            .Activo = Boolean.Parse(dr("Activo").ToString)
        End With
    End Sub
    Public Function GetTodos() As List(Of Entidades.CondicionGanancia)
        ' The table returned by GetAll must carry the same column names that CargarUno reads. An
        ' empty table gives an empty list.
        Dim dt As DataTable = GetAll()
        Dim oLista As New List(Of Entidades.CondicionGanancia)
        Dim o As Entidades.CondicionGanancia
        For Each dr As DataRow In dt.Rows
            o = New Entidades.CondicionGanancia
            CargarUno(o, dr)
            oLista.Add(o)
        Next
        Return oLista
    End Function
    Public Function GetUno(ByVal IdCondicionGanancias As Int16) As Brivitia.CysaBex.Entidades.CondicionGanancia
        Try
            da.OpenConection()
            ' When da is already open, call _GetUno directly, because this method closes the
            ' connection in its Finally.
            Return _GetUno(IdCondicionGanancias)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    Public Function _GetUno(ByVal IdCondicionGanancias As Int16) As Brivitia.CysaBex.Entidades.CondicionGanancia
        Dim dt As DataTable = GetPorId(IdCondicionGanancias)
        Dim o As New Brivitia.CysaBex.Entidades.CondicionGanancia
        ' With no matching row, the new entity is returned with its default values rather than
        ' Nothing, so callers must inspect its id to detect a miss.
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            CargarUno(o, dr)
        End If
        Return o
    End Function
    Public Function GetPorNombreExacto(ByVal nombre As String) As DataTable
        Dim SQL As New System.Text.StringBuilder("")
        'IMPORTANTE: No modificar el orden de las columnas
        With SQL
            .Length = 0
            .AppendLine("SELECT CG.IdCondicionGanancias")
            .AppendLine("      ,CG.NombreCondicionGanancias")
            .AppendLine("      ,CG.NombreCondicionGananciasAbrev")
            .AppendLine("      ,CG.Activo")
            .AppendLine("  FROM CondicionesGanancias CG")
            ' Equality is used instead of LIKE, so only whole names match. Nothing is treated as
            ' an empty name.
            .AppendLine(" WHERE CG.NombreCondicionGanancias = '" & If(nombre, "").Replace("'", "''") & "' ")
        End With
        Return da.GetDataTable(SQL.ToString)
    End Function
#End Region

End Class
