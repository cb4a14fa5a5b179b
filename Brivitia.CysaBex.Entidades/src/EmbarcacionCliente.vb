Imports System.Runtime.Serialization
Imports System.Xml.Serialization

#Region "EmbarcacionCliente"
<DataContract()>
Public Class EmbarcacionCliente
    Inherits Entidad
    Implements IEquatable(Of EmbarcacionCliente)

    Private _IdEmbarcacion As Long
    <DataMember()>
    Public Property IdEmbarcacion() As Long
        Get
            Return Me._IdEmbarcacion
        End Get
        Set(ByVal value As Long)
            Me._IdEmbarcacion = value
        End Set
    End Property

    Private _IdCliente As Long
    <DataMember()>
    Public Property IdCliente() As Long
        Get
            Return Me._IdCliente
        End Get
        Set(ByVal value As Long)
            Me._IdCliente = value
        End Set
    End Property

    Private _Tipo As String
    <DataMember()>
    Public Property Tipo() As String
        Get
            Return Me._Tipo
        End Get
        Set(ByVal value As String)
            Me._Tipo = value
        End Set
    End Property

    Private _cliente As Cliente
    <DataMember()>
    Public Property Cliente() As Cliente
        Get
            ' Reading the property on a fresh instance creates and keeps an empty Cliente. Setting
            ' Nothing only lasts until the next read, which replaces it with a new empty object.
            If Me._cliente Is Nothing Then
                Me._cliente = New Cliente
            End If
            Return Me._cliente
        End Get
        Set(ByVal value As Cliente)
            Me._cliente = value
        End Set
    End Property

    Private _embarcacion As Embarcacion
    <DataMember()>
    Public Property Embarcacion() As Embarcacion
        Get
            ' Same lazy creation as Cliente: an empty Embarcacion appears on first read.
            If Me._embarcacion Is Nothing Then
                Me._embarcacion = New Embarcacion
            End If
            Return Me._embarcacion
        End Get
        Set(ByVal value As Embarcacion)
            Me._embarcacion = value
        End Set
    End Property

    Private _ResponsableCargos As Boolean
    <DataMember()>
    Public Property ResponsableCargos() As Boolean
        Get
            Return Me._ResponsableCargos
        End Get
        Set(ByVal value As Boolean)
            Me._ResponsableCargos = value
        End Set
    End Property

    Private _Activo As Boolean
    <DataMember()>
    Public Property Activo() As Boolean
        Get
            Return Me._Activo
        End Get
        Set(ByVal value As Boolean)
            Me._Activo = value
        End Set
    End Property

    Private _Observacion As String
    <DataMember()>
    Public Property Observacion() As String
        Get
            Return Me._Observacion
        End Get
        Set(ByVal value As String)
            Me._Observacion = value
        End Set
    End Property


    Public Enum Columnas As Integer
        ''' <summary>Columna IdEmbarcacion </summary>
        IdEmbarcacion = 0
        ''' <summary>Columna IdCliente </summary>
        IdCliente = 1
        ''' <summary>Columna Tipo </summary>
        Tipo = 2
        ''' <summary>Columna ResponsableCargos </summary>
        ResponsableCargos = 3
        ''' <summary>Columna Activo </summary>
        Activo = 4
        ''' <summary>Columna Observacion </summary>
        Observacion = 5
 ''' <summary>
 ''' This member has no explicit value, so it takes 6, one more than Observacion.
 ''' </summary>
 Banderin
    End Enum

    ''' <summary>
    ''' Neither member has an explicit value, so T is 0 and A is 1.
    ''' </summary>
    Public Enum TipoCliente As Integer
        'Establece que el cliente es titular
        T
        'Establece que el cliente es autorizado
        A
    End Enum


    ''' <summary>
    ''' Identity is the id pair alone, so two links with the same ids but a different Tipo or Activo
    ''' are equal. And evaluates both sides, and a Nothing argument throws NullReferenceException.
    ''' </summary>
    Public Overloads Function Equals(other As EmbarcacionCliente) As Boolean Implements IEquatable(Of EmbarcacionCliente).Equals
        Return other.IdCliente = Me.IdCliente And other.IdEmbarcacion = Me.IdEmbarcacion
    End Function

    ''' <summary>
    ''' Compares the ids and the four scalar fields, but not the Cliente or Embarcacion objects. VB
    ''' string = treats Nothing and "" as equal, so a missing note matches an empty one.
    ''' </summary>
    Public Function TodosLosAtributosIguales(other As EmbarcacionCliente) As Boolean
        Return other.IdCliente = Me.IdCliente And other.IdEmbarcacion = Me.IdEmbarcacion _
            And other.Tipo = Me.Tipo And other.ResponsableCargos = Me.ResponsableCargos _
            And other.Activo = Me.Activo And other.Observacion = Me.Observacion
    End Function

    ''' <summary>
    ''' Without this line a new link would start inactive, since a Boolean field defaults to False.
    ''' </summary>
    Public Sub New()
        Me.Activo = True
    End Sub

End Class
#End Region
