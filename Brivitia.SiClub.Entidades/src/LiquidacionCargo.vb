''' <summary>
''' Column names of a member's charge in a settlement (table LiquidacionesCargos).
''' </summary>
Public Class LiquidacionCargo
    Inherits Brivitia.Entidades.Entidad

    Public Enum Columnas
        IdLiquidacionCargo
        IdCliente
        ImporteTotal
        PorcDevengado
        ObservacionExpensasDevExpensas
    End Enum
End Class
