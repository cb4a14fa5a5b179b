''' <summary>
''' Qué se carga junto con un cliente: sólo sus datos, o nada más que ellos.
''' </summary>
Public Enum ModoCargaAdjunto
    Ninguno
    SoloDatosClientes
End Enum
