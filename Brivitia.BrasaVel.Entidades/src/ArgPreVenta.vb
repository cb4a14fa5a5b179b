' Carries the arguments of one presale order line: order and line number, product, quantity,
' price, discount and total, plus customer, branch, company fiscal category, VAT type and user
' name.
Imports System.Runtime.Serialization
Imports Brivitia.Entidades

<DataContract()> _
Public Class ArgPreVenta

    Public Property IdPedido As Integer

    Public Property Orden As Integer

    Public Property IdProducto As String

    Public Property Cantidad As Decimal

    Public Property Precio As Decimal

    Public Property Descuento As Decimal

    Public Property Total As Decimal

    Public Property IdCliente As Long

    Public Property IdSucursal As Integer

    Public Property CategoriaFiscalEmpresa As CategoriaFiscal

    Public Property TipoImpuestoIVA As TipoImpuesto.Tipos

    Public Property NombreUsuario As String
End Class
