' Holds a client record as a data-contract entity and converts it into the separate
' Brivitia.Entidades.Cliente type. Every object- or list-typed property except CuentaContable
' creates an empty instance on first read, so callers can chain into it, for example
' Categoria.IdCategoria or TipoDocCliente.TipoDocumento, without null checks; both conversion
' methods depend on that. GetEntidadClienteDelSiGA copies members one by one and shares nested
' objects with the copy. GetEntidadClienteDelSiGA2 round-trips the client through XmlSerializer,
' then patches the members whose names or types differ. On a failed read it saves the XML, with
' credential elements blanked by XmlSinClaves, and rethrows with context.
Imports System.Runtime.Serialization
Imports Brivitia.Entidades
Imports System.IO
Imports System.Text

''' <summary>
''' Clase que representa un Cliente en CysaBex.
''' </summary>
<DataContract()>
Public Class Cliente
    Inherits Entidad
#Region "Constructores"

    ''' <summary>
    ''' Only this constructor sets PublicarEnWeb to True. Data-contract deserialization does not run
    ''' constructors or field initializers, and PublicarEnWeb has no DataMember, so an instance
    ''' rebuilt that way reads False.
    ''' </summary>
    Public Sub New()
        Me.PublicarEnWeb = True
    End Sub
#End Region

#Region "Atributos"

    ''' <summary>
    ''' Backing fields for the lazily created properties below. A stored Nothing is replaced by a
    ''' fresh default instance on the next read, so these properties never return Nothing, and "not
    ''' set" cannot be told apart from "empty".
    ''' </summary>
    Private _categoria As Categoria
    Private _categoriaFiscal As Brivitia.Entidades.CategoriaFiscal
    Private _tipoSociedad As Brivitia.Entidades.TipoSociedad
    Private _localidad As Brivitia.Entidades.Localidad
    Private _tipoDocCliente As Brivitia.Entidades.TipoDocumento
    Private _estadoCivil As EstadoCivil
    Private _nacionalidad As Nacionalidad
    Private _tipoTimonel As Brivitia.Entidades.TipoTimonel
    ''' <summary>
    ''' The initializers on this and the later fields apply only when the constructor runs. A new
    ''' client therefore starts inactive, with "" rather than Nothing for the string fields and 0
    ''' for the numeric ones.
    ''' </summary>
    Private _activo As Boolean = False
    Private _embarcaciones As List(Of EmbarcacionCliente)
    Private _accionesClientes As List(Of AccionCliente)
    Private _camasClientes As List(Of CamaCliente)
    Private _banco As Brivitia.Entidades.Banco
    Private _cuentaBancariaClase As Brivitia.Entidades.CuentaBancariaClase
    Private _ingresosBrutos As String = ""
    Private _idCondicionGanancias As Short = 0
    Private _idCondicionIngresosBrutos As Short = 0
    Private _idClienteCtaCte As Long = 0
    Private _idtipoComprobante As String = ""
    Private _vendedor As Brivitia.Entidades.Empleado
    Private _zonaGeografica As Brivitia.Entidades.ZonaGeografica
    Private _limiteDeCredito As Decimal = 0
    Private _descuentoRecargoPorc As Decimal = 0
    Private _descuentoRecargoPorc2 As Decimal = 0
    Private _estadoCliente As Brivitia.Entidades.EstadoCliente

#End Region

#Region "Propiedades"

    <DataMember()>
    Public Property IdCliente As Long

    ''' <summary>
    ''' Properties without DataMember, like this one, are skipped by data-contract serialization.
    ''' XmlSerializer in GetEntidadClienteDelSiGA2 ignores those attributes and still writes every
    ''' public read/write property.
    ''' </summary>
    Public Property RecibeNotificaciones As Boolean

    <DataMember()>
    Public Property CodigoCliente As Long

    <DataMember()>
    Public Property NombreCliente As String

    <DataMember()>
    Public Property Categoria As Categoria
        Get
            ' Reading the property is enough to create and keep the default object, so even an
            ' XmlSerializer pass or a plain copy leaves this client holding it.
            If _categoria Is Nothing Then
                _categoria = New Categoria()
            End If
            Return _categoria
        End Get
        Set(value As Categoria)
            _categoria = value
        End Set
    End Property

    <DataMember()>
    Public Property IdTipoPersona As String

    <DataMember()>
    Public Property AccionesAdquiridas As Integer

    <DataMember()>
    Public Property SaldoAcciones As Integer

    <DataMember()>
    Public Property CamasAsignadas As Integer

    <DataMember()>
    Public Property FechaFirmaMandato As Date

    <DataMember()>
    Public Property ApellidoMaterno As String

    <DataMember()>
    Public Property CategoriaFiscal As Brivitia.Entidades.CategoriaFiscal
        Get
            If _categoriaFiscal Is Nothing Then
                _categoriaFiscal = New Brivitia.Entidades.CategoriaFiscal()
            End If
            Return _categoriaFiscal
        End Get
        Set(value As Brivitia.Entidades.CategoriaFiscal)
            _categoriaFiscal = value
        End Set
    End Property

    <DataMember()>
    Public Property TipoSociedad As Brivitia.Entidades.TipoSociedad
        Get
            If _tipoSociedad Is Nothing Then
                _tipoSociedad = New Brivitia.Entidades.TipoSociedad()
            End If
            Return _tipoSociedad
        End Get
        Set(value As Brivitia.Entidades.TipoSociedad)
            _tipoSociedad = value
        End Set
    End Property

    <DataMember()>
    Public Property NombreDeFantasia As String

    <DataMember()>
    Public Property Direccion As String

    <DataMember()>
    Public Property Localidad As Brivitia.Entidades.Localidad
        Get
            If _localidad Is Nothing Then
                _localidad = New Brivitia.Entidades.Localidad()
            End If
            Return _localidad
        End Get
        Set(value As Brivitia.Entidades.Localidad)
            _localidad = value
        End Set
    End Property

    <DataMember()>
    Public Property Telefono As String

    <DataMember()>
    Public Property Celular As String


    <DataMember()>
    Public Property CorreoElectronico As String

    ''' <summary>
    ''' Date members without a value keep the default Date value rather than Nothing.
    ''' FechaVtoCredencial below is the only nullable date in the class.
    ''' </summary>
    <DataMember()>
    Public Property FechaNacimiento As Date

    <DataMember()>
    Public Property TipoDocCliente As Brivitia.Entidades.TipoDocumento
        Get
            If _tipoDocCliente Is Nothing Then
                _tipoDocCliente = New Brivitia.Entidades.TipoDocumento()
            End If
            Return _tipoDocCliente
        End Get
        Set(value As Brivitia.Entidades.TipoDocumento)
            _tipoDocCliente = value
        End Set
    End Property

    <DataMember()>
    Public Property NroDocCliente As Long

    ''' <summary>
    ''' Stored as a number here but handed to the target type as text via ToString, so a zero value
    ''' becomes "0".
    ''' </summary>
    <DataMember()>
    Public Property CUIT As Long

    <DataMember()>
    Public Property EstadoCivil As EstadoCivil
        Get
            If _estadoCivil Is Nothing Then
                _estadoCivil = New EstadoCivil()
            End If
            Return _estadoCivil
        End Get
        Set(value As EstadoCivil)
            _estadoCivil = value
        End Set
    End Property

    <DataMember()>
    Public Property Nacionalidad As Nacionalidad
        Get
            If _nacionalidad Is Nothing Then
                _nacionalidad = New Nacionalidad()
            End If
            Return _nacionalidad
        End Get
        Set(value As Nacionalidad)
            _nacionalidad = value
        End Set
    End Property

    ''' <summary>
    ''' Not a DataMember, unlike CodigoClienteConyuge and NombreClienteConyuge, so only the code and
    ''' name of the spouse travel through data-contract serialization.
    ''' </summary>
    Public Property IdClienteConyuge As Long

    <DataMember()>
    Public Property CodigoClienteConyuge As Long

    <DataMember()>
    Public Property NombreClienteConyuge As String

    <DataMember()>
    Public Property TipoTimonel As Brivitia.Entidades.TipoTimonel
        Get
            If _tipoTimonel Is Nothing Then
                _tipoTimonel = New Brivitia.Entidades.TipoTimonel()
            End If
            Return _tipoTimonel
        End Get
        Set(value As Brivitia.Entidades.TipoTimonel)
            _tipoTimonel = value
        End Set
    End Property

    <DataMember()>
    Public Property NumeroCarnetTimonel As String

    <DataMember()>
    Public Property FechaEstatuto As Date

    <DataMember()>
    Public Property FechaActaDistribucionCargos As Date

    <DataMember()>
    Public Property FechaPoder As Date

    <DataMember()>
    Public Property FechaContratoSocial As Date

    <DataMember()>
    Public Property FechaDesignacionGerente As Date

    <DataMember()>
    Public Property Observacion As String

    <DataMember()>
    Public Property Notificacion As String

    <DataMember()>
    Public Property Foto As Byte()

    <DataMember()>
    Public Property FechaAlta As Date

    <DataMember()>
    Public Property Activo As Boolean
        Get
            Return _activo
        End Get
        Set(value As Boolean)
            _activo = value
        End Set
    End Property

    <DataMember()>
    Public Property Estado As String

    <DataMember()>
    Public Property Embarcaciones As List(Of EmbarcacionCliente)
        Get
            ' Embarcaciones is never Nothing, so GetEmbarcacionesPorSituacion can loop over it
            ' directly. An absent list simply yields an empty result.
            If _embarcaciones Is Nothing Then
                _embarcaciones = New List(Of EmbarcacionCliente)()
            End If
            Return _embarcaciones
        End Get
        Set(value As List(Of EmbarcacionCliente))
            _embarcaciones = value
        End Set
    End Property

    <DataMember()>
    Public Property ClaveWeb As String

    <DataMember()>
    Public Property Acciones As List(Of AccionCliente)
        Get
            If _accionesClientes Is Nothing Then
                _accionesClientes = New List(Of AccionCliente)()
            End If
            Return _accionesClientes
        End Get
        Set(value As List(Of AccionCliente))
            _accionesClientes = value
        End Set
    End Property

    <DataMember()>
    Public Property Camas As List(Of CamaCliente)
        Get
            If _camasClientes Is Nothing Then
                _camasClientes = New List(Of CamaCliente)()
            End If
            Return _camasClientes
        End Get
        Set(value As List(Of CamaCliente))
            _camasClientes = value
        End Set
    End Property

    Public Property CBU As String

    Public Property Banco As Brivitia.Entidades.Banco
        Get
            If _banco Is Nothing Then
                _banco = New Brivitia.Entidades.Banco()
            End If
            Return _banco
        End Get
        Set(value As Brivitia.Entidades.Banco)
            _banco = value
        End Set
    End Property

    Public Property CuentaBancariaClase As Brivitia.Entidades.CuentaBancariaClase
        Get
            If _cuentaBancariaClase Is Nothing Then
                _cuentaBancariaClase = New Brivitia.Entidades.CuentaBancariaClase()
            End If
            Return _cuentaBancariaClase
        End Get
        Set(value As Brivitia.Entidades.CuentaBancariaClase)
            _cuentaBancariaClase = value
        End Set
    End Property

    Public Property NumeroCuentaBancaria As String

    <DataMember()>
    Public Property IdCobrador As Integer

    Public Property IngresosBrutos As String
        Get
            Return _ingresosBrutos
        End Get
        Set(value As String)
            _ingresosBrutos = value
        End Set
    End Property

    <DataMember()>
    Public Property IdCondicionGanancias As Short
        Get
            Return _idCondicionGanancias
        End Get
        Set(value As Short)
            _idCondicionGanancias = value
        End Set
    End Property

    <DataMember()>
    Public Property IdCondicionIngresosBrutos As Short
        Get
            Return _idCondicionIngresosBrutos
        End Get
        Set(value As Short)
            _idCondicionIngresosBrutos = value
        End Set
    End Property

    Public Property InscriptoIBStaFe As Boolean

    Public Property LocalIB As Boolean

    Public Property ConvMultilateralIB As Boolean

    Public Property Actividades As DataTable

    <DataMember()>
    Public Property IdTarjeta As Integer

    <DataMember()>
    Public Property NroTarjeta As Long

    Public Property IdClienteCtaCte As Long
        Get
            Return _idClienteCtaCte
        End Get
        Set(value As Long)
            _idClienteCtaCte = value
        End Set
    End Property

    Public Property Direcciones As DataTable

    <DataMember()>
    Public Property CuitCtaBancaria As Long

    Public Property IdTipoComprobante As String
        Get
            Return _idtipoComprobante
        End Get
        Set(value As String)
            _idtipoComprobante = value
        End Set
    End Property

    Public Property IdTipoDeExension As Short

    Public Property AnioExension As Integer

    Public Property NroCertExension As String

    Public Property NroCertPropio As String

    <DataMember()>
    Public Property FechaVtoCarnet As Date

    ''' <summary>
    ''' Nullable so a missing expiry can be told apart from a real one, unlike the plain Date fields
    ''' above.
    ''' </summary>
    <DataMember()>
    Public Property FechaVtoCredencial As Date?

    <DataMember()>
    Public Property IdentificacionCred As String

    Public Property NivelAutorizacion As Short

    Public Property EsClienteGenerico As Boolean

    Public Property SiMovilIdUsuario As String

    Public Property SiMovilClave As String

    Public Property PublicarEnWeb As Boolean

    Public Property Vendedor As Brivitia.Entidades.Empleado
        Get
            If _vendedor Is Nothing Then
                _vendedor = New Brivitia.Entidades.Empleado()
            End If
            Return _vendedor
        End Get
        Set(value As Brivitia.Entidades.Empleado)
            _vendedor = value
        End Set
    End Property

    Public Property IdListaPrecios As Integer

    Public Property ZonaGeografica As Brivitia.Entidades.ZonaGeografica
        Get
            If _zonaGeografica Is Nothing Then
                _zonaGeografica = New Brivitia.Entidades.ZonaGeografica()
            End If
            Return _zonaGeografica
        End Get
        Set(value As Brivitia.Entidades.ZonaGeografica)
            _zonaGeografica = value
        End Set
    End Property

    Public Property LimiteDeCredito As Decimal
        Get
            Return _limiteDeCredito
        End Get
        Set(value As Decimal)
            _limiteDeCredito = value
        End Set
    End Property

    Public Property DescuentoRecargoPorc As Decimal
        Get
            Return _descuentoRecargoPorc
        End Get
        Set(value As Decimal)
            _descuentoRecargoPorc = value
        End Set
    End Property

    Public Property DescuentoRecargoPorc2 As Decimal
        Get
            Return _descuentoRecargoPorc2
        End Get
        Set(value As Decimal)
            _descuentoRecargoPorc2 = value
        End Set
    End Property

    Public Property EstadoCliente As Brivitia.Entidades.EstadoCliente
        Get
            If _estadoCliente Is Nothing Then
                _estadoCliente = New Brivitia.Entidades.EstadoCliente()
            End If
            Return _estadoCliente
        End Get
        Set(value As Brivitia.Entidades.EstadoCliente)
            _estadoCliente = value
        End Set
    End Property

    ''' <summary>
    ''' Cuenta contable asociada al cliente
    ''' </summary>
    Public Property CuentaContable As Brivitia.Entidades.ContabilidadCuenta

    ''' <summary>
    ''' Read-only and computed, so neither serializer writes it. It yields 0 when no CuentaContable
    ''' is assigned, because CuentaContable, unlike the other object properties, is not created
    ''' lazily.
    ''' </summary>
    Public ReadOnly Property IdCuentaContable As Long
        Get
            Return If(CuentaContable Is Nothing, 0, CuentaContable.IdCuenta)
        End Get
    End Property


#End Region

    ''' <summary>
    ''' Builds the target entity with an object initializer. Nested objects such as CategoriaFiscal,
    ''' Localidad, Vendedor, ZonaGeografica and the Actividades table are assigned by reference, so
    ''' changes made through the copy also show on this client. Reading them here creates empty
    ''' defaults on this client if they were unset. IdSucursal, Password and Usuario come from the
    ''' base Entidad. Categoria becomes just its IdCategoria, CUIT becomes its text form, and
    ''' TipoDocCliente becomes its TipoDocumento member.
    ''' </summary>
    Public Function GetEntidadClienteDelSiGA() As Brivitia.Entidades.Cliente
        Return New Brivitia.Entidades.Cliente() With {
            .Actividades = Actividades,
            .Activo = Activo,
            .CategoriaFiscal = CategoriaFiscal,
            .IdCategoria = Me.Categoria.IdCategoria,
            .Celular = Celular,
            .CodigoCliente = CodigoCliente,
            .InscriptoIBStaFe = InscriptoIBStaFe,
            .ConvMultilateralIB = ConvMultilateralIB,
            .CorreoElectronico = CorreoElectronico,
            .Cuit = CUIT.ToString,
            .Direccion = Direccion,
            .FechaAlta = FechaAlta,
            .FechaNacimiento = FechaNacimiento,
            .IdCliente = IdCliente,
            .IdClienteCtaCte = IdClienteCtaCte,
            .IdSucursal = IdSucursal,
            .IngresosBrutos = IngresosBrutos,
            .LocalIB = LocalIB,
            .Localidad = Localidad,
            .NombreCliente = NombreCliente,
            .NroDocCliente = NroDocCliente,
            .Observacion = Observacion,
            .Password = Password,
            .Telefono = Telefono,
            .TipoDocCliente = TipoDocCliente.TipoDocumento,
            .Usuario = Usuario,
            .IdTipoComprobante = IdTipoComprobante,
            .IdTipoDeExension = IdTipoDeExension,
            .AnioExension = AnioExension,
            .NroCertExension = NroCertExension,
            .NroCertPropio = NroCertPropio,
            .Vendedor = Vendedor,
            .IdListaPrecios = IdListaPrecios,
            .ZonaGeografica = ZonaGeografica,
            .LimiteDeCredito = LimiteDeCredito,
            .DescuentoRecargoPorc = DescuentoRecargoPorc,
            .DescuentoRecargoPorc2 = DescuentoRecargoPorc2,
            .EsClienteGenerico = EsClienteGenerico,
            .SiMovilIdUsuario = SiMovilIdUsuario,
            .SiMovilClave = SiMovilClave,
            .PublicarEnWeb = PublicarEnWeb
        }
    End Function

    ''' <summary>
    ''' Returns a new list holding the same EmbarcacionCliente objects whose boat's Situacion text
    ''' equals the enum member's name, not its numeric value. Renaming an enum member therefore
    ''' stops it matching stored Situacion values. When nothing matches, the result is an empty
    ''' list, never Nothing.
    ''' </summary>
    Public Function GetEmbarcacionesPorSituacion(situacion As Embarcacion.Situaciones) As List(Of EmbarcacionCliente)

        Dim embarcacionesClienteSitActual As New List(Of EmbarcacionCliente)

        For Each embarcacionCliente As EmbarcacionCliente In Me.Embarcaciones
            If embarcacionCliente.Embarcacion.Situacion = situacion.ToString Then
                embarcacionesClienteSitActual.Add(embarcacionCliente)
            End If
        Next

        Return embarcacionesClienteSitActual

    End Function

    ''' <summary>
    ''' Devuelve una nueva entidad Cliente con los mismos valores que una entidad de siGA.Entidades.Cliente. Usado para traspaso de datos desde CysaBex a SIgA
    ''' IMPORTANTE: debe tener las mismas propiedades que siGA.Entidades.Cliente
    ''' </summary>
    ''' <returns>Devuele un nuevo Cliente</returns>
    ''' <remarks>Esta funcionalidad usa serialización XML</remarks>
    Public Function GetEntidadClienteDelSiGA2() As Brivitia.Entidades.Cliente
        ' The outer handler wraps any failure, including one raised while serializing, with the
        ' client's code and name. A deserialization failure therefore arrives as two nested
        ' exceptions, each keeping the original as InnerException.
        Try
            Dim datoEntidadCliente As Cliente = Me
            Using output As New IO.MemoryStream()
                ' Built from the runtime type, so properties of a derived class are written too.
                Dim xmls As New Xml.Serialization.XmlSerializer(datoEntidadCliente.GetType)
                xmls.Serialize(output, datoEntidadCliente)

                ' Rebobino el stream para leer desde el principio
                output.Position = 0

                ' XmlSerializer matches elements by name and, by default, skips elements the
                ' target type lacks. Only properties whose names and types agree between the two
                ' classes carry over. Because both classes are named Cliente, the root element
                ' name written for this type is the one the target expects, unless attributes
                ' change it.
                Dim xmlsDeserializador As New Xml.Serialization.XmlSerializer(GetType(Brivitia.Entidades.Cliente))
                Try
                    Dim c As Brivitia.Entidades.Cliente = xmlsDeserializador.Deserialize(output)

                    ' IMPORTANTE: hay propiedades que son sobrecargadas, que no se pueden serializar. 
                    ' Por lo tanto hay que copiar los valores a mano
                    c.IdCategoria = datoEntidadCliente.Categoria.IdCategoria
                    ' XML names are case-sensitive, so the Long CUIT element never fills the
                    ' string Cuit. IdCategoria has no counterpart here, and TipoDocCliente differs
                    ' in type, so these values, along with NroDocCliente, are set explicitly after
                    ' the XML read.
                    c.Cuit = datoEntidadCliente.CUIT.ToString
                    c.TipoDocCliente = datoEntidadCliente.TipoDocCliente.TipoDocumento
                    c.NroDocCliente = datoEntidadCliente.NroDocCliente

                    Return c
                Catch ex As Exception
                    Dim msgError As New StringBuilder
                    msgError.AppendFormat("No se pudo deserializar el Cliente: {0}", ex.Message).AppendLine.AppendLine()
                    ' relanzar con info mas clara
                    ' escribir archivo XML por si usuario quiere investigar
                    Try
                        ' The file name combines a year-month-day_hour-minute-second timestamp,
                        ' the client code and the raw client name under a fixed folder.
                        Dim nombreArchivo As String = String.Format("c:\Brivitia\CysaBex\LOGs\{0:yyyyMMdd_HHmmss}_{1}_{2}.xml", Date.Now, Me.CodigoCliente, Me.NombreCliente)
                        ' The dump reads the stream's bytes through XmlSinClaves, so the stream's
                        ' current position after the failed read does not matter.
                        IO.File.WriteAllText(nombreArchivo, XmlSinClaves(output))
                        msgError.AppendFormat("Se guardó el archivo {0} para poder revisar.", nombreArchivo)
                    Catch exInterna As Exception
                    End Try
                    ' If saving the file fails for any reason, that exception is dropped and the
                    ' message simply lacks the saved-file sentence. The original deserialization
                    ' error is still passed on as the inner exception.
                    Throw New Exception(msgError.ToString, ex)
                End Try

            End Using

        Catch ex As Exception
            Throw New Exception(String.Format("Error Copiando Cliente {0} - {1} de CysaBex a SIGA: {2}", Me.CodigoCliente, Me.NombreCliente, ex.Message), ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns the serialized client with the ClaveWeb, SiMovilClave and Password elements emptied.
    ''' </summary>
    Private Shared Function XmlSinClaves(output As IO.MemoryStream) As String
        ' Loads exactly Length bytes, because GetBuffer returns the whole internal array, which
        ' can be longer than the written data. Position is not used.
        Dim doc As New Xml.XmlDocument()
        doc.Load(New IO.MemoryStream(output.GetBuffer(), 0, Convert.ToInt32(output.Length)))
        ' GetElementsByTagName searches the whole document, so every element with these names is
        ' emptied, nested ones included, not just those directly under the root.
        For Each nombre As String In {"ClaveWeb", "SiMovilClave", "Password"}
            For Each nodo As Xml.XmlNode In doc.GetElementsByTagName(nombre)
                nodo.InnerText = ""
            Next
        Next
        ' OuterXml returns the document as one string without added indentation, so the saved file
        ' is a single line.
        Return doc.OuterXml
    End Function

    ''' <summary>
    ''' Members take implicit values from 0 in declaration order, for example IdCliente = 0,
    ''' CodigoCliente = 1, IdCategoria = 3. Inserting or reordering a member shifts every later
    ''' value, so any code that stores or indexes by the number depends on this order. Several
    ''' members, such as RazonSocial or Calle, have no matching property in this class.
    ''' </summary>
    Public Enum Columnas
        IdCliente
        CodigoCliente
        NombreCliente
        IdCategoria
        NombreCategoria
        IdTipoPersona
        AccionesAdquiridas
        SaldoAcciones
        CamasAsignadas
        FechaFirmaMandato
        ApellidoMaterno
        IdCategoriaFiscal
        NombreCategoriaFiscal
        IdTipoSociedad
        NombreTipoSociedad
        NombreDeFantasia
        Direccion
        IdLocalidad
        Telefono
        Celular
        CorreoElectronico
        FechaNacimiento
        TipoDocCliente
        NroDocCliente
        CUIT
        IdEstadoCivil
        NombreEstadoCivil
        IdNacionalidad
        NombreNacionalidad
        IdClienteConyuge
        CodigoClienteConyuge
        NombreClienteConyuge
        IdTipoTimonel
        NombreTipoTimonel
        NumeroCarnetTimonel
        FechaEstatuto
        FechaActaDistribucionCargos
        FechaPoder
        FechaContratoSocial
        FechaDesignacionGerente
        Foto
        Observacion
        Notificacion
        FechaAlta
        Estado
        Activo
        ClaveWeb
        CBU
        IdBanco
        NombreBanco
        IdCuentaBancariaClase
        NombreCuentaBancariaClase
        NumeroCuentaBancaria
        IdCobrador
        IngresosBrutos
        IdCondicionIngresosBrutos
        IdCondicionGanancias
        InscriptoIBStaFe
        LocalIB
        ConvMultilateralIB
        IdTarjeta
        NroTarjeta
        IdTipoComprobante
        RecibeNotificaciones
        SiMovilIdUsuario
        SiMovilClave
        PublicarEnWeb
        IdVendedor
        NombreVendedor
        IdListaPrecios
        IdZonaGeografica
        NombreZonaGeografica
        LimiteDeCredito
        DescuentoRecargoPorc
        IdClienteCtaCte
        CuitCtaBancaria
        FechaVtoCarnet
        IdentificacionCred
        NivelAutorizacion
        IdCuentaContable
        EsClienteGenerico
        FechaVtoCredencial
        RazonSocial
        Calle
        NumeroCalle
        Barrio
        Localidad
        CodigoPostal
        NroNavegacionCliente
        IdEmbarcacion
    End Enum

    ''' <summary>
    ''' Values run from ALTA = 0 to PENDIENTE = 5. ToString yields the names exactly as written,
    ''' mixed case included, for example "SinEmbarcacion".
    ''' </summary>
    Public Enum Estados
        ALTA
        ACTIVO
        INACTIVO
        Asociado
        SinEmbarcacion
        PENDIENTE
    End Enum
End Class
