Imports Brivitia.Datos
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.SqlServer

''' <summary>
''' Business rules for news records. Every write runs alone in its own transaction.
''' </summary>
Public Class Novedades
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "Novedades"
        da = New DataAccess
    End Sub

    ''' <summary>
    ''' The DataAccess is shared with NovedadEstado lookups made while loading rows.
    ''' </summary>
    Public Sub New(accesoDatos As DataAccess)
        Me.NombreEntidad = "Novedades"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Inserta un nuevo registro en la tabla de Novedades.
    ''' </summary>
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    ''' <summary>
    ''' Actualiza un registro en la tabla de Novedades.
    ''' </summary>
    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub

    ''' <summary>
    ''' Borra un registro en la tabla de Novedades.
    ''' </summary>
    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub

    ''' <summary>
    ''' Busca una fila en la tabla en base al criterio pasado por parámetro.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        ' Valor is sent as text, whatever its type.
        Return New SqlServer.Novedades(da).Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    ''' <summary>
    ''' Recupera todos los registros de la tabla, sin realizar ningún filtro.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Return New SqlServer.Novedades(da).Novedades_GA()
    End Function

#Region "Metodos privados de acceso a la DB"

    ''' <summary>
    ''' Ejecuta los SP's de PABM para Novedades.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As TipoSP)
        Dim ent As Novedad
        ' The cast runs before the Try, so a wrong entity type throws before any connection is
        ' opened.
        ent = DirectCast(entidad, Novedad)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dl As New SqlServer.Novedades(da)
            Select Case tipo
                Case TipoSP.Insertar
                    ' IdNovedad comes from the caller and is not generated here. NovedadEstado
                    ' must be set for insert and update.
                    dl.Novedades_I(ent.IdNovedad, ent.FechaNovedad, ent.Observacion, ent.FechaAlta, ent.Usuario,
                                   ent.NovedadEstado.IdEstadoNovedad, ent.FechaEstado, ent.UsuarioAsignado, ent.Comentario)
                Case TipoSP.Actualizar
                    ' Update leaves FechaNovedad, FechaAlta and Usuario unchanged.
                    dl.Novedades_U(ent.IdNovedad, ent.Observacion, ent.NovedadEstado.IdEstadoNovedad, ent.FechaEstado, ent.UsuarioAsignado, ent.Comentario)
                Case TipoSP.Borrar
                    dl.Novedades_D(ent.IdNovedad)
            End Select

            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

#End Region

#Region "Metodos de recuperacion de la información"

    ''' <summary>
    ''' Carga una busqueda de Novedades en la entidad Novedad
    ''' </summary>
    Private Sub CargarUna(o As Novedad, dr As DataRow)
        With o
            ' A DBNull value gives an empty string, which makes Integer.Parse and Date.Parse
            ' throw. Dates are parsed with the current culture.
            o.IdNovedad = Integer.Parse(dr(Novedad.Columnas.IdNovedad.ToString).ToString)
            .FechaNovedad = Date.Parse(dr(Novedad.Columnas.FechaNovedad.ToString).ToString)
            .Observacion = dr(Novedad.Columnas.Observacion.ToString).ToString
            .FechaAlta = Date.Parse(dr(Novedad.Columnas.FechaAlta.ToString).ToString)
            .Usuario = dr(Novedad.Columnas.Usuario.ToString).ToString
            ' Runs one extra query per row. If the state is unknown, GetUno throws and the whole
            ' load fails.
            .NovedadEstado = New NovedadesEstados(da).GetUno(dr(Novedad.Columnas.IdEstadoNovedad.ToString).ToString)
            .UsuarioAsignado = dr(Novedad.Columnas.UsuarioAsignado.ToString).ToString
            .FechaEstado = Date.Parse(dr(Novedad.Columnas.FechaEstado.ToString).ToString)
            .Comentario = dr(Novedad.Columnas.Comentario.ToString).ToString
        End With
    End Sub

    ''' <summary>
    ''' Recupera una lista de entidades Novedad
    ''' </summary>
    Public Function GetTodos() As List(Of Novedad)
        Dim dt As DataTable = GetAll()
        Dim l As New List(Of Novedad)
        For Each dr As DataRow In dt.Rows
            Dim o As New Novedad
            CargarUna(o, dr)
            l.Add(o)
        Next
        Return l
    End Function

    ''' <summary>
    ''' Devuelve un Novedad
    ''' </summary>
    Public Function GetUna(IdNovedad As Integer) As Novedad
        Dim dt As DataTable = New SqlServer.Novedades(da).Novedades_G1(IdNovedad)
        Dim o As New Novedad
        ' An id that is not found throws instead of returning an empty Novedad.
        If dt.Rows.Count > 0 Then
            CargarUna(o, dt.Rows(0))
        Else
            Throw New Exception("No existe la Novedad.")
        End If
        Return o
    End Function

    ''' <summary>
    ''' Recupera una entidad dado un Id de Novedad.
    ''' </summary>
    Public Function Get1(IdNovedad As Integer) As DataTable
        Return New SqlServer.Novedades(da).Novedades_G1(IdNovedad)
    End Function

    Public Function GetIdMaximo() As Integer
        Dim dt As DataTable = New SqlServer.Novedades(da).Novedades_GetIdMaximo()
        Dim id As Integer = 0
        ' Returns 0 when there are no rows or "maximo" is null or empty, e.g. on an empty table.
        If (dt.Rows.Count > 0) AndAlso (Not String.IsNullOrEmpty(dt.Rows(0)("maximo").ToString())) Then
            id = Integer.Parse(dt.Rows(0)("maximo").ToString())
        End If
        Return id
    End Function

    ''' <summary>
    ''' Devuelve un string con la consulta básica de Select 
    ''' </summary>
    Private Sub SelectFiltrado(ByRef stb As System.Text.StringBuilder)
        With stb
            ' Clears any previous content before writing the query.
            .Length = 0
            .AppendLine("SELECT N.IdNovedad")
            .AppendLine("      ,N.FechaNovedad")
            .AppendLine("      ,N.Observacion")
            .AppendLine("      ,N.FechaAlta")
            .AppendLine("      ,N.Usuario")
            .AppendLine(" FROM Novedades N")
        End With
    End Sub

#End Region

End Class
