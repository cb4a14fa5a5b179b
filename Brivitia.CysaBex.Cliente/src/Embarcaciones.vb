' Wraps boat operations around one CysaBex.Reglas.Embarcaciones instance created in the
' constructor. It covers the five BaseCliente members, lookups by code, registration or state,
' reception and removal records, capacity counts and expiry reports. Nearly every member forwards
' its arguments in order and returns the rules' result. Two members are exceptions: GetUno fixes
' an extra argument, and GetClientesPorEmbarcacion uses a separate rules class. Some public names
' differ from the rules method they call, so a search for callers of a rules method has to look up
' the wrapper name here as well.
Imports Brivitia.CysaBex.Entidades

Public Class Embarcaciones
    Inherits BaseCliente

    ''' <summary>
    ''' Set once in the constructor and shared by every member except GetClientesPorEmbarcacion.
    ''' </summary>
    Private _reglas As CysaBex.Reglas.Embarcaciones

    Public Sub New()
        _reglas = New CysaBex.Reglas.Embarcaciones()
    End Sub

    ''' <summary>
    ''' The write methods narrow with DirectCast, so any entity that is not an Embarcacion throws
    ''' InvalidCastException before the rules are called.
    ''' </summary>
    Public Overloads Overrides Sub Insertar(entidad As Entidad)
        _reglas.Insertar(DirectCast(entidad, Embarcacion))
    End Sub

    Public Overloads Overrides Sub Actualizar(entidad As Entidad)
        _reglas.Actualizar(DirectCast(entidad, Embarcacion))
    End Sub

    Public Overloads Overrides Sub Borrar(entidad As Entidad)
        _reglas.Borrar(DirectCast(entidad, Embarcacion))
    End Sub

    Public Overloads Overrides Function Buscar(args As Brivitia.Entidades.Buscar) As DataTable
        Return _reglas.Buscar(args)
    End Function

    Public Overloads Overrides Function GetAll() As DataTable
        Return _reglas.GetAll()
    End Function

    ''' <summary>
    ''' Builds a new List from the rules' sequence; a Nothing sequence throws ArgumentNullException
    ''' from the List constructor.
    ''' </summary>
    Public Function GetTodos() As List(Of Embarcacion)
        Return New List(Of Embarcacion)(_reglas.GetTodos)
    End Function

    ''' <summary>
    ''' Always passes False as the rules' second argument, so this wrapper cannot ask for the other
    ''' variant of GetUno.
    ''' </summary>
    Public Function GetUno(idEmbarcacion As Long) As Embarcacion
        Return _reglas.GetUno(idEmbarcacion, False)
    End Function

    Public Function GetCodigoMaximo(Campo As String) As Long
        Return _reglas.GetCodigoMaximo(Campo)
    End Function

    ''' <summary>
    ''' Takes no year, unlike Clientes.GetCodigoMaximoAnual(Anio); any year the result depends on is
    ''' chosen inside the rules layer.
    ''' </summary>
    Public Function GetCodigoMaximoAnual() As Long
        Return _reglas.GetCodigoMaximoAnual()
    End Function

    Public Function GetFiltradoPorNombre(nombre As String) As DataTable
        Return _reglas.GetFiltradoPorNombre(nombre)
    End Function

    Public Function GetPorMatricula(Matricula As String) As DataTable
        Return _reglas.GetPorMatricula(Matricula)
    End Function

    Public Function GetPorCodigo(Codigo As String) As DataTable
        Return _reglas.GetPorCodigo(Codigo)
    End Function

    Public Function GetEmbarcacionesSinRetorno() As DataTable
        Return _reglas.GetEmbarcacionesSinRetorno()
    End Function

    Public Function GetEmbarcacionesSinFoto(base As String) As DataTable
        Return _reglas.GetEmbarcacionesSinFoto(base)
    End Function

    ''' <summary>The clients linked to the boat, as the boat-client rules list them.</summary>
    Public Function GetClientesPorEmbarcacion(ByVal idEmbarcacion As Long) As DataTable
        ' Creates a new EmbarcacionesClientes rules object on each call instead of using _reglas,
        ' so no state carries over between calls.
        Return New CysaBex.Reglas.EmbarcacionesClientes().GetPorEmbarcacion(idEmbarcacion)
    End Function

    Public Function GetClientesSinEmbarcacion() As DataTable
        Return _reglas.GetClientesSinEmbarcacion()
    End Function

    ''' <summary>
    ''' activo is a nullable Boolean, so callers can pass Nothing as well as True or False, and the
    ''' rules receive exactly that value.
    ''' </summary>
    Public Function GetPorCodigoCliente(codigoCliente As Long, Situacion As String, activo As Boolean?) As DataTable
        Return _reglas.GetPorCodigoCliente(codigoCliente, Situacion, activo)
    End Function

    Public Function GetPorEstados(Situacion As String) As DataTable
        Return _reglas.GetPorEstados(Situacion)
    End Function

    Public Function GetBotadasPorNave(desdeFecha As Date, hastaFecha As Date, IdNave As Integer) As DataTable
        Return _reglas.GetBotadasPorNave(desdeFecha, hastaFecha, IdNave)
    End Function

    Public Sub ActualizarEstado(IdEmbarcacion As Long, Estado As String)
        _reglas.ActualizarEstado(IdEmbarcacion, Estado)
    End Sub

    Public Sub ActualizarSituacion(IdEmbarcacion As Long, Situacion As String)
        _reglas.ActualizarSituacion(IdEmbarcacion, Situacion)
    End Sub

    Public Sub GrabarRecepcion(recepcion As Recepcion, Situacion As String, tipoRetiro As String)
        ' Situacion and tipoRetiro go to the rules alongside the reception, so one call both
        ' records the reception and passes the new situation.
        _reglas.GrabarRecepcion(recepcion, Situacion, tipoRetiro)
    End Sub

    Public Function GetRecepcionPorEmbarcacion(idEmbarcacion As Long) As Recepcion
        Return _reglas.GetRecepcionPorEmbarcacion(idEmbarcacion)
    End Function

    ''' <summary>
    ''' The parameter is named recepcion but its type is Retiro, and it is passed through as the
    ''' rules' first argument. TipoControlDeuda uses the ControlaDeuda type declared inside Retiro.
    ''' </summary>
    Public Sub GrabarRetiro(recepcion As Retiro, Estado As String, tipoRetiro As String, TipoControlDeuda As Retiro.ControlaDeuda)
        _reglas.GrabarRetiro(recepcion, Estado, tipoRetiro, TipoControlDeuda)
    End Sub

    Public Function GetRetiroPorEmbarcacion(idEmbarcacion As Long) As Retiro
        Return _reglas.GetRetiroPorEmbarcacion(idEmbarcacion)
    End Function

    Public Function GetMaximaCantidadDeEmbarcaciones() As Integer
        Return _reglas.GetMaximaCantidadDeEmbarcaciones()
    End Function

    ''' <summary>
    ''' Unlike GetMaximaCantidadDeEmbarcaciones, this one takes a Buscar argument and passes it to
    ''' the rules' second variant.
    ''' </summary>
    Public Function GetMaximaCantidadDeEmbarcaciones2(buscar As Brivitia.Entidades.Buscar) As Integer
        Return _reglas.GetMaximaCantidadDeEmbarcaciones2(buscar)
    End Function

    Public Function GetTodosLosMotoresEmbarcaciones2(buscar As Brivitia.Entidades.Buscar) As DataTable
        Return _reglas.GetTodosLosMotoresEmbarcaciones2(buscar)
    End Function

    Public Function GetTodosLosMotoresEmbarcacionesGerencia(buscar As Brivitia.Entidades.Buscar) As DataTable
        Return _reglas.GetTodosLosMotoresEmbarcacionesGerencia(buscar)
    End Function

    Public Function GetMaximaCantidadDeMotores2(buscar As Brivitia.Entidades.Buscar) As Integer
        Return _reglas.GetMaximaCantidadDeMotores2(buscar)
    End Function

    Public Function GetAccionesUtilizadas(IdEmbarcacion As Long) As Integer
        Return _reglas.GetAccionesUtilizadas(IdEmbarcacion)
    End Function

    Public Function GetCamasAsignadasMultiples() As DataTable
        Return _reglas.GetCamasAsignadasMultiples()
    End Function

    Public Function GetEmbarcacionesConInconsistenciaEnFechaRecepcion() As DataTable
        Return _reglas.GetEmbarcacionesConInconsistenciaEnFechaRecepcion()
    End Function

    Public Function GetEmbarcacionesConInconsistenciaEnFechaRetiro() As DataTable
        Return _reglas.GetEmbarcacionesConInconsistenciaEnFechaRetiro()
    End Function

    Public Function GetEmbarcacionesSinResponsableDeCargos() As DataTable
        Return _reglas.GetEmbarcacionesSinResponsableDeCargos()
    End Function

    ''' <summary>
    ''' All six filters reach the rules in the same order. idTipoRetiro is a String even though its
    ''' name starts with id, and idMotivoRetiro is an Integer.
    ''' </summary>
    Public Function GetRecepcionesYRetiros(Desde As Date, Hasta As Date, idCliente As Long, idEmbarcacion As Long, idTipoRetiro As String, idMotivoRetiro As Integer) As DataTable

        Return _reglas.GetRecepcionesYRetiros(Desde, Hasta, idCliente, idEmbarcacion, idTipoRetiro, idMotivoRetiro)

    End Function

    Public Function GetInformeVencimientos(idCliente As Long, idEmbarcacion As Long, vencidos As Boolean?, fechaVencimiento As Date) As DataTable
        Return _reglas.GetInformeVencimientos(idCliente, idEmbarcacion, vencidos, fechaVencimiento)
    End Function

    Public Function GetInformeEmbarcacionesYClientes(IdCliente As Long, IdEmbarcacion As Long, ClienteActivo As String, IdCategoriaCliente As Integer, IdCategoriaEmbarcacion As Integer, EmbarcacionActivo As String, Situacion As String, ResponsableDeCargos As String) As DataTable
        Return _reglas.GetInformeEmbarcacionesYClientes(IdCliente, IdEmbarcacion, ClienteActivo, IdCategoriaCliente, IdCategoriaEmbarcacion, EmbarcacionActivo, Situacion, ResponsableDeCargos)
    End Function

    ''' <summary>
    ''' Ten arguments are forwarded positionally. Six are Dates and two are Strings (configMail and
    ''' recibeNotificaciones), so swapping two arguments of the same type still compiles and only
    ''' shows up in the results.
    ''' </summary>
    Public Function GetInformeEnvioMasivoDeVencimientos(idCliente As Long, idEmbarcacion As Long, fechaVto As Date, fechaVtoMatricula As Date, fechaVtoCarnet As Date,
fechaVtoElemSeguridad As Date, FechaVtoPoliza As Date, configMail As String,
vencidos As Boolean?, recibeNotificaciones As String) As DataTable
        Return _reglas.GetInformeEnvioMasivoDeVencimientos(idCliente, idEmbarcacion, fechaVto, fechaVtoMatricula, fechaVtoCarnet, fechaVtoElemSeguridad, FechaVtoPoliza, configMail, vencidos, recibeNotificaciones)
    End Function

    ''' <summary>
    ''' Calls the rules method GetEmbarcacionesMatriculasVencidas; the public name says Vencimiento
    ''' where the rules name says Vencidas.
    ''' </summary>
    Public Function GetEmbarcacionesVencimientoMatricula() As DataTable
        Return _reglas.GetEmbarcacionesMatriculasVencidas()
    End Function

    Public Function GetEmbarcacionesVencimientoPoliza() As DataTable
        ' Maps to the rules method GetEmbarcacionesPolizasVencidas.
        Return _reglas.GetEmbarcacionesPolizasVencidas()
    End Function

    ''' <summary>
    ''' Maps to the rules method GetEmbarcacionesMatriculaAVencer, whose word order differs from
    ''' this name.
    ''' </summary>
    Public Function GetEmbarcacionesAVencerMatricula() As DataTable
        Return _reglas.GetEmbarcacionesMatriculaAVencer()
    End Function

    ''' <summary>
    ''' Maps to the rules method GetEmbarcacionesPolizasAVencer.
    ''' </summary>
    Public Function GetEmbarcacionesAVencerPoliza() As DataTable
        Return _reglas.GetEmbarcacionesPolizasAVencer()
    End Function

    Public Function GetEmbarcacionesVencimientoPeriodoContrato() As DataTable
        ' Maps to the rules method GetEmbarcacionesPorPeriodoContratoVencido.
        Return _reglas.GetEmbarcacionesPorPeriodoContratoVencido()
    End Function


    Public Function GetEmbarcacionesAVencerPeriodoContrato() As DataTable
        ' Maps to the rules method GetEmbarcacionesPorPeriodoContratoAVencer.
        Return _reglas.GetEmbarcacionesPorPeriodoContratoAVencer()
    End Function

End Class
