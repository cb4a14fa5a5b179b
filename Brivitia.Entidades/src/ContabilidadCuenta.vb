''' <summary>
''' A ledger account of the chart of accounts (table ContabilidadCuentas).
''' </summary>
<Serializable()>
Public Class ContabilidadCuenta
    Inherits Entidad

    Public Property IdCuenta As Long
    Public Property NombreCuenta As String
End Class
