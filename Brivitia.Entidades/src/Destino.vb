''' <summary>
''' A destination of a launch.
''' </summary>
<Serializable()>
Public Class Destino
    Inherits Entidad

    Public Property IdDestino As Integer
    Public Property NombreDestino As String
    Public Property EsLibre As Boolean

    Public Enum Columnas
        IdDestino
        NombreDestino
        EsLibre
    End Enum
End Class
