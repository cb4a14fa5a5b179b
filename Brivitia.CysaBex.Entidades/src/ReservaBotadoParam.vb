' Data contract holding the inputs for a reservation request: reservation, embarcación and client
' identifiers, CodigoCliente, a passenger count, departure and arrival times, a Short destination
' identifier, a free-text destination and the EsEfectiva flag. Every property passes straight
' through to its backing field. The class therefore performs no validation, and any checks must
' happen wherever an instance is consumed.
Imports System.Runtime.Serialization

<DataContract()>
Public Class ReservaBotadoParam
    Inherits Entidad
    ''' <summary>
    ''' Long identifiers stay at 0 when the caller never sets them, so 0 is what reaches the
    ''' consumer for an unset id.
    ''' </summary>
    Private _idReserva As Long
    Private _idEmbarcacion As Long
    Private _idCliente As Long
    Private _codigoCliente As Long
    Private _cantidadPasajeros As Integer
    ''' <summary>
    ''' Unset dates keep Date.MinValue, and nothing here checks that FechaHoraLlegada falls after
    ''' FechaHoraSalida.
    ''' </summary>
    Private _fechaHoraSalida As Date
    Private _fechaHoraLlegada As Date
    Private _idDestino As Short
    ''' <summary>
    ''' This is Nothing by default and is independent of _idDestino, so both may be filled or both
    ''' left empty.
    ''' </summary>
    Private _DestinoLibre As String
    ''' <summary>
    ''' The explicit False matches the Boolean default, so an unset flag reads False either way.
    ''' </summary>
    Private _EsEfectiva As Boolean = False

    <DataMember()>
    Public Property IdReserva() As Long
        Get
            Return _idReserva
        End Get
        Set(ByVal value As Long)
            _idReserva = value
        End Set
    End Property

    <DataMember()>
    Public Property IdEmbarcacion() As Long
        Get
            Return _idEmbarcacion
        End Get
        Set(ByVal value As Long)
            _idEmbarcacion = value
        End Set
    End Property

    <DataMember()>
    Public Property IdCliente() As Long
        Get
            Return _idCliente
        End Get
        Set(ByVal value As Long)
            _idCliente = value
        End Set
    End Property

    <DataMember()>
    Public Property CodigoCliente() As Long
        Get
            Return _codigoCliente
        End Get
        Set(ByVal value As Long)
            _codigoCliente = value
        End Set
    End Property

    <DataMember()>
    Public Property CantidadPasajeros() As Integer
        Get
            Return _cantidadPasajeros
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is accepted, including zero or negative counts, because no range check
            ' is made.
            _cantidadPasajeros = value
        End Set
    End Property

    <DataMember()>
    Public Property FechaHoraSalida() As Date
        Get
            Return _fechaHoraSalida
        End Get
        Set(ByVal value As Date)
            _fechaHoraSalida = value
        End Set
    End Property

    <DataMember()>
    Public Property FechaHoraLlegada() As Date
        Get
            Return _fechaHoraLlegada
        End Get
        Set(ByVal value As Date)
            _fechaHoraLlegada = value
        End Set
    End Property

    <DataMember()>
    Public Property IdDestino() As Short
        Get
            Return _idDestino
        End Get
        Set(ByVal value As Short)
            _idDestino = value
        End Set
    End Property

    <DataMember()>
    Public Property DestinoLibre() As String
        Get
            Return _DestinoLibre
        End Get
        Set(ByVal value As String)
            _DestinoLibre = value
        End Set
    End Property

    <DataMember()>
    Public Property EsEfectiva() As Boolean
        Get
            Return _EsEfectiva
        End Get
        Set(ByVal value As Boolean)
            _EsEfectiva = value
        End Set
    End Property
End Class
