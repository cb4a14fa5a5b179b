Imports System.Runtime.Serialization

''' <summary>
''' An order taken on the web site, as its REST service lists it.
''' </summary>
<DataContract()> _
Public Class PedidoWeb
End Class
