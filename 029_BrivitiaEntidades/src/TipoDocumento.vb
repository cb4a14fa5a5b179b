''' <summary>
''' A kind of identity document (DNI, LE, PAS...), keyed by its short name.
''' </summary>
<Serializable()>
Public Class TipoDocumento
    Inherits Entidad

    Public Property TipoDocumento As String
    Public Property NombreTipoDocumento As String

    Public Enum Columnas
        TipoDocumento
        NombreTipoDocumento
    End Enum
End Class
