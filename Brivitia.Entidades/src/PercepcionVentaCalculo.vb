''' <summary>
''' A gross-income perception computed for a sale in one jurisdiction.
''' </summary>
<Serializable()>
Public Class PercepcionVentaCalculo
    Inherits Entidad

    Public Property IdProvincia As String
    Public Property Alicuota As Decimal
    Public Property BaseImponible As Decimal
    Public Property Monto As Decimal
End Class
