' Data contract returned for a reservation request, pairing a Long CodigoReserva with a list of
' ErrorRespuesta items.
Imports System.Runtime.Serialization

<DataContract()>
Public Class ReservaBotadoRespuesta
    Inherits Entidad
    Private _codigoReserva As Long
    Private _errores As List(Of ErrorRespuesta)

    <DataMember()>
    Public Property CodigoReserva() As Long
        Get
            Return _codigoReserva
        End Get
        Set(ByVal value As Long)
            _codigoReserva = value
        End Set
    End Property

    <DataMember()>
    Public Property Errores() As List(Of ErrorRespuesta)
        Get
            ' The list is created on first read, so callers and the serializer get a list rather
            ' than Nothing, even after the setter stored Nothing.
            If _errores Is Nothing Then
                _errores = New List(Of ErrorRespuesta)
            End If
            Return _errores
        End Get
        Set(ByVal value As List(Of ErrorRespuesta))
            _errores = value
        End Set
    End Property

End Class
