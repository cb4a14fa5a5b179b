''' <summary>
''' Holds a tournament type's id, its name and a HandicapAl85 flag, each a direct get/set over its
''' field; Columnas lists the same three names in the same order.
''' </summary>
Public Class TipoTorneo
    Inherits Brivitia.Entidades.Entidad
#Region " Atributos "
    Private _idTipoTorneo As Int32
    Private _nombreTipoTorneo As String
    ''' <summary>
    ''' A Boolean field, so a new instance starts with the flag False until it is set.
    ''' </summary>
    Private _handicapAl85 As Boolean
#End Region

    Public Enum Columnas
        IdTipoTorneo
        NombreTipoTorneo
        HandicapAl85
    End Enum

#Region " Propiedades "

    Public Property IdTipoTorneo() As Int32
        Get
            Return _idTipoTorneo
        End Get
        Set(ByVal Value As Int32)
            _idTipoTorneo = Value
        End Set
    End Property
    Public Property NombreTipoTorneo() As String
        Get
            Return _nombreTipoTorneo
        End Get
        Set(ByVal Value As String)
            _nombreTipoTorneo = Value
        End Set
    End Property

    Public Property HandicapAl85() As Boolean
        Get
            Return _handicapAl85
        End Get
        Set(ByVal Value As Boolean)
            _handicapAl85 = Value
        End Set
    End Property
#End Region

End Class
