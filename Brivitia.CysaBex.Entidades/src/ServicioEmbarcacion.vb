''' <summary>
''' A service that can be done to a boat, under a heading (rubro).
''' </summary>
<Serializable()>
Public Class ServicioEmbarcacion
    Inherits Entidad

    Public Property IdServicioEmbarcacion As Integer
    Public Property NombreServicioEmbarcacion As String
    Public Property IdRubroServicioEmbarcacion As Integer
    Public Property NombreRubroServicioEmbarcacion As String
    Public Property Precio As Decimal
    Public Property Activo As Boolean

    Public Enum Columnas
        IdServicioEmbarcacion
        NombreServicioEmbarcacion
        IdRubroServicioEmbarcacion
        Precio
        Activo
    End Enum
End Class
