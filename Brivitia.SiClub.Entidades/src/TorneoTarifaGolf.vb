''' <summary>
''' Links a tournament, by id, to a golf fee and the Decimal amount charged for that fee in that
''' tournament. IdTarifaGolf and NombreTarifaGolf read through the TarifaGolf property, so they
''' yield 0 and Nothing rather than failing when no fee is set, though reading them stores a blank
''' TarifaGolf. Columnas pairs IdTorneo and IdTarifaGolf with Monto.
''' </summary>
Public Class TorneoTarifaGolf
    Inherits Brivitia.Entidades.Entidad

    Private _idTorneo As Int32
    Private _tarifaGolf As TarifaGolf
    Private _monto As Decimal

    Public Property IdTorneo() As Int32
        Get
            Return _idTorneo
        End Get
        Set(ByVal Value As Int32)
            _idTorneo = Value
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
    Public Property Monto() As Decimal
        Get
            Return _monto
        End Get
        Set(ByVal Value As Decimal)
            _monto = Value
        End Set
    End Property
    Public ReadOnly Property IdTarifaGolf() As Int32
        Get
            Return Me.TarifaGolf.IdTarifaGolf
        End Get
    End Property
    Public ReadOnly Property NombreTarifaGolf() As String
        Get
            Return Me.TarifaGolf.NombreTarifaGolf
        End Get
    End Property

    Public Enum Columnas
        IdTorneo
        IdTarifaGolf
        Monto
    End Enum

End Class
