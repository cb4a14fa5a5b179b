''' <summary>
''' A client category of CysaBex: what it pays and what it may hold.
''' </summary>
<Serializable()>
Public Class Categoria
    Inherits Entidad

    Public Property IdCategoria As Integer
    Public Property NombreCategoria As String
    ''' <summary>
    ''' Interes, Cuenta and CuentaSecundaria are not created with the instance and stay Nothing
    ''' until assigned. IdInteres is a separate field, so it can differ from Interes.
    ''' </summary>
    Public Property Interes As Brivitia.Entidades.Interes
    Public Property FirmaMandato As Boolean
    ''' <summary>
    ''' AdquiereAcciones, AdquiereCamas and PideEmbarcacion are Strings, unlike the Boolean flags
    ''' around them.
    ''' </summary>
    Public Property AdquiereAcciones As String
    Public Property AdquiereCamas As String
    Public Property PideConyuge As Boolean
    Public Property TPFisicaDatosAdicionales As Boolean
    Public Property PideEmbarcacion As String
    Public Property PagaExpensas As Boolean
    Public Property PagaAlquiler As Boolean
    Public Property ImporteGastosAdmin As Decimal
    Public Property IdCaja As Integer
    Public Property IdTipoComprobante As String
    ''' <summary>
    ''' Nullable, so no value is stored as Nothing rather than 0. The same holds for
    ''' LimiteMesesDeudaBotado.
    ''' </summary>
    Public Property IdCategoriaInversionista As Integer?
    Public Property Cuenta As Brivitia.Entidades.ContabilidadCuenta
    Public Property CuentaSecundaria As Brivitia.Entidades.ContabilidadCuenta
    Public Property DescuentoRecargo As Decimal
    Public Property IdInteres As Integer
    Public Property LimiteMesesDeudaBotado As Integer?
    Public Property NivelAutorizacion As Integer
    Public Property PerteneceAlComplejo As Boolean

    ''' <summary>
    ''' Uses IdCuenta and IdCuentaSecundaria instead of the account objects. Adds Descripcion and
    ''' ColorCategoria, which have no property, and has no member for ImporteGastosAdmin.
    ''' </summary>
    Public Enum Columnas
        IdCategoria
        NombreCategoria
        Descripcion
        FirmaMandato
        AdquiereAcciones
        AdquiereCamas
        PideConyuge
        TPFisicaDatosAdicionales
        PideEmbarcacion
        PagaExpensas
        PagaAlquiler
        IdCaja
        IdTipoComprobante
        IdCategoriaInversionista
        IdCuenta
        IdCuentaSecundaria
        DescuentoRecargo
        IdInteres
        LimiteMesesDeudaBotado
        NivelAutorizacion
        PerteneceAlComplejo
        ColorCategoria
    End Enum
End Class
