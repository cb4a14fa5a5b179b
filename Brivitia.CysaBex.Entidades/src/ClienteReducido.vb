''' <summary>
''' The few client data that the gate and kiosk screens show, with the current-account balance.
''' </summary>
<Serializable()>
Public Class ClienteReducido
    Inherits Entidad

    Public Property IdCliente As Long
    Public Property CodigoCliente As Long
    Public Property NombreCliente As String
    Public Property Direccion As String
    Public Property Categoria As Categoria
    Public Property SaldoCtaCte As Decimal?
End Class
