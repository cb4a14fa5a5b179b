''' <summary>
''' A customer type.
''' </summary>
<Serializable()>
Public Class TipoCliente
    Inherits Entidad

    Public Property IdTipoCliente As Integer
End Class
