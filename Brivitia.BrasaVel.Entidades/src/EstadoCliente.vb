' Holds a client state as an integer id and a name, both marked as data members so a data contract
' serializer writes and reads them through the properties; Columnas gives symbolic names for its
' columns.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class EstadoCliente
    Inherits Entidad

#Region "Atributos"

    Private _idEstadoCliente As Integer
    Private _nombreEstadoCliente As String

#End Region

#Region "Accesores"

    <DataMember()> _
    Public Property IdEstadoCliente() As Integer
        Get
            Return _idEstadoCliente
        End Get
        Set(ByVal value As Integer)
            _idEstadoCliente = value
        End Set
    End Property

     <DataMember()> _
     Public Property NombreEstadoCliente() As String
         Get
             Return _nombreEstadoCliente
         End Get
        Set(ByVal value As String)
            _nombreEstadoCliente = value
        End Set
    End Property

#End Region

#Region "Enumeraciones"

    ''' <summary>
    ''' Members take implicit values from zero in declaration order, so IdEstadoCliente is 0 and
    ''' NombreEstadoCliente is 1; reordering them changes those numbers.
    ''' </summary>
    Public Enum Columnas
        IdEstadoCliente
        NombreEstadoCliente
        IdTipoComprobante
    End Enum

#End Region
End Class
