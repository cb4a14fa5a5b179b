''' <summary>
''' A sales document (invoice) identified by branch, type, letter, point of sale and number.
''' </summary>
<Serializable()>
Public Class Venta
    Inherits Entidad

    Public Property TipoComprobante As TipoComprobante = New TipoComprobante
    Public Property LetraComprobante As String = ""
    Public Property CentroEmisor As Short
    Public Property NumeroComprobante As Long
    Public Property Fecha As Date
    Public Property Cliente As Cliente = New Cliente
    Public Property ImporteTotal As Decimal
    Public Property Anulado As Boolean
    Public Property CAE As String
    Public Property CAEVencimiento As Date?

    Public ReadOnly Property IdTipoComprobante As String
        Get
            Return TipoComprobante.IdTipoComprobante
        End Get
    End Property

    Public Enum Columnas
        IdSucursal
        IdTipoComprobante
        LetraComprobante
        CentroEmisor
        NumeroComprobante
        Fecha
        IdCliente
        ImporteTotal
        Anulado
    End Enum
End Class
