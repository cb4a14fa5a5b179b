' Business layer for vehicle records (Dato): each method builds a Dominios.SqlServer.Datos object
' over the shared da DataAccess and passes one call through to it. Insertar, Borrar and Actualizar
' open the connection, begin a transaction, route through EjecutaSP, then commit or roll back and
' close. An update also rewrites the locality ids on the payments linked to the record, inside the
' same transaction. GetTodos and GetUno turn rows into Dato entities with CargarUno, which looks
' up related entities through other rule classes on the same da. Most report queries open and
' close the connection around their single call, while the plain lookups use da in whatever state
' the caller left it.
Imports Brivitia.Dominios.SqlServer
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Entidades
Imports Brivitia.Reglas

Public Class Datos
    Inherits Reglas.Base

#Region "Constructor"

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Public Sub New()
        Me.NombreEntidad = "Datos"
        ' The public constructor gives each instance its own DataAccess, so calls made through it
        ' do not join any connection or transaction held elsewhere.
        da = New Brivitia.Datos.DataAccess
    End Sub

    ''' <summary>
    ''' Me.New() runs first so NombreEntidad is set and a DataAccess is created, then that instance
    ''' is replaced by the caller's. From then on this object works on the caller's connection and
    ''' transaction.
    ''' </summary>
    Friend Sub New(ByVal accesoDatos As Brivitia.Datos.DataAccess)
        Me.New()
        da = accesoDatos
    End Sub

#End Region

#Region "Métodos generador"

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Inserta un registro en la base de datos
    ''' </summary>
    ''' <param name="entidad">Entidad</param>
    ''' --------------------------------------------------------------------------------
    Public Overrides Sub Insertar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' Insert, update and delete share this order: open, begin, run the stored procedure
        ' through EjecutaSP, commit. Any exception rolls back before being rethrown, and Finally
        ' closes the connection on both paths. EjecutaSP builds its data-access objects on this
        ' same da, so their work falls inside the transaction begun here.
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, Base.TipoSP.Insert)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Borra un registro en la base de datos
    ''' </summary>
    ''' <param name="entidad">Entidad</param>
    ''' --------------------------------------------------------------------------------
    Public Overrides Sub Borrar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' Same open, begin, commit or roll back, close pattern as Insertar. For Delete, EjecutaSP
        ' passes only IdDato, so the rest of the entity is ignored apart from the cast.
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, Base.TipoSP.Delete)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub


    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Actualiza un registro en la base de datos
    ''' </summary>
    ''' <param name="entidad">Entidad</param>
    ''' --------------------------------------------------------------------------------
    Public Overrides Sub Actualizar(ByVal entidad As Brivitia.Entidades.Entidad)
        ' Same transactional pattern, but the Update branch in EjecutaSP also rewrites payments.
        ' Both steps run on this da, so an exception in the payment loop rolls back the record
        ' update as well.
        Try
            da.OpenConection()
            da.BeginTransaction()
            EjecutaSP(entidad, Base.TipoSP.Update)
            da.CommitTransaction()
        Catch ex As Exception
            da.RollbakTransaction()
            Throw ex
        Finally
            da.CloseConection()
        End Try
    End Sub


    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Busca registros por columna y valor
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Public Overrides Function Buscar(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        ' No connection is opened here. Valor is converted with ToString, so a Valor of Nothing
        ' raises NullReferenceException before the query runs. The DataSet created on the next
        ' line is not used for the result.
        Dim dao As New Dominios.SqlServer.Datos(da)
        Dim ds As New DataSet
        Return dao.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function
    ''' <summary>
    ''' Gives the same result as Buscar through the same dao.Buscar call, without the Overrides
    ''' contract.
    ''' </summary>
    Public Function BuscarDT(ByVal entidad As Brivitia.Entidades.Buscar) As DataTable
        Dim dao As New Dominios.SqlServer.Datos(da)
        Return dao.Buscar(entidad.Columna, entidad.Valor.ToString)
    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Devuelve todos los Datos
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Public Overrides Function GetAll() As DataTable
        ' Returns the raw table from Datos_GA without opening a connection. GetTodos builds its
        ' entity list from this table.
        Dim dao As New Dominios.SqlServer.Datos(da)
        Return dao.Datos_GA
    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Crea, actualiza o borra un registro en la base de datos
    ''' </summary>
    ''' <param name="entidad">Entidad</param>
    ''' --------------------------------------------------------------------------------
    Private Sub EjecutaSP(ByVal entidad As Brivitia.Entidades.Entidad, ByVal tipo As Base.TipoSP)
        ' DirectCast needs the entity to be a Dato or a subclass of it; any other Entidad throws
        ' InvalidCastException before any database call.
        Dim o As Dominios.Entidades.Dato = DirectCast(entidad, Dominios.Entidades.Dato)
        Dim dao As New Dominios.SqlServer.Datos(da)

        Dim _pagos As Dominios.SqlServer.Pagos
        Dim dtPagos As DataTable

        Select Case tipo
            Case Base.TipoSP.Insert
                ' Localidad, Localidad2, EstadoRegistro and TipoVehiculo must not be Nothing,
                ' because their id members are read here. The arguments are positional, so their
                ' order must match Datos_I exactly. Insert and update pass the same list of
                ' values, IdDato included.
                dao.Datos_I(o.IdDato, o.Titular, o.Domicilio, o.Localidad.IdLocalidad, _
                o.Telefono, o.MarcaVehiculo, o.AnioVehiculo, o.PatenteVehiculo, o.MotorVehiculo, _
                o.ChasisVehiculo, o.EstadoRegistro.IdEstadoRegistro, o.FechaUltimaModificacion, o.TipoDocumento, o.TipoDocumento2, o.Documento, o.Documento2, o.Titular2, o.Domicilio2, o.Localidad2.IdLocalidad, o.Telefono2, o.TipoVehiculo.IdTipoVehiculo, o.CorreoElectronicoTenedor, o.Telefono2Tenedor, o.Observacion1, o.Observacion2, _
                o.TipoTelefonoTenedor, o.TipoTelefonoTenedor2, o.ObservacionTelefonoTenedor, o.ObservacionTelefonoTenedor2)

            Case Base.TipoSP.Update
                ' The list matches the insert branch value for value. Any field added to one must
                ' be added to the other in the same position, or the two procedures will store
                ' different columns.
                dao.Datos_U(o.IdDato, o.Titular, o.Domicilio, o.Localidad.IdLocalidad, _
                o.Telefono, o.MarcaVehiculo, o.AnioVehiculo, o.PatenteVehiculo, o.MotorVehiculo, _
                o.ChasisVehiculo, o.EstadoRegistro.IdEstadoRegistro, o.FechaUltimaModificacion, o.TipoDocumento, o.TipoDocumento2, o.Documento, o.Documento2, o.Titular2, o.Domicilio2, o.Localidad2.IdLocalidad, o.Telefono2, o.TipoVehiculo.IdTipoVehiculo, o.CorreoElectronicoTenedor, o.Telefono2Tenedor, _
                o.Observacion1, o.Observacion2, _
                o.TipoTelefonoTenedor, o.TipoTelefonoTenedor2, o.ObservacionTelefonoTenedor, o.ObservacionTelefonoTenedor2)

                'AUTOMATICAMENTE COMPLETA LA LOCALIDAD DEL TENEDOR EN LOS COMPROBANTES O PAGOS
                _pagos = New Dominios.SqlServer.Pagos(Me.da)
                ' Payments are fetched after Datos_U, but they are compared with the in-memory
                ' entity, not with a re-read of the record.
                dtPagos = _pagos.Pagos_GDesdeDato(o.IdDato)

                ' This runs once per payment row. A row whose localities differ from the Dato
                ' gets the Dato's localities through Pagos_ULocalidades. With no payments it does nothing.
                For Each rowCom As DataRow In dtPagos.Rows 'Comprobantes
                    ' Both sides of And are always evaluated. An empty or DBNull IdLocalidad or
                    ' IdLocalidad2 becomes "", which does not match, so the localities are filled in.
                    If o.Localidad.IdLocalidad.ToString = rowCom("IdLocalidad").ToString And o.Localidad2.IdLocalidad.ToString = rowCom("IdLocalidad2").ToString Then
                    Else
                        ' IdPago is converted to text and then parsed as Long, so a DBNull or
                        ' non-numeric id throws FormatException. Inside Actualizar, that exception
                        ' rolls the whole update back.
                        _pagos.Pagos_ULocalidades(Long.Parse(rowCom("IdPago").ToString), o.Localidad.IdLocalidad, o.Localidad2.IdLocalidad)
                    End If
                Next
                'AUTOMATICAMENTE COMPLETA LA LOCALIDAD DEL TENEDOR EN LOS COMPROBANTES O PAGOS

            Case Base.TipoSP.Delete
                ' Only the record row is deleted here; unlike Update, nothing is done to linked
                ' payments.
                dao.Datos_D(o.IdDato)
        End Select
    End Sub

    ''' <summary>
    ''' Copies one row into an existing Dato. Each column is found by the ToString name of a
    ''' Dato.Columnas member, so those names must match the result columns. Empty or DBNull values
    ''' become "" and are skipped, leaving the entity's own default for that property. IdDato alone
    ''' is parsed unconditionally, so a row without it throws.
    ''' </summary>
    Private Sub CargarUno(ByVal o As Dominios.Entidades.Dato, ByVal dr As DataRow)

        With o

            .IdDato = Int32.Parse(dr(Dominios.Entidades.Dato.Columnas.IdDato.ToString).ToString)
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.TITULAR.ToString).ToString)) Then  _
            .Titular = dr(Dominios.Entidades.Dato.Columnas.TITULAR.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.DOMICILIO.ToString).ToString)) Then  _
            .Domicilio = dr(Dominios.Entidades.Dato.Columnas.DOMICILIO.ToString).ToString
            ' Localidad is always given an object, either looked up or a new empty Localidad.
            ' Because of this, o.Localidad.IdLocalidad can be read later without a null check on
            ' this property.
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.IdLocalidad.ToString).ToString)) Then
                ' Each looked-up entity costs one more query on the same da. For example, GetTodos
                ' over 100 rows with every id present makes up to 400 extra lookups: Localidad,
                ' Localidad2, EstadoRegistro and TipoVehiculo, once per row.
                .Localidad = New Brivitia.Reglas.Localidades(Me.da).GetUna(Int32.Parse(dr(Dominios.Entidades.Dato.Columnas.IdLocalidad.ToString).ToString))
            Else
                .Localidad = New Brivitia.Entidades.Localidad
            End If
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.Telefono.ToString).ToString)) Then  _
            .Telefono = dr(Dominios.Entidades.Dato.Columnas.Telefono.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.MarcaVehiculo.ToString).ToString)) Then  _
            .MarcaVehiculo = dr(Dominios.Entidades.Dato.Columnas.MarcaVehiculo.ToString).ToString
            ' Parsed as Int32, for example "2015" becomes 2015; a non-numeric value throws
            ' FormatException and aborts loading the whole row.
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.AnioVehiculo.ToString).ToString)) Then  _
            .AnioVehiculo = Int32.Parse(dr(Dominios.Entidades.Dato.Columnas.AnioVehiculo.ToString).ToString)
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.PatenteVehiculo.ToString).ToString)) Then  _
            .PatenteVehiculo = dr(Dominios.Entidades.Dato.Columnas.PatenteVehiculo.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.MotorVehiculo.ToString).ToString)) Then  _
            .MotorVehiculo = dr(Dominios.Entidades.Dato.Columnas.MotorVehiculo.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.ChasisVehiculo.ToString).ToString)) Then  _
            .ChasisVehiculo = dr(Dominios.Entidades.Dato.Columnas.ChasisVehiculo.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.IdEstadoRegistro.ToString).ToString)) Then  _
            .EstadoRegistro = New Reglas.EstadosRegistros(Me.da).GetUno(Int32.Parse(dr(Dominios.Entidades.Dato.Columnas.IdEstadoRegistro.ToString).ToString))
            ' The stored value goes through ToString and back through Date.Parse, so the round
            ' trip depends on both steps using the same current culture.
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.FechaUltimaModificacion.ToString).ToString)) Then  _
            .FechaUltimaModificacion = Date.Parse(dr(Dominios.Entidades.Dato.Columnas.FechaUltimaModificacion.ToString).ToString)
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.TipoDocumento.ToString).ToString)) Then  _
            .TipoDocumento = dr(Dominios.Entidades.Dato.Columnas.TipoDocumento.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.TipoDocumento2.ToString).ToString)) Then  _
            .TipoDocumento2 = dr(Dominios.Entidades.Dato.Columnas.TipoDocumento2.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.Documento.ToString).ToString)) Then  _
            .Documento = dr(Dominios.Entidades.Dato.Columnas.Documento.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.Documento2.ToString).ToString)) Then  _
            .Documento2 = dr(Dominios.Entidades.Dato.Columnas.Documento2.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.Titular2.ToString).ToString)) Then  _
            .Titular2 = dr(Dominios.Entidades.Dato.Columnas.Titular2.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.Domicilio2.ToString).ToString)) Then  _
            .Domicilio2 = dr(Dominios.Entidades.Dato.Columnas.Domicilio2.ToString).ToString
            ' Unlike Localidad, Localidad2 is assigned only when the column has a value. Otherwise
            ' it keeps whatever the Dato constructor gave it, which EjecutaSP later dereferences.
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.IdLocalidad2.ToString).ToString)) Then  _
            .Localidad2 = New Brivitia.Reglas.Localidades(Me.da).GetUna(Int32.Parse(dr(Dominios.Entidades.Dato.Columnas.IdLocalidad2.ToString).ToString))
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.Telefono2.ToString).ToString)) Then  _
            .Telefono2 = dr(Dominios.Entidades.Dato.Columnas.Telefono2.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.IdTipoVehiculo.ToString).ToString)) Then  _
            .TipoVehiculo = New Reglas.TiposVehiculos(Me.da).GetUno(Int32.Parse(dr(Dominios.Entidades.Dato.Columnas.IdTipoVehiculo.ToString).ToString))
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.CorreoElectronicoTenedor.ToString).ToString)) Then  _
            .CorreoElectronicoTenedor = dr(Dominios.Entidades.Dato.Columnas.CorreoElectronicoTenedor.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.Telefono2Tenedor.ToString).ToString)) Then  _
            .Telefono2Tenedor = dr(Dominios.Entidades.Dato.Columnas.Telefono2Tenedor.ToString).ToString
            ' TotalDeuda is only read: neither Datos_I nor Datos_U receives it, so changing it on
            ' the entity is not saved by Insertar or Actualizar. Decimal.Parse uses the current
            ' culture.
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.TotalDeuda.ToString).ToString)) Then  _
            .totalDeuda = Decimal.Parse(dr(Dominios.Entidades.Dato.Columnas.TotalDeuda.ToString).ToString)
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.Observacion1.ToString).ToString)) Then  _
            .Observacion1 = dr(Dominios.Entidades.Dato.Columnas.Observacion1.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.Observacion2.ToString).ToString)) Then  _
            .Observacion2 = dr(Dominios.Entidades.Dato.Columnas.Observacion2.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.TipoTelefonoTenedor.ToString).ToString)) Then  _
            .TipoTelefonoTenedor = dr(Dominios.Entidades.Dato.Columnas.TipoTelefonoTenedor.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.TipoTelefonoTenedor2.ToString).ToString)) Then  _
            .TipoTelefonoTenedor2 = dr(Dominios.Entidades.Dato.Columnas.TipoTelefonoTenedor2.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.ObservacionTelefonoTenedor.ToString).ToString)) Then  _
            .ObservacionTelefonoTenedor = dr(Dominios.Entidades.Dato.Columnas.ObservacionTelefonoTenedor.ToString).ToString
            If Not String.IsNullOrEmpty((dr(Dominios.Entidades.Dato.Columnas.ObservacionTelefonoTenedor2.ToString).ToString)) Then  _
            .ObservacionTelefonoTenedor2 = dr(Dominios.Entidades.Dato.Columnas.ObservacionTelefonoTenedor2.ToString).ToString

        End With

    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Devuelve una colección de Datos
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Public Function GetTodos() As List(Of Dominios.Entidades.Dato)
        ' Goes through GetAll, so no connection is opened here, while CargarUno makes its related
        ' lookups on the same da.
        Dim dt As DataTable = Me.GetAll()

        Dim o As Dominios.Entidades.Dato
        Dim datos As New List(Of Dominios.Entidades.Dato)

        ' An empty table gives an empty list, not Nothing.
        For Each dr As DataRow In dt.Rows
            ' A fresh Dato per row keeps rows from sharing property values left by an earlier
            ' CargarUno call.
            o = New Dato
            CargarUno(o, dr)
            datos.Add(o)
        Next

        Return datos

    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    ''' Devuelve un Dato de la base de datos
    ''' </summary>
    ''' --------------------------------------------------------------------------------
    Public Function GetUno(ByVal idDato As Int64) As Dominios.Entidades.Dato
        Dim dao As New Dominios.SqlServer.Datos(da)
        Dim dt As DataTable
        ' The id is Int64 here, while CargarUno stores IdDato through Int32.Parse.
        dt = dao.Datos_G1(idDato)
        Dim o As New Dominios.Entidades.Dato

        ' No row raises a plain Exception with the message "No existe el Dato."; when several rows
        ' come back, only the first is loaded.
        If dt.Rows.Count > 0 Then
            CargarUno(o, dt.Rows(0))
        Else
            Throw New Exception("No existe el Dato.")
        End If

        Return o
    End Function
    ''' <summary>
    ''' Runs Datos_Existe on da as the caller left it, without opening or closing. The Catch only
    ''' rethrows unchanged with Throw.
    ''' </summary>
    Public Function Existe(ByVal PatenteVehiculo As String, ByVal IdLocalidad As Integer) As Int64
        Try

            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_Existe(PatenteVehiculo, IdLocalidad)
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Makes the same Datos_Existe call as Existe, but opens the connection first and closes it
    ''' afterwards.
    ''' </summary>
    Public Function GetPorPatenteLocalidad(ByVal PatenteVehiculo As String, ByVal IdLocalidad As Integer) As Int64
        Try
            ' The Return is inside Try, so Finally closes the connection only after the result has
            ' been computed.
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_Existe(PatenteVehiculo, IdLocalidad)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Thin pass-through with no connection handling. This one and the two below differ only in the
    ''' filter they send to the data-access object.
    ''' </summary>
    Public Function GetFiltradoPorDocTitular(ByVal docTitular As String) As DataTable
        Dim dao As New Dominios.SqlServer.Datos(da)
        Return dao.GetFiltradoPorDocTitular(docTitular)
    End Function

    ''' <summary>
    ''' Passes the name straight to the DAO; any matching rule lives in that call.
    ''' </summary>
    Public Function GetFiltradoPorNombreTenedor(ByVal NombreTenedor As String) As DataTable
        Dim dao As New Dominios.SqlServer.Datos(da)
        Return dao.GetFiltradoPorNombreTenedor(NombreTenedor)
    End Function
    Public Function GetFiltradoPorNombreTitular(ByVal NombreTitular As String) As DataTable
        Dim dao As New Dominios.SqlServer.Datos(da)
        Return dao.GetFiltradoPorNombreTitular(NombreTitular)
    End Function

    ''' <summary>
    ''' The five filters are handed to Datos_GFiltrado in the same order, with no checks or defaults
    ''' applied here.
    ''' </summary>
    Public Function GetFiltradoPor(ByVal idTipoVehiculo As Integer, ByVal idLocalidad As Integer, ByVal titular As String, ByVal documento As String, ByVal patente As String) As DataTable
        Dim dao As New Dominios.SqlServer.Datos(da)
        Return dao.Datos_GFiltrado(idTipoVehiculo, idLocalidad, titular, documento, patente)
    End Function


    ''' <summary>
    ''' Pass-through with no connection handling, like GetMaximo and GetCantPorLocalidad below.
    ''' </summary>
    Public Function GetLocalidadesImplicadas() As DataTable
        Dim dao As New Dominios.SqlServer.Datos(da)
        Return dao.Datos_GLocalidadesImplicadas
    End Function
    ''' <summary>
    ''' Returns whatever Int64 Datos_GMaximo yields; no connection is opened here.
    ''' </summary>
    Public Function GetMaximo() As Int64
        Dim dao As New Dominios.SqlServer.Datos(da)
        Return dao.Datos_GMaximo
    End Function
    ''' <summary>
    ''' The report queries from here on open da, make a single DAO call and close in Finally. None
    ''' begins a transaction, and the Catch only rethrows.
    ''' </summary>
    Public Function GetIntimados(ByVal idLocalidad As Integer, ByVal filtros As String, ByVal Intimados As Boolean, ByVal idTipoVehiculo As Integer, ByVal filtroPeriodo As String, ByVal periodo As String) As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GIntimados(idLocalidad, filtros, Intimados, idTipoVehiculo, filtroPeriodo, periodo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Filter values, including the PeriodoHasta bound, reach Datos_GDeudaVehiculos unchanged and
    ''' in the same order.
    ''' </summary>
    Public Function GetDeudaVehiculos(ByVal idLocalidad As Integer, ByVal filtros As String, ByVal idTipoVehiculo As Integer, ByVal filtroPeriodo As String, ByVal periodo As String, ByVal PeriodoHasta As String) As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GDeudaVehiculos(idLocalidad, filtros, idTipoVehiculo, filtroPeriodo, periodo, PeriodoHasta)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Same open, call, close pattern, with the estado and tipo filters passed straight through.
    ''' </summary>
    Public Function GetEstadoVehiculos(ByVal idLocalidad As Integer, ByVal idEstadoVehiculo As Integer, ByVal idTipoVehiculo As Integer, ByVal filtroPeriodo As String, ByVal periodo As String) As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GEstadoVehiculos(idLocalidad, idEstadoVehiculo, idTipoVehiculo, filtroPeriodo, periodo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The Desde and Hasta dates are passed through without any check that Desde comes before
    ''' Hasta.
    ''' </summary>
    Public Function GetPorCartaEnviada(ByVal idLocalidad As Integer, ByVal idTipoCarta As Integer, ByVal Desde As Date, ByVal Hasta As Date, ByVal idEstadoVehiculo As Integer, ByVal idTipoVehiculo As Integer) As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GCartaEnviada(idLocalidad, idTipoCarta, Desde, Hasta, idEstadoVehiculo, idTipoVehiculo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Patente and Pagar are strings handed unchanged to Datos_GLiquidacion alongside the date
    ''' range.
    ''' </summary>
    Public Function GetPorLiquidaciones(ByVal idLocalidad As Integer, ByVal Desde As Date, ByVal Hasta As Date, ByVal idTipoVehiculo As Integer, ByVal Patente As String, ByVal Pagar As String) As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GLiquidacion(idLocalidad, Desde, Hasta, idTipoVehiculo, Patente, Pagar)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Same open, call, close pattern over Datos_GTipoVehiculos.
    ''' </summary>
    Public Function GetTipoDeVehiculos(ByVal idLocalidad As Integer, ByVal idTipoVehiculo As Integer, ByVal filtroPeriodo As String, ByVal periodo As String) As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GTipoVehiculos(idLocalidad, idTipoVehiculo, filtroPeriodo, periodo)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Takes no filters; the connection is opened and closed around the single call.
    ''' </summary>
    Public Function GetUsuariosGestiones() As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GUsuariosGestiones()
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' Realizado and FechaHasta bound the gestiones query, together with user, vehicle type,
    ''' notification type and locality.
    ''' </summary>
    Public Function GetGestiones(ByVal Usuario As String, ByVal Realizado As Date, ByVal idTipoVehiculo As Integer, ByVal idTipoDeNotificacion As Integer, ByVal idLocalidad As Integer, ByVal FechaHasta As Date) As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GGestiones(Usuario, Realizado, idTipoVehiculo, idTipoDeNotificacion, idLocalidad, FechaHasta)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' Takes the same user, dates and locality as GetGestiones, without the vehicle and
    ''' notification filters.
    ''' </summary>
    Public Function GetGestionesResumen(ByVal Usuario As String, ByVal Realizado As Date, ByVal idLocalidad As Integer, ByVal FechaHasta As Date) As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GGestionesResumen(Usuario, Realizado, idLocalidad, FechaHasta)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function
    ''' <summary>
    ''' AnioActual is passed as a string, next to the same user, date and locality filters as the
    ''' summary.
    ''' </summary>
    Public Function GetGestionesAñoActual(ByVal Usuario As String, ByVal Realizado As Date, ByVal idLocalidad As Integer, ByVal FechaHasta As Date, ByVal AnioActual As String) As DataTable
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            Return dao.Datos_GGestionesAñoActual(Usuario, Realizado, idLocalidad, FechaHasta, AnioActual)
        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Function

    ''' <summary>
    ''' The only write outside the transactional trio. It opens and closes the connection but begins
    ''' no transaction, so Datos_SetRegistro runs without a commit or rollback from this class.
    ''' </summary>
    Public Sub SetRegistro(ByVal Registro As String)
        Try
            da.OpenConection()
            Dim dao As New Dominios.SqlServer.Datos(da)
            dao.Datos_SetRegistro(Registro)

        Catch ex As Exception
            Throw
        Finally
            da.CloseConection()
        End Try
    End Sub
    ''' <summary>
    ''' Count query with no connection handling; it relies on da being usable in the state the
    ''' caller left it.
    ''' </summary>
    Public Function GetCantPorLocalidad(ByVal Localidad As Integer) As Int64
        Dim dao As New Dominios.SqlServer.Datos(da)
        Return dao.Datos_GCantPorLocalidad(Localidad)
    End Function

#End Region

End Class
