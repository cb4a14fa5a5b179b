''' <summary>
''' A kind of document (invoice, receipt, fee...), keyed by its short name, and whether its lines
''' carry taxes.
''' </summary>
<Serializable()>
Public Class TipoComprobante
    Inherits Entidad

    Public Property IdTipoComprobante As String
    Public Property DescripcionAbrev As String
    Public Property UtilizaImpuestos As Boolean

    ' How vouchers of the type are posted.
    Public Property GrabaLibro As Boolean
    Public Property EsComercial As Boolean
    Public Property EsPreElectronico As Boolean
    Public Property LetrasHabilitadas As String
    Public Property ActualizaCtaCte As Boolean
    ' How vouchers of the type are printed: its full name, whether it needs a CAE, and the factor its quantities and amounts print multiplied by.
    Public Property Descripcion As String
    Public Property EsElectronico As Boolean
    Public Property CoeficienteValores As Integer = 1
    Public Property EsRecibo As Boolean
    ' A receipt whose ImporteTope is negative pays out (the investors' payments).
    Public Property ImporteTope As Decimal
    ' The voucher types (comma-separated) whose balances a receipt of the type settles.
    Public Property ComprobantesAsociados As String
    ' An advance is settled under its secondary type; a fiscal voucher is printed again through the fiscal printer.
    Public Property EsAnticipo As Boolean
    Public Property IdTipoComprobanteSecundario As String
    Public Property EsFiscal As Boolean

    Public Enum Columnas
        IdTipoComprobante
        DescripcionAbrev
        UtilizaImpuestos
    End Enum
End Class
