''' <summary>
''' Lists the states a presale order can take, with Normal as zero.
''' </summary>
Public Enum PreventaEstadoPedido
    Normal
    ConError
    Advertencia
    Corregible
End Enum
