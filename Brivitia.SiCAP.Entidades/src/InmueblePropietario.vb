''' <summary>
''' An owner of a lot, and whether the expenses are billed to it.
''' </summary>
<Serializable()>
Public Class InmueblePropietario
    Inherits Entidad

    Public Enum Columnas
        IdInmueble
        idCliente
    End Enum

    Public Property IdInmueble As Integer
    Public Property idCliente As Long
    Public Property Expensas As Boolean

End Class
