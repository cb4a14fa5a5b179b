' Records one state change of a reservation: the reservation id, the date and time, the state text
' and the operating client's id, all data members.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class ReservaEstado
    Inherits Entidad


#Region "Constructores"

    Sub New()
    End Sub

#End Region

#Region "Propiedades"

    Private _idReserva As Int64
    <DataMember()> _
    Property IdReserva() As Int64
        Get
            Return _idReserva
        End Get
        Set(ByVal value As Int64)
            _idReserva = value
        End Set
    End Property

    ''' <summary>
    ''' DateTime keeps the time of day, and the matching Columnas entry is named FechaHora.
    ''' </summary>
    Private _fecha As DateTime
    <DataMember()> _
    Property Fecha() As DateTime
        Get
            Return _fecha
        End Get
        Set(ByVal value As DateTime)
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

    Private _idClienteOperacion As Int64
    <DataMember()> _
    Property IdClienteOperacion() As Int64
        Get
            Return _idClienteOperacion
        End Get
        Set(ByVal value As Int64)
            _idClienteOperacion = value
        End Set
    End Property

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' Six members, 0 to 5, against four properties. FechaHora, Usuario and NombreClienteOperacion
    ''' have no property of the same name, and IdClienteOperacion is 4, not 3.
    ''' </summary>
    Enum Columnas
        IdReserva
        FechaHora
        Estado
        Usuario
        IdClienteOperacion
        NombreClienteOperacion
    End Enum

#End Region

End Class
