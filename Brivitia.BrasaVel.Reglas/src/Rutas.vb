' Manages delivery routes: it writes a route and its dependent rows (price lists, client links,
' mobile copy) in one transaction, and reads routes back into fully loaded `Ruta` objects.
' `Insertar`, `Actualizar` and `Borrar` all go through `EjecutaSP`. Each helper it builds receives
' the same `da`, so all their writes join one open connection and transaction. Reads either return
' raw `DataTable`s or go through `CargarUno`, which also fetches the seller, the carrier and the
' price lists.
Imports Brivitia.BrasaVel.Entidades
Imports Brivitia.Datos
Public Class Rutas
    Inherits Base
    Public Sub New()
        MyBase.New()
        NombreEntidad = "Rutas"
        da = New Datos.DataAccess()
    End Sub
    ''' <summary>
    ''' `Me.New()` first builds its own `DataAccess`, then it is replaced by the caller's. Queries
    ''' then run on the caller's connection and inside any transaction it has open.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub
    ''' <summary>
    ''' Opens the connection, starts a transaction, runs the write and commits. Any exception rolls
    ''' back and is rethrown. The connection is closed on every path.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.BrasaVel.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP._I)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.BrasaVel.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP._D)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.BrasaVel.Entidades.Entidad)
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, TipoSP._U)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub
    Public Overrides Function Buscar(ByVal entidad As Brivitia.BrasaVel.Entidades.Buscar) As System.Data.DataTable
        Dim sRutas As New Brivitia.BrasaVel.SqlServer.Rutas(da)
        Return sRutas.Buscar(entidad.Columna, entidad.Valor.ToString())
    End Function
    Public Overrides Function GetAll() As System.Data.DataTable
        Dim sRutas As New Brivitia.BrasaVel.SqlServer.Rutas(da)
        Return sRutas.Rutas_GA()
    End Function
    ''' <summary>
    ''' The incoming entity is cast to `Ruta`. Each helper shares `da`, so a failure in any step
    ''' rolls back the whole operation in the caller.
    ''' </summary>
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As TipoSP)
        Dim o As Ruta = entidad
        Dim sRutas As New Brivitia.BrasaVel.SqlServer.Rutas(da)
        Dim movil As New Brivitia.SqlServer.MovilRutas(da)
        Dim rRutasListas As New RutasListasDePrecios(da)
        Dim rRutasClientes As New RutasClientes(da)
        Select Case tipo
            Case Base.TipoSP._I
                ' The route row is written before the price lists and the mobile copy, which refer
                ' to it by `IdRuta`.
                sRutas.Rutas_I(o.IdRuta, o.NombreRuta, o.Vendedor.TipoDocEmpleado, o.Vendedor.NroDocEmpleado, o.Habilitada, o.Usuario, o.Transportista.idTransportista, o.PuedeModificarPrecio, o.PrecioConImpuestos)
                InsertaListasDePrecio(rRutasListas, o)
                movil.MovilRutas_I(o.IdRuta, o.NombreRuta, o.Habilitada, "", o.Vendedor.TipoDocEmpleado, o.Vendedor.NroDocEmpleado, o.Transportista.idTransportista, o.PuedeModificarPrecio, o.PrecioConImpuestos, o.Usuario)
            Case Base.TipoSP._U
                sRutas.Rutas_U(o.IdRuta, o.NombreRuta, o.Vendedor.TipoDocEmpleado, o.Vendedor.NroDocEmpleado, o.Habilitada, o.Usuario, o.Transportista.idTransportista, o.PuedeModificarPrecio, o.PrecioConImpuestos)
                ' Price lists are replaced, not merged: every existing list for the route is
                ' deleted, then the current `ListasDePrecio` collection is inserted.
                rRutasListas.Borrar(o)
                InsertaListasDePrecio(rRutasListas, o)
                movil.MovilRutas_U(o.IdRuta, o.NombreRuta, o.Habilitada, "", o.Vendedor.TipoDocEmpleado, o.Vendedor.NroDocEmpleado, o.Transportista.idTransportista, o.PuedeModificarPrecio, o.PrecioConImpuestos, o.Usuario)

                'Actualizo los saldos para todos los clientes vinculados a la ruta
                Dim rutasClientes As New Brivitia.BrasaVel.SqlServer.RutasClientes(da)
                rutasClientes.NormalizaClienteSegunRuta()

            Case Base.TipoSP._D
                ' Dependent rows (price lists, client links, mobile copy) are removed before the
                ' route row itself.
                rRutasListas.Borrar(o)
                rRutasClientes.Borrar(o)
                movil.MovilRutas_D(o.IdRuta)
                sRutas.Rutas_D(o.IdRuta)
        End Select
    End Sub
    ''' <summary>
    ''' Seller and carrier are looked up only when their key columns are non-empty; otherwise those
    ''' properties keep their default. The seller and carrier lookups use new rules objects, while
    ''' price lists reuse `da`.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Ruta, ByVal dr As System.Data.DataRow)
        With o
            .IdRuta = dr(Ruta.Columnas.IdRuta.ToString()).ToString()
            .NombreRuta = dr(Ruta.Columnas.NombreRuta.ToString()).ToString()
            If Not String.IsNullOrEmpty(dr(Ruta.Columnas.NroDocVendedor.ToString()).ToString()) Then .Vendedor = New Brivitia.Reglas.Empleados().GetUno(CStr(dr(Ruta.Columnas.TipoDocVendedor.ToString())), CStr(dr(Ruta.Columnas.NroDocVendedor.ToString())))
            .Habilitada = dr(Ruta.Columnas.Habilitada.ToString())
            .Usuario = dr(Ruta.Columnas.Usuario.ToString()).ToString()
            If Not String.IsNullOrEmpty(dr(Ruta.Columnas.idTransportista.ToString()).ToString()) Then
                .Transportista = New Brivitia.Reglas.Transportistas().GetUno(CLng(dr(Ruta.Columnas.idTransportista.ToString())))
            End If
            .PuedeModificarPrecio = CBool(dr(Ruta.Columnas.PuedeModificarPrecio.ToString()))
            .PrecioConImpuestos = CBool(dr(Ruta.Columnas.PrecioConImpuestos.ToString()))
            .ListasDePrecio = New RutasListasDePrecios(da).GetTodos(.IdRuta)
        End With
    End Sub
    ''' <summary>
    ''' Stamps the route's `IdRuta` on every list before inserting them, so lists built before the
    ''' route id was set still point to it.
    ''' </summary>
    Private Sub InsertaListasDePrecio(ByVal rRutasListas As RutasListasDePrecios, ByVal ruta As Entidades.Ruta)
        For Each l As Entidades.RutaListaDePrecios In ruta.ListasDePrecio
            l.IdRuta = ruta.IdRuta
        Next
        rRutasListas.Insertar(ruta.ListasDePrecio)
    End Sub
    Public Overloads Function GetAll(ByVal tipoDocVendedor As String, ByVal nroDocVendedor As String) As System.Data.DataTable
        Dim sRutas As New Brivitia.BrasaVel.SqlServer.Rutas(da)
        Return sRutas.Rutas_G(tipoDocVendedor, nroDocVendedor)
    End Function
    ''' <summary>
    ''' Runs one query for all routes, then `CargarUno` runs extra lookups per row, so the cost
    ''' grows with the number of routes.
    ''' </summary>
    Public Function GetTodos() As List(Of Ruta)
        Dim dt As DataTable = GetAll()
        Dim r As Ruta
        Dim l As New List(Of Ruta)
        For Each dr As DataRow In dt.Rows
            r = New Ruta()
            CargarUno(r, dr)
            l.Add(r)
        Next
        Return l
    End Function
    ''' <summary>
    ''' Opens and closes the connection around `_GetUno`, which throws when no route has this id.
    ''' </summary>
    Public Function GetUno(ByVal idRuta As Integer) As Ruta
        Try
            da.OpenConection()
            Return _GetUno(idRuta)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Does not open the connection itself; callers such as `GetUno` must do so. Only the first
    ''' returned row is used.
    ''' </summary>
    Friend Function _GetUno(ByVal idRuta As Integer) As Ruta
        Dim rutas As New Brivitia.BrasaVel.SqlServer.Rutas(da)
        Dim dt As Data.DataTable = rutas.Rutas_G1(idRuta)
        Dim r As Ruta = New Ruta()
        If dt.Rows.Count > 0 Then
            CargarUno(r, dt.Rows(0))
        Else
            Throw New Exception("No existe la Ruta.")
        End If
        Return r
    End Function
    ''' <summary>
    ''' Tries three queries from narrowest to broadest. First: routes for this seller linked to the
    ''' client on the given date. Second: the same without a date. Third: any route for the seller.
    ''' Returns `Nothing` instead of throwing when all three come back empty.
    ''' </summary>
    Friend Function _GetUno(ByVal tipoDocVendedor As String, ByVal nroDocVendedor As String, ByVal idCliente As Long, ByVal fecha As Date) As Ruta
        'Busco primero la ruta que tenga asignado el cliente
        Dim rutas As New Brivitia.BrasaVel.SqlServer.Rutas(da)
        Dim dt As Data.DataTable = rutas.Rutas_G(tipoDocVendedor, nroDocVendedor, idCliente, fecha)

        'Si no tiene rutas con el cliente busco entre todas
        If dt.Rows.Count = 0 Then
            dt = rutas.Rutas_G(tipoDocVendedor, nroDocVendedor, idCliente, Nothing)

            'Si no esta vinculado a nigun vendedor traigo una ruta cualquiera
            If dt.Rows.Count = 0 Then
                dt = rutas.Rutas_G(tipoDocVendedor, nroDocVendedor)
            End If
        End If

        Dim r As Ruta = Nothing
        If dt.Rows.Count > 0 Then
            r = New Ruta()
            CargarUno(r, dt.Rows(0))
        End If
        Return r
    End Function
    ''' <summary>
    ''' The next id comes from the data layer and is not reserved here.
    ''' </summary>
    Public Function GetProximoId() As Integer
        Dim sRutas As New Brivitia.BrasaVel.SqlServer.Rutas(da)
        Return sRutas.GetProximoId
    End Function
End Class
