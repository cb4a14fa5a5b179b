''' <summary>
''' A boat model of a brand.
''' </summary>
<Serializable()>
Public Class ModeloEmbarcacion
    Inherits Entidad

    Public Property IdModeloEmbarcacion As Integer
    Public Property NombreModeloEmbarcacion As String
    Public Property IdMarcaEmbarcacion As Integer

    Public Enum Columnas
        IdModeloEmbarcacion
        NombreModeloEmbarcacion
        IdMarcaEmbarcacion
    End Enum
End Class
