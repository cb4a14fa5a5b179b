''' <summary>
''' A tax line of a sale (VAT by rate): its base, amount and total.
''' </summary>
<Serializable()>
Public Class VentaImpuesto
    Inherits Entidad

    Public Property TipoImpuesto As New TipoImpuesto
    Public Property Alicuota As Decimal
    Public Property Bruto As Decimal
    Public Property Neto As Decimal
    Public Property Importe As Decimal
    Public Property Total As Decimal
End Class
