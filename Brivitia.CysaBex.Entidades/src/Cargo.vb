' Carries one charge record: a liquidation period, linked Embarcacion and Cliente objects, a share
' count, a mandate date, several Decimal amounts, two due dates each with its own amount, a
' previous balance, and flat copies of the client and Embarcacion codes and names. The class is a
' data contract, so only properties marked DataMember pass through DataContractSerializer. Most
' properties are plain field accessors. The exceptions are the two object properties, which create
' an empty instance on first read, and ImporteVarios, which is derived from ImporteTotal and
' ImporteAlquiler. Columnas names the storage columns, and many of them have no property here.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Cargo
    Inherits Entidad

#Region "Atributos"

    Private _idCargo As Integer
    Private _PeriodoLiquidacion As String
    Private _embarcacion As Embarcacion
    Private _cliente As Cliente
    Private _cantAcciones As Integer
    ''' <summary>
    ''' FechaFirmaMandato, PrimerVto and SegundoVto default to DateTime.MinValue when never
    ''' assigned, so that value, not Nothing, is what an unset date looks like.
    ''' </summary>
    Private _fechaFirmaMandato As DateTime
    Private _importeExpensas As Decimal
    Private _ImporteServicios As Decimal
    Private _ImporteGastosAdmin As Decimal
    Private _importeAlquiler As Decimal
    Private _ImporteGastosIntermAlq As Decimal
    Private _importeTotal As Decimal
    Private _primerVto As DateTime
    Private _importePrimerVto As Decimal
    Private _segundoVto As DateTime
    Private _importeSegundoVto As Decimal
    Private _saldoAnterior As Decimal
    Private _importeAlquilerExpensas As Decimal
    Private _idGrupoCama As Integer
    Private _TipoLiquidacion As String
    Private _IdCategoria As Integer
    Private _IdCategoriaEmbarcacion As Integer

    ''' <summary>
    ''' Flat code and name copies kept apart from the Cliente and Embarcacion objects; nothing in
    ''' this class keeps the two in step.
    ''' </summary>
    Private _CodigoCliente As Long
    Private _NombreCliente As String
    Private _CodigoEmbarcacion As Long
    Private _NombreEmbarcacion As String
    Private _LargoAccion As Decimal

#End Region

#Region "Constructores"

    Public Sub New()

    End Sub

#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Values are implicit from 0 in declaration order. Several columns have no same-named property
    ''' in this class: ImporteExpensaAdicionalEslora, ImporteExpensaAdicionalAlturaTotal,
    ''' IdSucursal, and the comprobante type, letter, centre and number groups for Expensa, Alquiler
    ''' and Inversionista. For IdEmbarcacion and IdCliente the class holds the whole Embarcacion and
    ''' Cliente objects instead.
    ''' </summary>
    Public Enum Columnas
        IdCargo
        PeriodoLiquidacion
        IdEmbarcacion
        IdCliente
        CantAcciones
        FechaFirmaMandato
        ImporteExpensas
        ImporteServicios
        ImporteExpensaAdicionalEslora
        ImporteExpensaAdicionalAlturaTotal
        ImporteGastosAdmin
        ImporteVarios
        ImporteAlquiler
        ImporteGastosIntermAlq
        ImporteTotal
        PrimerVto
        ImportePrimerVto
        SegundoVto
        ImporteSegundoVto
        SaldoAnterior
        IdSucursal
        IdTipoComprobanteExpensa
        LetraExpensa
        CentroEmisorExpensa
        NumeroComprobanteExpensa
        IdTipoComprobanteAlquiler
        LetraAlquiler
        CentroEmisorAlquiler
        NumeroComprobanteAlquiler
        IdTipoComprobanteInversionista
        LetraInversionista
        CentroEmisorInversionista
        NumeroComprobanteInversionista
        ImporteAlquilerExpensas
        IdGrupoCama
        TipoLiquidacion
        IdCategoria
        IdCategoriaEmbarcacion

        CodigoCliente
        NombreCliente
        CodigoEmbarcacion
        NombreEmbarcacion
        LargoAccion
    End Enum

    <DataMember()> _
    Public Property IdCargo() As Integer
        Get
            Return _idCargo
        End Get
        Set(ByVal value As Integer)
            _idCargo = value
        End Set
    End Property
    <DataMember()> _
    Public Property PeriodoLiquidacion() As String
        Get
            Return _PeriodoLiquidacion
        End Get
        Set(ByVal value As String)
            _PeriodoLiquidacion = value
        End Set
    End Property
    <DataMember()> _
    Public Property Embarcacion() As Embarcacion
        Get
            ' Lazy creation means this getter never returns Nothing. A read therefore changes the
            ' object, and reading Embarcacion members on a fresh Cargo yields defaults from an
            ' empty instance rather than an exception. Assigning Nothing through the setter is
            ' undone by the next read.
            If _embarcacion Is Nothing Then
                _embarcacion = New Embarcacion()
            End If
            Return _embarcacion
        End Get
        Set(ByVal value As Embarcacion)
            _embarcacion = value
        End Set
    End Property

    <DataMember()> _
    Public Property Cliente() As Cliente
        Get
            ' Same lazy rule as Embarcacion: the first read of a Nothing Cliente stores and
            ' returns a new empty Cliente.
            If _cliente Is Nothing Then
                _cliente = New Cliente()
            End If
            Return _cliente
        End Get
        Set(ByVal value As Cliente)
            _cliente = value
        End Set
    End Property
    <DataMember()> _
    Public Property CantAcciones() As Integer
        Get
            Return _cantAcciones
        End Get
        Set(ByVal value As Integer)
            _cantAcciones = value
        End Set
    End Property
    <DataMember()> _
    Public Property FechaFirmaMandato() As DateTime
        Get
            Return _fechaFirmaMandato
        End Get
        Set(ByVal value As DateTime)
            _fechaFirmaMandato = value
        End Set
    End Property
    <DataMember()> _
    Public Property ImporteExpensas() As Decimal
        Get
            Return _importeExpensas
        End Get
        Set(ByVal value As Decimal)
            _importeExpensas = value
        End Set
    End Property
    <DataMember()> _
    Public Property ImporteServicios() As Decimal
        Get
            Return _ImporteServicios
        End Get
        Set(ByVal value As Decimal)
            _ImporteServicios = value
        End Set
    End Property
    <DataMember()> _
    Public Property ImporteGastosAdmin() As Decimal
        Get
            Return _ImporteGastosAdmin
        End Get
        Set(ByVal value As Decimal)
            _ImporteGastosAdmin = value
        End Set
    End Property
    ''' <summary>
    ''' Example: with ImporteTotal 1500 and ImporteAlquiler 400 this reads 1100. It is computed on
    ''' every read, so it follows later changes to either field, and it is negative when
    ''' ImporteAlquiler exceeds ImporteTotal; the other amounts, such as ImporteExpensas, play no
    ''' part. DataContractSerializer needs a set accessor on a DataMember property, and the empty
    ''' private setter meets that need. The derived value is written out on serialization and
    ''' rebuilt from the two fields after deserialization.
    ''' </summary>
    <DataMember()> _
    Public Property ImporteVarios() As Decimal
        Get
            Return _importeTotal - _importeAlquiler
        End Get
        Private Set(ByVal value As Decimal)
            ' Always computed from ImporteTotal and ImporteAlquiler; the incoming value is ignored.
        End Set
    End Property
    <DataMember()> _
    Public Property ImporteAlquiler() As Decimal
        Get
            Return _importeAlquiler
        End Get
        Set(ByVal value As Decimal)
            _importeAlquiler = value
        End Set
    End Property
    <DataMember()> _
    Public Property ImporteGastosIntermAlq() As Decimal
        Get
            Return _ImporteGastosIntermAlq
        End Get
        Set(ByVal value As Decimal)
            _ImporteGastosIntermAlq = value
        End Set
    End Property
    <DataMember()> _
    Public Property ImporteTotal() As Decimal
        Get
            Return _importeTotal
        End Get
        Set(ByVal value As Decimal)
            _importeTotal = value
        End Set
    End Property
    <DataMember()> _
    Public Property PrimerVto() As DateTime
        Get
            Return _primerVto
        End Get
        Set(ByVal value As DateTime)
            _primerVto = value
        End Set
    End Property
    <DataMember()> _
    Public Property ImportePrimerVto() As Decimal
        Get
            Return _importePrimerVto
        End Get
        Set(ByVal value As Decimal)
            _importePrimerVto = value
        End Set
    End Property
    <DataMember()> _
    Public Property SegundoVto() As DateTime
        Get
            Return _segundoVto
        End Get
        Set(ByVal value As DateTime)
            _segundoVto = value
        End Set
    End Property
    <DataMember()> _
    Public Property ImporteSegundoVto() As Decimal
        Get
            Return _importeSegundoVto
        End Get
        Set(ByVal value As Decimal)
            _importeSegundoVto = value
        End Set
    End Property
    ''' <summary>
    ''' A DataMember without a Name takes the property name, so this member serializes as
    ''' saldoAnterior with a lower-case s, unlike the others. Member names are matched
    ''' case-sensitively, so changing the case changes the contract.
    ''' </summary>
    <DataMember()> _
    Public Property saldoAnterior() As Decimal
        Get
            Return _saldoAnterior
        End Get
        Set(ByVal value As Decimal)
            _saldoAnterior = value
        End Set
    End Property
    <DataMember()> _
    Public Property ImporteAlquilerExpensas() As Decimal
        Get
            Return _importeAlquilerExpensas
        End Get
        Set(ByVal value As Decimal)
            _importeAlquilerExpensas = value
        End Set
    End Property

    ''' <summary>
    ''' This property and every one after it lack DataMember. In a DataContractSerializer round
    ''' trip, IdGrupoCama, TipoLiquidacion, IdCategoria, IdCategoriaEmbarcacion, CodigoCliente,
    ''' NombreCliente, CodigoEmbarcacion, NombreEmbarcacion and LargoAccion are not sent, and the
    ''' receiver sees 0 or Nothing for them.
    ''' </summary>
    Public Property IdGrupoCama() As Integer
        Get
            Return _idGrupoCama
        End Get
        Set(ByVal value As Integer)
            _idGrupoCama = value
        End Set
    End Property

    Public Property TipoLiquidacion() As String
        Get
            Return _TipoLiquidacion
        End Get
        Set(ByVal value As String)
            _TipoLiquidacion = value
        End Set
    End Property
    Public Property IdCategoria() As Integer
        Get
            Return _IdCategoria
        End Get
        Set(ByVal value As Integer)
            _IdCategoria = value
        End Set
    End Property
    Public Property IdCategoriaEmbarcacion() As Integer
        Get
            Return _IdCategoriaEmbarcacion
        End Get
        Set(ByVal value As Integer)
            _IdCategoriaEmbarcacion = value
        End Set
    End Property


    Public Property CodigoCliente() As Long
        Get
            Return _CodigoCliente
        End Get
        Set(ByVal value As Long)
            _CodigoCliente = value
        End Set
    End Property

    Public Property NombreCliente() As String
        Get
            Return _NombreCliente
        End Get
        Set(ByVal value As String)
            _NombreCliente = value
        End Set
    End Property

    Public Property CodigoEmbarcacion() As Long
        Get
            Return _CodigoEmbarcacion
        End Get
        Set(ByVal value As Long)
            _CodigoEmbarcacion = value
        End Set
    End Property

    Public Property NombreEmbarcacion() As String
        Get
            Return _NombreEmbarcacion
        End Get
        Set(ByVal value As String)
            _NombreEmbarcacion = value
        End Set
    End Property

    Public Property LargoAccion() As Decimal
        Get
            Return _LargoAccion
        End Get
        Set(ByVal value As Decimal)
            _LargoAccion = value
        End Set
    End Property

#End Region

End Class
