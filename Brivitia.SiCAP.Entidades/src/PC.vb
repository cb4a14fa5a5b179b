''' <summary>
''' A computer (by machine name) bound to a gatehouse.
''' </summary>
<Serializable()>
Public Class PC
    Inherits Entidad

    Public Enum Columnas
        NombrePC
        IdPorteria
        permiteConectar
        conectaAutmaticamente
    End Enum

    Public Property NombrePC As String
    Public Property Porteria As New Porteria
    Public Property PermiteConectar As Boolean
    Public Property ConectaAutmaticamente As Boolean

End Class
