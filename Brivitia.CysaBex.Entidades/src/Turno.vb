' Data-contract entity named Turno that holds a date, a time, a boat, a client, a text type id, an
' effective flag and an observation. Every property is a DataMember. The boat and client objects
' are created empty on first read. The Columnas enum lists the seven names in the same order as
' the properties.
Imports System.Runtime.Serialization

<DataContract>
Public Class Turno
    Inherits Entidad

#Region " Métodos "

#End Region

#Region " Enumerados "

    ''' <summary>
    ''' Numbered 0 (Fecha) to 6 (Observacion) in declared order, so reordering changes the value of
    ''' later members.
    ''' </summary>
    Public Enum Columnas
        Fecha
        Hora
        IdEmbarcacion
        IdCliente
        IdTipoTurno
        EsEfectivo
        Observacion
    End Enum

#End Region

#Region " Constructors "

    Public Sub New()
    End Sub

#End Region

#Region " Propiedades "

    Private _fecha As DateTime
    <DataMember>
    Public Property Fecha() As DateTime
        Get
            Return _fecha
        End Get
        Set(ByVal value As DateTime)
            _fecha = value
        End Set
    End Property

    ''' <summary>
    ''' Hora is a full DateTime held apart from Fecha, and no code here combines the two or checks
    ''' one against the other.
    ''' </summary>
    Private _hora As DateTime
    <DataMember>
    Public Property Hora() As DateTime
        Get
            Return _hora
        End Get
        Set(ByVal value As DateTime)
            _hora = value
        End Set
    End Property

    Private _embarcacion As Embarcacion
    <DataMember>
    Public Property Embarcacion() As Embarcacion
        Get
            ' Because of lazy creation, serializing a Turno with no boat assigned writes an empty
            ' Embarcacion instead of a null member. Cliente below behaves the same way.
            If _embarcacion Is Nothing Then
                _embarcacion = New Embarcacion
            End If

            Return _embarcacion
        End Get
        Set(ByVal value As Embarcacion)
            _embarcacion = value
        End Set
    End Property

    Private _cliente As Cliente
    <DataMember>
    Public Property Cliente() As Cliente
        Get
            If _cliente Is Nothing Then
                _cliente = New Cliente
            End If

            Return _cliente
        End Get
        Set(ByVal value As Cliente)
            _cliente = value
        End Set
    End Property

    Private _idTipoTurno As String
    <DataMember>
    Public Property IdTipoTurno() As String
        Get
            Return _idTipoTurno
        End Get
        Set(ByVal value As String)
            _idTipoTurno = value
        End Set
    End Property

    Private _esEfectivo As Boolean
    <DataMember>
    Public Property EsEfectivo() As Boolean
        Get
            Return _esEfectivo
        End Get
        Set(ByVal value As Boolean)
            _esEfectivo = value
        End Set
    End Property

    Private _observacion As String
    <DataMember>
    Public Property Observacion() As String
        Get
            Return _observacion
        End Get
        Set(ByVal value As String)
            _observacion = value
        End Set
    End Property

#End Region


End Class
