''' <summary>
''' Offers two choices, Busqueda and Grilla, valued 0 and 1 by default.
''' </summary>
Public Enum IniciaConFocoEn
    Busqueda
    Grilla
End Enum
