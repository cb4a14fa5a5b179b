''' <summary>
''' One expense item of a settlement: its concept, the provider and the amount.
''' </summary>
<Serializable()>
Public Class LiquidacionDetalle
    Inherits Entidad

    Public Property PeriodoLiquidacion As Integer
    Public Property IdRubroConcepto As Integer
    Public Property NombreRubroConcepto As String
    Public Property IdConcepto As Integer
    Public Property NombreConcepto As String
    Public Property Proveedor As New Brivitia.Entidades.Proveedor
    Public Property ImporteConcepto As Decimal
    Public Property ImprimeProveedor As Boolean

End Class
