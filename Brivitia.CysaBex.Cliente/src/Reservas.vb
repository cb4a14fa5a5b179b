' Passes booking operations to one CysaBex.Reglas.Reservas instance created in the constructor,
' and overrides all five BaseCliente members. Besides the CRUD members, callers record launch and
' haul-out by booking id, query bookings for a vessel and date, expire bookings and read a debt
' semaphore as a string. Every member returns the rules' result unchanged.
Imports Brivitia.CysaBex.Entidades

Public Class Reservas
    Inherits BaseCliente

    Private _reglas As CysaBex.Reglas.Reservas

    Public Sub New()
        _reglas = New CysaBex.Reglas.Reservas()
    End Sub

    ''' <summary>
    ''' DirectCast throws InvalidCastException for any entity that is not a Reserva; the same cast
    ''' guards Borrar and Insertar.
    ''' </summary>
    Public Overloads Overrides Sub Actualizar(entidad As Entidad)
        _reglas.Actualizar(DirectCast(entidad, Reserva))
    End Sub

    Public Sub ActualizarEstado(reserva As Reserva)
        _reglas.ActualizarEstado(reserva)
    End Sub

    ''' <summary>
    ''' Differs from ActualizarEstado by also passing a ReservaEstado, so the caller supplies the
    ''' state record next to the booking.
    ''' </summary>
    Public Sub ActualizarEstado2(reserva As Reserva, reservaEstado As ReservaEstado)
        _reglas.ActualizarEstado2(reserva, reservaEstado)
    End Sub

    Public Overloads Overrides Sub Borrar(entidad As Entidad)
        _reglas.Borrar(DirectCast(entidad, Reserva))
    End Sub

    Public Overloads Overrides Function Buscar(args As Brivitia.Entidades.Buscar) As DataTable
        Return _reglas.Buscar(args)
    End Function

    Public Overloads Overrides Function GetAll() As DataTable
        Return _reglas.GetAll()
    End Function

    Public Function GetTodos() As List(Of Reserva)
        Return New List(Of Reserva)(_reglas.GetTodos)
    End Function

    Public Function GetUno(id As Long) As Reserva
        Return _reglas.GetUno(id)
    End Function

    Public Overloads Overrides Sub Insertar(entidad As Entidad)
        _reglas.Insertar(DirectCast(entidad, Reserva))
    End Sub

    Public Function GetPorEmbarcacion(idEmbarcacion As Long) As DataTable
        Return _reglas.GetPorEmbarcacion(idEmbarcacion)
    End Function

    Public Function GetPorCliente(idCliente As Long) As DataTable
        Return _reglas.GetPorCliente(idCliente)
    End Function

    ''' <summary>
    ''' Overloads the one-argument GetPorCliente. Both dates are nullable, so either can be Nothing,
    ''' and the rules receive exactly what was passed.
    ''' </summary>
    Public Function GetPorCliente(idCliente As Long, fechaDesde As Date?, fechaHasta As Date?) As DataTable
        Return _reglas.GetPorCliente(idCliente, fechaDesde, fechaHasta)
    End Function

    ''' <summary>
    ''' idNave is Short here and in GetParaIzar but Integer in GetParaTableroPartidas, so a vessel
    ''' id above 32767 cannot be passed to these two methods.
    ''' </summary>
    Public Function GetParaBotar(idNave As Short, FechaHoraSalida As Date) As DataTable
        Return _reglas.GetParaBotar(idNave, FechaHoraSalida)
    End Function

    Public Function GetParaIzar(idNave As Short, FechaHoraSalida As Date) As DataTable
        Return _reglas.GetParaIzar(idNave, FechaHoraSalida)
    End Function

    Public Sub GrabarBotado(IdReserva As Long)
        ' Records by booking id alone; which fields change is left to the rules layer, and the
        ' same holds for GrabarIzado.
        _reglas.GrabarBotado(IdReserva)
    End Sub

    Public Sub GrabarIzado(IdReserva As Long)
        _reglas.GrabarIzado(IdReserva)
    End Sub

    Public Function GetPorRangoFechas(Desde As Date, Hasta As Date, TipoFecha As String, IdNave As Integer, codigoCliente As Long, codigoEmbarcacion As Long, IdDestino As Short, Estado As String) As DataTable
        Return _reglas.GetPorRangoFechas(Desde, Hasta, TipoFecha, IdNave, codigoCliente, codigoEmbarcacion, IdDestino, Estado)
    End Function

    ''' <summary>
    ''' Differs from the overload above only in Estado, a List(Of String) instead of one String, so
    ''' the compiler picks the overload from the argument's type.
    ''' </summary>
    Public Function GetPorRangoFechas(Desde As Date, Hasta As Date, TipoFecha As String, IdNave As Integer, codigoCliente As Long,
                                      codigoEmbarcacion As Long, IdDestino As Short, Estado As List(Of String)) As DataTable
        Return _reglas.GetPorRangoFechas(Desde, Hasta, TipoFecha, IdNave, codigoCliente, codigoEmbarcacion, IdDestino, Estado)
    End Function

    ''' <summary>
    ''' IdEstado is a String while the other id filters are numbers.
    ''' </summary>
    Public Function GetInfReservasEstados(Desde As Date, Hasta As Date, TipoFecha As String, IdCliente As Long, IdEmbarcacion As Long, IdDestino As Short, IdReserva As Long, IdEstado As String) As DataTable
        Return _reglas.GetInfReservasEstados(Desde, Hasta, TipoFecha, IdCliente, IdEmbarcacion, IdDestino, IdReserva, IdEstado)
    End Function

    ''' <summary>
    ''' Takes no arguments, so which bookings are expired is decided entirely by the rules layer.
    ''' </summary>
    Public Sub VencerReservas()
        _reglas.VencerReservas()
    End Sub

    ''' <summary>
    ''' Returns the semaphore as a String. GetSemaforoPorDeudaEmbarcacion takes an embarcacion id in
    ''' place of a client id but keeps the branch argument.
    ''' </summary>
    Public Function GetSemaforoPorDeuda(idSucursal As Integer, idCliente As Long) As String
        Return _reglas.GetSemaforoPorDeuda(idSucursal, idCliente)
    End Function

    Public Function GetSemaforoPorDeudaEmbarcacion(idSucursal As Integer, idEmbarcacion As Long) As String
        Return _reglas.GetSemaforoPorDeudaEmbarcacion(idSucursal, idEmbarcacion)
    End Function

    Public Function GetParaTableroPartidas(fecha As Date, idNave As Integer) As DataTable
        Return _reglas.GetParaTableroPartidas(fecha, idNave)
    End Function

End Class
