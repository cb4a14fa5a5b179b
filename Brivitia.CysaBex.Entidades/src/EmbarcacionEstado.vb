' Holds one recorded state of a vessel: which vessel, when, the state and situation text, and the
' user. Only Estado, Situacion and IdUsuario carry DataMember, and the class has no DataContract
' attribute, unlike the other entities here.
Imports System.Runtime.Serialization

Public Class EmbarcacionEstado
    Inherits Entidad


#Region "Constructores"

    Sub New()
    End Sub

#End Region

#Region "Propiedades"

    Private _idEmbarcacion As Int64
    Property IdEmbarcacion() As Int64
        Get
            Return _idEmbarcacion
        End Get
        Set(ByVal value As Int64)
            _idEmbarcacion = value
        End Set
    End Property

    Private _fecha As Date
    Property Fecha() As Date
        Get
            Return _fecha
        End Get
        Set(ByVal value As Date)
            _fecha = value
        End Set
    End Property

    Private _estado As String
    <DataMember()> _
    Property Estado() As String
        Get
            Return _estado
        End Get
        Set(ByVal value As String)
            _estado = value
        End Set
    End Property

    Private _situacion As String
    <DataMember()> _
    Property Situacion() As String
        Get
            Return _situacion
        End Get
        Set(ByVal value As String)
            _situacion = value
        End Set
    End Property

    Private _idUsuario As String
    <DataMember()> _
    Property IdUsuario() As String
        Get
            Return _idUsuario
        End Get
        Set(ByVal value As String)
            _idUsuario = value
        End Set
    End Property

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' Members take the values 0 to 4 in declaration order, from IdEmbarcacion 0 to IdUsuario 4.
    ''' Inserting a member shifts the number of every member after it.
    ''' </summary>
    Enum Columnas
        IdEmbarcacion
        Fecha
        Estado
        Situacion
        IdUsuario
    End Enum

#End Region

End Class
