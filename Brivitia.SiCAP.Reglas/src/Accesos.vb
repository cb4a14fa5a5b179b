' Business rules for access records. Insert, update, exit and delete each run one private
' dispatcher, EjecutaSP, inside a transaction from Base. EjecutaSP calls the SqlServer helpers for
' accesses, access-visitor links, visitors and vehicles, and all of them share the data access
' object da. Reads go to SqlServer.Accesos and return either a DataTable or entities filled row by
' row by CargarUno through CargaEntidad or CargaLista. CargarUno adds lookups of gates, access
' types, clients, visitors and vehicles, so loading one entity runs several further queries.
Imports Brivitia.Entidades.Extensiones

Public Class Accesos
    Inherits Base

#Region "Constructores"

    ''' <summary>
    ''' Chains to the other constructor with a new DataAccess, so an instance built this way shares
    ''' no data access object with the caller.
    ''' </summary>
    Public Sub New()
        MyClass.New(New Datos.DataAccess)
    End Sub

    ''' <summary>
    ''' Every SqlServer helper created in this class receives da, so passing a shared DataAccess
    ''' keeps all of this class's queries on that object.
    ''' </summary>
    Public Sub New(ByVal accesoDatos As Datos.DataAccess)
        NombreEntidad = "Accesos"
        da = accesoDatos
    End Sub

#End Region

#Region "Metodos Generador"

    ''' <summary>
    ''' The CType cast throws InvalidCastException for any Entidad that is not an Acceso; EsSalida
    ''' False makes no difference to the insert branch.
    ''' </summary>
    Public Overrides Sub Insertar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(CType(entidad, SiCAP.Entidades.Acceso), TipoSP._I, False))
    End Sub

    ''' <summary>
    ''' With EsSalida False, the _U branch of EjecutaSP makes no calls; an exit is recorded through
    ''' IndicarSalida instead.
    ''' </summary>
    Public Overrides Sub Actualizar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(CType(entidad, SiCAP.Entidades.Acceso), TipoSP._U, False))
    End Sub

    Public Overrides Sub Borrar(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(CType(entidad, SiCAP.Entidades.Acceso), TipoSP._D, False))
    End Sub

    ''' <summary>
    ''' Fixes the months argument at 1, while Buscar2 lets the caller choose it; a Nothing Valor
    ''' throws NullReferenceException on ToString.
    ''' </summary>
    Public Overrides Function Buscar(ByVal entidad As SiCAP.Entidades.Buscar) As DataTable
        Return (New SqlServer.Accesos(da)).Buscar(entidad.Columna, entidad.Valor.ToString, 1)
    End Function

    Public Function Buscar2(ByVal entidad As SiCAP.Entidades.Buscar, ByVal meses As Integer) As DataTable
        Return (New SqlServer.Accesos(da)).Buscar(entidad.Columna, entidad.Valor.ToString, meses)
    End Function

    ''' <summary>
    ''' Same months rule as Buscar: GetAll always asks for 1, GetAll2 takes the caller's value.
    ''' </summary>
    Public Overrides Function GetAll() As DataTable
        Return (New SqlServer.Accesos(da)).Accesos_GA(1)
    End Function

    Public Function GetAll2(ByVal meses As Integer) As DataTable
        Return (New SqlServer.Accesos(da)).Accesos_GA(meses)
    End Function

    ''' <summary>
    ''' Dispatches on tipo, and EsSalida matters only for _U; callers wrap it in
    ''' EjecutaConTransaccion so the calls of a branch run in one transaction.
    ''' </summary>
    Private Sub EjecutaSP(ByVal en As SiCAP.Entidades.Acceso,
                          ByVal tipo As TipoSP, ByVal EsSalida As Boolean)
        'Inicializaciones
        Dim ac As New SqlServer.Accesos(da)
        Dim acsvis As New SqlServer.AccesosVisitantes(da)
        Dim vis As New SqlServer.Visitantes(da)
        Dim vehi As New SqlServer.Vehiculos(da)

        Select Case tipo

            Case TipoSP._I
                '/********Insertar********/
                en.NumeroAcceso = GetIdMaximo() + 1
                ' PorteriaIngreso, TipoAcceso, VisitanteEntrevistante with its TipoDocVisitante,
                ' and PropietarioAutorizante are all dereferenced here, so any of them being
                ' Nothing throws NullReferenceException before anything is written.
                ac.Accesos_I(en.NumeroAcceso,
                            en.PorteriaIngreso.IdPorteria,
                            en.FechaIngreso,
                            en.FechaEgreso,
                            en.Comentarios,
                            en.IdAreaComun,
                            en.PatenteVehiculo,
                            en.CantidadPersonas,
                            en.IdPorteriaEgreso,
                            en.TipoAcceso.IdTipoAcceso,
                            en.IdCliente,
                            en.Carga,
                            en.NroRemito,
                            en.VisitanteEntrevistante.TipoDocVisitante.TipoDocumento,
                            en.VisitanteEntrevistante.NroDocVisitante,
                            en.PropietarioAutorizante.IdCliente,
                            en.Kilos)

                ' Each visitor is linked to the new access number and gets its entry date
                ' recorded; an empty list inserts only the access. After the loop, the vehicle
                ' entry is recorded once with the access's plate and insurance expiry.
                For Each visitante In en.Visitantes
                    'AccesosVisitantes
                    acsvis.AccesosVisitantes_I(en.NumeroAcceso,
                                    visitante.TipoDocVisitante.TipoDocumento,
                                    visitante.NroDocVisitante)
                    'Visitantes
                    vis.Visitantes_Ingreso(visitante.TipoDocVisitante.TipoDocumento,
                                           visitante.NroDocVisitante,
                                           en.FechaIngreso)
                Next
                'Vehiculos
                vehi.Vehiculos_Ingreso(en.PatenteVehiculo,
                                       en.FechaIngreso,
                                       en.VencimientoSeguro)

            Case TipoSP._U
                ' Only the exit path writes: it stores the exit data on the access, then the
                ' vehicle exit with the same date.
                If EsSalida = True Then
                    '/********Indicar Salida********/
                    'Accesos
                    ac.Accesos_Salida(en.NumeroAcceso,
                                      en.Comentarios,
                                      en.IdPorteriaEgreso,
                                      en.FechaEgreso)
                    'Vehiculos
                    vehi.Vehiculos_Egreso(en.PatenteVehiculo,
                                          en.FechaEgreso,
                                          en.VencimientoSeguro)
                End If

            ' The visitor links go first so that no AccesosVisitantes row is left pointing at the
            ' deleted access; visitor and vehicle records are left as they are.
            Case TipoSP._D
                '/********Borrar********/
                'AccesosVisitantes
                acsvis.AccesosVisitantes_D(en.NumeroAcceso)
                'Accesos
                ac.Accesos_D(en.NumeroAcceso)

        End Select
    End Sub

    ''' <summary>
    ''' Columns are read by the names of the Acceso.Columnas enum members; a non-nullable Field(Of
    ''' Long), Field(Of DateTime) or Field(Of Int32) throws if the column holds DBNull.
    ''' </summary>
    Private Sub CargarUno(ByVal o As SiCAP.Entidades.Acceso, ByVal dr As DataRow)
        With o
            .NumeroAcceso = dr.Field(Of Long)(SiCAP.Entidades.Acceso.Columnas.NumeroAcceso.ToString)
            .PatenteVehiculo = dr.Field(Of String)(SiCAP.Entidades.Acceso.Columnas.PatenteVehiculo.ToString)
            .FechaIngreso = dr.Field(Of DateTime)(SiCAP.Entidades.Acceso.Columnas.FechaIngreso.ToString)
            .FechaEgreso = dr.Field(Of DateTime?)(SiCAP.Entidades.Acceso.Columnas.FechaEgreso.ToString).IfNull
            .PorteriaIngreso = (New Porterias(da)).GetUna(dr.Field(Of String)(SiCAP.Entidades.Acceso.Columnas.PorteriaIngreso.ToString))
            .IdPorteriaEgreso = dr.Field(Of String)(SiCAP.Entidades.Acceso.Columnas.IdPorteriaEgreso.ToString).IfNull

            .Comentarios = dr.Field(Of String)(SiCAP.Entidades.Acceso.Columnas.Comentarios.ToString).IfNull
            .IdAreaComun = dr.Field(Of String)(SiCAP.Entidades.Acceso.Columnas.IdAreaComun.ToString)
            .CantidadPersonas = dr.Field(Of Int32)(SiCAP.Entidades.Acceso.Columnas.CantidadPersonas.ToString)
            .TipoAcceso = (New TiposAccesos(da)).GetUno(dr.Field(Of String)(SiCAP.Entidades.Acceso.Columnas.TipoAcceso.ToString))

            .IdCliente = dr.Field(Of Long?)(SiCAP.Entidades.Acceso.Columnas.IdCliente.ToString).IfNull
            ' This Clients rule object and the Visitantes ones below are built without da, so
            ' those lookups do not run on this instance's data access object.
            Dim c = (New Brivitia.Reglas.Clientes).GetUno(.IdCliente, False, Brivitia.Entidades.ModoCargaAdjunto.Ninguno)
            .NombreCliente = c.NombreCliente
            .Celular = c.Celular
            .Direccion = c.Direccion
            .Telefono = c.Telefono

            ' Runs one more query per loaded row, keyed by the access number just read.
            .Visitantes = (New SiCAP.Reglas.Visitantes).GetVisitantesPorAcceso(.NumeroAcceso)
            .Carga = dr.Field(Of String)(SiCAP.Entidades.Acceso.Columnas.Carga.ToString).IfNull
            .NroRemito = dr.Field(Of Long?)(SiCAP.Entidades.Acceso.Columnas.NroRemito.ToString).IfNull

            ' Copies vehicle data flat onto the access; the chain ModeloVehiculo.MarcaVehiculo
            ' must be non-Nothing for the plate.
            Dim v = (New Reglas.Vehiculos(da)).GetUno(.PatenteVehiculo)
            .Color = v.Color
            .VencimientoSeguro = v.VencimientoSeguro
            .NombreMarcaVehiculo = v.ModeloVehiculo.MarcaVehiculo.NombreMarcaVehiculo
            .NombreModeloVehiculo = v.ModeloVehiculo.NombreModeloVehiculo

            ' Passes Vacio rather than Excepcion as the not-found action for the interviewed
            ' visitor, whose document type and number columns may be null.
            .VisitanteEntrevistante = (New Reglas.Visitantes).GetUno(dr.Field(Of String)(SiCAP.Entidades.Acceso.Columnas.TipoDocVisitanteEntrevistante.ToString).IfNull,
                                                                     dr.Field(Of Long?)(SiCAP.Entidades.Acceso.Columnas.NroDocVisitanteEntrevistante.ToString).IfNull,
                                                                     Base.AccionesSiNoExisteRegistro.Vacio)

            .PropietarioAutorizante = (New Brivitia.Reglas.Clientes(da)).GetUno(dr.Field(Of Long?)(SiCAP.Entidades.Acceso.Columnas.IdPropietarioAutorizante.ToString).IfNull,
                                                                       False, Brivitia.Entidades.ModoCargaAdjunto.Ninguno)

            .Kilos = dr.Field(Of Decimal?)(SiCAP.Entidades.Acceso.Columnas.Kilos.ToString).IfNull
        End With
    End Sub

    ''' <summary>
    ''' Insert uses this value to assign the next access number.
    ''' </summary>
    Public Function GetIdMaximo() As Long
        Return (New SqlServer.Accesos(da)).Accesos_GetIdMaximo()
    End Function

#Region "Indicar Salida"

    ''' <summary>
    ''' EsSalida True selects the exit branch of EjecutaSP, which updates the exit gate, comments
    ''' and date, then the vehicle exit.
    ''' </summary>
    Public Sub IndicarSalida(ByVal entidad As SiCAP.Entidades.Entidad)
        EjecutaConTransaccion(Sub() EjecutaSP(CType(entidad, SiCAP.Entidades.Acceso), TipoSP._U, True))
    End Sub

#End Region

#Region "GetAccesos"

    Public Function GetTodosEnElInterior(ByVal areasComunes As List(Of String)) As DataTable

        ' GetAreasParaIN turns the list into a quoted, comma-separated string before the query
        ' runs under EjecutaConConexion.
        Dim dt = EjecutaConConexion(Function() (New SqlServer.Accesos(da)).GetTodosEnElInterior(GetAreasParaIN(areasComunes)))

        Return dt
    End Function

    ''' <summary>
    ''' Quotes each area and doubles any single quote inside it, and a Nothing item becomes ''. For
    ''' example, {"A1","O'Ne"} gives 'A1','O''Ne'. An empty list gives an empty string, and a
    ''' Nothing list throws.
    ''' </summary>
    Private Function GetAreasParaIN(ByVal areasComunes As List(Of String)) As String
        Return String.Join(",", areasComunes.ConvertAll(Of String)(Function(a) String.Format("'{0}'", If(a, String.Empty).Replace("'", "''"))))
    End Function

    Public Function GetEgresosPorDiaYArea(ByVal dia As DateTime, ByVal areasComunes As List(Of String)) As DataTable

        Return EjecutaConConexion(Function() (New SqlServer.Accesos(da)).GetEgresosPorDiaYArea(dia, GetAreasParaIN(areasComunes)))
    End Function

    ''' <summary>
    ''' Uses GetAll, which always requests 1 month, then builds one entity per row through CargarUno
    ''' with all its lookups.
    ''' </summary>
    Public Function GetTodos() As List(Of SiCAP.Entidades.Acceso)
        Dim dt = GetAll()

        Return CargaLista(Of SiCAP.Entidades.Acceso)(dt,
                       Sub(o, dr) CargarUno(o, dr), Function() New SiCAP.Entidades.Acceso)
    End Function

#Region "GetUno"
    ''' <summary>
    ''' The default not-found action here is Excepcion, with a message that includes the number.
    ''' </summary>
    Public Function GetUno(ByVal numeroAcceso As Long) As SiCAP.Entidades.Acceso
        Return GetUno(numeroAcceso, AccionesSiNoExisteRegistro.Excepcion)
    End Function

    Public Function GetUno(ByVal numeroAcceso As Long, ByVal accion As AccionesSiNoExisteRegistro) As SiCAP.Entidades.Acceso
        Dim dt = (New SqlServer.Accesos(da)).Accesos_G1(numeroAcceso)
        Return CargaEntidad(Of SiCAP.Entidades.Acceso)(dt,
                       Sub(o, dr) CargarUno(o, dr),
                       Function() New SiCAP.Entidades.Acceso,
                       accion, Function() String.Format("No existe el Acceso con numero {0}", numeroAcceso))
    End Function
#End Region

    ''' <summary>
    ''' The short overloads of the last-access and vehicle-without-exit lookups all default to
    ''' Vacio, unlike GetUno.
    ''' </summary>
    Public Function GetUltimoAccesoVehiculo(ByVal patenteVehiculo As String) As SiCAP.Entidades.Acceso
        Return GetUltimoAccesoVehiculo(patenteVehiculo, AccionesSiNoExisteRegistro.Vacio)
    End Function

    Public Function GetUltimoAccesoVehiculo(ByVal patenteVehiculo As String, ByVal accion As AccionesSiNoExisteRegistro) As SiCAP.Entidades.Acceso
        Dim dt = (New SqlServer.Accesos(da)).Accesos_GUltimoAccesoVehiculo(patenteVehiculo)
        Return CargaEntidad(Of SiCAP.Entidades.Acceso)(dt,
                       Sub(o, dr) CargarUno(o, dr),
                       Function() New SiCAP.Entidades.Acceso,
                       accion, Function() String.Format("No existe el Acceso con la patente {0}", patenteVehiculo))
    End Function

    Public Function GetUltimoAccesoVisitantePorFecha(ByVal TipoDocVisitante As String, ByVal NroDocVisitante As Long) As SiCAP.Entidades.Acceso
        Return GetUltimoAccesoVisitantePorFecha(TipoDocVisitante, NroDocVisitante, AccionesSiNoExisteRegistro.Vacio)
    End Function

    Public Function GetUltimoAccesoVisitantePorFecha(ByVal TipoDocVisitante As String, ByVal NroDocVisitante As Long, ByVal accion As AccionesSiNoExisteRegistro) As SiCAP.Entidades.Acceso
        Dim dt = (New SqlServer.Accesos(da)).Accesos_GUltimoAccesoVisitantePorFecha(TipoDocVisitante, NroDocVisitante)
        Return CargaEntidad(Of SiCAP.Entidades.Acceso)(dt,
                       Sub(o, dr) CargarUno(o, dr),
                       Function() New SiCAP.Entidades.Acceso,
                       accion, Function() String.Format("No existe el Acceso para el visitante con {0} {1}", TipoDocVisitante, NroDocVisitante))
    End Function

    Public Function GetVehiculoSinEgreso(ByVal patenteVehiculo As String) As SiCAP.Entidades.Acceso
        Return GetVehiculoSinEgreso(patenteVehiculo, AccionesSiNoExisteRegistro.Vacio)
    End Function

    ''' <summary>
    ''' Same loading path as GetUno, keyed by plate; only the stored procedure differs.
    ''' </summary>
    Public Function GetVehiculoSinEgreso(ByVal patenteVehiculo As String, ByVal accion As AccionesSiNoExisteRegistro) As SiCAP.Entidades.Acceso
        Dim dt = (New SqlServer.Accesos(da)).Accesos_GVehiculoSinEgreso(patenteVehiculo)
        Return CargaEntidad(Of SiCAP.Entidades.Acceso)(dt,
                       Sub(o, dr) CargarUno(o, dr),
                       Function() New SiCAP.Entidades.Acceso,
                       accion, Function() String.Format("No existe el Acceso con la patente {0}", patenteVehiculo))
    End Function

    ''' <summary>
    ''' These overloads fill the filters they don't take with String.Empty or 0 and pass them to the
    ''' nine-argument version.
    ''' </summary>
    Public Function GetPorRangoFechas(ByVal fechaIngresoDesde As DateTime,
                                      ByVal fechaIngresoHasta As DateTime,
                                      ByVal patenteVehiculo As String) As DataTable
        Return GetPorRangoFechas(fechaIngresoDesde, fechaIngresoHasta, patenteVehiculo,
                                 String.Empty, String.Empty, String.Empty, 0, 0, String.Empty)
    End Function

    Public Function GetPorRangoFechas(ByVal fechaIngresoDesde As DateTime,
                                      ByVal fechaIngresoHasta As DateTime,
                                      ByVal tipoDocVisitante As String,
                                      ByVal nroDocVisitante As Long) As DataTable
        Return GetPorRangoFechas(fechaIngresoDesde, fechaIngresoHasta, String.Empty,
                                 String.Empty, String.Empty, tipoDocVisitante, nroDocVisitante, 0, String.Empty)
    End Function

    Public Function GetPorRangoFechas(ByVal fechaIngresoDesde As DateTime,
                                      ByVal fechaIngresoHasta As DateTime,
                                      ByVal patenteVehiculo As String,
                                      ByVal porteria As String,
                                      ByVal tipoAcceso As String,
                                      ByVal tipoDocVisitante As String,
                                      ByVal nroDocVisitante As Long,
                                      ByVal idCliente As Long,
                                      ByVal nombrePropietario As String) As DataTable
        ' Forwards every filter unchanged to the stored procedure wrapper.
        Return (New SqlServer.Accesos(da)).Accesos_GPorRangoFechas(fechaIngresoDesde, fechaIngresoHasta, patenteVehiculo,
                                                                   porteria, tipoAcceso,
                                                                   tipoDocVisitante, nroDocVisitante,
                                                                   idCliente, nombrePropietario)
    End Function

#End Region

#End Region

End Class
