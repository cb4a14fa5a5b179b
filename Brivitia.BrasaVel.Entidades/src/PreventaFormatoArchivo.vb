''' <summary>
''' Formatos de archivo para interfaces
''' </summary>
Public Enum PreventaFormatoArchivo
    ''' <summary>
    ''' Zero is the enum default, so unassigned values mean Estandar.
    ''' </summary>
    Estandar = 0
    PDA_CocaCola = 1
    Web = 2
End Enum
