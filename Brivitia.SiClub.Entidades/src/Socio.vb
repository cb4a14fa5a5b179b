' Defines the data-holding entity classes for a club or customer record, along with a member's
' family entries, history items and court rates. Each class inherits from
' Brivitia.Entidades.Entidad and holds its state in private fields behind public properties. A few
' setters trim or length-check text, and several getters create an empty related object the first
' time they are read. Each class carries a nested Columnas enum whose member names can be turned
' into column-name strings, as Socio.GetColumnasContains does. The classes share no state, and no
' call order is needed apart from the side effects of those getters and setters.
Imports System.Data.SqlClient
Imports System.Drawing
Imports Brivitia.Entidades
Imports System.ComponentModel

''' <summary>
''' Marked for binary serialization, which walks every instance field, including the nested entity
''' objects, the DataTables and the Image. Any field type added to this class must also be
''' serializable, or serializing a Socio will fail at run time.
''' </summary>
<Serializable()> _
Public Class Socio
    Inherits Brivitia.Entidades.Entidad


    ''' <summary>
    ''' Both the internal id and the code start at 0 until something assigns them, and nothing in
    ''' this class keeps the two consistent with each other.
    ''' </summary>
    Private _IdCliente As Long
    Private _CodigoCliente As Long
    ''' <summary>
    ''' Text fields given an initializer read back as an empty string on a fresh Socio. Text fields
    ''' declared without one further down, such as _nombreSocio, _paginaWeb, _NroCertExension or
    ''' _SiMovilClave, read back as Nothing, so callers must allow for both.
    ''' </summary>
    Private _nombreCliente As String = ""
    Private _nombreDeFantasia As String = ""
    Private _direccion As String = ""
    Private _idLocalidad As Integer = 0
    Private _nombreLocalidad As String = String.Empty
    ''' <summary>
    ''' Left as Nothing here and created on first read by the Localidad getter. The read-only
    ''' IdLocalidad and NombreLocalidad properties go through that getter rather than through the
    ''' plain fields above.
    ''' </summary>
    Private _localidad As Localidad
    Private _categoriaFiscal As CategoriaFiscal
    Private _telefono As String = ""
    Private _celular As String = ""
    ''' <summary>
    ''' Date.Now is evaluated once per instance when it is constructed. A new Socio therefore
    ''' reports its birth date, job start date and registration date as the moment of creation, not
    ''' as Date.MinValue, and a test for "unset" must allow for that on these three.
    ''' </summary>
    Private _fechaNacimiento As Date = Date.Now
    Private _nroOperacion As Integer = 0
    Private _correoElectronico As String = ""
    Private _nombreTrabajo As String = ""
    Private _direccionTrabajo As String = ""
    Private _telefonoTrabajo As String = ""
    Private _correoTrabajo As String = ""
    Private _idLocalidadTrabajo As Integer = 0
    Private _nombreLocalidadTrabajo As String = String.Empty
    Private _fechaIngresoTrabajo As Date = Date.Now
    Private _fechaAlta As Date = Date.Now
    ''' <summary>
    ''' Starts at zero, and the class neither computes nor validates it. The value is whatever a
    ''' caller assigns through SaldoPendiente.
    ''' </summary>
    Private _saldoPendiente As Decimal = 0
    Private _IdClienteGarante As Long
    Private _tipoDocumentoGarante As String = ""
    Private _nroDocumentoGarante As String = ""
    Private _nombreGarante As String = String.Empty
    ''' <summary>
    ''' Backs IdCategoria and is kept apart from the Categoria object in _categoria1. Assigning one
    ''' never updates the other, and the same holds for _nombreCategoria.
    ''' </summary>
    Private _idCategoria As Integer = 0
    Private _nombreCategoria As String = String.Empty
    Private _cuit As String = String.Empty
    Private _tipoDocCliente As String = ""
    Private _nroDocCliente As Long = 0
    ''' <summary>
    ''' Vendedor, Cobrador and DadoAltaPor are three separate Empleado fields, each created lazily
    ''' on its own. Reading one never fills in another.
    ''' </summary>
    Private _vendedor As Empleado
    Private _observacion As String = String.Empty
    Private _idListaPrecios As Integer
    ''' <summary>
    ''' None of the DataTable fields has an initializer or a lazy getter, so each stays Nothing
    ''' until a caller assigns a table.
    ''' </summary>
    Private _actividades As DataTable
    Private _direcciones As DataTable
    Private _NumeroLote As Long
    Private _GeoLocalizacionLat As Double
    Private _GeoLocalizacionLng As Double
    Private _IdTipoDeExension As Short
    Private _AnioExension As Integer
    Private _NroCertExension As String
    Private _NroCertPropio As String
    Private _categorias As DataTable
    ''' <summary>
    ''' The member's document type is held as a TipoDocumento object, while _tipoDocCliente holds a
    ''' plain string. The two are independent and are not synchronized.
    ''' </summary>
    Private _tipoDocSocio As TipoDocumento
    Private _nroDocSocio As Long
    Private _nombreSocio As String
    Private _Sexo As String
    Private _categoria1 As Categoria
    Private _direccionCobro As String
    Private _cobrador As Empleado
    Private _Profesion As Profesion
    ''' <summary>
    ''' With no initializer this starts at Date.MinValue, 1 January of year 1, unlike the dates
    ''' above that start at Date.Now.
    ''' </summary>
    Private _fechaBaja As Date
    Private _MotivoBaja As MotivoBaja
    ''' <summary>
    ''' The delivered flag and the expiry date are stored independently. Nothing here requires a
    ''' date when the flag is True, or clears the date when it is False.
    ''' </summary>
    Private _entregoCertMedico As Boolean 'Agregado el 17-05
    Private _fechaVencCertMedico As Date 'Agregado el 17-05
    ''' <summary>
    ''' Holds the Image reference as given. This class never copies or disposes it, so its lifetime
    ''' is left to whoever created it.
    ''' </summary>
    Private _foto As Image 'Agregado el 17-05
    Private _handicap As Integer 'Agregado el 17-05
    Private _fechaUltimoAcceso As Date 'Agregado el 16-10
    Private _esVisitante As Boolean 'Agregado el 16-10
    Private _matricula As Integer 'Agregado el 10-12-2013
    ''' <summary>
    ''' Held as a Decimal number, so it keeps no leading zeros, separators or other formatting. Any
    ''' textual form must be produced by callers.
    ''' </summary>
    Private _cbu As Decimal 'Agregado el 18-07-2014
    Private _nombreCuenta As String 'Agregado el 18-07-2014
    Private _idCuentaBancariaClase As Integer 'Agregado el 22-10-2014
    Private _debitoDirecto As Boolean 'Agregado el 22-10-2014
    Private _GrupoFamiliar As DataTable
    Private _zonaGeografica As ZonaGeografica
    ''' <summary>
    ''' Both credit settings default to zero, and this class applies no meaning or limit checks to
    ''' them.
    ''' </summary>
    Private _limiteDeCredito As Decimal = 0
    Private _limiteDiasVtoFactura As Integer = 0
    Private _idSucursalAsociada As Integer = 0
    Private _IdCaja As Integer = 0
    ''' <summary>
    ''' The change flag and the percentages in _descuentoRecargoPorc and _descuentoRecargoPorc2 are
    ''' plain stored values. No logic here ties the flag to either percentage.
    ''' </summary>
    Private _cambiodescuentoRecargoPorc As Boolean = False
    Private _descuentoRecargoPorc As Decimal = 0
    ''' <summary>
    ''' No initializer, so a newly constructed Socio has Activo = False until something sets it.
    ''' </summary>
    Private _activo As Boolean
    Private _idtipoComprobante As String = ""
    Private _idFormasPago As Integer = 0
    Private _idTransportista As Integer = 0
    Private _nombreTransportista As String = ""
    Private _ingresosBrutos As String = ""
    Private _inscriptoIBStaFe As Boolean
    Private _localIB As Boolean
    Private _convMultilateralIB As Boolean
    Private _descuentoRecargoPorc2 As Decimal = 0
    ''' <summary>
    ''' Defaults to 0. It is stored separately from _IdCliente, and nothing here sets one from the
    ''' other.
    ''' </summary>
    Private _idClienteCtaCte As Long = 0
    Private _paginaWeb As String
    Private _modificarDatos As Boolean = False
    Private _esResidente As Boolean = False
    Private _idEstado As Integer
    Private _idTipoCliente As Integer
    Private _VerEnConsultas As Boolean
    ''' <summary>
    ''' Each Calle object is created lazily by its property. Its Altura integer defaults to 0 when
    ''' no house number has been set.
    ''' </summary>
    Private _Calle As Calle
    Private _Altura As Integer
    Private _Calle2 As Calle
    Private _Altura2 As Integer
    Private _DadoAltaPor As Empleado
    Private _HabilitarVisita As Boolean
    Private _Direccion2 As String
    Private _IdLocalidad2 As Integer
    Private _RepartoIndependiente As Boolean
    ''' <summary>
    ''' Short, so it holds values from -32768 to 32767. Assigning a larger Integer to
    ''' NivelAutorizacion raises an overflow error in the conversion.
    ''' </summary>
    Private _NivelAutorizacion As Short
    Private _EsClienteGenerico As Boolean
    Private _UtilizaAppSoporte As Boolean
    Private _CodigoClienteLetras As String
    Private _SiMovilIdUsuario As String
    Private _SiMovilClave As String

    ''' <summary>
    ''' The Description attribute texts are metadata only and appear only where code reads
    ''' DescriptionAttribute through reflection. The underlying values follow declaration order:
    ''' SEGUNCATEGORIAFISCAL = 0, SI = 1, NO = 2.
    ''' </summary>
    Enum Alicuota2DeProductoSegun
        <Description("Según Categoría Fiscal")> SEGUNCATEGORIAFISCAL
        <Description("Si")> SI
        <Description("No")> NO
    End Enum

    ''' <summary>
    ''' Not initialized, so it starts at 0, which is SEGUNCATEGORIAFISCAL. A new Socio therefore
    ''' follows the fiscal category until SI or NO is chosen.
    ''' </summary>
    Private _Alicuota2deProducto As Alicuota2DeProductoSegun
    Private _CertificadoMiPyme As Boolean

    ''' <summary>
    ''' Member names can serve as column-name strings through ToString, and values follow
    ''' declaration order, for example IdCliente = 0, CodigoCliente = 2, Titular = 54. Some members,
    ''' such as IdEstadoCliente, ImporteCuota, IdFacturarA and Titular, have no property of the same
    ''' name in Socio, and many properties have no member here. Renaming or reordering members
    ''' changes the strings or the numbers produced.
    ''' </summary>
    Enum Columnas
        IdCliente
        IdClienteCtaCte
        CodigoCliente
        TipoDocCliente
        NroDocCliente
        NombreCliente
        Sexo
        Direccion
        IdLocalidad
        NombreLocalidad
        Telefono
        Celular
        Handicap
        CorreoElectronico
        FechaNacimiento
        FechaAlta
        IdCategoria
        NombreCategoria
        DireccionTrabajo
        IdCobrador
        NombreCobrador
        FechaBaja
        idMotivoBaja
        NombreMotivoBaja
        idProfesion
        NombreProfesion
        Foto
        Observacion
        IdCategoriaMayorEdad
        ImporteCuota
        FechaUltimoAcceso
        EsVisitante
        Matricula
        CBU
        NombreCuenta
        IdCuentaBancariaClase
        DebitoDirecto
        Activo
        IdEstadoCliente
        IdTipoCliente
        VerEnConsultas
        IdCalle
        Altura
        IdCalle2
        Altura2
        IdDadoAltaPor
        HabilitarVisita
        Direccion2
        IdLocalidad2
        RepartoIndependiente
        NivelAutorizacion
        EsClienteGenerico
        UtilizaAppSoporte
        IdFacturarA
        Titular
    End Enum

    ''' <summary>
    ''' Builds a new array on every call from seven Columnas members turned into their names, such
    ''' as "NombreCliente" and "NombreProfesion". A caller may change the returned array without
    ''' affecting later calls, and renaming one of these enum members changes the string returned.
    ''' </summary>
    Public Shared Function GetColumnasContains() As String()
        Return New String() {Socio.Columnas.NombreCliente.ToString, Socio.Columnas.Direccion.ToString, Socio.Columnas.NombreLocalidad.ToString, Socio.Columnas.Telefono.ToString, Socio.Columnas.Celular.ToString, Socio.Columnas.CorreoElectronico.ToString, Socio.Columnas.NombreProfesion.ToString}
    End Function

    Public Property IdCliente() As Long
        Get
            Return _IdCliente
        End Get
        Set(ByVal value As Long)
            _IdCliente = value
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

    ''' <summary>
    ''' Lazy getter: the first read of a Nothing field stores and returns a new default
    ''' TipoDocumento. The property therefore never returns Nothing, but reading it changes the
    ''' object's state. Assigning Nothing resets it, and the next read creates a fresh empty
    ''' instance.
    ''' </summary>
    Public Property TipoDocSocio() As TipoDocumento
        Get
            If _tipoDocSocio Is Nothing Then
                _tipoDocSocio = New TipoDocumento
            End If
            Return _tipoDocSocio
        End Get
        Set(ByVal value As TipoDocumento)
            _tipoDocSocio = value
        End Set
    End Property

    Public Property NroDocSocio() As Long
        Get
            Return _nroDocSocio
        End Get
        Set(ByVal value As Long)
            _nroDocSocio = value
        End Set
    End Property

    Public Property NombreSocio() As String
        Get
            Return _nombreSocio
        End Get
        Set(ByVal value As String)
            _nombreSocio = value
        End Set
    End Property

    Public Property Sexo() As String
        Get
            Return _Sexo
        End Get
        Set(ByVal value As String)
            _Sexo = value
        End Set
    End Property

    ''' <summary>
    ''' Same lazy pattern as TipoDocSocio. The returned object is independent of IdCategoria and
    ''' NombreCategoria, so code that sets only one side leaves the other stale.
    ''' </summary>
    Public Property Categoria() As Categoria
        Get
            If _categoria1 Is Nothing Then
                _categoria1 = New Categoria
            End If
            Return _categoria1
        End Get
        Set(ByVal value As Categoria)
            _categoria1 = value
        End Set
    End Property

    Public Property DireccionCobro() As String
        Get
            Return _direccionCobro
        End Get
        Set(ByVal value As String)
            _direccionCobro = value
        End Set
    End Property

    ''' <summary>
    ''' A read on a Socio with no collector yet returns a default Empleado rather than Nothing. An
    ''' "is there a collector" check has to inspect that object's data instead of testing for
    ''' Nothing.
    ''' </summary>
    Public Property Cobrador() As Empleado
        Get
            If _cobrador Is Nothing Then
                _cobrador = New Empleado
            End If
            Return _cobrador
        End Get
        Set(ByVal value As Empleado)
            _cobrador = value
        End Set
    End Property

    Public Property Profesion() As Profesion
        Get
            If _Profesion Is Nothing Then
                _Profesion = New Profesion
            End If
            Return _Profesion
        End Get
        Set(ByVal value As Profesion)
            _Profesion = value
        End Set
    End Property

    ''' <summary>
    ''' Declared as DateTime while the field is Date, which is the same type in Visual Basic. No
    ''' conversion takes place.
    ''' </summary>
    Public Property FechaBaja() As DateTime
        Get
            Return _fechaBaja
        End Get
        Set(ByVal value As DateTime)
            _fechaBaja = value
        End Set
    End Property

    ''' <summary>
    ''' The lazy creation means a member with no cancellation reason still returns a MotivoBaja
    ''' object. FechaBaja remaining Date.MinValue is the separate, independent indicator.
    ''' </summary>
    Public Property MotivoBaja() As MotivoBaja
        Get
            If _MotivoBaja Is Nothing Then
                _MotivoBaja = New MotivoBaja
            End If
            Return _MotivoBaja
        End Get
        Set(ByVal value As MotivoBaja)
            _MotivoBaja = value
        End Set
    End Property

    Public Property EntregoCertMedico() As Boolean
        Get
            Return _entregoCertMedico
        End Get
        Set(ByVal value As Boolean)
            _entregoCertMedico = value
        End Set
    End Property

    Public Property FechaVencCertMedico() As Date
        Get
            Return _fechaVencCertMedico
        End Get
        Set(ByVal value As Date)
            _fechaVencCertMedico = value
        End Set
    End Property

    ''' <summary>
    ''' Getter and setter pass the reference straight through. An Image replaced here is not
    ''' disposed by this class.
    ''' </summary>
    Public Property Foto() As Image
        Get
            Return _foto
        End Get
        Set(ByVal value As Image)
            _foto = value
        End Set
    End Property

    Public Property Handicap() As Integer
        Get
            Return _handicap
        End Get
        Set(ByVal value As Integer)
            _handicap = value
        End Set
    End Property

    Public Property FechaUltimoAcceso() As Date
        Get
            Return _fechaUltimoAcceso
        End Get
        Set(ByVal value As Date)
            _fechaUltimoAcceso = value
        End Set
    End Property

    Public Property EsVisitante() As Boolean
        Get
            Return _esVisitante
        End Get
        Set(ByVal value As Boolean)
            _esVisitante = value
        End Set
    End Property

    Public Property Matricula() As Integer
        Get
            Return _matricula
        End Get
        Set(ByVal value As Integer)
            _matricula = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal covers a 22-digit bank code without rounding. Any check-digit or length validation
    ''' is outside this class.
    ''' </summary>
    Public Property CBU() As Decimal
        Get
            Return _cbu
        End Get
        Set(ByVal value As Decimal)
            _cbu = value
        End Set
    End Property

    Public Property NombreCuenta() As String
        Get
            Return _nombreCuenta
        End Get
        Set(ByVal value As String)
            _nombreCuenta = value
        End Set
    End Property

    Public Property IdCuentaBancariaClase() As Integer
        Get
            Return _idCuentaBancariaClase
        End Get
        Set(ByVal value As Integer)
            _idCuentaBancariaClase = value
        End Set
    End Property

    Public Property DebitoDirecto() As Boolean
        Get
            Return _debitoDirecto
        End Get
        Set(ByVal value As Boolean)
            _debitoDirecto = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing unless a table has been assigned. The assigned DataTable is shared by
    ''' reference, so rows changed through the property are visible to every holder of that table.
    ''' </summary>
    Public Property GrupoFamiliar() As DataTable
        Get
            Return _GrupoFamiliar
        End Get
        Set(ByVal value As DataTable)
            _GrupoFamiliar = value
        End Set
    End Property

    ''' <summary>
    ''' Same lazy creation as the other object properties: the first read stores a new
    ''' CategoriaFiscal, so the getter never yields Nothing.
    ''' </summary>
    Public Property CategoriaFiscal() As CategoriaFiscal
        Get
            If _categoriaFiscal Is Nothing Then
                _categoriaFiscal = New CategoriaFiscal
            End If
            Return _categoriaFiscal
        End Get
        Set(ByVal value As CategoriaFiscal)
            _categoriaFiscal = value
        End Set
    End Property

    Public Property IdLocalidadTrabajo() As Integer
        Get
            Return _idLocalidadTrabajo
        End Get
        Set(ByVal value As Integer)
            _idLocalidadTrabajo = value
        End Set
    End Property

    Public Property NombreCategoria() As String
        Get
            Return _nombreCategoria
        End Get
        Set(ByVal value As String)
            _nombreCategoria = value
        End Set
    End Property

    Public Property NombreGarante() As String
        Get
            Return _nombreGarante
        End Get
        Set(ByVal value As String)
            _nombreGarante = value
        End Set
    End Property

    Public Property NombreLocalidadTrabajo() As String
        Get
            Return _nombreLocalidadTrabajo
        End Get
        Set(ByVal value As String)
            _nombreLocalidadTrabajo = value
        End Set
    End Property

    ''' <summary>
    ''' The length check runs before trimming, so 98 letters plus 3 trailing spaces (101 characters)
    ''' is rejected even though the trimmed text would fit. Exactly 100 is accepted, and " Ana " is
    ''' stored as "Ana". On rejection a plain Exception is thrown and the old value stays, while
    ''' Nothing fails with NullReferenceException at value.Length.
    ''' </summary>
    Public Property NombreCliente() As String
        Get
            Return _nombreCliente
        End Get
        Set(ByVal value As String)
            If value.Length > 100 Then
                Throw New Exception("El ancho del nombre del cliente no puede exceder los 100 caracteres")
            End If
            _nombreCliente = value.Trim
        End Set
    End Property

    ''' <summary>
    ''' Applies the same 100-character check before trimming as NombreCliente, with the same
    ''' Exception type and the same NullReferenceException when given Nothing.
    ''' </summary>
    Public Property NombreDeFantasia() As String
        Get
            Return _nombreDeFantasia
        End Get
        Set(ByVal value As String)
            If value.Length > 100 Then
                Throw New Exception("El ancho del Nombre de Fantasia no puede exceder los 100 caracteres")
            End If
            _nombreDeFantasia = value.Trim
        End Set
    End Property

    ''' <summary>
    ''' Limited to 100 characters before trimming, like the name fields. Direccion2,
    ''' DireccionTrabajo and DireccionCobro apply no length limit of their own.
    ''' </summary>
    Public Property Direccion() As String
        Get
            Return _direccion
        End Get
        Set(ByVal value As String)
            If value.Length > 100 Then
                Throw New Exception("El ancho de la dirección no puede exceder los 100 caracteres")
            End If
            _direccion = value.Trim
        End Set
    End Property

    ''' <summary>
    ''' Reading this goes through the Localidad getter, so on a fresh Socio it creates an empty
    ''' Localidad and returns that object's IdLocalidad. To change the value, assign a different
    ''' Localidad or change the one that is returned.
    ''' </summary>
    Public ReadOnly Property IdLocalidad() As Integer
        Get
            Return Localidad.IdLocalidad
        End Get
    End Property

    ''' <summary>
    ''' Like IdLocalidad, this is derived from the Localidad object and has no setter of its own. It
    ''' reflects whatever that object holds at the moment it is read.
    ''' </summary>
    Public ReadOnly Property NombreLocalidad() As String
        Get
            Return Localidad.NombreLocalidad
        End Get
    End Property

    ''' <summary>
    ''' The object that IdLocalidad and NombreLocalidad delegate to. Replacing it changes both of
    ''' those read-only properties at once.
    ''' </summary>
    Public Property Localidad() As Localidad
        Get
            If _localidad Is Nothing Then
                _localidad = New Localidad
            End If
            Return _localidad
        End Get
        Set(ByVal value As Localidad)
            _localidad = value
        End Set
    End Property

    ''' <summary>
    ''' Trims before storing, so assigning Nothing throws NullReferenceException at value.Trim. The
    ''' same holds for every setter here that calls Trim.
    ''' </summary>
    Public Property Telefono() As String
        Get
            Return _telefono
        End Get
        Set(ByVal value As String)
            _telefono = value.Trim
        End Set
    End Property

    Public Property Celular() As String
        Get
            Return _celular
        End Get
        Set(ByVal value As String)
            _celular = value.Trim
        End Set
    End Property

    Public Property FechaNacimiento() As DateTime
        Get
            Return _fechaNacimiento
        End Get
        Set(ByVal value As DateTime)
            _fechaNacimiento = value
        End Set
    End Property

    Public Property NroOperacion() As Integer
        Get
            Return _nroOperacion
        End Get
        Set(ByVal value As Integer)
            _nroOperacion = value
        End Set
    End Property

    ''' <summary>
    ''' Only surrounding spaces are removed. No address format is checked, so any text, including an
    ''' empty string, is accepted.
    ''' </summary>
    Public Property CorreoElectronico() As String
        Get
            Return _correoElectronico
        End Get
        Set(ByVal value As String)
            _correoElectronico = value.Trim
        End Set
    End Property

    Public Property NombreTrabajo() As String
        Get
            Return _nombreTrabajo
        End Get
        Set(ByVal value As String)
            _nombreTrabajo = value.Trim
        End Set
    End Property

    Public Property DireccionTrabajo() As String
        Get
            Return _direccionTrabajo
        End Get
        Set(ByVal value As String)
            _direccionTrabajo = value.Trim
        End Set
    End Property

    Public Property TelefonoTrabajo() As String
        Get
            Return _telefonoTrabajo
        End Get
        Set(ByVal value As String)
            _telefonoTrabajo = value.Trim
        End Set
    End Property

    Public Property CorreoTrabajo() As String
        Get
            Return _correoTrabajo
        End Get
        Set(ByVal value As String)
            _correoTrabajo = value.Trim
        End Set
    End Property

    Public Property FechaIngresoTrabajo() As DateTime
        Get
            Return _fechaIngresoTrabajo
        End Get
        Set(ByVal value As DateTime)
            _fechaIngresoTrabajo = value
        End Set
    End Property

    Public Property FechaAlta() As DateTime
        Get
            Return _fechaAlta
        End Get
        Set(ByVal value As DateTime)
            _fechaAlta = value
        End Set
    End Property

    Public Property SaldoPendiente() As Decimal
        Get
            Return _saldoPendiente
        End Get
        Set(ByVal value As Decimal)
            _saldoPendiente = value
        End Set
    End Property

    Public Property IdClienteGarante() As Long
        Get
            Return _IdClienteGarante
        End Get
        Set(ByVal value As Long)
            _IdClienteGarante = value
        End Set
    End Property

    ''' <summary>
    ''' Stored exactly as given, unlike NroDocumentoGarante beside it, which is trimmed.
    ''' </summary>
    Public Property TipoDocumentoGarante() As String
        Get
            Return _tipoDocumentoGarante
        End Get
        Set(ByVal value As String)
            _tipoDocumentoGarante = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as trimmed text, whereas the member's and customer's document numbers are Long. A
    ''' guarantor number with letters or leading zeros therefore survives here.
    ''' </summary>
    Public Property NroDocumentoGarante() As String
        Get
            Return _nroDocumentoGarante
        End Get
        Set(ByVal value As String)
            _nroDocumentoGarante = value.Trim
        End Set
    End Property

    ''' <summary>
    ''' Only trimming is applied. No check digit or length is verified, so a value like "
    ''' 20-12345678-9 " is stored without the outer spaces and otherwise unchanged.
    ''' </summary>
    Public Property Cuit() As String
        Get
            Return _cuit
        End Get
        Set(ByVal value As String)
            _cuit = value.Trim
        End Set
    End Property

    ''' <summary>
    ''' A plain string, separate from the TipoDocumento object behind TipoDocSocio. Setting one
    ''' leaves the other untouched.
    ''' </summary>
    Public Property TipoDocCliente() As String
        Get
            Return _tipoDocCliente
        End Get
        Set(ByVal value As String)
            _tipoDocCliente = value
        End Set
    End Property

    Public Property NroDocCliente() As Long
        Get
            Return _nroDocCliente
        End Get
        Set(ByVal value As Long)
            _nroDocCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Lazily creates a default Empleado on first read, independent of the Cobrador and DadoAltaPor
    ''' fields that use the same type.
    ''' </summary>
    Public Property Vendedor() As Empleado
        Get
            If _vendedor Is Nothing Then
                _vendedor = New Empleado
            End If
            Return _vendedor
        End Get
        Set(ByVal value As Empleado)
            _vendedor = value
        End Set
    End Property

    Public Property Observacion() As String
        Get
            Return _observacion
        End Get
        Set(ByVal value As String)
            _observacion = value.Trim
        End Set
    End Property

    Public Property IdListaPrecios() As Integer
        Get
            Return _idListaPrecios
        End Get
        Set(ByVal value As Integer)
            _idListaPrecios = value
        End Set
    End Property

    ''' <summary>
    ''' Same lazy pattern: the first read stores a new ZonaGeografica, so reading has a side effect
    ''' on a Socio that has none yet.
    ''' </summary>
    Public Property ZonaGeografica() As ZonaGeografica
        Get
            If _zonaGeografica Is Nothing Then
                _zonaGeografica = New ZonaGeografica
            End If
            Return _zonaGeografica
        End Get
        Set(ByVal value As ZonaGeografica)
            _zonaGeografica = value
        End Set
    End Property

    Public Property LimiteDeCredito() As Decimal
        Get
            Return _limiteDeCredito
        End Get
        Set(ByVal value As Decimal)
            _limiteDeCredito = value
        End Set
    End Property

    Public Property LimiteDiasVtoFactura() As Integer
        Get
            Return _limiteDiasVtoFactura
        End Get
        Set(ByVal value As Integer)
            _limiteDiasVtoFactura = value
        End Set
    End Property

    Public Property IdSucursalAsociada() As Integer
        Get
            Return _idSucursalAsociada
        End Get
        Set(ByVal value As Integer)
            _idSucursalAsociada = value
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

    ''' <summary>
    ''' Only a stored flag. Setting it does not change DescuentoRecargoPorc or
    ''' DescuentoRecargoPorc2, and reading the percentages does not consult it.
    ''' </summary>
    Public Property CambioDescuentoRecargoPorc() As Boolean
        Get
            Return _cambiodescuentoRecargoPorc
        End Get
        Set(ByVal value As Boolean)
            _cambiodescuentoRecargoPorc = value
        End Set
    End Property

    Public Property DescuentoRecargoPorc() As Decimal
        Get
            Return _descuentoRecargoPorc
        End Get
        Set(ByVal value As Decimal)
            _descuentoRecargoPorc = value
        End Set
    End Property

    Public Property Activo() As Boolean
        Get
            Return _activo
        End Get
        Set(ByVal value As Boolean)
            _activo = value
        End Set
    End Property

    Public Property IdTipoComprobante() As String
        Get
            Return _idtipoComprobante
        End Get
        Set(ByVal value As String)
            _idtipoComprobante = value
        End Set
    End Property

    Public Property IdFormasPago() As Integer
        Get
            Return _idFormasPago
        End Get
        Set(ByVal value As Integer)
            _idFormasPago = value
        End Set
    End Property

    Public Property IdTransportista() As Integer
        Get
            Return _idTransportista
        End Get
        Set(ByVal value As Integer)
            _idTransportista = value
        End Set
    End Property

    Public Property NombreTransportista() As String
        Get
            Return _nombreTransportista
        End Get
        Set(ByVal value As String)
            _nombreTransportista = value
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
    ''' The setter parameter is written as Data.DataTable, which is the same type as the getter's
    ''' DataTable. The field stays Nothing until it is assigned.
    ''' </summary>
    Public Property Actividades() As DataTable
        Get
            Return _actividades
        End Get
        Set(ByVal value As Data.DataTable)
            _actividades = value
        End Set
    End Property

    Public Property Direcciones() As DataTable
        Get
            Return _direcciones
        End Get
        Set(ByVal value As DataTable)
            _direcciones = value
        End Set
    End Property

    Public Property NumeroLote() As Long
        Get
            Return _NumeroLote
        End Get
        Set(ByVal value As Long)
            _NumeroLote = value
        End Set
    End Property

    ''' <summary>
    ''' Latitude and longitude default to 0 and 0. The class cannot tell a missing location from the
    ''' actual point at zero latitude and zero longitude.
    ''' </summary>
    Public Property GeoLocalizacionLat() As Double
        Get
            Return _GeoLocalizacionLat
        End Get
        Set(ByVal value As Double)
            _GeoLocalizacionLat = value
        End Set
    End Property

    Public Property GeoLocalizacionLng() As Double
        Get
            Return _GeoLocalizacionLng
        End Get
        Set(ByVal value As Double)
            _GeoLocalizacionLng = value
        End Set
    End Property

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


    Public Property DescuentoRecargoPorc2() As Decimal
        Get
            Return _descuentoRecargoPorc2
        End Get
        Set(ByVal value As Decimal)
            _descuentoRecargoPorc2 = value
        End Set
    End Property

    Public Property IdClienteCtaCte() As Long
        Get
            Return _idClienteCtaCte
        End Get
        Set(ByVal value As Long)
            _idClienteCtaCte = value
        End Set
    End Property

    Public Property PaginaWeb() As String
        Get
            Return _paginaWeb
        End Get
        Set(ByVal value As String)
            _paginaWeb = value
        End Set
    End Property

    Public Property ModificarDatos() As Boolean
        Get
            Return _modificarDatos
        End Get
        Set(ByVal value As Boolean)
            _modificarDatos = value
        End Set
    End Property

    Public Property EsResidente() As Boolean
        Get
            Return _esResidente
        End Get
        Set(ByVal value As Boolean)
            _esResidente = value
        End Set
    End Property

    Public Property IdCategoria() As Integer
        Get
            Return _idCategoria
        End Get
        Set(ByVal value As Integer)
            _idCategoria = value
        End Set
    End Property

    Public Property Categorias() As DataTable
        Get
            Return _categorias
        End Get
        Set(ByVal value As Data.DataTable)
            _categorias = value
        End Set
    End Property

    Public Property IdEstado() As Integer
        Get
            Return _idEstado
        End Get
        Set(ByVal value As Integer)
            _idEstado = value
        End Set
    End Property

    Public Property IdTipoCliente() As Integer
        Get
            Return _idTipoCliente
        End Get
        Set(ByVal value As Integer)
            _idTipoCliente = value
        End Set
    End Property

    Public Property VerEnConsultas() As Boolean
        Get
            Return _VerEnConsultas
        End Get
        Set(ByVal value As Boolean)
            _VerEnConsultas = value
        End Set
    End Property

    ''' <summary>
    ''' The lazy getter returns a new Calle when none is set. Altura is stored separately and is not
    ''' checked against the street.
    ''' </summary>
    Public Property Calle() As Calle
        Get
            If _Calle Is Nothing Then
                _Calle = New Calle
            End If
            Return _Calle
        End Get
        Set(ByVal value As Calle)
            _Calle = value
        End Set
    End Property

    Public Property Altura() As Integer
        Get
            Return _Altura
        End Get
        Set(ByVal value As Integer)
            _Altura = value
        End Set
    End Property

    Public Property Calle2() As Calle
        Get
            If _Calle2 Is Nothing Then
                _Calle2 = New Calle
            End If
            Return _Calle2
        End Get
        Set(ByVal value As Calle)
            _Calle2 = value
        End Set
    End Property

    Public Property Altura2() As Integer
        Get
            Return _Altura2
        End Get
        Set(ByVal value As Integer)
            _Altura2 = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a default Empleado on a fresh Socio, separate from Vendedor and Cobrador.
    ''' </summary>
    Public Property DadoAltaPor() As Empleado
        Get
            If _DadoAltaPor Is Nothing Then
                _DadoAltaPor = New Empleado
            End If
            Return _DadoAltaPor
        End Get
        Set(ByVal value As Empleado)
            _DadoAltaPor = value
        End Set
    End Property

    Public Property HabilitarVisita() As Boolean
        Get
            Return _HabilitarVisita
        End Get
        Set(ByVal value As Boolean)
            _HabilitarVisita = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as given, with no trim and no length limit, unlike Direccion. IdLocalidad2 holds its
    ''' locality as a plain id rather than a Localidad object.
    ''' </summary>
    Public Property Direccion2() As String
        Get
            Return _Direccion2
        End Get
        Set(ByVal value As String)
            _Direccion2 = value
        End Set
    End Property

    Public Property IdLocalidad2() As Integer
        Get
            Return _IdLocalidad2
        End Get
        Set(ByVal value As Integer)
            _IdLocalidad2 = value
        End Set
    End Property

    Public Property RepartoIndependiente() As Boolean
        Get
            Return _RepartoIndependiente
        End Get
        Set(ByVal value As Boolean)
            _RepartoIndependiente = value
        End Set
    End Property

    Public Property NivelAutorizacion() As Short
        Get
            Return _NivelAutorizacion
        End Get
        Set(ByVal value As Short)
            _NivelAutorizacion = value
        End Set
    End Property

    Public Property EsClienteGenerico() As Boolean
        Get
            Return _EsClienteGenerico
        End Get
        Set(ByVal value As Boolean)
            _EsClienteGenerico = value
        End Set
    End Property

    Public Property UtilizaAppSoporte() As Boolean
        Get
            Return _UtilizaAppSoporte
        End Get
        Set(ByVal value As Boolean)
            _UtilizaAppSoporte = value
        End Set
    End Property

    Public Property CodigoClienteLetras() As String
        Get
            Return _CodigoClienteLetras
        End Get
        Set(ByVal value As String)
            _CodigoClienteLetras = value
        End Set
    End Property

    Public Property SiMovilIdUsuario() As String
        Get
            Return _SiMovilIdUsuario
        End Get
        Set(ByVal value As String)
            _SiMovilIdUsuario = value
        End Set
    End Property

    ''' <summary>
    ''' Stored and returned exactly as given, with no trimming or transformation in this class.
    ''' </summary>
    Public Property SiMovilClave() As String
        Get
            Return _SiMovilClave
        End Get
        Set(ByVal value As String)
            _SiMovilClave = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to SEGUNCATEGORIAFISCAL because the field is never initialized. Assigning an
    ''' integer outside 0 to 2 through a conversion is not rejected here.
    ''' </summary>
    Public Property Alicuota2deProducto() As Alicuota2DeProductoSegun
        Get
            Return _Alicuota2deProducto
        End Get
        Set(ByVal value As Alicuota2DeProductoSegun)
            _Alicuota2deProducto = value
        End Set
    End Property

    Public Property CertificadoMiPyme() As Boolean
        Get
            Return _CertificadoMiPyme
        End Get
        Set(ByVal value As Boolean)
            _CertificadoMiPyme = value
        End Set
    End Property

End Class

''' <summary>
''' Small entity listing a family member by id, code, document and name, with a Columnas enum of
''' matching member names. Unlike Socio, the document type here is a plain string.
''' </summary>
Public Class SocioFamiliar
    'Datos del Socio
    Inherits Brivitia.Entidades.Entidad
    ''' <summary>
    ''' Member names match this class's own property names one to one, with values from IdSocio = 0
    ''' to NombreSocio = 4.
    ''' </summary>
    Enum Columnas
        IdSocio
        CodigoSocio
        TipoDocSocio
        NroDocSocio
        NombreSocio
    End Enum

    Private _IdSocio As Long
    Private _CodigoSocio As Long
    ''' <summary>
    ''' Plain text, while Socio exposes its document type as a TipoDocumento object. Converting
    ''' between the two is left to callers.
    ''' </summary>
    Private _TipoDocSocio As String
    Private _NroDocSocio As Long
    Private _NombreSocio As String

    Public Property IdSocio() As Long
        Get
            Return _IdSocio
        End Get
        Set(ByVal value As Long)
            _IdSocio = value
        End Set
    End Property

    Public Property CodigoSocio() As Long
        Get
            Return _CodigoSocio
        End Get
        Set(ByVal value As Long)
            _CodigoSocio = value
        End Set
    End Property

    Public Property TipoDocSocio() As String
        Get
            Return _TipoDocSocio
        End Get
        Set(ByVal value As String)
            _TipoDocSocio = value
        End Set
    End Property

    Public Property NroDocSocio() As Long
        Get
            Return _NroDocSocio
        End Get
        Set(ByVal value As Long)
            _NroDocSocio = value
        End Set
    End Property

    Public Property NombreSocio() As String
        Get
            Return _NombreSocio
        End Get
        Set(ByVal value As String)
            _NombreSocio = value
        End Set
    End Property


End Class

''' <summary>
''' Serializable entity pairing a Socio with a timestamp and a text item. Its Columnas enum names
''' the document type and number rather than an id, together with the timestamp and the item.
''' </summary>
<Serializable()> _
Public Class SocioHistoria
    Inherits Brivitia.Entidades.Entidad
    Enum Columnas
        TipoDocSocio
        NroDocSocio
        FechaHoraItem
        Item
    End Enum


    Private _socio As Socio
    Private _fechaHoraItem As DateTime
    Private _item As String

    ''' <summary>
    ''' Lazy getter: a history entry that was never given a member creates and keeps an empty Socio
    ''' on first read. Because that Socio initializes its date fields from Date.Now, each such read
    ''' captures the current time.
    ''' </summary>
    Public Property Socio() As Socio
        Get
            If _socio Is Nothing Then
                _socio = New Socio
            End If
            Return _socio
        End Get
        Set(ByVal value As Socio)
            _socio = value
        End Set
    End Property

    ''' <summary>
    ''' Starts at DateTime.MinValue until assigned, since the field has no initializer.
    ''' </summary>
    Public Property FechaHoraItem() As DateTime
        Get
            Return _fechaHoraItem
        End Get
        Set(ByVal value As DateTime)
            _fechaHoraItem = value
        End Set
    End Property

    Public Property Item() As String
        Get
            Return _item
        End Get
        Set(ByVal value As String)
            _item = value
        End Set
    End Property
End Class

''' <summary>
''' Serializable rate entity for a court and a time band, carrying a Description attribute of
''' "Tarifa". It stores a court id and name, two amounts and two hour strings, and its Columnas
''' members use the same names as its properties, mostly with the same casing.
''' </summary>
<Serializable()> _
<Description("Tarifa")>
Public Class Tarifa
    Inherits Brivitia.Entidades.Entidad
    Enum Columnas
        idTarifa
        horaDesde
        horaHasta
        idcancha
        monto
        MontoVisitante
        NombreCancha
    End Enum

    Private _idCancha As Integer
    Private _NombreCancha As String
    Private _monto As Decimal
    Private _MontoVisitante As Decimal
    ''' <summary>
    ''' Both hour bounds are kept as text, with no parsing, format check or check that horaDesde
    ''' comes before horaHasta.
    ''' </summary>
    Private _horaHasta As String
    Private _horaDesde As String
    Private _idtarifa As Integer

    Public Property idCancha() As Integer
        Get
            Return _idCancha
        End Get
        Set(ByVal value As Integer)
            _idCancha = value
        End Set
    End Property

    Public Property NombreCancha() As String
        Get
            Return _NombreCancha
        End Get
        Set(ByVal value As String)
            _NombreCancha = value
        End Set
    End Property

    ''' <summary>
    ''' Two independent amounts, monto and MontoVisitante. Choosing between them is up to callers,
    ''' and neither is derived from the other.
    ''' </summary>
    Public Property monto() As Decimal
        Get
            Return _monto
        End Get
        Set(ByVal value As Decimal)
            _monto = value
        End Set
    End Property

    Public Property MontoVisitante() As Decimal
        Get
            Return _MontoVisitante
        End Get
        Set(ByVal value As Decimal)
            _MontoVisitante = value
        End Set
    End Property

    Public Property horaHasta() As String
        Get
            Return _horaHasta
        End Get
        Set(ByVal value As String)
            _horaHasta = value
        End Set
    End Property

    Public Property horaDesde() As String
        Get
            Return _horaDesde
        End Get
        Set(ByVal value As String)
            _horaDesde = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to 0 until assigned. The Columnas member for this value is spelled idTarifa, while
    ''' the property is idtarifa.
    ''' </summary>
    Public Property idtarifa() As Integer
        Get
            Return _idtarifa
        End Get
        Set(ByVal value As Integer)
            _idtarifa = value
        End Set
    End Property


End Class
