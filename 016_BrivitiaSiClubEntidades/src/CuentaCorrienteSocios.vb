Imports Brivitia.Entidades
<Serializable()>
Public Class CuentaCorrienteSocios
    Inherits Entidad
End Class
