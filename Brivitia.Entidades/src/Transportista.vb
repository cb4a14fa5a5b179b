''' <summary>
''' A carrier (tabla Transportistas) that delivers a route's or a customer's orders.
''' </summary>
<Serializable()>
Public Class Transportista
    Inherits Entidad

    Public Property IdTransportista As Integer
    Public Property NombreTransportista As String

    Public Enum Columnas
        IdTransportista
        NombreTransportista
    End Enum
End Class
