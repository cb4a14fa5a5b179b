' Describes a golf fee: id, name, a suggested Decimal amount, a from/to pair of year values, and a
' list of CategoriaSocio objects attached to it. The scalar properties are plain get/set. The list
' property creates its list on first read, so callers can add to it directly.
Imports Brivitia.Entidades
Public Class TarifaGolf
    Inherits Entidad

    Private _idTarifaGolf As Integer
    Private _nombreTarifaGolf As String
    Private _montoSugerido As Decimal
    ''' <summary>
    ''' No check relates AñosDesde to AñosHasta; either may hold any Integer, and whether the bounds
    ''' are inclusive is not decided here.
    ''' </summary>
    Private _añosDesde As Integer
    Private _añosHasta As Integer

    Public Property IdTarifaGolf() As Integer
        Get
            Return _idTarifaGolf
        End Get
        Set(ByVal value As Integer)
            _idTarifaGolf = value
        End Set
    End Property
    Public Property NombreTarifaGolf() As String
        Get
            Return _nombreTarifaGolf
        End Get
        Set(ByVal value As String)
            _nombreTarifaGolf = value
        End Set
    End Property
    Public Property MontoSugerido() As Decimal
        Get
            Return _montoSugerido
        End Get
        Set(ByVal value As Decimal)
            _montoSugerido = value
        End Set
    End Property
    Public Property AñosDesde() As Integer
        Get
            Return _añosDesde
        End Get
        Set(ByVal value As Integer)
            _añosDesde = value
        End Set
    End Property

    Public Property AñosHasta() As Integer
        Get
            Return _añosHasta
        End Get
        Set(ByVal value As Integer)
            _añosHasta = value
        End Set
    End Property
    Public Enum Columnas
        IdTarifaGolf
        NombreTarifaGolf
        MontoSugerido
        AñosDesde
        AñosHasta
    End Enum

    Private _categoriasSocios As List(Of CategoriaSocio)
    Public Property CategoriasSocios() As List(Of CategoriaSocio)
        Get
            ' Creating and storing the list here means the getter never returns Nothing, even
            ' after Nothing is assigned, and items added to the returned list stay on this object.
            If _categoriasSocios Is Nothing Then
                _categoriasSocios = New List(Of CategoriaSocio)
            End If
            Return _categoriasSocios
        End Get
        Set(ByVal value As List(Of CategoriaSocio))
            _categoriasSocios = value
        End Set
    End Property
End Class
