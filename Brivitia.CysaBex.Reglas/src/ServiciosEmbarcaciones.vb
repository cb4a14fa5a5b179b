' Business rules for vessel service categories and for the services that belong to them, both
' built on Base and its da data access. Every write goes through a private EjecutaSP. It casts the
' entity, opens the connection and runs one SqlServer data method inside a transaction, then
' commits. On any exception it rolls back and rethrows, and it closes the connection in every
' case. Reads build SQL text in a StringBuilder, doubling single quotes in user text and
' bracketing column names, then run it through da.GetDataTable. Each service points to its
' category through IdRubroServicioEmbarcacion and is joined to it on read.
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Entidades
Imports System.Text
''' <summary>
''' Category records, each holding only an id and a name.
''' </summary>
Public Class RubrosServiciosEmbarcaciones
    Inherits Brivitia.Reglas.Base

    ''' <summary>
    ''' Creates its own DataAccess, so operations here share no connection or transaction with other
    ''' rule objects.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "RubrosServiciosEmbarcaciones"
        da = New Brivitia.Datos.DataAccess
    End Sub
    ''' <summary>
    ''' Shares the caller's DataAccess. EjecutaSP opens and closes that connection itself, so it is
    ''' closed after any write.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "RubrosServiciosEmbarcaciones"
        da = accesoDatos
    End Sub
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub
    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub
    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub
    ''' <summary>
    ''' Filters on whatever column the caller names. NombreColumna brackets it, and the value is
    ''' matched anywhere in the text. For Columna "NombreRubroServicioEmbarcacion" and Valor O'Neil
    ''' the condition becomes [NombreRubroServicioEmbarcacion] LIKE '%O''Neil%'. Valor must not be
    ''' Nothing, since ToString is called on it.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim SQLstb As New System.Text.StringBuilder("")

        With SQLstb
            .Append("SELECT ")
            .Append(" R.IdRubroServicioEmbarcacion ")
            .Append(", R.NombreRubroServicioEmbarcacion ")
            .Append(" FROM  ")
            .Append("RubrosServiciosEmbarcaciones R ")
            .Append("  WHERE ")
            .Append(NombreColumna(entidad.Columna))
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString().Replace("'", "''"))
            .Append("%'")
        End With
        Return da.GetDataTable(SQLstb.ToString)
    End Function
    Public Overrides Function GetAll() As DataTable
        Dim datos = New SqlServer.RubrosServiciosEmbarcaciones(da)
        Return datos.RubrosServiciosEmbarcaciones_GA()
    End Function
    ''' <summary>
    ''' A wrong entity type fails at CType with InvalidCastException before any connection is
    ''' opened, so nothing needs rolling back. Delete sends only the id.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim obj As RubroServicioEmbarcacion = CType(entidad, RubroServicioEmbarcacion)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim datos As New SqlServer.RubrosServiciosEmbarcaciones(da)
            Select Case tipo
                Case TipoSP.Insertar
                    datos.RubrosServiciosEmbarcaciones_I(obj.IdRubroServicioEmbarcacion, obj.NombreRubroServicioEmbarcacion)
                Case TipoSP.Actualizar
                    datos.RubrosServiciosEmbarcaciones_U(obj.IdRubroServicioEmbarcacion, obj.NombreRubroServicioEmbarcacion)
                Case TipoSP.Borrar
                    datos.RubrosServiciosEmbarcaciones_D(obj.IdRubroServicioEmbarcacion)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            ' Undoes the open transaction before the exception propagates, so a failed write
            ' leaves no partial change on this connection.
            da.RollbakTransaction()
            Throw ex
        Finally
            ' Runs on success and on failure alike, so each write opens and closes the connection
            ' exactly once.
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' These overloads take the CysaBex entity type but use the same routine, so the entity must
    ''' still be a RubroServicioEmbarcacion.
    ''' </summary>
    Public Sub Inserta(ByVal entidad As Brivitia.CysaBex.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP.Insertar)
    End Sub
    Public Sub Actualiza(ByVal entidad As Brivitia.CysaBex.Entidades.Entidad)
        Me.EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub

    ''' <summary>
    ''' A codigo of 0 or less drops the WHERE clause and returns every category; otherwise only rows
    ''' with that id are returned. Results are sorted by name either way. For example, codigo 7
    ''' gives WHERE IdRubroServicioEmbarcacion= 7 ORDER BY NombreRubroServicioEmbarcacion.
    ''' </summary>
    Public Function GetPorCodigo(ByVal codigo As Integer) As DataTable

        Dim strSQL As New System.Text.StringBuilder("")
        With strSQL
            .Append("SELECT IdRubroServicioEmbarcacion,")
            .Append("	NombreRubroServicioEmbarcacion")
            .Append("  FROM RubrosServiciosEmbarcaciones")
            If codigo > 0 Then
                .Append("	WHERE IdRubroServicioEmbarcacion= ")
                .Append(codigo)
            End If
            .Append("	ORDER BY NombreRubroServicioEmbarcacion")
        End With

        Return da.GetDataTable(strSQL.ToString)

    End Function

    ''' <summary>
    ''' Nothing is treated as an empty string, which turns the filter into LIKE '%%' and matches
    ''' every category whose name is not NULL.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombre As String) As DataTable

        Dim strSQL As New System.Text.StringBuilder("")
        With strSQL
            .Append("SELECT IdRubroServicioEmbarcacion,")
            .Append("	NombreRubroServicioEmbarcacion")
            .Append("  FROM RubrosServiciosEmbarcaciones")
            .Append("	WHERE NombreRubroServicioEmbarcacion LIKE '%")
            .Append(If(nombre, String.Empty).Replace("'", "''"))
            .Append("%' ")
            .Append("	ORDER BY NombreRubroServicioEmbarcacion")
        End With

        Return da.GetDataTable(strSQL.ToString)

    End Function

    ''' <summary>
    ''' MAX over an empty table yields one row holding NULL. Its ToString is empty, so the method
    ''' returns 0 instead of parsing. With ids 1, 4 and 9 it returns 9.
    ''' </summary>
    Public Function GetCodigoMaximo() As Integer

        Dim strSQL As New System.Text.StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .Append("SELECT MAX(IdRubroServicioEmbarcacion) as maximo ")
            .Append(" FROM RubrosServiciosEmbarcaciones")
        End With
        Dim dt As DataTable = da.GetDataTable(strSQL.ToString)

        Dim codigo As Integer = 0

        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) Then
            codigo = Integer.Parse(dt.Rows(0)("maximo").ToString)

        End If

        Return codigo

    End Function

    ''' <summary>
    ''' When the id does not exist, this returns a new RubroServicioEmbarcacion with no properties
    ''' set from any row, so a miss cannot be detected by checking for Nothing.
    ''' </summary>
    Public Function GetUno(idRubroServicio As Integer) As RubroServicioEmbarcacion

        Dim strSQL As New System.Text.StringBuilder("")

        SelectFiltrado(strSQL)
        strSQL.AppendLine("  WHERE IdRubroServicioEmbarcacion = " & idRubroServicio.ToString)

        Dim dt As DataTable = da.GetDataTable(strSQL.ToString)
        Dim entidad As New RubroServicioEmbarcacion

        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                entidad.IdRubroServicioEmbarcacion = Integer.Parse(.Item("IdRubroServicioEmbarcacion").ToString)
                entidad.NombreRubroServicioEmbarcacion = .Item("NombreRubroServicioEmbarcacion").ToString
            End With
        End If
        Return entidad
    End Function

    ''' <summary>
    ''' Wraps each dot-separated part in brackets and doubles any closing bracket. "R.Nombre"
    ''' becomes [R].[Nombre], "a]b" becomes [a]]b], and Nothing becomes [].
    ''' </summary>
    Private Shared Function NombreColumna(ByVal columna As String) As String
        Return String.Join(".", Array.ConvertAll(If(columna, String.Empty).Split("."c), Function(p) "[" & p.Trim().Replace("]", "]]") & "]"))
    End Function

    ''' <summary>
    ''' Clears the builder first, so any text already in it is discarded. GetUno appends its WHERE
    ''' right after this text.
    ''' </summary>
    Private Sub SelectFiltrado(ByRef stb As StringBuilder)
        With stb
            .Length = 0
            .Append("SELECT IdRubroServicioEmbarcacion,")
            .Append("	NombreRubroServicioEmbarcacion")
            .Append("  FROM RubrosServiciosEmbarcaciones")
        End With
    End Sub

End Class

''' <summary>
''' Services, each with a name, a category id, a price and an active flag.
''' </summary>
Public Class ServiciosEmbarcaciones
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "ServiciosEmbarcaciones"
        da = New Brivitia.Datos.DataAccess
    End Sub
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.NombreEntidad = "ServiciosEmbarcaciones"
        da = accesoDatos
    End Sub
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub
    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub
    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub
    ''' <summary>
    ''' The category name belongs to alias R and every other column to the service alias C. The
    ''' caller's Columna is left as it is, so the same object can be passed again.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        ' Example: Columna "Precio" and Valor 10 give WHERE [C].[Precio] LIKE '%10%' ORDER BY
        ' C.NombreServicioEmbarcacion. Numbers are matched as text, so 10 also matches 110.
        Dim SQLstb As New System.Text.StringBuilder("")
        Dim columna As String
        Select Case entidad.Columna
            Case "NombreRubroServicioEmbarcacion"
                columna = "R." & entidad.Columna
            Case Else
                columna = "C." & entidad.Columna
        End Select
        SelectFiltrado(SQLstb)
        With SQLstb
            .Append("  WHERE ")
            .Append(NombreColumna(columna))
            .Append(" LIKE '%")
            .Append(entidad.Valor.ToString().Replace("'", "''"))
            .Append("%'")
            .AppendLine(" ORDER BY C.NombreServicioEmbarcacion")
        End With
        Return da.GetDataTable(SQLstb.ToString)
    End Function
    Public Overrides Function GetAll() As DataTable
        Dim datos = New SqlServer.ServiciosEmbarcaciones(da)
        Return datos.ServiciosEmbarcaciones_GA()
    End Function
    ''' <summary>
    ''' Insert and update send all five fields, while delete sends only the id. The transaction,
    ''' rollback and close steps match the category class.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim obj As ServicioEmbarcacion = CType(entidad, ServicioEmbarcacion)
        Try
            da.OpenConection()
            da.BeginTransaction()
            Dim datos As New SqlServer.ServiciosEmbarcaciones(da)
            Select Case tipo
                Case TipoSP.Insertar
                    datos.ServiciosEmbarcaciones_I(obj.IdServicioEmbarcacion, obj.NombreServicioEmbarcacion, obj.IdRubroServicioEmbarcacion, obj.Precio, obj.Activo)
                Case TipoSP.Actualizar
                    datos.ServiciosEmbarcaciones_U(obj.IdServicioEmbarcacion, obj.NombreServicioEmbarcacion, obj.IdRubroServicioEmbarcacion, obj.Precio, obj.Activo)
                Case TipoSP.Borrar
                    datos.ServiciosEmbarcaciones_D(obj.IdServicioEmbarcacion)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Private Shared Function NombreColumna(ByVal columna As String) As String
        Return String.Join(".", Array.ConvertAll(If(columna, String.Empty).Split("."c), Function(p) "[" & p.Trim().Replace("]", "]]") & "]"))
    End Function
    ''' <summary>
    ''' The LEFT JOIN keeps services whose category is missing, returning NULL for
    ''' NombreRubroServicioEmbarcacion. Unlike GetPorNombre and GetPorCodigo, this select also
    ''' includes inactive services.
    ''' </summary>
    Private Sub SelectFiltrado(ByRef stb As StringBuilder)
        With stb
            .Length = 0
            .AppendLine("SELECT IdServicioEmbarcacion")
            .AppendLine("      ,C.NombreServicioEmbarcacion")
            .AppendLine("      ,C.IdRubroServicioEmbarcacion")
            .AppendLine("      ,R.NombreRubroServicioEmbarcacion")
            .AppendLine("      ,C.Precio")
            .AppendLine("      ,C.Activo ")
            .AppendLine(" FROM ServiciosEmbarcaciones C")
            .AppendLine(" LEFT JOIN RubrosServiciosEmbarcaciones R ON C.IdRubroServicioEmbarcacion = R.IdRubroServicioEmbarcacion ")
        End With
    End Sub
    ''' <summary>
    ''' Returns a Long. A NULL maximum from an empty table, or non-numeric text, leaves the result
    ''' at 0.
    ''' </summary>
    Public Function GetCodigoMaximo() As Long

        Dim strSQL As New System.Text.StringBuilder("")
        strSQL.Length = 0
        strSQL.Append("SELECT max(IdServicioEmbarcacion) as maximo FROM ServiciosEmbarcaciones")
        Dim dt As DataTable = da.GetDataTable(strSQL.ToString)
        Dim codigo As Long = 0
        If dt.Rows.Count > 0 AndAlso Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString) AndAlso IsNumeric(dt.Rows(0)("maximo").ToString) Then
            codigo = Long.Parse(dt.Rows(0)("maximo").ToString)
        End If
        Return codigo

    End Function
    ''' <summary>
    ''' Uses the LEFT JOIN select but reads only the service's own columns. Each parsed column must
    ''' hold a value, since an empty Precio or category id makes Parse throw. Activo parses because
    ''' a bit column's ToString gives True or False. A missing id returns an unfilled new entity.
    ''' </summary>
    Public Function GetUno(idServicio As Integer) As ServicioEmbarcacion

        Dim strSQL As New System.Text.StringBuilder("")

        SelectFiltrado(strSQL)
        strSQL.AppendLine("  WHERE IdServicioEmbarcacion = " & idServicio.ToString)

        Dim dt As DataTable = da.GetDataTable(strSQL.ToString)
        Dim entidad As New ServicioEmbarcacion

        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                entidad.IdServicioEmbarcacion = Integer.Parse(.Item("IdServicioEmbarcacion").ToString)
                entidad.NombreServicioEmbarcacion = .Item("NombreServicioEmbarcacion").ToString
                entidad.IdRubroServicioEmbarcacion = Integer.Parse(.Item("IdRubroServicioEmbarcacion").ToString)
                entidad.Precio = Decimal.Parse(.Item("Precio").ToString)
                entidad.Activo = Boolean.Parse(.Item("Activo").ToString)
            End With
        End If
        Return entidad
    End Function

    ''' <summary>
    ''' The INNER JOIN plus Activo = 1 returns only active services with an existing category.
    ''' Activo itself is not in the result.
    ''' </summary>
    Public Function GetPorNombre(ByVal nombre As String) As DataTable

        Dim strSQL As New System.Text.StringBuilder("")
        strSQL.Length = 0
        With strSQL
            .Append("SELECT IdServicioEmbarcacion,")
            .Append("	C.NombreServicioEmbarcacion, ")
            .Append("   C.IdRubroServicioEmbarcacion, ")
            .Append("   R.NombreRubroServicioEmbarcacion ")
            .Append("   ,C.Precio")
            .Append("  FROM ServiciosEmbarcaciones C")
            .Append("  INNER JOIN RubrosServiciosEmbarcaciones R ON C.IdRubroServicioEmbarcacion = R.IdRubroServicioEmbarcacion")
            .AppendFormat("	WHERE C.NombreServicioEmbarcacion LIKE '%{0}%' ", If(nombre, String.Empty).Replace("'", "''"))
            .Append("	AND C.Activo = 1")
            .Append("	ORDER BY C.NombreServicioEmbarcacion")
        End With

        Return da.GetDataTable(strSQL.ToString)

    End Function
    ''' <summary>
    ''' Takes the id as text and matches it with LIKE, so "1" returns services 1, 10, 21 and any
    ''' other id containing that digit. An empty value or Nothing returns every active service.
    ''' </summary>
    Public Function GetPorCodigo(ByVal IdServicioEmbarcacion As String) As DataTable
        Dim strSQL As New System.Text.StringBuilder("")
        With strSQL
            .Append("SELECT IdServicioEmbarcacion,")
            .Append("	C.NombreServicioEmbarcacion, ")
            .Append("   C.IdRubroServicioEmbarcacion, ")
            .Append("   R.NombreRubroServicioEmbarcacion ")
            .Append("   ,C.Precio")
            .Append("  FROM ServiciosEmbarcaciones C")
            .Append("  INNER JOIN RubrosServiciosEmbarcaciones R ON C.IdRubroServicioEmbarcacion = R.IdRubroServicioEmbarcacion")
            .AppendFormat("	WHERE C.IdServicioEmbarcacion LIKE '%{0}%'", If(IdServicioEmbarcacion, String.Empty).Replace("'", "''"))
            .Append("	AND C.Activo = 1")
            .Append("	ORDER BY C.NombreServicioEmbarcacion")
        End With

        Return da.GetDataTable(strSQL.ToString)
    End Function


    ''' <summary>
    ''' Opens the connection without a transaction and closes it in Finally. The data class produces
    ''' the returned DataTable before the close runs.
    ''' </summary>
    Public Function GetPorRangoFechas(Desde As DateTime, Hasta As DateTime, Periodo As Integer, codigoEmbarcacion As Long) As DataTable
        Try
            da.OpenConection()
            Dim datos As SqlServer.ServiciosEmbarcaciones = New SqlServer.ServiciosEmbarcaciones(da)
            Return datos.GetPorRangoFechas(Desde, Hasta, Periodo, codigoEmbarcacion)
        Catch ex As Exception
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Function

End Class
