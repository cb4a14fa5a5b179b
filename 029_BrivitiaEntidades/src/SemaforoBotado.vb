''' <summary>
''' The light a launch booking gets from the client's debt: green books, yellow warns, red refuses.
''' </summary>
Public Enum SemaforoBotado
    Verde
    Amarillo
    Rojo
End Enum
