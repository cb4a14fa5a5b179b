' Data contract that returns a ClienteRespuesta together with a list of ErrorRespuesta items; both
' properties are serialized, and neither value is checked here.
Imports System.Runtime.Serialization

<DataContract()>
Public Class LogginClienteRespuesta
    Inherits Entidad

    Private _clienteRespuesta As ClienteRespuesta
    Private _errores As List(Of ErrorRespuesta)

    <DataMember()>
    Public Property ClienteRespuesta() As ClienteRespuesta
        Get
            Return _clienteRespuesta
        End Get
        Set(ByVal value As ClienteRespuesta)
            _clienteRespuesta = value
        End Set
    End Property

    <DataMember()>
    Public Property Errores() As List(Of ErrorRespuesta)
        Get
            ' The list is created on first read, so callers can add errors without a null check,
            ' and setting Nothing only makes the next read return a fresh empty list.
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
