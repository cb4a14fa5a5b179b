''' <summary>
''' Datos breves de un cliente (tabla Clientes) para buscadores: código, nombre y sus números de
''' contacto.
''' </summary>
<Serializable()>
Partial Public Class ClienteLiviano
    Inherits Entidad

    Public Property IdCliente As Long
    Public Property CodigoCliente As Long
    Public Property NombreCliente As String
    Public Property WhatsApp As String
    Public Property Celular As String
    Public Property Telefono As String

End Class
