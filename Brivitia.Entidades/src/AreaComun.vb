''' <summary>
''' A common area of the complex whose expenses are shared out, maybe a shed (nave).
''' </summary>
<Serializable()>
Public Class AreaComun
    Inherits Entidad

    Public Property IdAreaComun As String
    Public Property NombreAreaComun As String
    Public Property IdNave As Short
    Public Property Nave As Boolean

    Public Enum Columnas
        IdAreaComun
        NombreAreaComun
        IdNave
        Nave
    End Enum
End Class
