''' <summary>
''' Represents one player's registration in a tournament: the tournament and player objects,
''' registration date, paid flag, amount paid, handicap, and the category and fee applied. Each of
''' the four object properties builds an empty instance on first read. Chained access such as
''' Torneo.IdTorneo therefore never meets Nothing, but it does create and store a blank object.
''' Columnas names flat key columns instead of objects, such as IdTorneo, TipoDocSocio with
''' NroDocSocio, IdCategoriaTorneo and IdTarifaGolf.
''' </summary>
Public Class TorneoSocio
    Inherits Brivitia.Entidades.Entidad

#Region " Atributos "

    Private _torneo As Torneo
    Private _socio As Socio

    Private _fechaInscripcion As Date
    ''' <summary>
    ''' Pago and MontoAbonado are set independently; nothing here ties the flag to the amount being
    ''' non-zero.
    ''' </summary>
    Private _pago As Boolean
    Private _montoAbonado As Decimal
    ''' <summary>
    ''' An Int32 kept on the registration itself, defaulting to 0 when never set.
    ''' </summary>
    Private _handicap As Int32

    Private _categoriaTorneo As CategoriaTorneo
    Private _tarifaGolf As TarifaGolf

#End Region

    Public Enum Columnas
        IdTorneo
        TipoDocSocio
        NroDocSocio
        FechaInscripcion
        Pago
        MontoAbonado
        Handicap
        IdCategoriaTorneo
        IdTarifaGolf
    End Enum

#Region " Propiedades "

    Public Property Torneo() As Torneo
        Get
            ' A blank Torneo has IdTorneo 0, so a registration read before its tournament is
            ' assigned reports tournament 0.
            If _torneo Is Nothing Then
                _torneo = New Torneo
            End If
            Return _torneo
        End Get
        Set(ByVal Value As Torneo)
            _torneo = Value
        End Set
    End Property
    Public Property Socio() As Socio
        Get
            If _socio Is Nothing Then
                _socio = New Socio
            End If
            Return _socio
        End Get
        Set(ByVal Value As Socio)
            _socio = Value
        End Set
    End Property

    Public Property FechaInscripcion() As Date
        Get
            Return _fechaInscripcion
        End Get
        Set(ByVal Value As Date)
            _fechaInscripcion = Value
        End Set
    End Property

    Public Property Pago() As Boolean
        Get
            Return _pago
        End Get
        Set(ByVal Value As Boolean)
            _pago = Value
        End Set
    End Property

    Public Property MontoAbonado() As Decimal
        Get
            Return _montoAbonado
        End Get
        Set(ByVal Value As Decimal)
            _montoAbonado = Value
        End Set
    End Property

    Public Property Handicap() As Int32
        Get
            Return _handicap
        End Get
        Set(ByVal Value As Int32)
            _handicap = Value
        End Set
    End Property

    Public Property CategoriaTorneo() As CategoriaTorneo
        Get
            If _categoriaTorneo Is Nothing Then
                _categoriaTorneo = New CategoriaTorneo
            End If
            Return _categoriaTorneo
        End Get
        Set(ByVal Value As CategoriaTorneo)
            _categoriaTorneo = Value
        End Set
    End Property

    Public Property TarifaGolf() As TarifaGolf
        Get
            If _tarifaGolf Is Nothing Then
                _tarifaGolf = New TarifaGolf
            End If
            Return _tarifaGolf
        End Get
        Set(ByVal Value As TarifaGolf)
            _tarifaGolf = Value
        End Set
    End Property

#End Region

End Class
