Imports Brivitia.Entidades
<Serializable()>
Public Class ActividadSocio
    Inherits Entidad
End Class
