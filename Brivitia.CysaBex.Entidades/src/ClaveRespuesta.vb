' Data-contract reply that holds one text answer and a list of ErrorRespuesta entries. Both
' members are serialized.
Imports System.Collections.Generic
Imports System.Runtime.Serialization

<DataContract()> _
Public Class ClaveRespuesta

    <DataMember()> _
    Public Property Respuesta As String

    Private _errores As List(Of ErrorRespuesta)
    <DataMember()> _
    Public Overloads Property Errores() As List(Of ErrorRespuesta)
        Get
            ' The list is created on first read, so callers can Add errors without a null check.
            If Me._errores Is Nothing Then
                Me._errores = New List(Of ErrorRespuesta)
            End If
            Return Me._errores
        End Get
        Set(ByVal value As List(Of ErrorRespuesta))
            Me._errores = value
        End Set
    End Property
End Class
