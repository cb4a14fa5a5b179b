''' <summary>
''' A customer of the shared Clientes table. The verticals keep their own copies of its fields
''' (members, owners); this holds what they share.
''' </summary>
<Serializable()>
Public Class Cliente
    Inherits Entidad

    Public Property IdCliente As Long
    Public Property CodigoCliente As Long
    Public Property NombreCliente As String
    Public Property TipoDocCliente As String
    Public Property NroDocCliente As Long
    Public Property Activo As Boolean
    Public Property FechaAlta As Date
    Public Property Direccion As String
    Public Property Localidad As Localidad
    Public Property Telefono As String
    Public Property Celular As String
    Public Property CorreoElectronico As String
    Public Property CorreoAdministrativo As String
    Public Property Observacion As String
    Public Property CategoriaFiscal As CategoriaFiscal
    Public Property Cuit As String
    Public Property IngresosBrutos As String
    Public Property LocalIB As Boolean
    Public Property ConvMultilateralIB As Boolean
    Public Property DescuentoRecargoPorc As Decimal
    Public Property ZonaGeografica As ZonaGeografica
    Public Property LimiteDiasVtoFactura As Integer
    Public Property IdCaja As Integer

    Public Enum Columnas
        IdCliente
        CodigoCliente
    End Enum

    Public Enum Alicuota2DeProductoSegun
        NoAplicable
    End Enum
End Class
