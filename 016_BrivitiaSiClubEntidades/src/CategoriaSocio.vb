Imports Brivitia.Entidades
<Serializable()>
Public Class CategoriaSocio
    Inherits Entidad
End Class
