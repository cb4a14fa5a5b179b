' Business rules for the CamasClientes link, built like AccionesClientes. Public methods open and
' close da around a SqlServer data-class call, and underscore-prefixed ones rely on a connection
' that is already open. EjecutaSP wraps each insert, update or delete in a transaction.
' GetPorAccion, GetUno and the client-count methods query the AccionesClientes data class rather
' than CamasClientes. Loading a CamaCliente row fetches its Cliente and Cama through Clientes and
' Camas rule objects that share the same DataAccess.
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.Datos
Imports System.Data

Public Class CamasClientes
    Inherits Brivitia.Reglas.Base

    ''' <summary>
    ''' Chains to the DataAccess constructor with a fresh instance, so the entity name is set in one
    ''' place.
    ''' </summary>
    Public Sub New()
        Me.New(New DataAccess())
    End Sub

    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "CamasClientes"
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub
    ''' <summary>
    ''' entidadU holds the new values and entidadD the existing row; both go to CamasClientes_U.
    ''' </summary>
    Public Sub Actualizar(ByVal entidadU As Brivitia.Entidades.Entidad, ByVal entidadD As CysaBex.Entidades.Entidad)
        EjecutaSP(entidadU, TipoSP.Actualizar, entidadD)
    End Sub
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Return EjecutaConConexion(Function() New CysaBex.SqlServer.CamasClientes(da).Buscar(entidad.Columna, entidad.Valor.ToString()))
    End Function
    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New CysaBex.SqlServer.CamasClientes(da).AccionesClientes_GA())
    End Function

    'Todos
    Public Function GetPorAccion(
        ByVal IdAccion As Long) As DataTable
        ' Queries the AccionesClientes data class with the co-holder flag fixed at False.
        Try
            da.OpenConection()
            Return New CysaBex.SqlServer.AccionesClientes(da).GetPorAccion(IdAccion, False)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function _GetPorAccion(ByVal IdAccion As Long) As DataTable
        Return New CysaBex.SqlServer.AccionesClientes(da).GetPorAccion(IdAccion, False)
    End Function
    'Todos
    Function GetPorCliente(ByVal idCliente As Long) As DataTable
        Try
            da.OpenConection()
            Dim cc As New CysaBex.SqlServer.CamasClientes(da)
            Return cc.GetPorCliente(idCliente)

        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    Function GetPorCama(ByVal idCama As Long) As DataTable
        Try
            da.OpenConection()
            Dim cc As New CysaBex.SqlServer.CamasClientes(da)
            Return cc.GetPorCama(idCama)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    'Todos
    Function _GetPorCliente(ByVal idCliente As Long) As DataTable
        ' Does not open the connection; _GetTodosPorCliente therefore needs the caller to have
        ' opened it.
        Return New CysaBex.SqlServer.CamasClientes(da).GetPorCliente(idCliente)
    End Function

    Public Function _GetTodosPorCliente(ByVal idCliente As Long) As List(Of Entidades.CamaCliente)
        Dim dt As DataTable = _GetPorCliente(idCliente)
        Return Me.CargaLista(Of Entidades.CamaCliente)(dt, Sub(o, dr) CargarUno(o, dr), Function() New Entidades.CamaCliente)
    End Function
    Public Function BuscaTitular(
       ByVal IdCama As Integer) As DataTable
        ' Cerrar records whether this call opened the connection, so it closes only what it
        ' opened. When da is already open, for example inside a caller's transaction, the
        ' connection stays open on return.
        Dim Cerrar As Boolean = False
        Try
            If da.Connection.State <> ConnectionState.Open Then
                da.OpenConection()
                Cerrar = True
            End If
            Return New CysaBex.SqlServer.CamasClientes(da).BuscaTitular(IdCama)
        Catch ex As Exception
            Throw
        Finally
            If Cerrar Then da.CloseConection()
        End Try
    End Function
    'Todos
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP, Optional ByVal EntidadD As Brivitia.Entidades.Entidad = Nothing)
        Try

            ' Whole entities go to the data class for all three operations, so entidad must be a
            ' CamaCliente; cc_D may stay Nothing except for updates.
            Dim cc As CysaBex.Entidades.CamaCliente = entidad 'Acciones
            Dim cc_D As CysaBex.Entidades.CamaCliente = EntidadD 'Acciones_Datos

            da.OpenConection()
            ' One transaction per call; an exception rolls it back and is rethrown, and Finally
            ' still closes the connection.
            da.BeginTransaction()
            Dim Ob As New CysaBex.SqlServer.CamasClientes(da)

            Select Case tipo
                Case Brivitia.Reglas.Base.TipoSP.Insertar
                    Ob.CamasClientes_I(cc)
                Case Brivitia.Reglas.Base.TipoSP.Actualizar
                    Ob.CamasClientes_U(cc, cc_D)
                Case Brivitia.Reglas.Base.TipoSP.Borrar
                    Ob.CamasClientes_D(cc)
            End Select
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    Public Function GetUno(idAccion As Long, idCliente As Long) As CysaBex.Entidades.AccionCliente
        Try
            da.OpenConection()
            Return _GetUno(idAccion, idCliente)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Returns an AccionCliente read through AccionesClientes_G1; with no row the object comes back
    ''' unfilled, never Nothing.
    ''' </summary>
    Public Function _GetUno(idAccion As Long, idCliente As Long) As CysaBex.Entidades.AccionCliente
        Dim dt = New CysaBex.SqlServer.AccionesClientes(da).AccionesClientes_G1(idAccion, idCliente)
        Dim ac As New Entidades.AccionCliente
        If dt.Rows.Count > 0 Then
            CargarUno(ac, dt.Rows(0))
        End If
        Return ac
    End Function

    ''' <summary>
    ''' Overload used by _GetUno: it copies only Tipo, turning a null into an empty string.
    ''' </summary>
    Private Sub CargarUno(ByVal o As CysaBex.Entidades.AccionCliente, ByVal dr As DataRow)
        With o
            .Tipo = dr(o.Columnas.Tipo.ToString).ToString()
        End With
    End Sub


    ''' <summary>
    ''' Overload used by _GetTodosPorCliente. Each row triggers a Clientes and a Camas lookup that
    ''' reuse the shared da, running within the caller's connection.
    ''' </summary>
    Private Sub CargarUno(ByVal o As CysaBex.Entidades.CamaCliente, ByVal dr As DataRow)
        With o
            .Cliente = New Clientes(da)._GetUno(dr.Field(Of Long)(o.Columnas.IdCliente.ToString()))
            ' IdCama is read as Long and narrowed with ToInteger before Camas.GetUno.
            .Cama = New Camas(da).GetUno(dr.Field(Of Long)(o.Columnas.IdCama.ToString()).ToInteger)
            .Tipo = dr.Field(Of String)(o.Columnas.Tipo.ToString())
            ' Field(Of Boolean) throws when Cargos or UsuarioEmbarcacion is null, whereas a null
            ' Tipo above just becomes Nothing.
            .Cargos = dr.Field(Of Boolean)(o.Columnas.Cargos.ToString())
            .UsuarioEmbarcacion = dr.Field(Of Boolean)(o.Columnas.UsuarioEmbarcacion.ToString())
        End With
    End Sub

    Public Function GetMaximaCantidadDeClientes() As Integer
        Try
            da.OpenConection()
            ' Counts come from the AccionesClientes data class; Nothing means no filter, while
            ' GetMaximaCantidadDeClientes2 forwards the caller's Buscar.
            Return New SqlServer.AccionesClientes(da).GetMaximaCantidadDeClientes(Nothing)
        Catch
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    Public Function GetMaximaCantidadDeClientes2(buscar As Brivitia.Entidades.Buscar) As Integer
        Try
            da.OpenConection()
            Return New SqlServer.AccionesClientes(da).GetMaximaCantidadDeClientes(buscar)
        Catch
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function


End Class
