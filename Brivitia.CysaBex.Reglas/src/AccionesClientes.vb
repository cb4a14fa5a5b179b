' Business rules for the link between actions and clients: each public method wraps a call to the
' SqlServer AccionesClientes data class over the DataAccess held in da. Methods without a leading
' underscore open the connection and close it in Finally. Underscore-prefixed ones leave the
' connection as the caller set it, so they must run between OpenConection and CloseConection.
' Writes go through EjecutaSP, which puts one data-class call inside a transaction. Rows are
' turned into AccionCliente objects by CargarUno.
Imports Brivitia.Entidades
Imports Brivitia.Datos
Imports System.Data

Public Class AccionesClientes
    Inherits Brivitia.Reglas.Base

    ''' <summary>
    ''' Creates its own DataAccess; use the other constructor to share one connection and
    ''' transaction with other rule objects.
    ''' </summary>
    Public Sub New()
        Me.NombreEntidad = "AccionesClientes"
        da = New DataAccess()
    End Sub
    ''' <summary>
    ''' Reuses the caller's DataAccess, so this object opens and closes the same connection the
    ''' caller holds.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As DataAccess)
        Me.NombreEntidad = "AccionesClientes"
        da = accesoDatos
    End Sub

    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Insertar)
    End Sub
    ''' <summary>
    ''' entidadU carries the new values and entidadD the existing row; both reach AccionesClientes_U
    ''' unchanged through EjecutaSP.
    ''' </summary>
    Public Sub Actualizar(ByVal entidadU As Brivitia.Entidades.Entidad, ByVal entidadD As CysaBex.Entidades.Entidad)
        EjecutaSP(entidadU, TipoSP.Actualizar, entidadD)
    End Sub
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        EjecutaSP(entidad, TipoSP.Borrar)
    End Sub
    ''' <summary>
    ''' Valor is turned into text before the query, so it must not be Nothing; connection handling
    ''' is left to the inherited EjecutaConConexion rather than an explicit open and close.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Return EjecutaConConexion(Function() New CysaBex.SqlServer.AccionesClientes(da).Buscar(entidad.Columna, entidad.Valor.ToString()))
    End Function
    Public Overrides Function GetAll() As DataTable
        Return EjecutaConConexion(Function() New CysaBex.SqlServer.AccionesClientes(da).AccionesClientes_GA())
    End Function
    'Todos
    Public Function GetPorAccion(
        ByVal IdAccion As Long, ByVal bscCoTitular As Boolean?) As DataTable
        ' bscCoTitular is passed through unchanged, so Nothing, True and False all reach the data
        ' class as given.
        Try
            da.OpenConection()
            Return New CysaBex.SqlServer.AccionesClientes(da).GetPorAccion(IdAccion, bscCoTitular)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    'Todos
    Public Function _GetPorAccion(ByVal IdAccion As Long) As DataTable
        ' Same query as GetPorAccion with the co-holder flag fixed at False, but it does not open
        ' the connection.
        Return New CysaBex.SqlServer.AccionesClientes(da).GetPorAccion(IdAccion, False)
    End Function
    'Todos
    Public Function GetPorCliente(ByVal idCliente As Long) As DataTable
        Try
            da.OpenConection()
            Return New CysaBex.SqlServer.AccionesClientes(da).GetPorCliente(idCliente)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    'Todos
    Public Function _GetPorCliente(ByVal idCliente As Long) As DataTable
        Return New CysaBex.SqlServer.AccionesClientes(da).GetPorCliente(idCliente)
    End Function

    Public Function _GetTodosPorCliente(ByVal idCliente As Long) As List(Of Entidades.AccionCliente)
        ' Runs on the caller's open connection because _GetPorCliente does not open it; an empty
        ' table yields an empty list, and CargarUno fills each row.
        Dim dt As DataTable = _GetPorCliente(idCliente)
        Return Me.CargaLista(Of Entidades.AccionCliente)(dt, Sub(o, dr) CargarUno(o, dr), Function() New Entidades.AccionCliente)
    End Function

    'Todos
    Public Function BuscaTitular(
        ByVal IdAccion As Long, ByVal idCliente As Long) As DataTable
        Try
            da.OpenConection()
            Return New CysaBex.SqlServer.AccionesClientes(da).BuscaTitular(IdAccion, idCliente)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    'Todos
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Brivitia.Reglas.Base.TipoSP, Optional ByVal EntidadD As Brivitia.Entidades.Entidad = Nothing)
        Try
            ' These are implicit conversions, so entidad must actually be an AccionCliente;
            ' EntidadD may stay Nothing for insert and delete.
            Dim se As CysaBex.Entidades.AccionCliente = entidad 'Acciones
            Dim se_D As CysaBex.Entidades.AccionCliente = EntidadD 'Acciones_Datos

            da.OpenConection()
            ' The transaction covers only the single call below; an exception rolls it back and is
            ' rethrown, and Finally closes the connection either way.
            da.BeginTransaction()
            Dim Ob As New CysaBex.SqlServer.AccionesClientes(da)
            Select Case tipo
                Case Brivitia.Reglas.Base.TipoSP.Insertar
                    ' Insert sends the key pair plus Tipo, while delete needs only the key pair
                    ' IdAccion and IdCliente.
                    Ob.AccionesClientes_I(se.IdAccion, se.IdCliente, se.Tipo)
                Case Brivitia.Reglas.Base.TipoSP.Actualizar
                    Ob.AccionesClientes_U(se, se_D)
                Case Brivitia.Reglas.Base.TipoSP.Borrar
                    Ob.AccionesClientes_D(se.IdAccion, se.IdCliente)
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
    Public Function _GetUno(idAccion As Long, idCliente As Long) As CysaBex.Entidades.AccionCliente
        Dim dt = New CysaBex.SqlServer.AccionesClientes(da).AccionesClientes_G1(idAccion, idCliente)
        Dim cliente As New Entidades.AccionCliente
        ' Only the first row is read; with no match the caller gets a new, unfilled AccionCliente
        ' rather than Nothing.
        If dt.Rows.Count > 0 Then
            CargarUno(cliente, dt.Rows(0))
        End If
        Return cliente
    End Function
    Private Sub CargarUno(ByVal o As CysaBex.Entidades.AccionCliente, ByVal dr As DataRow)
        With o
            ' Field(Of Long) throws on a null id, whereas Tipo goes through ToString, so a null
            ' Tipo becomes an empty string.
            .IdAccion = dr.Field(Of Long)(o.Columnas.IdAccion.ToString())
            .IdCliente = dr.Field(Of Long)(o.Columnas.IdCliente.ToString())
            .Tipo = dr(o.Columnas.Tipo.ToString).ToString()
            ' The row must include the category name column defined by CategoriaAccion, so any
            ' query feeding this mapper has to return it.
            .NombreCategoriaAccion = dr.Field(Of String)(Brivitia.Entidades.CategoriaAccion.Columnas.NombreCategoriaAccion.ToString())
        End With
    End Sub


    Public Function GetMaximaCantidadDeClientes() As Integer
        Try
            da.OpenConection()
            ' Nothing means no filter; GetMaximaCantidadDeClientes2 forwards the caller's Buscar
            ' instead.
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

    Public Function GetLiquidacionesAccionesClientes(ByVal Tabla As String, ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer, ByVal tipo As CysaBex.Entidades.Liquidacion.TipoLiquidacion?) As DataTable
        Try
            da.OpenConection()
            ' A read inside a transaction: the commit happens before the result is returned, and a
            ' failure rolls back before rethrowing.
            da.BeginTransaction()

            Dim fun As New CysaBex.SqlServer.LiquidacionesTablas(da)

            ' Maps the settlement type to a quoted SQL literal; for example, Expensas becomes 'E'
            ' with the quotes included. A missing tipo or any unlisted value leaves the string
            ' empty.
            Dim tipoStr As String = String.Empty
            If tipo.HasValue Then
                If tipo.Value = CysaBex.Entidades.Liquidacion.TipoLiquidacion.Alquiler Then
                    tipoStr = "'A'"
                ElseIf tipo.Value = CysaBex.Entidades.Liquidacion.TipoLiquidacion.Expensas Then
                    tipoStr = "'E'"
                ElseIf tipo.Value = CysaBex.Entidades.Liquidacion.TipoLiquidacion.Unificada Then
                    tipoStr = "'U'"
                End If
            End If
            Dim res = fun.LiquidacionesTablas_GetxPeriodosAccionesClientes(Tabla, PeriodoDesde, PeriodoHasta, tipoStr)
            da.CommitTransaction()
            Return res
        Catch ex As Exception
            da.RollbakTransaction()
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

End Class
