''' <summary>
''' Base of the SiCAP entities: the shared entity under the name the SiCAP files use.
''' </summary>
<Serializable()>
Public Class Entidad
    Inherits Brivitia.Entidades.Entidad
End Class
