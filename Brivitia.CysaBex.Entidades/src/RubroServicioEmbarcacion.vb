''' <summary>
''' A heading of boat services.
''' </summary>
<Serializable()>
Public Class RubroServicioEmbarcacion
    Inherits Entidad

    ''' <summary>
    ''' Chains to the other constructor with a new DataAccess of its own.
    ''' </summary>
    Public Property IdRubroServicioEmbarcacion As Integer
    Public Property NombreRubroServicioEmbarcacion As String
    Public Property Activo As Boolean

    ''' <summary>
    ''' Each member bears the name of one property, so its ToString can serve as that column name.
    ''' </summary>
    Public Enum Columnas
        IdRubroServicioEmbarcacion
        NombreRubroServicioEmbarcacion
        Activo
    End Enum
End Class
