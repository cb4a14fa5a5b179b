' Holds one client record as a data-contract entity: document and tax identifiers, two street
' addresses, contact fields, four pairs of hour strings, price list, payment form, credit and
' discount values, and links to employees, a carrier and a zone. Every property typed as Calle,
' Cliente, EstadoCliente or a Brivitia.Entidades class creates an empty instance on first read, so
' code reading through properties never meets Nothing there. Only DataMember-marked members travel
' through DataContractSerializer; Activo, IdCliente, CodigoCliente, Categoria, ZonaGeografica and
' every property declared after ZonaGeografica stay out. Columnas enumerates column identifiers,
' and GetEntidadClienteDelSiGA copies a subset of the record into a Brivitia.Entidades.Cliente.
Imports System.Runtime.Serialization

<DataContract()> _
Public Class Cliente
    Inherits Entidad

#Region "Atributos"
    Private _tipoDocCliente As Brivitia.Entidades.TipoDocumento
    Private _nroDocCliente As Long
    Private _nombreCliente As String
    Private _NombreDeFantasia As String
    Private _tipoCliente As Brivitia.Entidades.TipoCliente
    Private _contacto As String
    Private _observacion As String
    ' direccion 1
    Private _calle As Calle
    Private _altura As Integer
    Private _direccionAdicional As String
    'direccion 2
    Private _calle2 As Calle
    Private _altura2 As Integer
    Private _direccionAdicional2 As String
    Private _telefono As String
    Private _telefonosParticulares As String
    Private _correoElectronico As String
    Private _celular As String
    Private _fax As String
    Private _paginaWeb As String
    Private _fechaAlta As Date
    ''' <summary>
    ''' Date is a value type, so an unset FechaAlta, FechaBaja or FechaSUS holds Date.MinValue
    ''' rather than Nothing, and only that value marks a missing date.
    ''' </summary>
    Private _fechaBaja As Date
    Private _categoriaFiscal As Brivitia.Entidades.CategoriaFiscal 'IdCategoriaFiscal --> tablas de Comprobantes
    Private _listaDePrecios As Brivitia.Entidades.ListaDePrecios
    Private _formaPago As Brivitia.Entidades.VentaFormaPago
    ''' <summary>
    ''' LimiteDeCredito and DescuentoRecargoPorc are Decimals with no range check; a negative value
    ''' is stored as given.
    ''' </summary>
    Private _LimiteDeCredito As Decimal
    Private _DescuentoRecargoPorc As Decimal
    Private _estadoCliente As EstadoCliente
    ''' <summary>
    ''' HoraInicio through HoraSabFin2 are four start/end pairs kept as free text. Nothing checks
    ''' their format or that a start precedes its end, and HorarioCorrido and HorarioCorridoSab are
    ''' stored beside them without being tied to them.
    ''' </summary>
    Private _horaInicio As String
    Private _horaFin As String
    Private _horaInicio2 As String
    Private _horaFin2 As String
    Private _horaSabInicio As String
    Private _horaSabFin As String
    Private _horaSabInicio2 As String
    Private _horaSabFin2 As String
    Private _verEnConsultas As Boolean = False
    ' datos de sistemas
    Private _fechaSUS As Date
    ''' <summary>
    ''' Only this field carries the ClienteCtaCte data member; the ClienteCtaCte property has none.
    ''' The serializer therefore reads the field directly and writes null when it is unset. Going
    ''' through the property instead would create a new Cliente, whose own ClienteCtaCte would
    ''' create another, with no end.
    ''' </summary>
    <DataMember(Name:="ClienteCtaCte")> _
    Private _clienteCtaCte As Cliente
    Private _dadoAltaPor As Brivitia.Entidades.Empleado
    Private _vendedor As Brivitia.Entidades.Empleado
    Private _transportista As Brivitia.Entidades.Transportista
    ''' <summary>
    ''' Held as a number; GetEntidadClienteDelSiGA hands it on as its decimal text, so 12345 becomes
    ''' "12345" and an unset value becomes "0".
    ''' </summary>
    Private _CUIT As Long
    Private _categoria As Brivitia.Entidades.Categoria
    Private _horarioCorrido As Boolean
    Private _horarioCorridoSab As Boolean
    Private _CantidadVisitas As Integer
    'campos solo utilizados para auditoria
    Private _idLocalidad2 As Integer
    Private _habilitarVisita As Boolean
    Private _RepartoIndependiente As Boolean 'se muestra siempre que el usuario desee
    Private _activo As Boolean
    ''' <summary>
    ''' The empty string applies only to instances made with New. DataContractSerializer skips field
    ''' initializers, and since IdTipoComprobante is not a data member, a deserialized client holds
    ''' Nothing here.
    ''' </summary>
    Private _idtipoComprobante As String = ""
    Private _IdCliente As Long
    Private _CodigoCliente As Long
    Private _observacionWeb As String
    Private _zonaGeografica As Brivitia.Entidades.ZonaGeografica
    Private _CorreoAdministrativo As String
    Private _LimiteDiasVtoFactura As Integer
    Private _IdCaja As Integer
    ''' <summary>
    ''' As with _idtipoComprobante, a deserialized client has Nothing here instead of the empty
    ''' string, because IngresosBrutos is not a data member.
    ''' </summary>
    Private _ingresosBrutos As String = ""
    Private _inscriptoIBStaFe As Boolean
    Private _localIB As Boolean
    Private _convMultilateralIB As Boolean
    ''' <summary>
    ''' Not created on demand like the entity references, so Actividades returns Nothing until a
    ''' table is assigned.
    ''' </summary>
    Private _actividades As System.Data.DataTable
    Private _IdTipoDeExension As Short
    Private _AnioExension As Integer
    Private _NroCertExension As String
    Private _NroCertPropio As String
#End Region

#Region "Propiedades"
    <DataMember()> _
    Public Property TipoDocCliente() As Brivitia.Entidades.TipoDocumento
        Get
            ' The first read stores a new empty TipoDocumento, so the getter never returns
            ' Nothing; assigning Nothing only lasts until the next read. Every entity-typed
            ' property below follows the same pattern. Since the serializer reads DataMember
            ' properties through their getters, serializing writes an empty object instead of
            ' null.
            If _tipoDocCliente Is Nothing Then
                _tipoDocCliente = New Brivitia.Entidades.TipoDocumento
            End If
            Return _tipoDocCliente
        End Get
        Set(ByVal value As Brivitia.Entidades.TipoDocumento)
            _tipoDocCliente = value
        End Set
    End Property

    <DataMember()> _
       Public Property NroDocCliente() As Long
        Get
            Return _nroDocCliente
        End Get
        Set(ByVal value As Long)
            _nroDocCliente = value
        End Set
    End Property

    <DataMember()> _
       Public Property NombreCliente() As String
        Get
            Return _nombreCliente
        End Get
        Set(ByVal value As String)
            _nombreCliente = value
        End Set
    End Property

    <DataMember()> _
       Public Property NombreDeFantasia() As String
        Get
            Return _NombreDeFantasia
        End Get
        Set(ByVal value As String)
            _NombreDeFantasia = value
        End Set
    End Property

    <DataMember()> _
       Public Property TipoCliente() As Brivitia.Entidades.TipoCliente
        Get
            If _tipoCliente Is Nothing Then
                _tipoCliente = New Brivitia.Entidades.TipoCliente
            End If
            Return _tipoCliente
        End Get
        Set(ByVal value As Brivitia.Entidades.TipoCliente)
            _tipoCliente = value
        End Set
    End Property

    <DataMember()> _
       Public Property Contacto() As String
        Get
            Return _contacto
        End Get
        Set(ByVal value As String)
            _contacto = value
        End Set
    End Property

    <DataMember()> _
       Public Property Observacion() As String
        Get
            Return _observacion
        End Get
        Set(ByVal value As String)
            _observacion = value
        End Set
    End Property

    ' Direccion 1

    <DataMember()> _
       Public Property Calle() As Calle
        Get
            ' Together with the lazy Calle.Localidad, this lets chains like Me.Calle.Localidad and
            ' Me.Calle.NombreCalle run on a client with no street set, which Direccion and
            ' GetEntidadClienteDelSiGA rely on.
            If _calle Is Nothing Then
                _calle = New Calle
            End If
            Return _calle
        End Get
        Set(ByVal value As Calle)
            _calle = value
        End Set
    End Property

    <DataMember()> _
       Public Property Altura() As Integer
        Get
            Return _altura
        End Get
        Set(ByVal value As Integer)
            _altura = value
        End Set
    End Property

    ''' <summary>
    ''' Computed on each read from the first address only, and, having no DataMember, absent from
    ''' serialized output.
    ''' </summary>
    Public ReadOnly Property Direccion() As String
        Get
            ' Example: NombreCalle "Norte" and Altura 1250 give "Norte 1250". With no street name
            ' and Altura 0, string concatenation treats the missing name as empty and returns "
            ' 0".
            Return Me.Calle.NombreCalle + " " + Altura.ToString
        End Get

    End Property

    <DataMember()> _
   Public Property DireccionAdicional() As String
        Get
            Return _direccionAdicional
        End Get
        Set(ByVal value As String)
            _direccionAdicional = value
        End Set
    End Property

    ' Direccion 2

    <DataMember()> _
       Public Property Calle2() As Calle
        Get
            ' Second address, set and read independently of Calle; no derived property or copy
            ' method in this class uses it.
            If _calle2 Is Nothing Then
                _calle2 = New Calle
            End If
            Return _calle2
        End Get
        Set(ByVal value As Calle)
            _calle2 = value
        End Set
    End Property

    <DataMember()> _
       Public Property Altura2() As Integer
        Get
            Return _altura2
        End Get
        Set(ByVal value As Integer)
            _altura2 = value
        End Set
    End Property

    <DataMember()> _
   Public Property DireccionAdicional2() As String
        Get
            Return _direccionAdicional2
        End Get
        Set(ByVal value As String)
            _direccionAdicional2 = value
        End Set
    End Property

    <DataMember()> _
      Public Property Telefono() As String
        Get
            Return _telefono
        End Get
        Set(ByVal value As String)
            _telefono = value
        End Set
    End Property

    <DataMember()> _
      Public Property TelefonosParticulares() As String
        Get
            Return _telefonosParticulares
        End Get
        Set(ByVal value As String)
            _telefonosParticulares = value
        End Set
    End Property

    <DataMember()> _
       Public Property CorreoElectronico() As String
        Get
            Return _correoElectronico
        End Get
        Set(ByVal value As String)
            _correoElectronico = value
        End Set
    End Property

    <DataMember()> _
       Public Property Celular() As String
        Get
            Return _celular
        End Get
        Set(ByVal value As String)
            _celular = value
        End Set
    End Property

    <DataMember()> _
       Public Property Fax() As String
        Get
            Return _fax
        End Get
        Set(ByVal value As String)
            _fax = value
        End Set
    End Property

    <DataMember()> _
       Public Property PaginaWeb() As String
        Get
            Return _paginaWeb
        End Get
        Set(ByVal value As String)
            _paginaWeb = value
        End Set
    End Property

    <DataMember()> _
       Public Property FechaAlta() As Date
        Get
            Return _fechaAlta
        End Get
        Set(ByVal value As Date)
            _fechaAlta = value
        End Set
    End Property

    <DataMember()> _
       Public Property FechaBaja() As Date
        Get
            Return _fechaBaja
        End Get
        Set(ByVal value As Date)
            _fechaBaja = value
        End Set
    End Property

    <DataMember()> _
       Public Property CategoriaFiscal() As Brivitia.Entidades.CategoriaFiscal
        Get
            If _categoriaFiscal Is Nothing Then
                _categoriaFiscal = New Brivitia.Entidades.CategoriaFiscal
            End If
            Return _categoriaFiscal
        End Get
        Set(ByVal value As Brivitia.Entidades.CategoriaFiscal)
            _categoriaFiscal = value
        End Set
    End Property

    <DataMember()> _
      Public Property ListaDePrecios() As Brivitia.Entidades.ListaDePrecios
        Get
            If _listaDePrecios Is Nothing Then
                _listaDePrecios = New Brivitia.Entidades.ListaDePrecios
            End If
            Return _listaDePrecios
        End Get
        Set(ByVal value As Brivitia.Entidades.ListaDePrecios)
            _listaDePrecios = value
        End Set
    End Property

    <DataMember()> _
      Public Property FormaPago() As Brivitia.Entidades.VentaFormaPago
        Get
            If _formaPago Is Nothing Then
                _formaPago = New Brivitia.Entidades.VentaFormaPago
            End If
            Return _formaPago
        End Get
        Set(ByVal value As Brivitia.Entidades.VentaFormaPago)
            _formaPago = value
        End Set
    End Property

    <DataMember()> _
     Public Property LimiteDeCredito() As Decimal
        Get
            Return _LimiteDeCredito
        End Get
        Set(ByVal value As Decimal)
            _LimiteDeCredito = value
        End Set
    End Property

    <DataMember()> _
      Public Property DescuentoRecargoPorc() As Decimal
        Get
            Return _DescuentoRecargoPorc
        End Get
        Set(ByVal value As Decimal)
            _DescuentoRecargoPorc = value
        End Set
    End Property

    <DataMember()> _
     Public Property EstadoCliente() As EstadoCliente
        Get
            If _estadoCliente Is Nothing Then
                _estadoCliente = New EstadoCliente
            End If
            Return _estadoCliente
        End Get
        Set(ByVal value As EstadoCliente)
            _estadoCliente = value
        End Set
    End Property

    <DataMember()> _
    Public Property HoraInicio() As String
        Get
            Return _horaInicio
        End Get
        Set(ByVal value As String)
            _horaInicio = value
        End Set
    End Property

    <DataMember()> _
    Public Property HoraFin() As String
        Get
            Return _horaFin
        End Get
        Set(ByVal value As String)
            _horaFin = value
        End Set
    End Property

    <DataMember()> _
    Public Property HoraInicio2() As String
        Get
            Return _horaInicio2
        End Get
        Set(ByVal value As String)
            _horaInicio2 = value
        End Set
    End Property

    <DataMember()> _
    Public Property HoraFin2() As String
        Get
            Return _horaFin2
        End Get
        Set(ByVal value As String)
            _horaFin2 = value
        End Set
    End Property

    <DataMember()> _
    Public Property HoraSabInicio() As String
        Get
            Return _horaSabInicio
        End Get
        Set(ByVal value As String)
            _horaSabInicio = value
        End Set
    End Property

    <DataMember()> _
    Public Property HoraSabFin() As String
        Get
            Return _horaSabFin
        End Get
        Set(ByVal value As String)
            _horaSabFin = value
        End Set
    End Property

    <DataMember()> _
    Public Property HoraSabInicio2() As String
        Get
            Return _horaSabInicio2
        End Get
        Set(ByVal value As String)
            _horaSabInicio2 = value
        End Set
    End Property

    <DataMember()> _
    Public Property HoraSabFin2() As String
        Get
            Return _horaSabFin2
        End Get
        Set(ByVal value As String)
            _horaSabFin2 = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False both from its initializer and as the Boolean default, so a deserialized client
    ''' whose data lacks this member also reads False.
    ''' </summary>
    <DataMember()> _
       Public Property VerEnConsultas() As Boolean
        Get
            Return _verEnConsultas
        End Get
        Set(ByVal value As Boolean)
            _verEnConsultas = value
        End Set
    End Property

    <DataMember()> _
    Public Property FechaSUS() As Date
        Get
            Return _fechaSUS
        End Get
        Set(ByVal value As Date)
            _fechaSUS = value
        End Set
    End Property

    Public Property ClienteCtaCte() As Cliente
        Get
            ' Reading this while the field is unset attaches a new blank Cliente. That blank
            ' Cliente is then serialized one level deep, since its own field stays Nothing until
            ' read.
            If _clienteCtaCte Is Nothing Then
                _clienteCtaCte = New Cliente
            End If
            Return _clienteCtaCte
        End Get
        Set(ByVal value As Cliente)
            _clienteCtaCte = value
        End Set
    End Property

    <DataMember()> _
       Public Property DadoAltaPor() As Brivitia.Entidades.Empleado
        Get
            ' DadoAltaPor and Vendedor each create their own empty Empleado, so they are separate
            ' objects unless the same instance is assigned to both.
            If _dadoAltaPor Is Nothing Then
                _dadoAltaPor = New Brivitia.Entidades.Empleado
            End If
            Return _dadoAltaPor
        End Get
        Set(ByVal value As Brivitia.Entidades.Empleado)
            _dadoAltaPor = value
        End Set
    End Property

    <DataMember()> _
       Public Property Vendedor() As Brivitia.Entidades.Empleado
        Get
            If _vendedor Is Nothing Then
                _vendedor = New Brivitia.Entidades.Empleado
            End If
            Return _vendedor
        End Get
        Set(ByVal value As Brivitia.Entidades.Empleado)
            _vendedor = value
        End Set
    End Property

    <DataMember()> _
    Public Property Transportista() As Brivitia.Entidades.Transportista
        Get
            If _transportista Is Nothing Then
                _transportista = New Brivitia.Entidades.Transportista
            End If
            Return _transportista
        End Get
        Set(ByVal value As Brivitia.Entidades.Transportista)
            _transportista = value
        End Set
    End Property

    <DataMember()> _
       Public Property CUIT() As Long
        Get
            Return _CUIT
        End Get
        Set(ByVal value As Long)
            _CUIT = value
        End Set
    End Property

    ''' <summary>
    ''' Categoria has no DataMember, so a deserialized client starts with Nothing here and this
    ''' getter then supplies an empty Categoria; ZonaGeografica behaves the same way.
    ''' </summary>
    Public Property Categoria() As Brivitia.Entidades.Categoria
        Get
            If _categoria Is Nothing Then
                _categoria = New Brivitia.Entidades.Categoria
            End If
            Return _categoria
        End Get
        Set(ByVal value As Brivitia.Entidades.Categoria)
            _categoria = value
        End Set
    End Property

    ''' <summary>
    ''' HorarioCorrido and HorarioCorridoSab are not data members, so they come back False after a
    ''' round trip through DataContractSerializer.
    ''' </summary>
    Public Property HorarioCorrido() As Boolean
        Get
            Return _horarioCorrido
        End Get
        Set(ByVal value As Boolean)
            _horarioCorrido = value
        End Set
    End Property

    Public Property HorarioCorridoSab() As Boolean
        Get
            Return _horarioCorridoSab
        End Get
        Set(ByVal value As Boolean)
            _horarioCorridoSab = value
        End Set
    End Property

    <DataMember()> _
       Public Property CantidadVisitas() As Integer
        Get
            Return _CantidadVisitas
        End Get
        Set(ByVal value As Integer)
            _CantidadVisitas = value
        End Set
    End Property

    ''' <summary>
    ''' Serialized under the name idLocalidad2 exactly as written, since DataMember takes the
    ''' property name unchanged. It is a plain number, not kept in step with Calle2.Localidad.
    ''' </summary>
    <DataMember()> _
    Public Property idLocalidad2() As Integer
        Get
            Return _idLocalidad2
        End Get
        Set(ByVal value As Integer)
            _idLocalidad2 = value
        End Set
    End Property

    <DataMember()> _
    Public Property HabilitarVisita() As Boolean
        Get
            Return _habilitarVisita
        End Get
        Set(ByVal value As Boolean)
            _habilitarVisita = value
        End Set
    End Property

    <DataMember()> _
   Public Property RepartoIndependiente() As Boolean
        Get
            Return _RepartoIndependiente
        End Get
        Set(ByVal value As Boolean)
            _RepartoIndependiente = value
        End Set
    End Property

    'agregado 07-04-2010
    Public Property Activo() As Boolean
        Get
            Return _activo
        End Get
        Set(ByVal value As Boolean)
            _activo = value
        End Set
    End Property

    '19-05-2010
    Public Property IdTipoComprobante() As String
        Get
            Return _idtipoComprobante
        End Get
        Set(ByVal value As String)
            _idtipoComprobante = value
        End Set
    End Property

    '24-05-2010
    Public Property IdCliente() As Long
        Get
            Return _IdCliente
        End Get
        Set(ByVal value As Long)
            _IdCliente = value
        End Set
    End Property

    ''' <summary>
    ''' IdCliente and CodigoCliente are independent numbers that nothing here derives from each
    ''' other; both are copied by GetEntidadClienteDelSiGA, and neither is serialized.
    ''' </summary>
    Public Property CodigoCliente() As Long
        Get
            Return _CodigoCliente
        End Get
        Set(ByVal value As Long)
            _CodigoCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from Observacion; GetEntidadClienteDelSiGA copies only Observacion.
    ''' </summary>
    Public Property ObservacionWeb() As String
        Get
            Return _observacionWeb
        End Get
        Set(ByVal value As String)
            _observacionWeb = value
        End Set
    End Property

    '15-06-2010
    Public Property ZonaGeografica() As Brivitia.Entidades.ZonaGeografica
        Get
            If _zonaGeografica Is Nothing Then
                _zonaGeografica = New Brivitia.Entidades.ZonaGeografica
            End If
            Return _zonaGeografica
        End Get
        Set(ByVal value As Brivitia.Entidades.ZonaGeografica)
            _zonaGeografica = value
        End Set
    End Property

    Public Property CorreoAdministrativo() As String
        Get
            Return _CorreoAdministrativo
        End Get
        Set(ByVal value As String)
            _CorreoAdministrativo = value
        End Set
    End Property
    Public Property LimiteDiasVtoFactura() As Integer
        Get
            Return _LimiteDiasVtoFactura
        End Get
        Set(ByVal value As Integer)
            _LimiteDiasVtoFactura = value
        End Set
    End Property
    Public Property IdCaja() As Integer
        Get
            Return _IdCaja
        End Get
        Set(ByVal value As Integer)
            _IdCaja = value
        End Set
    End Property

    Public Property IngresosBrutos() As String
        Get
            Return _ingresosBrutos
        End Get
        Set(ByVal value As String)
            _ingresosBrutos = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing stops more than one of InscriptoIBStaFe, LocalIB and ConvMultilateralIB from being
    ''' True. Only LocalIB and ConvMultilateralIB are copied by GetEntidadClienteDelSiGA.
    ''' </summary>
    Public Property InscriptoIBStaFe() As Boolean
        Get
            Return _inscriptoIBStaFe
        End Get
        Set(ByVal value As Boolean)
            _inscriptoIBStaFe = value
        End Set
    End Property
    Public Property LocalIB() As Boolean
        Get
            Return _localIB
        End Get
        Set(ByVal value As Boolean)
            _localIB = value
        End Set
    End Property
    Public Property ConvMultilateralIB() As Boolean
        Get
            Return _convMultilateralIB
        End Get
        Set(ByVal value As Boolean)
            _convMultilateralIB = value
        End Set
    End Property

    ''' <summary>
    ''' The setter keeps the caller's table itself, so rows later changed through either reference
    ''' show up in both.
    ''' </summary>
    Public Property Actividades() As System.Data.DataTable
        Get
            Return _actividades
        End Get
        Set(ByVal value As System.Data.DataTable)
            _actividades = value
        End Set
    End Property
    ''' <summary>
    ''' IdTipoDeExension, AnioExension, NroCertExension and NroCertPropio are stored without checks,
    ''' are not data members and are not copied by GetEntidadClienteDelSiGA.
    ''' </summary>
    Public Property IdTipoDeExension() As Short
        Get
            Return _IdTipoDeExension
        End Get
        Set(ByVal value As Short)
            _IdTipoDeExension = value
        End Set
    End Property
    Public Property AnioExension() As Integer
        Get
            Return _AnioExension
        End Get
        Set(ByVal value As Integer)
            _AnioExension = value
        End Set
    End Property
    Public Property NroCertExension() As String
        Get
            Return _NroCertExension
        End Get
        Set(ByVal value As String)
            _NroCertExension = value
        End Set
    End Property
    Public Property NroCertPropio() As String
        Get
            Return _NroCertPropio
        End Get
        Set(ByVal value As String)
            _NroCertPropio = value
        End Set
    End Property
#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Member values follow declaration order from 0, with the comment lines adding none:
    ''' TipoDocCliente is 0, IdCalle 12, IdCalle2 19 and NroCertPropio 64. Inserting or moving a
    ''' member shifts every value after it for code that stores or compares them numerically.
    ''' </summary>
    Public Enum Columnas
        TipoDocCliente
        NroDocCliente
        NombreCliente
        NombreDeFantasia
        IdTipoCliente
        Contacto
        IdCategoria
        IdCategoriaFiscal
        FechaAlta
        FechaBaja
        VerEnConsultas
        Observacion
        'direccion 1     
        IdCalle
        Altura
        DireccionAdicional
        Telefono
        Celular
        CorreoElectronico
        PaginaWeb
        'direccion 2
        IdCalle2
        Altura2
        DireccionAdicional2
        TelefonosParticulares
        Fax
        IdListaPrecios
        IdFormasPago
        LimiteDeCredito
        DescuentoRecargoPorc
        IdEstado
        HoraInicio
        HoraFin
        HoraInicio2
        HoraFin2
        HoraSabInicio
        HoraSabFin
        HoraSabInicio2
        HoraSabFin2
        FechaSUS
        IdClienteCtaCte
        TipoDocDadoAltaPor
        NroDocDadoAltaPor
        TipoDocVendedor
        NroDocVendedor
        IdTransportista
        CUIT
        HorarioCorrido
        HorarioCorridoSab
        CantidadVisitas
        Direccion
        IdTipoComprobante
        IdCliente
        CodigoCliente
        ObservacionWeb
        ZonaGeografica
        CorreoAdministrativo
        LimiteDiasVtoFactura
        RepartoIndependiente
        IngresosBrutos
        InscriptoIBStaFe
        LocalIB
        ConvMultilateralIB
        IdTipoDeExension
        AnioExension
        NroCertExension
        NroCertPropio
    End Enum
#End Region

#Region "Metodos"

    ''' <summary>
    ''' Builds a new Brivitia.Entidades.Cliente and fills it property by property from this client,
    ''' including the inherited Usuario, Password and IdSucursal, then returns it; this client is
    ''' only read, apart from lazy getters filling unset references.
    ''' </summary>
    Public Function GetEntidadClienteDelSiGA() As Brivitia.Entidades.Cliente
        Dim ClienteSiGA As New Brivitia.Entidades.Cliente
        With ClienteSiGA
            .Activo = Me.Activo
            ' Reading CategoriaFiscal, ZonaGeografica, TipoDocCliente and Calle here goes through
            ' their lazy getters, so an unset one is left on this client as a new empty instance.
            .CategoriaFiscal = Me.CategoriaFiscal
            .Celular = Me.Celular
            .CodigoCliente = Me.CodigoCliente
            .ConvMultilateralIB = Me.ConvMultilateralIB
            .CorreoElectronico = Me.CorreoElectronico
            .Cuit = Me.CUIT.ToString
            ' Direccion is copied as finished text built from Calle and Altura, not as a street
            ' reference.
            .Direccion = Me.Direccion
            .FechaAlta = Me.FechaAlta
            .IdCliente = Me.IdCliente
            ' IdSucursal, Password and Usuario come from the local Entidad base, so the copy
            ' carries those inherited values along with the client data.
            .IdSucursal = Me.IdSucursal
            .IngresosBrutos = Me.IngresosBrutos
            .LocalIB = Me.LocalIB
            ' Locality comes from the first address only; through the lazy Calle and Localidad
            ' getters it is never Nothing, even for a client with no street.
            .Localidad = Me.Calle.Localidad
            .NombreCliente = Me.NombreCliente
            .NroDocCliente = Me.NroDocCliente
            .Observacion = Me.Observacion
            .Password = Me.Password
            .Telefono = Me.Telefono
            ' Only the TipoDocumento value of the document-type object is passed, not the object
            ' itself.
            .TipoDocCliente = Me.TipoDocCliente.TipoDocumento
            .Usuario = Me.Usuario
            ' DescuentoRecargoPorc is copied, but LimiteDeCredito is not.
            .DescuentoRecargoPorc = Me.DescuentoRecargoPorc
            .ZonaGeografica = Me.ZonaGeografica
            .CorreoAdministrativo = Me.CorreoAdministrativo
            .LimiteDiasVtoFactura = Me.LimiteDiasVtoFactura
            .IdCaja = Me.IdCaja
        End With
        ' Properties not set above, such as Calle2, the hour fields, Vendedor, Transportista,
        ' ListaDePrecios and FormaPago, are not transferred to the new object.
        Return ClienteSiGA
    End Function

#End Region

End Class
