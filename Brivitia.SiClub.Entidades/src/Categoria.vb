''' <summary>
''' The member category as the Categorias rules load it: the same category as CategoriaSocio, read
''' under the names IdCategoria and NombreCategoria.
''' </summary>
<Serializable()>
Public Class Categoria
    Inherits CategoriaSocio

    Public Property IdCategoria As Integer
        Get
            Return IdCategoriaSocio
        End Get
        Set(ByVal value As Integer)
            IdCategoriaSocio = value
        End Set
    End Property

    Public Property NombreCategoria As String
        Get
            Return NombreCategoriaSocio
        End Get
        Set(ByVal value As String)
            NombreCategoriaSocio = value
        End Set
    End Property

    Public Shadows Enum Columnas
        IdCategoria
        NombreCategoria
        Descripcion
    End Enum
End Class
