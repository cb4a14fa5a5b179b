' Represents a street as an id, a name and a locality, serialized as a data contract on top of the
' local Entidad. Cliente holds two of these for its addresses.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Calle
    Inherits Entidad

#Region "Atributos"
    Private _idCalle As Integer
    Private _nombreCalle As String
    Private _localidad As Brivitia.Entidades.Localidad
#End Region

#Region "Propiedades"
    <DataMember()> _
       Public Property IdCalle() As Integer
        Get
            Return _idCalle
        End Get
        Set(ByVal value As Integer)
            _idCalle = value
        End Set
    End Property

    <DataMember()> _
    Public Property NombreCalle() As String
        Get
            Return _nombreCalle
        End Get
        Set(ByVal value As String)
            _nombreCalle = value
        End Set
    End Property

    <DataMember()> _
    Public Property Localidad() As Brivitia.Entidades.Localidad
        Get
            ' Creates an empty Localidad on first read, so Localidad never returns Nothing and is
            ' always written when serialized.
            If _localidad Is Nothing Then
                _localidad = New Brivitia.Entidades.Localidad
            End If
            Return _localidad
        End Get
        Set(ByVal value As Brivitia.Entidades.Localidad)
            _localidad = value
        End Set
    End Property
#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Values follow declaration order: IdCalle 0, NombreCalle 1, IdLocalidad 2.
    ''' </summary>
    Public Enum Columnas
        IdCalle
        NombreCalle
        IdLocalidad
    End Enum
#End Region

End Class
