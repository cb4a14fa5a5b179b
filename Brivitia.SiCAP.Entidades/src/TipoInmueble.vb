''' <summary>
''' A type of lot (house, plot, commercial...).
''' </summary>
<Serializable()>
Public Class TipoInmueble
    Inherits Entidad

    Public Property IdTipoInmueble As String

End Class
