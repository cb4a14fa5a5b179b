''' <summary>
''' A line of the log of the system: its kind, where it comes from, its text and when.
''' </summary>
<Serializable()>
Public Class Bitacora
    Inherits Entidad

    Public Property IdBitacora As Long
    Public Property Tipo As String
    Public Property Origen As String
    Public Property Texto As String
    Public Property Fecha As Date

    Public Enum TipoBitacora
        Mensaje
        Advertencia
        [Error]
    End Enum
End Class
