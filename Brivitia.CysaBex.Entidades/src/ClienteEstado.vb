' Records a client's Estado at a given Fecha together with the IdUsuario of the user tied to it.
' The properties are plain accessors whose names match the Columnas members one to one.
Imports Brivitia.Entidades


Public Class ClienteEstado
    Inherits Entidad

#Region "Atributos"

    Private _idCliente As Long
    Private _fecha As DateTime
    Private _estado As String
    Private _idUsuario As String

#End Region

#Region "Constructores"

    Public Sub New()

    End Sub

#End Region

#Region "Propiedades"

    Public Enum Columnas
        IdCliente
        Fecha
        Estado
        IdUsuario
    End Enum

    Public Property IdCliente() As Long
        Get
            Return _idCliente
        End Get
        Set(ByVal value As Long)
            _idCliente = value
        End Set
    End Property

    ''' <summary>
    ''' An unassigned Fecha reads DateTime.MinValue.
    ''' </summary>
    Public Property Fecha() As DateTime
        Get
            Return _fecha
        End Get
        Set(ByVal value As DateTime)
            _fecha = value
        End Set
    End Property

    ''' <summary>
    ''' Estado and IdUsuario are the only members here marked DataMember; IdCliente and Fecha carry
    ''' no such attribute.
    ''' </summary>
    <Runtime.Serialization.DataMember()> _
    Public Property Estado() As String
        Get
            Return _estado
        End Get
        Set(ByVal value As String)
            _estado = value
        End Set
    End Property

    <Runtime.Serialization.DataMember()> _
    Public Property IdUsuario() As String
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As String)
            _idUsuario = value
        End Set
    End Property

#End Region

End Class
