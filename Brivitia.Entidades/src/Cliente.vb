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

    ' The customer's data that a vertical hands to the shared customer (CysaBex's GetEntidadClienteDelSiGA).
    Public Property Actividades As DataTable
    Public Property IdCategoria As Integer
    Public Property InscriptoIBStaFe As Boolean
    Public Property FechaNacimiento As Date
    Public Property IdClienteCtaCte As Long

    ''' <summary>The id of the client's locality (0 without one).</summary>
    Public ReadOnly Property IdLocalidad As Integer
        Get
            Return If(Localidad Is Nothing, 0, Localidad.IdLocalidad)
        End Get
    End Property
    Public Property IdTipoComprobante As String
    Public Property IdTipoDeExension As Short
    Public Property AnioExension As Integer
    Public Property NroCertExension As String
    Public Property NroCertPropio As String
    Public Property Vendedor As New Empleado
    Public Property IdListaPrecios As Integer
    Public Property LimiteDeCredito As Decimal
    Public Property DescuentoRecargoPorc2 As Decimal
    Public Property EsClienteGenerico As Boolean
    Public Property SiMovilIdUsuario As String
    Public Property SiMovilClave As String
    Public Property PublicarEnWeb As Boolean
    Public Property Foto As System.Drawing.Image

    Public Enum Columnas
        IdCliente
        CodigoCliente
        Activo
        Documento
        Nombre
        NomYApe
    End Enum

    ''' <summary>Si un builder lee clientes o prospectos.</summary>
    Public Enum ModoClienteProspecto
        Cliente
        Prospecto
    End Enum

    ''' <summary>Which of the client's addresses the mails go to.</summary>
    Public Enum ConfiguracionMail
        CorreoElectronico
        CorreoAdministrativo
        CorreoElectronicoAndCorreoAdministrativo
        CorreoAdministrativoOrCorreoElectronico
    End Enum

    Public Enum Alicuota2DeProductoSegun
        NoAplicable
    End Enum

    ''' <summary>Whose current account a balance is read from: the client's own.</summary>
    Public Enum ClienteVinculado
        Cliente
    End Enum
End Class
