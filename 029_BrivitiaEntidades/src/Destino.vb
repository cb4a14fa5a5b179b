''' <summary>
''' A destination of a launch.
''' </summary>
<Serializable()>
Public Class Destino
    Inherits Entidad

    Public Property IdDestino As Integer
    Public Property NombreDestino As String

    Public Enum Columnas
        IdDestino
        NombreDestino
        Destino
    End Enum
End Class
