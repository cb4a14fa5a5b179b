''' <summary>
''' A kind of identity document (DNI, LE, PAS...), keyed by its short name.
''' </summary>
<Serializable()>
Public Class TipoDocumento
    Inherits Entidad

    Public Property TipoDocumento As String
    Public Property NombreTipoDocumento As String
    ''' <summary>The members of this type are numbered by the program: the next number is the highest plus one.</summary>
    Public Property EsAutoincremental As Boolean

    ''' <summary>Its short name, as the screens show a document type in text.</summary>
    Public Overrides Function ToString() As String
        Return TipoDocumento
    End Function

    Public Enum Columnas
        TipoDocumento
        NombreTipoDocumento
        EsAutoincremental
    End Enum
End Class
