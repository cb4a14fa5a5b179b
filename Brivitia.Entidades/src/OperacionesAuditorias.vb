''' <summary>
''' What an audit entry records about the row it copies.
''' </summary>
Public Enum OperacionesAuditorias
    Alta
    Baja
    Modificacion
    Eliminacion
End Enum
