''' <summary>
''' Column names of a settlement's detail line per member, category and activity (table
''' LiquidacionesDetallesClientes).
''' </summary>
Public Class LiquidacionDetalleCliente
    Inherits Brivitia.Entidades.Entidad

    Public Enum Columnas
        IdCliente
        IdFacturarA
        Titular
        IdCategoria
        IdCategoriaSocio
        IdActividad
        Actividad
        IdCategoriaActividad
        CategoriaActividad
        Cantidad
        CantidadPersonas
        Precio
        PrecioUnitario
        Importe
        Observacion
        Observaciones
    End Enum
End Class
