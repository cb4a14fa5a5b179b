''' <summary>
''' A kind of tax; Tipos names the ones the code picks by kind.
''' </summary>
<Serializable()>
Public Class TipoImpuesto
    Inherits Entidad

    Public Enum Tipos
        IVA
    End Enum
End Class
