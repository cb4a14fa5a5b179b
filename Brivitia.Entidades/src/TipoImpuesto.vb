''' <summary>
''' A kind of tax on a voucher (IdTipoImpuesto of VentasImpuestos); Tipos names the ones the code picks by kind.
''' </summary>
<Serializable()>
Public Class TipoImpuesto
    Inherits Entidad

    Public Property IdTipoImpuesto As String
    Public Property NombreTipoImpuesto As String

    Public Enum Tipos
        ResponsableInscripto
    End Enum
End Class
