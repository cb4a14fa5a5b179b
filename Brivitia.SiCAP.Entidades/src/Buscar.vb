''' <summary>
''' A search criterion (column and value) under the name the SiCAP files use: the shared one.
''' </summary>
<Serializable()>
Public Class Buscar
    Inherits Brivitia.Entidades.Buscar
End Class
