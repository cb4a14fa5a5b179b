Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Datos
Imports Brivitia.CysaBex.SqlServer

''' <summary>
''' Business rules for news states. Each write runs in its own transaction.
''' </summary>
Public Class NovedadesEstados
    Inherits Brivitia.Reglas.Base

    Public Sub New()
        Me.NombreEntidad = "NovedadesEstados"
        da = New DataAccess
    End Sub

    Public Sub New(accesoDatos As DataAccess)
        Me.NombreEntidad = "NovedadesEstados"
        da = accesoDatos
    End Sub

    ''' <summary>
    ''' Inserta un nuevo registro en la tabla de Novedades Estados.
    ''' </summary>
    Public Overrides Sub Insertar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub

    ''' <summary>
    ''' Actualiza un registro en la tabla de Novedades Estados.
    ''' </summary>
    Public Overrides Sub Actualizar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Actualizar)
    End Sub

    ''' <summary>
    ''' Borra un registro en la tabla de Novedades Estados.
    ''' </summary>
    Public Overrides Sub Borrar(entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub

    ''' <summary>
    ''' Busca una fila en la tabla en base al criterio pasado por parámetro.
    ''' </summary>
    Public Overrides Function Buscar(entidad As Brivitia.Entidades.Buscar) As DataTable
        Return New SqlServer.NovedadesEstados(da).Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function

    ''' <summary>
    ''' Recupera todos los registros de la tabla NovedadesEstados, sin realizar ningún filtro.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Return New SqlServer.NovedadesEstados(da).NovedadesEstados_GA()
    End Function

#Region "Metodos privados de acceso a la DB"

    ''' <summary>
    ''' Ejecuta los SP's de PABM para NovedadesEstados.
    ''' </summary>
    Private Sub EjecutaSP(entidad As Brivitia.Entidades.Entidad, tipo As TipoSP)
        Dim ent As NovedadEstado
        ' Casting before the Try means a wrong type throws without opening a connection.
        ent = DirectCast(entidad, NovedadEstado)

        Try
            da.OpenConection()
            da.BeginTransaction()

            Dim dl As New SqlServer.NovedadesEstados(da)
            Select Case tipo
                Case TipoSP.Insertar
                    ' Insert and update send the same four fields. IdEstadoNovedad is a
                    ' caller-supplied text key.
                    dl.NovedadesEstados_I(ent.IdEstadoNovedad, ent.NombreEstadoNovedad, ent.Posicion, ent.SolicitaUsuario)
                Case TipoSP.Actualizar
                    dl.NovedadesEstados_U(ent.IdEstadoNovedad, ent.NombreEstadoNovedad, ent.Posicion, ent.SolicitaUsuario)
                Case TipoSP.Borrar
                    dl.NovedadesEstados_D(ent.IdEstadoNovedad)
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
    ''' Carga una busqueda de NovedadesEstados en la entidad NovedadEstado
    ''' </summary>
    Private Sub CargarUno(o As NovedadEstado, dr As DataRow)
        With o
            ' The key is kept as text, with no parsing.
            o.IdEstadoNovedad = dr(NovedadEstado.Columnas.IdEstadoNovedad.ToString).ToString
            .NombreEstadoNovedad = dr(NovedadEstado.Columnas.NombreEstadoNovedad.ToString).ToString
            ' A DBNull Posicion gives an empty string, which makes Integer.Parse throw.
            .Posicion = Integer.Parse(dr(NovedadEstado.Columnas.Posicion.ToString).ToString)
            ' Boolean.Parse accepts only "True" or "False" text, so a value such as "1" or an
            ' empty string throws.
            .SolicitaUsuario = Boolean.Parse(dr(NovedadEstado.Columnas.SolicitaUsuario.ToString).ToString)
        End With
    End Sub

    ''' <summary>
    ''' Recupera una lista de entidades NovedadEstado
    ''' </summary>
    Public Function GetTodos() As List(Of NovedadEstado)
        Dim dt As DataTable = GetAll()
        Dim l As New List(Of NovedadEstado)
        For Each dr As DataRow In dt.Rows
            Dim o As New NovedadEstado
            CargarUno(o, dr)
            l.Add(o)
        Next
        Return l
    End Function

    ''' <summary>
    ''' Devuelve un NovedadEstado
    ''' </summary>
    Public Function GetUno(IdEstadoNovedad As String) As NovedadEstado
        Dim dt As DataTable = New SqlServer.NovedadesEstados(da).NovedadesEstados_G1(IdEstadoNovedad)
        Dim o As New NovedadEstado
        ' A missing state throws, and Novedades.CargarUna relies on this.
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Estado de Novedad.")
        End If
        Return o
    End Function

    Public Function GetPorNombre(nombreNovedadEstado As String) As DataTable
        Return New SqlServer.NovedadesEstados(da).GetPorNombre(nombreNovedadEstado)
    End Function

    ''' <summary>
    ''' Recupera una entidad dado un IdEstado de Novedad.
    ''' </summary>
    ''' <param name="idNovedadEstado">ID Estado Novedad</param>
    ''' <returns>DataTable</returns>
    Public Function Get1(idNovedadEstado As String) As DataTable
        Return New SqlServer.NovedadesEstados(da).NovedadesEstados_G1(idNovedadEstado)
    End Function

#End Region

End Class
