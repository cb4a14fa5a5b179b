''' <summary>
''' A type of infraction.
''' </summary>
<Serializable()>
Public Class TipoInfraccion
    Inherits Entidad

    Public Enum Columnas
        IdTipoInfraccion
        NombreTipoInfraccion
    End Enum

    Public Property IdTipoInfraccion As Integer
    Public Property NombreTipoInfraccion As String

End Class
