Imports System.Text
Imports Brivitia.Datos
Imports Brivitia.SiClub.Entidades
Imports System.Data.Common
Imports System.IO
Imports Brivitia.Entidades.Extensiones

''' <summary>
''' Reads and writes club members kept in the Clientes table, building each statement as SQL text.
''' Quoted text goes through EscaparComillas, while numbers, dates and flags go through inherited
''' helpers, and the result runs with Execute or GetDataTable. The member lists share one select
''' text from SelectTexto, and each caller appends its own joins, filters and ordering. The holder
''' link lives in IdClienteCtaCte: VinculaSociosIntegrantes sets it, ActualizaSociosIntegrantes
''' clears it, and the reads turn it into IdFacturarA and Titular.
''' </summary>
Public Class Socios
    Inherits Brivitia.SqlServer.Comunes

    ''' <summary>
    ''' Hands the DataAccess to the base class. GrabarFoto later works on its command and connection
    ''' through the inherited _da.
    ''' </summary>
    Sub New(da As DataAccess)
        MyBase.New(da)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, so O'Brien becomes
    ''' O''Brien, one literal. Nothing comes back as Nothing, which a format placeholder renders as
    ''' empty text, so '{0}' turns into ''.
    ''' </summary>
    Private Function EscaparComillas(valor As String) As String
        If valor Is Nothing Then
            Return valor
        End If
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Adds one member row. The VALUES list matches the column list by position only, so a column
    ''' added, removed or moved in one list must change in the other at the same place. The branches
    ''' that emit two or three values on one line (baja, direct debit) count as that many positions.
    ''' After the insert runs, the same statement text is passed to Sincroniza_I with the table
    ''' name.
    ''' </summary>
    Public Sub Socios_I(idCliente As Long,
                        codigoCliente As Long,
                        nombreCliente As String,
                        nombreDeFantasia As String,
                        direccion As String,
                        idLocalidad As Integer,
                        telefono As String,
                        fechaNacimiento As Date,
                        nroOperacion As Integer,
                        correoElectronico As String,
                        celular As String,
                        nombreTrabajo As String,
                        direccionTrabajo As String,
                        telefonoTrabajo As String,
                        correoTrabajo As String,
                        idLocalidadTrabajo As Integer,
                        fechaIngresoTrabajo As Date,
                        fechaAlta As Date,
                        saldoPendiente As Double,
                        idClienteGarante As Long,
                        idCategoria As Integer,
                        idCategoriaFiscal As Short,
                        cuit As String,
                        idVendedor As Integer,
                        observacion As String,
                        idListaPrecios As Integer,
                        idZonaGeografica As String,
                        limiteDeCredito As Double,
                        idSucursalAsociada As Integer,
                        descuentoRecargoPorc As Decimal,
                        activo As Boolean,
                        idTipoComprobante As String,
                        idFormasPago As Integer,
                        idTransportista As Integer,
                        ingresosBrutos As String,
                        inscriptoIBStaFe As Boolean,
                        localIB As Boolean,
                        convMultilateralIB As Boolean,
                        numeroLote As Long,
                        idCaja As Integer,
                        geoLocalizacionLat As Double,
                        geoLocalizacionLng As Double,
                        idTipoDeExension As Int16,
                        anioExension As Integer,
                        nroCertExension As String,
                        nroCertPropio As String,
                        tipoDocCliente As String,
                        nroDocCliente As Long,
                        descuentoRecargoPorc2 As Decimal,
                        idClienteCtaCte As Long,
                        paginaWeb As String,
                        limiteDiasVtoFactura As Integer,
                        modificarDatos As Boolean,
                        esResidente As Boolean,
                        sexo As String,
                        handicap As Integer,
                        idCobrador As Integer,
                        idProfesion As Integer,
                        fechaBaja As Date,
                        idMotivoBaja As Integer,
                        esVisitante As Boolean,
                        matricula As Integer,
                        cbu As Decimal,
                        nombreCuenta As String,
                        idCuentaBancariaClase As Integer,
                        debitoDirecto As Boolean,
                        idEstado As Integer,
                        verEnConsultas As Boolean,
                        idCalle As Integer,
                        altura As Integer,
                        idCalle2 As Integer,
                        altura2 As Integer,
                        IdDadoAltaPor As Integer,
                        habilitarVisita As Boolean,
                        direccion2 As String,
                        idLocalidad2 As Integer,
                        repartoIndependiente As Boolean,
                        nivelAutorizacion As Int16,
                        esClienteGenerico As Boolean,
                        utilizaAppSoporte As Boolean,
                        codigoClienteLetras As String,
                        siMovilIdUsuario As String,
                        siMovilClave As String,
                        alicuota2deProducto As Entidades.Socio.Alicuota2DeProductoSegun,
                        certificadoMiPyme As Boolean
    )

        '###############################################
        '#                   Clientes
        '###############################################

        Dim Str As New StringBuilder
        With Str
            .AppendFormatLine("INSERT INTO Clientes (")
            .AppendFormatLine("       IdCliente")
            .AppendFormatLine("     , CodigoCliente")
            .AppendFormatLine("     , NombreCliente")
            .AppendFormatLine("     , NombreDeFantasia")
            .AppendFormatLine("     , Direccion")
            .AppendFormatLine("     , IdLocalidad")
            .AppendFormatLine("     , Telefono")
            .AppendFormatLine("     , FechaNacimiento")
            .AppendFormatLine("     , NroOperacion")
            .AppendFormatLine("     , CorreoElectronico")
            .AppendFormatLine("     , Celular")
            .AppendFormatLine("     , NombreTrabajo")
            .AppendFormatLine("     , DireccionTrabajo")
            .AppendFormatLine("     , TelefonoTrabajo")
            .AppendFormatLine("     , CorreoTrabajo")
            .AppendFormatLine("     , IdLocalidadTrabajo")
            .AppendFormatLine("     , FechaIngresoTrabajo")
            .AppendFormatLine("     , FechaAlta")
            .AppendFormatLine("     , SaldoPendiente")
            .AppendFormatLine("     , IdClienteGarante")
            .AppendFormatLine("     , IdCategoria")
            .AppendFormatLine("     , IdCategoriaFiscal")
            .AppendFormatLine("     , Cuit")
            .AppendFormatLine("     , IdVendedor")
            .AppendFormatLine("     , Observacion")
            .AppendFormatLine("     , idListaPrecios")
            .AppendFormatLine("     , IdZonaGeografica")
            .AppendFormatLine("     , LimiteDeCredito")
            .AppendFormatLine("     , IdSucursalAsociada")
            .AppendFormatLine("     , DescuentoRecargoPorc")
            .AppendFormatLine("     , Activo")
            .AppendFormatLine("     , IdTipoComprobante")
            .AppendFormatLine("     , IdFormasPago")
            .AppendFormatLine("     , IdTransportista")
            .AppendFormatLine("     , IngresosBrutos")
            .AppendFormatLine("     , InscriptoIBStaFe")
            .AppendFormatLine("     , LocalIB")
            .AppendFormatLine("     , ConvMultilateralIB")
            .AppendFormatLine("     , NumeroLote")
            .AppendFormatLine("     , IdCaja")
            .AppendFormatLine("     , GeoLocalizacionLat")
            .AppendFormatLine("     , GeoLocalizacionLng")
            .AppendFormatLine("     , IdTipoDeExension")
            .AppendFormatLine("     , AnioExension")
            .AppendFormatLine("     , NroCertExension")
            .AppendFormatLine("     , NroCertPropio")
            .AppendFormatLine("     , TipoDocCliente")
            .AppendFormatLine("     , NroDocCliente")
            .AppendFormatLine("     , DescuentoRecargoPorc2")
            .AppendFormatLine("     , IdClienteCtaCte")
            .AppendFormatLine("     , PaginaWeb")
            .AppendFormatLine("     , LimiteDiasVtoFactura")
            .AppendFormatLine("     , ModificarDatos")
            .AppendFormatLine("     , EsResidente")
            .AppendFormatLine("     , Sexo")
            .AppendFormatLine("     , Handicap")
            .AppendFormatLine("     , IdCobrador")
            .AppendFormatLine("     , IdProfesion")
            .AppendFormatLine("     , FechaBaja")
            .AppendFormatLine("     , idMotivoBaja")
            .AppendFormatLine("     , FechaUltimoAcceso")
            .AppendFormatLine("     , EsVisitante")
            .AppendFormatLine("     , Matricula")
            .AppendFormatLine("     , DebitoDirecto")
            .AppendFormatLine("     , CBU")
            .AppendFormatLine("     , NombreCuenta")
            .AppendFormatLine("     , IdCuentaBancariaClase")
            .AppendFormatLine("     , IdEstado")
            .AppendFormatLine("     , IdTipoCliente")
            .AppendFormatLine("     , DireccionAdicional")
            .AppendFormatLine("     , VerEnConsultas")
            .AppendFormatLine("     , IdCalle")
            .AppendFormatLine("     , Altura")
            .AppendFormatLine("     , IdCalle2")
            .AppendFormatLine("     , Altura2")
            .AppendFormatLine("     , IdDadoAltaPor")
            .AppendFormatLine("     , HabilitarVisita")
            .AppendFormatLine("     , Direccion2")
            .AppendFormatLine("     , IdLocalidad2")
            .AppendFormatLine("     , RepartoIndependiente")
            .AppendFormatLine("     , NivelAutorizacion")
            .AppendFormatLine("     , EsClienteGenerico")
            .AppendFormatLine("     , UtilizaAppSoporte")
            .AppendFormatLine("     , CodigoClienteLetras")
            .AppendFormatLine("     , SiMovilIdUsuario")
            .AppendFormatLine("     , SiMovilClave")
            .AppendFormatLine("     , Alicuota2deProducto")
            .AppendFormatLine("     , CertificadoMiPyme")
            .AppendFormatLine(" ) VALUES ( ")
            ' Values start here, and each line fills the column at the same position above. Text
            ' goes between quotes after EscaparComillas. The results of GetStringFromNumber,
            ' GetStringFromBoolean and GetStringParaQueryConComillas are placed without added
            ' quotes, so their output is spliced in as it is.
            .AppendFormatLine("        {0} ", idCliente)
            .AppendFormatLine("     ,  {0} ", codigoCliente)
            .AppendFormatLine("     , '{0}'", EscaparComillas(nombreCliente))
            .AppendFormatLine("     , '{0}'", EscaparComillas(nombreDeFantasia))
            .AppendFormatLine("     , '{0}'", EscaparComillas(direccion))
            .AppendFormatLine("     ,  {0} ", idLocalidad)
            .AppendFormatLine("     , '{0}'", EscaparComillas(telefono))
            .AppendFormatLine("     , '{0}'", ObtenerFecha(fechaNacimiento))
            .AppendFormatLine("     , '{0}'", nroOperacion)
            .AppendFormatLine("     , '{0}'", EscaparComillas(correoElectronico))
            .AppendFormatLine("     , '{0}'", EscaparComillas(celular))
            .AppendFormatLine("     , '{0}'", EscaparComillas(nombreTrabajo))
            .AppendFormatLine("     , '{0}'", EscaparComillas(direccionTrabajo))
            .AppendFormatLine("     , '{0}'", EscaparComillas(telefonoTrabajo))
            .AppendFormatLine("     , '{0}'", EscaparComillas(correoTrabajo))
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(idLocalidadTrabajo))
            .AppendFormatLine("     , '{0}'", ObtenerFecha(fechaIngresoTrabajo))
            .AppendFormatLine("     , '{0}'", ObtenerFecha(fechaAlta, True))
            .AppendFormatLine("     ,  {0} ", saldoPendiente)
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(idClienteGarante))
            .AppendFormatLine("     ,  {0} ", idCategoria)
            .AppendFormatLine("     ,  {0} ", idCategoriaFiscal)
            .AppendFormatLine("     , '{0}'", EscaparComillas(cuit))
            .AppendFormatLine("     ,  {0} ", idVendedor)
            .AppendFormatLine("     , '{0}'", EscaparComillas(observacion))
            .AppendFormatLine("     ,  {0} ", idListaPrecios)
            .AppendFormatLine("     , '{0}'", EscaparComillas(idZonaGeografica))
            .AppendFormatLine("     ,  {0} ", limiteDeCredito)
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(idSucursalAsociada))
            .AppendFormatLine("     ,  {0} ", descuentoRecargoPorc)
            .AppendFormatLine("     ,  {0} ", GetStringFromBoolean(activo))
            .AppendFormatLine("     ,  {0} ", GetStringParaQueryConComillas(idTipoComprobante))
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(idFormasPago))
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(idTransportista))
            .AppendFormatLine("     ,  {0} ", GetStringParaQueryConComillas(ingresosBrutos))
            .AppendFormatLine("     ,  {0} ", GetStringFromBoolean(inscriptoIBStaFe))
            ' LocalIB and ConvMultilateralIB can only be true for a member flagged
            ' InscriptoIBStaFe. With inscriptoIBStaFe False and localIB True, the stored LocalIB
            ' is False. Socios_U applies the same rule.
            .AppendFormatLine("     ,  {0} ", GetStringFromBoolean(inscriptoIBStaFe And localIB))
            .AppendFormatLine("     ,  {0} ", GetStringFromBoolean(inscriptoIBStaFe And convMultilateralIB))
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(numeroLote))
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(idCaja))
            ' Only a positive coordinate is written, and zero or a negative value is stored as
            ' NULL. Latitude and longitude are checked separately, so one may be NULL while the
            ' other keeps a value.
            .AppendFormatLine("     ,  {0} ", If(geoLocalizacionLat > 0, geoLocalizacionLat.ToString(), "NULL"))
            .AppendFormatLine("     ,  {0} ", If(geoLocalizacionLng > 0, geoLocalizacionLng.ToString(), "NULL"))
            ' An exemption type of 0 or more is stored as given, and -1 or any other negative
            ' value is stored as NULL.
            .AppendFormatLine("     ,  {0} ", If(idTipoDeExension >= 0, idTipoDeExension.ToString(), "NULL"))
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(anioExension))
            .AppendFormatLine("     ,  {0} ", GetStringParaQueryConComillas(nroCertExension))
            .AppendFormatLine("     ,  {0} ", GetStringParaQueryConComillas(nroCertPropio))
            ' The document type is kept only with a document number above zero. With nroDocCliente
            ' 0, TipoDocCliente is NULL whatever tipoDocCliente holds.
            .AppendFormatLine("     ,  {0} ", If(nroDocCliente > 0, GetStringParaQueryConComillas(tipoDocCliente), "NULL"))
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(nroDocCliente))
            .AppendFormatLine("     ,  {0} ", descuentoRecargoPorc2)
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(idClienteCtaCte))
            .AppendFormatLine("     , '{0}'", EscaparComillas(paginaWeb))
            .AppendFormatLine("     ,  {0} ", limiteDiasVtoFactura)
            ' These two Booleans go straight between quotes, so their ToString text 'True' or
            ' 'False' is written. The other flags go through GetStringFromBoolean.
            .AppendFormatLine("     , '{0}'", modificarDatos)
            .AppendFormatLine("     , '{0}'", esResidente)
            .AppendFormatLine("     , '{0}'", EscaparComillas(sexo))
            .AppendFormatLine("     ,  {0} ", handicap)
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(idCobrador))
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(idProfesion))
            ' DateTime.MinValue marks a member without a leaving date. Then FechaBaja and
            ' idMotivoBaja are both NULL, so the leaving reason is written only together with a
            ' date. Either branch supplies two values.
            If fechaBaja = DateTime.MinValue Then
                .AppendFormatLine("     , NULL, NULL")
            Else
                .AppendFormatLine("     ,'{0}', {1}", ObtenerFecha(fechaBaja, True), idMotivoBaja)
            End If
            ' FechaUltimoAcceso is set to today's date on insert, and Socios_U sets it again on
            ' every update.
            .AppendFormatLine("     , '{0}'", ObtenerFecha(Today))
            .AppendFormatLine("     ,  {0} ", GetStringFromBoolean(esVisitante))
            .AppendFormatLine("     ,  {0} ", matricula)
            .AppendFormatLine("     ,  {0} ", GetStringFromBoolean(debitoDirecto))
            'DebitoDirecto
            If debitoDirecto Then
                ' With debitoDirecto True, CBU, NombreCuenta and IdCuentaBancariaClase come from
                ' the arguments, and otherwise all three are NULL. Either branch supplies three
                ' values, matching the three columns after DebitoDirecto, and Socios_U follows the
                ' same rule.
                .AppendFormatLine("     ,  {0} , '{1}', {2}", cbu, EscaparComillas(nombreCuenta), idCuentaBancariaClase)
            Else
                .AppendFormatLine("     ,NULL, NULL, NULL")
            End If
            .AppendFormatLine("     ,  {0} ", idEstado)
            ' These are the fixed values for IdTipoCliente (1), DireccionAdicional (empty) and
            ' VerEnConsultas (True), in that column order.
            .AppendFormatLine("     ,  1   ")
            .AppendFormatLine("     ,  ''  ")
            .AppendFormatLine("     , 'True'")
            .AppendFormatLine("     ,  {0} ", idCalle)
            .AppendFormatLine("     ,  {0} ", altura)
            .AppendFormatLine("     ,  {0} ", idCalle2)
            .AppendFormatLine("     ,  {0} ", altura2)
            .AppendFormatLine("     ,  {0} ", GetStringFromNumber(IdDadoAltaPor))
            .AppendFormatLine("     , 'False'")       'habilitarVisita)
            .AppendFormatLine("     , '{0}'", EscaparComillas(direccion2))
            .AppendFormatLine("     ,  {0} ", idLocalidad2)
            .AppendFormatLine("     , 'False'")       ' RepartoIndependiente)
            .AppendFormatLine("     , 0    ")
            .AppendFormatLine("     , 'False'")       ' EsClienteGenerico)
            .AppendFormatLine("     , 'False'")       ' UtilizaAppSoporte)
            ' CodigoClienteLetras receives the numeric code as text, so code 1520 is stored as
            ' '1520'.
            .AppendFormatLine("     , '{0}'", codigoCliente.ToString())
            .AppendFormatLine("     , ''   ")   ' siMovilIdUsuario
            .AppendFormatLine("     , ''   ")   ' siMovilClave
            ' Alicuota2deProducto is stored as the name text of the NoAplicable member of
            ' Brivitia.Entidades.Cliente.Alicuota2DeProductoSegun.
            .AppendFormatLine("     , '{0}'", Brivitia.Entidades.Cliente.Alicuota2DeProductoSegun.NoAplicable.ToString())
            .AppendFormatLine("     , 'False'")     'certificadoMIPyme
            .Append(")")
        End With

        ' The statement runs before Sincroniza_I receives its text, so if Execute throws, nothing
        ' is passed on.
        Execute(Str)

        Sincroniza_I(Str.ToString, "Clientes")

    End Sub

    ''' <summary>
    ''' Rewrites a member's row, found by IdCliente, with the same value conversions as Socios_I.
    ''' Columns not listed keep their stored values, among them IdTipoCliente, the street columns,
    ''' Foto and CodigoClienteLetras. Each listed column is overwritten from its argument, so
    ''' callers must pass the member's current values for anything they do not mean to change. Like
    ''' the insert, it runs the statement and then hands its text to Sincroniza_I.
    ''' </summary>
    Public Sub Socios_U(IdCliente As Long,
                        codigoCliente As Long,
                        nombreCliente As String,
                        nombreDeFantasia As String,
                        direccion As String,
                        idLocalidad As Integer,
                        telefono As String,
                        fechaNacimiento As Date,
                        nroOperacion As Integer,
                        correoElectronico As String,
                        celular As String,
                        nombreTrabajo As String,
                        direccionTrabajo As String,
                        telefonoTrabajo As String,
                        correoTrabajo As String,
                        idLocalidadTrabajo As Integer,
                        fechaIngresoTrabajo As Date,
                        fechaAlta As Date,
                        saldoPendiente As Double,
                        idClienteGarante As Long,
                        idCategoria As Integer,
                        idCategoriaFiscal As Short,
                        cuit As String,
                        idVendedor As Integer,
                        observacion As String,
                        idListaPrecios As Integer,
                        idZonaGeografica As String,
                        limiteDeCredito As Double,
                        idSucursalAsociada As Integer,
                        descuentoRecargoPorc As Decimal,
                        activo As Boolean,
                        idTipoComprobante As String,
                        idFormasPago As Integer,
                        idTransportista As Integer,
                        ingresosBrutos As String,
                        inscriptoIBStaFe As Boolean,
                        localIB As Boolean,
                        convMultilateralIB As Boolean,
                        numeroLote As Long,
                        idCaja As Integer,
                        geoLocalizacionLat As Double,
                        geoLocalizacionLng As Double,
                        idTipoDeExension As Short,
                        anioExension As Integer,
                        nroCertExension As String,
                        nroCertPropio As String,
                        tipoDocCliente As String,
                        nroDocCliente As Long,
                        descuentoRecargoPorc2 As Decimal,
                        idClienteCtaCte As Long,
                        paginaWeb As String,
                        limiteDiasVtoFactura As Integer,
                        modificarDatos As Boolean,
                        esResidente As Boolean,
                        sexo As String,
                        handicap As Integer,
                        idCobrador As Integer,
                        idProfesion As Integer,
                        fechaBaja As Date,
                        idMotivoBaja As Integer,
                        EsVisitante As Boolean,
                        matricula As Integer,
                        cbu As Decimal,
                        nombreCuenta As String,
                        idCuentaBancariaClase As Integer,
                        debitoDirecto As Boolean
    )

        Dim Str As New StringBuilder
        With Str
            .AppendFormatLine("UPDATE Clientes ")
            .AppendFormatLine("   SET CodigoCliente = {0}", codigoCliente)
            .AppendFormatLine("     , NombreCliente = '{0}'", EscaparComillas(nombreCliente))
            .AppendFormatLine("     , NombreDeFantasia = '{0}'", EscaparComillas(nombreDeFantasia))
            .AppendFormatLine("     , Direccion = '{0}'", EscaparComillas(direccion))
            .AppendFormatLine("     , IdLocalidad = {0}", idLocalidad)
            .AppendFormatLine("     , Telefono = '{0}'", EscaparComillas(telefono))
            .AppendFormatLine("     , FechaNacimiento = '{0}'", ObtenerFecha(fechaNacimiento))
            .AppendFormatLine("     , NroOperacion = {0}", nroOperacion)
            .AppendFormatLine("     , CorreoElectronico = '{0}'", EscaparComillas(correoElectronico))
            .AppendFormatLine("     , Celular = '{0}'", EscaparComillas(celular))
            .AppendFormatLine("     , NombreTrabajo = '{0}'", EscaparComillas(nombreTrabajo))
            .AppendFormatLine("     , DireccionTrabajo = '{0}'", EscaparComillas(direccionTrabajo))
            .AppendFormatLine("     , TelefonoTrabajo = '{0}'", EscaparComillas(telefonoTrabajo))
            .AppendFormatLine("     , CorreoTrabajo = '{0}'", EscaparComillas(correoTrabajo))
            .AppendFormatLine("     , IdLocalidadTrabajo = {0}", GetStringFromNumber(idLocalidadTrabajo))
            .AppendFormatLine("     , FechaIngresoTrabajo = '{0}'", ObtenerFecha(fechaIngresoTrabajo))
            .AppendFormatLine("     , FechaAlta = '{0}'", ObtenerFecha(fechaAlta, True))
            .AppendFormatLine("     , SaldoPendiente = {0}", saldoPendiente)
            .AppendFormatLine("     , IdClienteGarante = {0}", GetStringFromNumber(idClienteGarante))
            .AppendFormatLine("     , IdCategoria = {0}", idCategoria)
            .AppendFormatLine("     , IdCategoriaFiscal = {0}", idCategoriaFiscal)
            .AppendFormatLine("     , Cuit = {0}", GetStringParaQueryConComillas(cuit))
            ' observacion must not be Nothing here, because Trim is called on it before escaping.
            ' The trim also drops leading and trailing spaces from the stored note, which the
            ' insert keeps.
            .AppendFormatLine("     , Observacion = '{0}'", EscaparComillas(observacion.Trim))
            .AppendFormatLine("     , idListaPrecios = {0}", idListaPrecios)
            .AppendFormatLine("     , IdZonaGeografica = '{0}'", EscaparComillas(idZonaGeografica))
            .AppendFormatLine("     , LimiteDeCredito = {0}", limiteDeCredito)
            .AppendFormatLine("     , idSucursalAsociada = {0}", GetStringFromNumber(idSucursalAsociada))
            .AppendFormatLine("     , DescuentoRecargoPorc = {0}", descuentoRecargoPorc)
            .AppendFormatLine("     , Activo = {0}", GetStringFromBoolean(activo))
            .AppendFormatLine("     , IdTipoComprobante = {0}", GetStringParaQueryConComillas(idTipoComprobante))
            .AppendFormatLine("     , idFormasPago = {0}", GetStringFromNumber(idFormasPago))
            .AppendFormatLine("     , IdTransportista = {0}", GetStringFromNumber(idTransportista))
            .AppendFormatLine("     , IngresosBrutos = {0}", GetStringParaQueryConComillas(ingresosBrutos))
            .AppendFormatLine("     , InscriptoIBStaFe = {0}", GetStringFromBoolean(inscriptoIBStaFe))
            .AppendFormatLine("     , LocalIB = {0}", GetStringFromBoolean(inscriptoIBStaFe And localIB))
            .AppendFormatLine("     , ConvMultilateralIB = {0}", GetStringFromBoolean(inscriptoIBStaFe And convMultilateralIB))
            .AppendFormatLine("     , NumeroLote = {0}", GetStringFromNumber(numeroLote))
            .AppendFormatLine("     , IdCaja = {0}", GetStringFromNumber(idCaja))
            .AppendFormatLine("     , GeoLocalizacionLat = {0}", If(geoLocalizacionLat > 0, geoLocalizacionLat.ToString(), "NULL"))
            .AppendFormatLine("     , GeoLocalizacionLng = {0}", If(geoLocalizacionLng > 0, geoLocalizacionLng.ToString(), "NULL"))
            .AppendFormatLine("     , IdTipoDeExension = {0}", If(idTipoDeExension >= 0, idTipoDeExension.ToString(), "NULL"))
            .AppendFormatLine("     , AnioExension = {0}", GetStringFromNumber(anioExension))
            .AppendFormatLine("     , NroCertExension = {0}", GetStringParaQueryConComillas(nroCertExension))
            .AppendFormatLine("     , NroCertPropio = {0}", GetStringParaQueryConComillas(nroCertPropio))
            .AppendFormatLine("     , TipoDocCliente = {0}", If(nroDocCliente > 0, GetStringParaQueryConComillas(tipoDocCliente), "NULL"))
            .AppendFormatLine("     , NroDocCliente = {0}", GetStringFromNumber(nroDocCliente))
            .AppendFormatLine("     , DescuentoRecargoPorc2 = {0}", descuentoRecargoPorc2)
            ' An idClienteCtaCte of 0 means no holder: the member's IdClienteCtaCte becomes NULL,
            ' and in SelectTexto it bills itself, with IdFacturarA equal to its own IdCliente. Any
            ' other value links it to that holder.
            If idClienteCtaCte = 0 Then
                .AppendFormatLine("     , IdClienteCtaCte = NULL")
            Else
                .AppendFormatLine("     , IdClienteCtaCte = {0}", idClienteCtaCte)
            End If
            .AppendFormatLine("     , PaginaWeb = '{0}'", EscaparComillas(paginaWeb))
            .AppendFormatLine("     , LimiteDiasVtoFactura = {0}", limiteDiasVtoFactura)
            .AppendFormatLine("     , ModificarDatos = {0}", GetStringFromBoolean(modificarDatos))
            .AppendFormatLine("     , EsResidente = {0}", GetStringFromBoolean(esResidente))
            .AppendFormatLine("     , Sexo = '{0}'", EscaparComillas(sexo))
            .AppendFormatLine("     , Handicap = {0}", handicap)
            .AppendFormatLine("     , IdCobrador = {0}", GetStringFromNumber(idCobrador))
            ' An idProfesion of -1 marks no profession and is stored as NULL. Any other value, 0
            ' included, is written as given.
            If idProfesion = -1 Then
                .AppendFormatLine("     , IdProfesion = NULL")
            Else
                .AppendFormatLine("     , IdProfesion = {0}", idProfesion)
            End If

            If fechaBaja = DateTime.MinValue Then
                .AppendFormatLine("     , FechaBaja = NULL, IdMotivoBaja = NULL")
            Else
                .AppendFormatLine("     , FechaBaja = '{0}' , IdMotivoBaja = {1}", ObtenerFecha(fechaBaja, True), idMotivoBaja)
            End If

            .AppendFormatLine("     , FechaUltimoAcceso = '{0}'", ObtenerFecha(Today))
            .AppendFormatLine("     , EsVisitante = {0}", GetStringFromBoolean(EsVisitante))
            .AppendFormatLine("     , Matricula = {0}", matricula)
            .AppendFormatLine("     , DebitoDirecto = {0}", GetStringFromBoolean(debitoDirecto))
            If debitoDirecto Then
                .AppendFormatLine("     , CBU = {0}, NombreCuenta = '{1}', IdCuentaBancariaClase = {2}", cbu, EscaparComillas(nombreCuenta), idCuentaBancariaClase)
            Else
                .AppendFormatLine("     , CBU = NULL, NombreCuenta = NULL, IdCuentaBancariaClase = NULL")
            End If
            ' Only the row whose IdCliente matches is changed, and an id with no row matches
            ' nothing.
            .AppendFormatLine(" WHERE IdCliente = {0}", IdCliente)
        End With

        Execute(Str)

        Sincroniza_I(Str.ToString, "Clientes")

    End Sub

    ''' <summary>
    ''' Se actualizan (a NULL) los socios integrantes que estén vinculados al socio idClienteCtaCte
    ''' </summary>
    Public Sub ActualizaSociosIntegrantes(idCliente As Long)

        Dim str As New StringBuilder()

        With str
            ' Every member whose IdClienteCtaCte points at idCliente loses the link and bills
            ' itself again. For members 12 and 13 linked to holder 10, calling with 10 leaves both
            ' with IdClienteCtaCte NULL, and the reads show IdFacturarA 12 and 13. The holder's
            ' own row is not changed.
            .AppendFormatLine("UPDATE Clientes SET idClienteCtaCte = NULL")
            .AppendFormatLine(" WHERE idClienteCtaCte = {0}", idCliente)

        End With

        Me.Execute(str)

    End Sub

    Public Sub VinculaSociosIntegrantes(ByVal idCliente As Long, ByVal idSocio As Long)

        Dim str As New StringBuilder()

        With str
            ' Links member idSocio to holder idCliente and replaces any previous holder.
            ' Afterwards SelectTexto reports IdFacturarA = idCliente for that member, with the
            ' holder's name as Titular, and GetGrupoFamiliar(idCliente) lists it.
            .AppendFormatLine("UPDATE Clientes SET idClienteCtaCte = {0}", idCliente)
            .AppendFormatLine(" WHERE idCliente = {0}", idSocio)
        End With

        Me.Execute(str)

    End Sub

    Public Sub Socios_D(ByVal idCliente As Long)

        '###############################################
        '#                   Clientes
        '###############################################

        Dim Str As New StringBuilder
        With Str
            ' Deletes only this Clientes row. Rows of other members that point to it through
            ' IdClienteCtaCte are not changed here, and ActualizaSociosIntegrantes is the method
            ' that clears those links.
            .AppendFormatLine("DELETE FROM Clientes")
            .AppendFormatLine(" WHERE IdCliente = {0}", idCliente)
        End With
        Execute(Str)

    End Sub

    ''' <summary>
    ''' Resets the builder and writes the shared member select: the columns, then FROM Clientes S
    ''' with its lookups, but no WHERE or ORDER BY. Callers therefore append any extra JOIN first,
    ''' as GetPorNombre and GetFiltradoPorCodigo do, and their filters after it. Every lookup is a
    ''' LEFT JOIN, so a member with no locality, category or collector still appears, with NULL
    ''' names.
    ''' </summary>
    Private Sub SelectTexto(stb As StringBuilder, Imagen As Boolean)
        With stb
            ' Clearing the length discards anything already in the builder, so text appended
            ' before this call is lost. That lets GetPorNroDoc call it again for a second query.
            .Length = 0
            .AppendLine("SELECT S.TipoDocCliente")
            .AppendLine("      ,S.NroDocCliente")
            .AppendLine("      ,S.NombreCliente")
            .AppendLine("      ,S.IdCliente")
            .AppendLine("      ,S.IdClienteCtaCte")
            .AppendLine("      ,S.CodigoCliente")
            .AppendLine("      ,S.Sexo")
            .AppendLine("      ,S.Direccion")
            .AppendLine("      ,S.IdLocalidad")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,S.Telefono")
            .AppendLine("      ,S.Celular")
            .AppendLine("      ,S.Handicap")
            .AppendLine("      ,S.CorreoElectronico")
            ' Convert to date drops the time part of the stored dates, and FechaBaja below gets
            ' the same treatment.
            .AppendLine("      ,Convert(date, S.FechaNacimiento) as FechaNacimiento")
            .AppendLine("      ,Convert(date, S.FechaAlta) as FechaAlta")
            .AppendLine("      ,S.idProfesion")
            .AppendLine("      ,P.NombreProfesion")
            .AppendLine("      ,S.DireccionTrabajo")
            .AppendLine("      ,S.IdCobrador")
            .AppendLine("      ,C.NombreEmpleado AS NombreCobrador")
            .AppendLine("      ,S.IdCategoria")
            .AppendLine("      ,CA.NombreCategoria ")
            .AppendLine("      ,CA.ImporteCuota, CA.IdCategoriaMayorEdad")
            ' This gives the billed party. With IdClienteCtaCte NULL the member bills itself, and
            ' with member 42 pointing to 7, IdFacturarA is 7 and Titular is the name of client 7.
            ' If 7 has no row, the subquery yields NULL and Titular falls back to the member's own
            ' name, while IdFacturarA stays 7.
            .AppendLine("      ,ISNULL(S.IdClienteCtaCte, S.IdCliente) AS IdFacturarA, ISNULL((SELECT TIT.NombreCliente FROM Clientes TIT WHERE TIT.IdCliente = S.IdClienteCtaCte), S.NombreCliente) AS Titular")
            .AppendLine("      ,Convert(date, S.FechaBaja) as FechaBaja")
            .AppendLine("      ,S.idMotivoBaja")
            .AppendLine("      ,M.NombreMotivoBaja")
            .AppendLine("      ,S.FechaUltimoAcceso")
            .AppendLine("      ,S.EsVisitante")
            .AppendLine("      ,S.Matricula")
            .AppendLine("      ,S.Observacion")
            ' Only Socios_G1 passes True, so only the single-member read carries the photo bytes
            ' and the extra columns.
            If Imagen Then
                .AppendLine("      ,S.Foto")
                ' The single-member read also returns the columns that Socios_U writes and the
                ' member lists leave out, so an update of the loaded member keeps their stored values.
                .AppendLine("      ,S.NombreDeFantasia, S.NroOperacion, S.NombreTrabajo, S.TelefonoTrabajo, S.CorreoTrabajo, S.IdLocalidadTrabajo, S.FechaIngresoTrabajo")
                .AppendLine("      ,S.SaldoPendiente, S.IdClienteGarante, S.LimiteDeCredito, S.IdSucursalAsociada, S.DescuentoRecargoPorc, S.IdTipoComprobante, S.IdFormasPago")
                .AppendLine("      ,S.IdTransportista, S.IngresosBrutos, S.InscriptoIBStaFe, S.LocalIB, S.ConvMultilateralIB, S.NumeroLote, S.IdCaja, S.GeoLocalizacionLat")
                .AppendLine("      ,S.GeoLocalizacionLng, S.IdTipoDeExension, S.AnioExension, S.NroCertExension, S.NroCertPropio, S.DescuentoRecargoPorc2, S.LimiteDiasVtoFactura")
                .AppendLine("      ,S.ModificarDatos, S.EsResidente")
            End If
            .AppendLine("     ,S.CBU")
            .AppendLine("     ,S.NombreCuenta")
            .AppendLine("     ,S.IdCuentaBancariaClase")
            .AppendLine("     ,CCB.NombreCuentaBancariaClase")
            .AppendLine("     ,S.DebitoDirecto")
            .AppendLine("     ,S.Activo")
            .AppendLine("  FROM Clientes S")
            .AppendLine("   LEFT JOIN Localidades L ON L.IdLocalidad = S.IdLocalidad ")
            .AppendLine("   LEFT JOIN MotivosBaja M ON M.IdMotivoBaja = S.IdMotivoBaja ")
            .AppendLine("   LEFT JOIN Profesiones P ON P.IdProfesion = S.IdProfesion ")
            .AppendLine("   LEFT JOIN Empleados  C ON C.IdEmpleado = S.IdCobrador ")
            ' GetSoloSociosActivos and GetSolodeGolf filter on columns of the CA alias, so
            ' renaming the alias here breaks their WHERE clauses.
            .AppendLine("   LEFT JOIN Categorias CA ON S.IdCategoria = CA.IdCategoria")
            .AppendLine("   LEFT JOIN CuentasBancariasClase CCB ON CCB.IdCuentaBancariaClase = S.IdCuentaBancariaClase")
        End With
    End Sub

    ''' <summary>
    ''' Lists audit rows from AuditoriaSocios between two dates, oldest first. desde is compared
    ''' through ObtenerFecha, while hasta first goes through UltimoSegundoDelDia and then
    ''' ObtenerFecha with True.
    ''' </summary>
    Public Function AuditoriaSocios_Reporte(desde As Date, hasta As Date, tipoDocSocio As String, nroDocSocio As Long, tipoOperacion As String) As DataTable

        Dim str As New StringBuilder
        With str

            ' The select text goes in first so that the WHERE below follows its joins.
            AuditoriaSociosSelectTexto(str)

            .AppendFormatLine(" WHERE FechaAuditoria >= '{0}'", ObtenerFecha(desde))
            .AppendFormatLine("   AND FechaAuditoria <= '{0}'", ObtenerFecha(hasta.UltimoSegundoDelDia, True))
            ' The document filter applies only when a type is given, and then the number is always
            ' added too. So a type with number 0 looks for NroDocSocio 0.
            If Not String.IsNullOrWhiteSpace(tipoDocSocio) Then
                .AppendFormatLine("   AND S.TipoDocSocio = '{0}'", EscaparComillas(tipoDocSocio))
                .AppendFormatLine("   AND S.NroDocSocio = {0} ", nroDocSocio)
            End If
            ' "T" means every operation, and any other value filters on it. Nothing compares as
            ' empty text in Visual Basic, so it differs from "T" and filters on OperacionAuditoria
            ' = ''.
            If tipoOperacion <> "T" Then
                .AppendFormatLine("   AND S.OperacionAuditoria ='{0}'", EscaparComillas(tipoOperacion))
            End If
            .AppendFormatLine(" ORDER BY FechaAuditoria")
        End With

        Return GetDataTable(str.ToString)

    End Function

    ''' <summary>
    ''' Appends, without clearing, a select over AuditoriaSocios with the same lookups as
    ''' SelectTexto. The columns are the audit table's own, such as TipoDocSocio, NombreSocio, Email
    ''' and DireccionCobro. The caller starts from an empty builder.
    ''' </summary>
    Private Sub AuditoriaSociosSelectTexto(stb As StringBuilder)

        With stb
            .AppendLine("SELECT S.OperacionAuditoria")
            .AppendLine("      ,S.FechaAuditoria")
            .AppendLine("      ,S.UsuarioAuditoria")
            .AppendLine("      ,S.TipoDocSocio")
            .AppendLine("      ,S.NroDocSocio")
            .AppendLine("      ,S.NombreSocio")
            .AppendLine("      ,S.Sexo")
            .AppendLine("      ,S.Direccion")
            .AppendLine("      ,S.IdLocalidad")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,S.Telefono")
            .AppendLine("      ,S.Celular")
            .AppendLine("      ,S.Handicap")
            .AppendLine("      ,S.Email")
            .AppendLine("      ,S.FechaNacimiento")
            .AppendLine("      ,S.FechaAlta")
            .AppendLine("      ,S.idProfesion")
            .AppendLine("      ,P.NombreProfesion")
            .AppendLine("      ,S.DireccionCobro")
            .AppendLine("      ,S.IdCobrador")
            .AppendLine("      ,C.NombreEmpleado AS NombreCobrador")
            .AppendLine("      ,S.IdCategoria")
            .AppendLine("      ,CA.NombreCategoria ")
            .AppendLine("      ,S.FechaBaja")
            .AppendLine("      ,S.idMotivoBaja")
            .AppendLine("      ,M.NombreMotivoBaja")
            .AppendLine("      ,S.FechaUltimoAcceso")
            .AppendLine("      ,S.EsVisitante")
            .AppendLine("      ,S.Matricula")
            .AppendLine("      ,S.Foto")
            .AppendLine("      ,S.Observacion")
            .AppendLine("      ,CA.DetalleExtra")
            .AppendLine("      ,S.CBU")
            .AppendLine("     ,S.NombreCuenta")
            .AppendLine("     ,S.IdCuentaBancariaClase")
            .AppendLine("     ,CCB.NombreCuentaBancariaClase")
            .AppendLine("     ,S.DebitoDirecto")
            .AppendLine("  FROM AuditoriaSocios S")
            .AppendLine("   LEFT JOIN Localidades L ON L.IdLocalidad = S.IdLocalidad ")
            .AppendLine("   LEFT JOIN MotivosBaja M ON M.IdMotivoBaja = S.IdMotivoBaja ")
            .AppendLine("   LEFT JOIN Profesiones P ON P.IdProfesion = S.IdProfesion ")
            .AppendLine("   LEFT JOIN Empleados  C ON C.IdEmpleado = S.IdCobrador ")
            .AppendLine("   LEFT JOIN Categorias CA ON S.IdCategoria = CA.IdCategoria")
            .AppendLine("   LEFT JOIN CuentasBancariasClase CCB ON CCB.IdCuentaBancariaClase = S.IdCuentaBancariaClase")
        End With
    End Sub

    ''' <summary>
    ''' Impresion de recibos
    ''' </summary>
    Function Socios_ImpresionRecibos(periodoDesde As Integer, periodoHasta As Integer, nroDocSocio As Long, idCobrador As String) As DataTable

        Dim str As New StringBuilder
        With str
            ' Returns one row per unpaid quota voucher tied to a settlement: CuentasCorrientes
            ' rows with IdTipoComprobante 'CUOTA' and Saldo > 0. Each is joined to
            ' LiquidacionesCargos on branch, voucher type, issue point, letter and number to get
            ' its PeriodoLiquidacion. Both joins are INNER, so members with no such voucher do not
            ' appear. The category comes from the voucher, CC.IdCategoria, not from the member's
            ' current one.
            .AppendLine("SELECT S.IdCliente ")
            .AppendLine("     , S.TipoDocCliente ")
            .AppendLine("     , S.NroDocCliente ")
            .AppendLine("     , S.NombreCliente ")
            .AppendLine("     , S.Sexo ")
            .AppendLine("     , S.Direccion ")
            .AppendLine("     , S.IdLocalidad ")
            .AppendLine("     , L.NombreLocalidad ")
            .AppendLine("     , S.Telefono ")
            .AppendLine("     , S.Celular ")
            .AppendLine("     , S.correoelectronico")
            .AppendLine("     , S.FechaNacimiento ")
            .AppendLine("     , S.FechaAlta ")
            .AppendLine("     , CC.IdCategoria ")
            .AppendLine("     , CAT.NombreCategoria ")
            .AppendLine("     , S.DireccionTrabajo ")
            .AppendLine("     , S.IdCobrador ")
            .AppendLine("     , C.NombreEmpleado AS NombreCobrador ")
            .AppendLine("     , cat.DetalleExtra ")
            .AppendLine("     , S.FechaBaja ")
            .AppendLine("     , S.Observacion ")
            .AppendLine("     , LC.PeriodoLiquidacion ")
            .AppendLine("     , CC.Fecha ")
            .AppendLine("     , CC.ImporteTotal")
            .AppendLine("     , S.CBU ")
            .AppendLine("     , S.NombreCuenta ")
            .AppendLine("     , S.IdCuentaBancariaClase ")
            .AppendLine("     , S.DebitoDirecto ")
            .AppendLine("     , S.CodigoCliente")
            .AppendLine("  FROM Clientes S ")
            .AppendLine("  LEFT JOIN Localidades L ON L.IdLocalidad = S.IdLocalidad ")
            .AppendLine("  LEFT JOIN Empleados  C ON C.IdEmpleado = S.IdCobrador ")
            .AppendLine(" INNER JOIN CuentasCorrientes CC ON CC.IdCliente = S.IdCliente ")
            .AppendLine(" INNER JOIN LiquidacionesCargos LC ON LC.IdSucursal = CC.IdSucursal ")
            .AppendLine("        AND LC.IdTipoComprobante = CC.IdTipoComprobante ")
            .AppendLine("        AND LC.CentroEmisor = CC.CentroEmisor ")
            .AppendLine("        AND LC.Letra = CC.Letra ")
            .AppendLine("        AND LC.NumeroComprobante = CC.NumeroCOmprobante ")
            .AppendLine("  LEFT JOIN Categorias CAT ON CAT.IdCategoria = CC.IdCategoria ")
            .AppendLine(" WHERE CC.IdTipoComprobante = 'CUOTA' AND CC.Saldo > 0  ")
            ' Both period bounds are inclusive, so periodoDesde 5 with periodoHasta 5 selects
            ' period 5 only.
            .AppendLine(" AND LC.PeriodoLiquidacion >= " & periodoDesde.ToString() & " AND LC.PeriodoLiquidacion <= " & periodoHasta.ToString())
            If nroDocSocio > 0 Then
                ' A positive nroDocSocio is compared with S.IdCliente. A value of 0 or less adds
                ' no member filter.
                .AppendLine("  AND S.IdCliente = " & nroDocSocio.ToString())
            End If
            ' idCobrador is text and is placed in quotes. Null or empty skips the collector
            ' filter.
            If Not String.IsNullOrEmpty(idCobrador) Then
                .AppendFormat(" AND S.idCobrador = '{0}'", EscaparComillas(idCobrador)).AppendLine()
            End If
            ' Rows are ordered by period, then collector name, then member name, so each period's
            ' receipts group by collector.
            .AppendLine("  ORDER BY LC.PeriodoLiquidacion, C.NombreEmpleado, S.NombreCliente")
        End With
        Return GetDataTable(str)

    End Function

    Function Socios_DebitosDirectos(periodoDesde As Integer, periodoHasta As Integer, idCobrador As Integer) As DataTable
        Dim str As New StringBuilder
        With str

            ' Reads the Socios and CtasCtesSocios tables, not Clientes, for unpaid 'CUOTA' charges
            ' with periods from periodoDesde to periodoHasta, both inclusive. The period range
            ' sits in the INNER JOIN condition, so members without a charge in range are absent.
            ' The collector filter is always applied, so idCobrador 0 selects members whose
            ' idCobrador is '0'.
            .AppendLine("SELECT S.TipoDocSocio")
            .AppendLine("      ,S.NroDocSocio")
            .AppendLine("      ,S.NombreSocio")
            .AppendLine("      ,S.CBU")
            .AppendLine("      ,CBC.NombreCuentaBancariaClase")
            .AppendLine("            ,S.IdCuentaBancariaClase")
            .AppendLine("      ,S.NombreCuenta")
            .AppendLine("      ,CAT.NombreCategoriaSocio")
            .AppendLine("      ,CC.IdTipoComprobante")
            .AppendLine("      ,CC.Periodo")
            .AppendLine("      ,CC.Fecha")
            .AppendLine("      ,CC.ImporteTotal")
            .AppendLine("  FROM Socios S")
            .AppendLine("   LEFT JOIN Localidades L ON L.IdLocalidad = S.IdLocalidad ")
            .AppendLine("   INNER JOIN CtasCtesSocios CC ON CC.TipoDocSocio = S.TipoDocSocio AND CC.NroDocSocio = S.NroDocSocio")
            .AppendLine("     AND CC.Periodo >= " & periodoDesde.ToString & " AND CC.Periodo <= " & periodoHasta.ToString)
            .AppendLine("   LEFT JOIN CategoriasSocios CAT ON CAT.IdCategoriaSocio = CC.IdCategoria ")
            .AppendLine("   LEFT JOIN CuentasBancariasClase CBC ON CBC.IdCuentaBancariaClase = S.IdCuentaBancariaClase  ")
            .AppendLine(" WHERE CC.IdTipoComprobante = 'CUOTA' AND CC.Saldo > 0 ")
            .AppendLine(" AND S.idCobrador ='" & idCobrador & "'")
            .AppendLine("  ORDER BY CC.Periodo, S.NombreSocio")
        End With
        Return GetDataTable(str)
    End Function

    Function Socios_GA() As DataTable
        Dim str As New StringBuilder
        ' Returns every member, with no filter, ordered by name and without Foto or the extra
        ' single-member columns.
        SelectTexto(str, False)
        With str
            .AppendLine("  ORDER BY S.NombreCliente")
        End With
        Return GetDataTable(str)
    End Function

    Public Function GetSoloSociosActivos() As DataTable
        Dim str As New StringBuilder
        SelectTexto(str, False)

        With str
            ' Filtering on CA.EsVitalicio also drops members with no category, because the LEFT
            ' JOIN gives them NULL, which is not equal to 'False'. Visitors and inactive members
            ' are excluded too.
            .AppendFormatLine(" WHERE S.EsVisitante = 0 ")
            .AppendFormatLine(" AND S.Activo = 'True' ")
            .AppendFormatLine(" AND CA.EsVitalicio = 'False' ")
            .AppendFormatLine("  ORDER BY S.NombreCliente")
        End With
        Return GetDataTable(str)
    End Function

    Function Socios_G1(IdCliente As Long) As DataTable

        Dim str As New StringBuilder
        SelectTexto(str, True)
        With str
            ' An IdCliente above zero returns that member with Foto and the columns Socios_U
            ' writes. Zero or a negative id adds no WHERE and returns every member with those
            ' columns, images included.
            If IdCliente > 0 Then
                .AppendFormatLine(" WHERE S.IdCliente = {0} ", IdCliente)
            End If
        End With
        Return GetDataTable(str)

    End Function

    Public Function GetPorNombre(nombreSocio As String, soloTitulares As Boolean, soloIntegrantes As Boolean) As DataTable
        Dim str As New StringBuilder
        SelectTexto(str, False)
        With str
            'soloTitulares CON funciona junto con: soloIntegrantes CON o SIN definir
            'soloTitulares SIN funciona junto con: soloIntegrantes CON o SIN definir
            'soloIntegrantes CON funciona junto con: soloTitulares SIN o CON definir
            'soloIntegrantes SIN funciona junto con: soloTitulares SIN o CON definir
            If soloIntegrantes Then
                ' The derived table T holds every id that some member points to as its holder, and
                ' its JOIN must precede the WHERE. With holder 10 and member 12 linked to it,
                ' soloTitulares keeps 10 and drops 12, while soloIntegrantes drops 10 and keeps
                ' 12. Both flags together keep only members that are neither linked nor holding
                ' anyone.
                .AppendLine(" LEFT JOIN (SELECT DISTINCT IdClienteCtaCte AS Titulares FROM CLIENTES WHERE IdClienteCtaCte is not null) as T ON T.Titulares = S.idCliente ")
            End If

            ' The name matches as a substring anywhere. An empty nombreSocio gives LIKE '%%',
            ' which matches every member with a non-NULL name. Only quotes are escaped, so a % or
            ' _ in the input acts as a LIKE wildcard.
            .AppendFormatLine(" WHERE S.NombreCliente LIKE '%{0}%'", EscaparComillas(nombreSocio))
            If soloTitulares Then
                .AppendLine(" AND S.IdClienteCtaCte IS NULL")
            End If

            If soloIntegrantes Then
                .AppendLine(" AND T.Titulares IS NULL ")
            End If

            .AppendLine(" ORDER BY S.NombreCliente")
        End With
        Return GetDataTable(str)
    End Function
    Public Function GetSolodeGolf(nombreSocio As String) As DataTable
        Dim str As New StringBuilder
        SelectTexto(str, False)
        With str
            ' The parentheses keep the name filter on both branches: a member must match by name
            ' and either belong to a category with PuedeJugarGolf = 1 or be a visitor. A visitor
            ' with no category still qualifies through EsVisitante.
            .AppendFormatLine(" WHERE S.NombreCliente LIKE '%{0}%'", EscaparComillas(nombreSocio))
            .AppendFormatLine("   AND (CA.PuedeJugarGolf = 1")
            .AppendFormatLine("        OR S.EsVisitante = 1)")
            .AppendLine(" ORDER BY S.NombreCliente")
        End With
        Return GetDataTable(str)
    End Function

    Public Function GetGrupo(nrosSocios As List(Of Long)) As DataTable
        Dim str As New StringBuilder
        SelectTexto(str, False)

        With str
            ' A list of 5 and 9 first gives "in (5,9," and removing the last character leaves "in
            ' (5,9" before the closing parenthesis. nrosSocios must contain at least one number,
            ' because the removed character is the trailing comma only when a number was written.
            .AppendFormat(" where S.NroDocSocio in (")
            For Each nroSocio In nrosSocios
                .AppendFormat("{0},", nroSocio)
            Next
            .Remove(.Length - 1, 1)
            .Append(")")
        End With
        Return GetDataTable(str)
    End Function
    Public Function GetConMatricula() As DataTable
        Dim str As New StringBuilder
        SelectTexto(str, False)

        With str
            ' Selects members whose registration number is not 0, and a NULL Matricula also fails
            ' the comparison. There is no ORDER BY, so the server decides the row order.
            .AppendFormat(" WHERE S.Matricula <> 0")
        End With
        Return GetDataTable(str)
    End Function
    Public Function GetGrupoFamiliar(IdSocioTitular As Long) As DataTable
        Dim str As New StringBuilder
        With str
            .AppendLine("SELECT S.TipoDocCliente AS TipoDocSocio")
            .AppendLine("      ,S.NroDocCliente AS NroDocSocio")
            .AppendLine("      ,S.IdCliente AS IdSocio")
            .AppendLine("      ,S.CodigoCliente AS CodigoSocio")
            .AppendLine("      ,S.NombreCliente AS NombreSocio")
            .AppendLine("  FROM Clientes S")
            ' Lists the members linked to IdSocioTitular through IdClienteCtaCte, with columns
            ' renamed to the Socio names. The holder's own row is not included unless it points to
            ' itself, and a holder with no linked members gives an empty table.
            .AppendFormat(" WHERE S.IdClienteCtaCte = {0}", IdSocioTitular.ToString)
        End With
        Return GetDataTable(str)
    End Function

    Function GetPorNroDoc(tipoDocumento As String, nroDocumento As Long, BusquedaParcial As Boolean) As DataTable
        Dim str As New StringBuilder
        SelectTexto(str, False)

        With str
            ' WHERE 1 = 1 lets both optional filters start with AND. An empty tipoDocumento skips
            ' the type filter and a negative nroDocumento skips the number filter, so "" with -1
            ' returns every member.
            .AppendLine(" WHERE 1 = 1")
            If Not String.IsNullOrEmpty(tipoDocumento) Then
                .AppendFormat(" AND S.TipoDocCliente = '{0}' ", EscaparComillas(tipoDocumento))
            End If
            If nroDocumento >= 0 Then
                .AppendFormat(" AND	S.NroDocCliente ='" + nroDocumento.ToString + "' ")
            End If
            .Append(" ORDER BY S.NombreCliente ")
        End With
        Dim Dt As DataTable = GetDataTable(str)

        ' The fallback runs only when the exact search found nothing and BusquedaParcial is set.
        ' It turns the number into a substring match on its digits, so 2345 also finds 12345678.
        ' The type filter is always written here, so an empty tipoDocumento matches TipoDocCliente
        ' = '' only.
        If (Dt.Rows.Count = 0 And BusquedaParcial) Then
            str = New StringBuilder
            SelectTexto(str, False)

            With str
                .Append(" WHERE S.TipoDocCliente ='" + EscaparComillas(tipoDocumento) + "' ")
                .Append(" AND	S.NroDocCliente LIKE '%" & nroDocumento & "%' ")
                .Append(" ORDER BY S.NombreCliente ")
            End With
        End If

        ' Runs whatever text str now holds: the partial query after a fallback, otherwise the
        ' exact query a second time. The first result, Dt, is not returned.
        Return GetDataTable(str)
    End Function

    Public Overloads Function Buscar(columna As String, valor As String) As DataTable
        ' Delegates to the base Buscar, passing SelectTexto (with False, so no Foto) as a
        ' callback, "S." as a prefix, and a map from display column names to qualified columns of
        ' the joined tables.
        Return MyBase.Buscar(columna, valor, Sub(stb) SelectTexto(stb, False), "S.", New Dictionary(Of String, String) From {
                                                                                {"NombreLocalidad", "L.NombreLocalidad"},
                                                                                {"NombreMotivoBaja", "M.NombreMotivoBaja"},
                                                                                {"NombreCategoriaSocio", "CAT.NombreCategoriaSocio"},
                                                                                {"NombreProfesion", "P.NombreProfesion"},
                                                                                {"NombreCobrador", "C.NombreCobrador"},
                                                                                {"NombreCuentaBancariaClase", "CCB.NombreCuentaBancariaClase"}})
    End Function

    Public Function Socios_GetNroDocumentoMaximo() As Long
        ' Both methods ask GetCodigoMaximo over Clientes, this one for NroDocCliente and the next
        ' for a column name given by the caller.
        Return GetCodigoMaximo("NroDocCliente", "Clientes")
    End Function

    Public Function Socios_GetCodigoMaximo(campo As String) As Long
        Return GetCodigoMaximo(campo, "Clientes")
    End Function

    Sub GrabarFoto(imagen As System.Drawing.Image, IdCliente As Long)

        ' Keeps a member's photo both as a .jpg file named after IdCliente in a fixed folder and
        ' as JPEG bytes in Clientes.Foto. The folder is created first because Image.Save does not
        ' create missing directories.
        Dim path As String = "c:\Brivitia\Fotos\"
        If Not Directory.Exists(path) Then
            Directory.CreateDirectory(path)
        End If

        Dim nombreArchivo As String = path + IdCliente.ToString + ".jpg"
        Dim Str As New StringBuilder

        If imagen IsNot Nothing Then
            ' The file name depends only on IdCliente, so saving a new photo replaces the member's
            ' earlier file.
            imagen.Save(nombreArchivo)
            ' The stored bytes come from the image itself, not from reading the file back: under Mono the file that
            ' GDI+ wrote and a FileStream may resolve the backslash path to two different places.
            Dim ms As New MemoryStream()
            imagen.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            Dim foto() As Byte = ms.ToArray()

            With Str
                .Append(" UPDATE Clientes ")
                .Append(" SET Foto = ")
                .Append(" @Foto ")
                .AppendFormat(" WHERE IdCliente = {0}", IdCliente.ToString)
            End With

            ' The photo travels as a binary parameter sized to its byte count, not as text in the
            ' statement. The shared command of _da gets its text, type, parameter and connection
            ' set here before ExecuteNonQuery.
            _da.Command.CommandText = Str.ToString
            _da.Command.CommandType = CommandType.Text

            Dim param As DbParameter
            param = _da.Command.CreateParameter()
            param.ParameterName = "@Foto"
            param.DbType = DbType.Binary
            param.Size = foto.Length
            param.Value = foto
            _da.Command.Parameters.Add(param)

            _da.Command.Connection = _da.Connection
            _da.ExecuteNonQuery(_da.Command)

        Else
            ' With no image, only Foto is set to NULL, and any photo file already on disk stays in
            ' place.
            With Str
                .Append(" UPDATE Clientes ")
                .Append(" SET Foto = ")
                .Append(" null ")
                .AppendFormat(" WHERE IdCliente = {0}", IdCliente.ToString)
            End With

            Me.Execute(Str.ToString)
        End If

    End Sub

    Public Function GetFiltradoPorCodigo(codigoCliente As Nullable(Of Long), busquedaParcial As Boolean, nombreCliente As String, soloActivos As Boolean, soloTitulares As Boolean, soloIntegrantes As Boolean) As DataTable
        Dim str As New StringBuilder

        Me.SelectTexto(str, False)
        With str
            'soloTitulares CON funciona junto con: soloIntegrantes CON o SIN definir
            'soloTitulares SIN funciona junto con: soloIntegrantes CON o SIN definir
            'soloIntegrantes CON funciona junto con: soloTitulares SIN o CON definir
            'soloIntegrantes SIN funciona junto con: soloTitulares SIN o CON definir

            If soloIntegrantes Then
                .AppendLine(" LEFT JOIN (SELECT DISTINCT IdClienteCtaCte AS Titulares FROM CLIENTES WHERE IdClienteCtaCte is not null) as T ON T.Titulares = S.idCliente ")
            End If

            ' soloActivos adds Activo = 1. Otherwise WHERE 1=1 is written so that every later
            ' filter can begin with AND.
            If soloActivos Then
                .AppendLine(" WHERE S.Activo = 1 ")
            Else
                .AppendLine(" WHERE 1=1 ")
            End If

            ' A code of Nothing, or any value below 0, skips the code filter, while 0 is still
            ' searched. A partial search matches the code's digits as text, so 12 finds 12, 112
            ' and 1205, and an exact search compares numbers.
            If codigoCliente.HasValue AndAlso codigoCliente.Value > -1 Then
                If busquedaParcial Then
                    .AppendFormat(" AND S.CodigoCliente LIKE '%{0}%'", codigoCliente.Value)
                Else
                    .AppendFormat(" AND S.CodigoCliente = {0}", codigoCliente.Value)
                End If
            End If

            ' Holders are members with no IdClienteCtaCte. Combined with soloIntegrantes and the
            ' same T table as in GetPorNombre, this keeps only members that are neither linked nor
            ' holding anyone.
            If soloTitulares Then
                .AppendLine(" AND IdClienteCtaCte IS NULL ")
            End If

            If soloIntegrantes Then
                .AppendLine(" AND T.Titulares IS NULL ")
            End If

            If Not String.IsNullOrWhiteSpace(nombreCliente) Then
                ' Each space-separated word adds its own condition, joined with AND, and a word
                ' may match either NombreCliente or NombreDeFantasia. So "juan per" finds "PEREZ
                ' JUAN" because both words occur. Repeated spaces yield empty pieces, which are
                ' skipped.
                For Each nombreTemp As String In nombreCliente.Split(" "c)
                    If Not String.IsNullOrWhiteSpace(nombreTemp) Then
                        .AppendFormat("   AND (S.NombreCliente LIKE '%{0}%' OR S.NombreDeFantasia LIKE '%{0}%')", EscaparComillas(nombreTemp)).AppendLine()
                    End If
                Next


            End If

            .AppendFormat(" ORDER BY S.NombreCliente ")

        End With

        Return Me.GetDataTable(str)

    End Function

    Public Function GetInformeActividadesSocios(idCliente As Int64, idCategoria As Integer, idActividad As Integer, idCategoriaActividad As Integer, esTitular As Boolean) As DataTable

        Dim str As New StringBuilder

        With str

            ' Returns one row per member and activity category in ClientesActividadesSocios. The
            ' INNER JOINs drop members with no activity, with no category, or with an activity
            ' category missing from CategoriasActividades. A member with three activities appears
            ' three times.
            .AppendFormatLine("SELECT C.IdCliente")
            .AppendFormatLine("     , C.TipoDocCliente")
            .AppendFormatLine("     , C.NroDocCliente")
            .AppendFormatLine("     , C.CodigoCliente")
            .AppendFormatLine("     , C.NombreCliente")
            .AppendFormatLine("     , C.IdCategoria")
            .AppendFormatLine("     , CAT.NombreCategoria")
            .AppendFormatLine("     , CAS.IdCategoriaActividad")
            .AppendFormatLine("     , CA.NombreCategoriaActividad")
            .AppendFormatLine("     , CAS.IdActividad")
            .AppendFormatLine("     , [AS].NombreActividad")
            .AppendFormatLine("     , C.FechaNacimiento")
            .AppendFormatLine("     , C.IdProfesion")
            .AppendFormatLine("     , P.NombreProfesion")
            .AppendFormatLine("  FROM Clientes C")
            .AppendFormatLine(" INNER JOIN Categorias CAT ON CAT.IdCategoria = C.IdCategoria")
            .AppendFormatLine(" INNER JOIN ClientesActividadesSocios CAS ON CAS.IdCliente = C.IdCliente")
            ' Activity categories are matched on both IdCategoriaActividad and IdActividad, so the
            ' same category id under another activity does not match.
            .AppendFormatLine(" INNER JOIN CategoriasActividades CA ON CA.IdCategoriaActividad = CAS.IdCategoriaActividad AND CA.IdActividad = CAS.IdActividad")
            ' AS is a reserved word in SQL, hence the brackets around the alias.
            .AppendFormatLine(" INNER JOIN ActividadesSocios [AS] ON [AS].IdActividad = CA.IdActividad")
            .AppendFormatLine("  LEFT JOIN Profesiones P ON P.IdProfesion = C.IdProfesion")
            .AppendFormatLine(" WHERE 1 = 1")

            ' Each filter argument of 0 means no filter on that column, so all zeros with
            ' esTitular False list every member's activities.
            If idCliente <> 0 Then
                .AppendFormatLine("   AND C.IdCliente = {0}", idCliente)
            End If

            If idCategoria <> 0 Then
                .AppendFormatLine("   AND C.IdCategoria = {0}", idCategoria)
            End If

            If idCategoriaActividad <> 0 Then
                .AppendFormatLine("   AND CAS.IdCategoriaActividad = {0}", idCategoriaActividad)
            End If

            If idActividad <> 0 Then
                .AppendFormatLine("   AND CAS.IdActividad = {0}", idActividad)
            End If

            ' esTitular keeps only members without a holder. False adds no condition, so linked
            ' members and holders both appear.
            If esTitular Then
                .AppendFormatLine("   AND C.IdClienteCtaCte IS NULL")
            End If

        End With

        Return Me.GetDataTable(str)


    End Function

End Class
