' Models a tournament: its scalar data (id, name, type, state flag, start and end, player cap) and
' four lists for categories, play dates, registered players and per-tournament fees. Every object
' or list property creates an empty instance on first read, so callers can read and add without
' null checks. Assigning Nothing only resets a property to a new empty instance on the next read.
' The two read-only counters walk the Jugadores list on every call and split it by each player's
' EsVisitante flag.
Imports System.ComponentModel
Public Class Torneo
    Inherits Brivitia.Entidades.Entidad


#Region " Atributos "
    Private _idTorneo As Int32
    Private _nombreTorneo As String
    Private _tipoTorneo As TipoTorneo
    Private _estado As Boolean
    Private _fechaInicio As DateTime
    Private _fechaFin As DateTime

    Private _categoriasTorneos As List(Of CategoriaTorneo)
    Private _fechasJuego As List(Of Date)
    Private _jugadores As List(Of Socio)

    ''' <summary>
    ''' IdTipoTorneo stands for the id of the TipoTorneo object held in the type property, and
    ''' MaximoJugadores refers to the field declared just below.
    ''' </summary>
    Public Enum Columnas
        IdTorneo
        NombreTorneo
        IdTipoTorneo
        Estado
        FechaInicio
        FechaFin
        MaximoJugadores
    End Enum
    Private _maximoJugadores As Int32

#End Region

#Region " Propiedades "

    Public Property IdTorneo() As Int32
        Get
            Return _idTorneo
        End Get
        Set(ByVal Value As Int32)
            _idTorneo = Value
        End Set
    End Property
    Public Property NombreTorneo() As String
        Get
            Return _nombreTorneo
        End Get
        Set(ByVal value As String)
            _nombreTorneo = value
        End Set
    End Property

    Public Property TipoTorneo() As TipoTorneo
        Get
            ' Reading TipoTorneo on a tournament with no type stores a blank TipoTorneo, so its
            ' IdTipoTorneo reads as 0 rather than failing.
            If _tipoTorneo Is Nothing Then
                _tipoTorneo = New TipoTorneo
            End If
            Return _tipoTorneo
        End Get
        Set(ByVal value As TipoTorneo)
            _tipoTorneo = value
        End Set
    End Property

    Public Property Estado() As Boolean
        Get
            Return _estado
        End Get
        Set(ByVal value As Boolean)
            _estado = value
        End Set
    End Property

    Public Property FechaInicio() As DateTime
        Get
            Return _fechaInicio
        End Get
        Set(ByVal Value As DateTime)
            _fechaInicio = Value
        End Set
    End Property

    Public Property FechaFin() As DateTime
        Get
            Return _fechaFin
        End Get
        Set(ByVal Value As DateTime)
            _fechaFin = Value
        End Set
    End Property

    Public Property CategoriasTorneos() As List(Of CategoriaTorneo)
        Get
            If _categoriasTorneos Is Nothing Then
                _categoriasTorneos = New List(Of CategoriaTorneo)
            End If
            Return _categoriasTorneos
        End Get
        Set(ByVal value As List(Of CategoriaTorneo))
            _categoriasTorneos = value
        End Set
    End Property

    Public Property FechasJuego() As List(Of Date)
        Get
            If _fechasJuego Is Nothing Then
                _fechasJuego = New List(Of Date)
            End If
            Return _fechasJuego
        End Get
        Set(ByVal Value As List(Of Date))
            _fechasJuego = Value
        End Set
    End Property

    Public Property Jugadores() As List(Of Socio)
        Get
            If _jugadores Is Nothing Then
                _jugadores = New List(Of Socio)
            End If
            Return _jugadores
        End Get
        Set(ByVal Value As List(Of Socio))
            _jugadores = Value
        End Set
    End Property
    ''' <summary>
    ''' Retorna la cantidad de jugadores que SI son socios
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property CantidadJugadoresSocios() As Int32
        Get
            Dim cantidad As Int32 = 0
            ' Example: five players, two with EsVisitante True, give 3. An empty list gives 0,
            ' while a Nothing entry in the list would throw on the EsVisitante access.
            For Each jugador In Jugadores
                If Not jugador.EsVisitante Then
                    cantidad += 1
                End If
            Next
            Return cantidad
        End Get
    End Property

    Public ReadOnly Property CantidadJugadoresNOSocios() As Int32
        Get
            ' Derived, not counted: with the five players above, 5 - 3 = 2. It walks the list
            ' again through CantidadJugadoresSocios, so the two counters always add up to
            ' Jugadores.Count.
            Return Jugadores.Count - CantidadJugadoresSocios
        End Get
    End Property

    ''' <summary>
    ''' Only stored; nothing here compares it with Jugadores.Count, so this class does not stop
    ''' players being added beyond it.
    ''' </summary>
    Public Property MaximoJugadores() As Int32
        Get
            Return _maximoJugadores
        End Get
        Set(ByVal Value As Int32)
            _maximoJugadores = Value
        End Set
    End Property

    Private _tarifasGolf As List(Of TorneoTarifaGolf)
    Public Property TarifasGolf() As List(Of TorneoTarifaGolf)
        Get
            If _tarifasGolf Is Nothing Then
                _tarifasGolf = New List(Of TorneoTarifaGolf)
            End If
            Return _tarifasGolf
        End Get
        Set(ByVal value As List(Of TorneoTarifaGolf))
            _tarifasGolf = value
        End Set
    End Property

#End Region

End Class
