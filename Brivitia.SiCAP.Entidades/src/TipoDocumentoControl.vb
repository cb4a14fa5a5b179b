''' <summary>
''' A type of document to control, for providers or for people.
''' </summary>
<Serializable()>
Public Class TipoDocumentoControl
    Inherits Entidad

    Public Enum Columnas
        IdTipoDocumentoControl
        NombreTipoDocumentoControl
        Tipo
    End Enum

    Public Property IdTipoDocumentoControl As Integer
    Public Property NombreTipoDocumentoControl As String
    Public Property Tipo As String

End Class
