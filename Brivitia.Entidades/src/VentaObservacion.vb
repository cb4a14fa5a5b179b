''' <summary>
''' A free-text observation line of a sale, numbered by Linea.
''' </summary>
<Serializable()>
Public Class VentaObservacion
    Inherits Entidad

    Public Property Linea As Integer
    Public Property Observacion As String
End Class
