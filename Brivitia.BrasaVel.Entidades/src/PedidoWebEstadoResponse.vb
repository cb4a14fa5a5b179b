' Holds a web order status reply, with DataMember names mapping the properties to keys status, id
' and message.
Imports System.Runtime.Serialization
<DataContract()> _
Public Class PedidoWebEstadoResponse

    <DataMember(Name:="status")> _
    Public Property Status As String

    <DataMember(Name:="id")> _
    Public Property IdPedido As String

    <DataMember(Name:="message")> _
    Public Property Message As String
End Class
