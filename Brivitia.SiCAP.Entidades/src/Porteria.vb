''' <summary>
''' A gatehouse.
''' </summary>
<Serializable()>
Public Class Porteria
    Inherits Entidad

    Public Enum Columnas
        IdPorteria
        NombrePorteria
    End Enum

    ''' <summary>
    ''' Text key; Accesos loads a gatehouse from this string through Porterias.GetUna.
    ''' </summary>
    Public Property IdPorteria As String
    Public Property NombrePorteria As String

End Class
