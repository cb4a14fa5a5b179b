''' <summary>
''' Qué se carga junto con un cliente además de sus datos (la foto entera, una miniatura o nada).
''' </summary>
Public Enum ModoCargaAdjunto
    Ninguno
    SoloDatosClientes
    Miniatura
    NoCargar
End Enum
