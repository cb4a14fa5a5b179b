''' <summary>
''' State of a share (column Acciones.Estado): free (ALTA) or given to a client (ASIGNADA).
''' </summary>
Public Enum TipoEstadoAccion
    ALTA
    ASIGNADA
End Enum
