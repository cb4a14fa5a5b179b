''' <summary>
''' An attribute of a product (the four that Brivitia.Win.ISeleccionaAtributosProductos hands back after its
''' picker closes). Nothing in the repository reads its values yet, so it holds none.
''' </summary>
<Serializable()>
Public Class AtributoProducto
    Inherits Entidad
End Class
