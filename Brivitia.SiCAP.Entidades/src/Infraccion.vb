''' <summary>
''' An infraction of the site's rules and its price.
''' </summary>
<Serializable()>
Public Class Infraccion
    Inherits Entidad

    Public Enum Columnas
        IdInfraccion
        NombreInfraccion
        idTipoInfraccion
        NombreTipoInfraccion
        Precio
        Activo
    End Enum

    Public Property IdInfraccion As Integer
    Public Property NombreInfraccion As String
    Public Property TipoInfraccion As New TipoInfraccion
    Public Property Precio As Decimal
    Public Property Activo As Boolean

End Class
