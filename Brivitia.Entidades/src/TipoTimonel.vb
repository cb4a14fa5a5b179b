''' <summary>
''' A helmsman's licence class.
''' </summary>
<Serializable()>
Public Class TipoTimonel
    Inherits Entidad

    Public Property IdTipoTimonel As Integer
    Public Property NombreTipoTimonel As String

    Public Enum Columnas
        IdTipoTimonel
        NombreTipoTimonel
    End Enum
End Class
