''' <summary>
''' The light a launch booking gets from the client's debt: green books, yellow warns, red refuses; blue (any
''' other light) does not refuse.
''' </summary>
Public Enum SemaforoBotado
    Verde
    Amarillo
    Rojo
    Azul
End Enum
