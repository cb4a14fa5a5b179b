''' <summary>
''' Concepto de gasto (tabla Conceptos), su rubro y si el proveedor se imprime con él.
''' </summary>
<Serializable()>
Public Class Concepto
    Inherits Entidad

    Public Property IdConcepto As Integer
    Public Property NombreConcepto As String
    Public Property IdRubroConcepto As Integer
    Public Property ImprimeProveedor As Boolean
    Public Property ImprimeDetalleComprobante As Boolean

End Class
