''' <summary>
''' The concepts (products) that the charges are invoiced with; each name is the product's id by
''' default, until a parameter names another one.
''' </summary>
Public Enum Conceptos
    EXPENSAS
    EXPENSAS_ADICIONAL_ESLORA
    EXPENSAS_ADICIONAL_ALTURA_TOTAL
    EXPENSAS_SERVICIOS
    GTOS_ADMIN_EXPENSAS_SECO
    LIQUIDO
    UTI_AMARRE
End Enum
