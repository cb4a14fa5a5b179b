''' <summary>
''' A client's line of a settlement period.
''' </summary>
<Serializable()>
Public Class LiquidacionDetalleCliente
    Inherits Entidad

     ' Only its column names are used, as the keys of the settlement's rows.

    Public Enum Columnas
        IdCliente
        CodigoCliente
        NombreCliente
        IdCategoria
        NombreCategoria
        IdEmbarcacion
        CodigoEmbarcacion
        NombreEmbarcacion
        IdCategoriaEmbarcacion
        NombreCategoriaEmbarcacion
        IdCama
        CodigoCama
        NombreCama
        IdEmbarcacionAdherente
        NombreEmbarcacionAdherente
        NombreClienteAdherente
        Importe
        ImporteAlquiler
        ImporteAdicionalCategoria
        ImporteExpensaAdicionalAlquileres
        ImporteExpensaAdicionalAlturaTotal
        ImporteExpensaAdicionalEslora
        LiquidacionOrden
    End Enum
End Class
