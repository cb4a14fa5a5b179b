Imports Brivitia.CysaBex.Entidades
Imports System.Text
Imports Brivitia.Datos
Imports System.Data.Common
Imports Brivitia.Entidades.Extensiones


''' <summary>
''' Clase Clientes.
''' </summary>
Public Class Clientes

    Inherits Comunes


#Region "Constructores"

    ''' <summary>
    ''' Passes the DataAccess to Comunes. GrabarFoto later works directly on its _da command and
    ''' connection.
    ''' </summary>
    Public Sub New(ByVal da As DataAccess)
        MyBase.New(da)

    End Sub

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Doubles every single quote so text can sit between the quotes of an inline SQL literal;
    ''' "it's" becomes "it''s". Nothing is returned as Nothing. String.Format writes a Nothing
    ''' argument as empty text, so a missing value placed inside '{0}' ends up as '' in the
    ''' statement, not NULL.
    ''' </summary>
    Private Shared Function EscaparTexto(ByVal valor As String) As String
        If valor Is Nothing Then
            Return Nothing
        End If
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Keeps the alias before the first dot and wraps the rest in brackets, doubling any "]"
    ''' inside. "C.NombreCliente" becomes "C.[NombreCliente]" and "L.a]b" becomes "L.[a]]b]". The
    ''' argument must contain a dot: with none, IndexOf returns -1 and Substring throws. Every
    ''' caller in this class prefixes an alias before calling it.
    ''' </summary>
    Private Shared Function CitarColumna(ByVal columna As String) As String
        Dim punto As Integer = columna.IndexOf("."c)
        Return columna.Substring(0, punto) & ".[" & columna.Substring(punto + 1).Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Builds one INSERT whose values are written inline as SQL literals, runs it, then hands the
    ''' same text to Sincroniza_I. The column list and the VALUES list are paired only by position,
    ''' so adding, removing or moving a column means editing both lists at the same place. IdCliente
    ''' comes from the entity and is not generated here. Related objects such as Categoria,
    ''' CategoriaFiscal, TipoSociedad, Localidad and Vendedor are read without a Nothing check.
    ''' </summary>
    Public Sub Clientes_I(ByVal en As Cliente)

        Dim sql As New StringBuilder
        With sql
            .AppendLine("INSERT INTO Clientes (")
            .AppendLine("           IdCliente")
            .AppendLine("           ,CodigoCliente")
            .AppendLine("           ,CodigoClienteLetras")
            .AppendLine("           ,NombreCliente")
            .AppendLine("           ,IdCategoria")
            .AppendLine("           ,IdTipoPersona")
            .AppendLine("           ,AccionesAdquiridas")
            .AppendLine("           ,SaldoAcciones")
            .AppendLine("           ,CamasAsignadas")
            .AppendLine("           ,FechaFirmaMandato")
            .AppendLine("           ,ApellidoMaterno")
            .AppendLine("           ,IdCategoriaFiscal")
            .AppendLine("           ,IdTipoSociedad")
            .AppendLine("           ,NombreDeFantasia")
            .AppendLine("           ,Direccion")
            .AppendLine("           ,IdLocalidad")
            .AppendLine("           ,Telefono")
            .AppendLine("           ,Celular")
            .AppendLine("           ,CorreoElectronico")
            .AppendLine("           ,FechaNacimiento")
            .AppendLine("           ,TipoDocCliente")
            .AppendLine("           ,NroDocCliente")
            .AppendLine("           ,CUIT")
            .AppendLine("           ,IdEstadoCivil")
            .AppendLine("           ,IdNacionalidad")
            .AppendLine("           ,IdClienteConyuge")
            .AppendLine("           ,IdTipoTimonel")
            .AppendLine("           ,NumeroCarnetTimonel")
            .AppendLine("           ,FechaEstatuto")
            .AppendLine("           ,FechaActaDistribucionCargos")
            .AppendLine("           ,FechaPoder")
            .AppendLine("           ,FechaContratoSocial")
            .AppendLine("           ,FechaDesignacionGerente")
            .AppendLine("           ,Observacion")
            .AppendLine("           ,Notificacion")
            .AppendLine("           ,FechaAlta")
            .AppendLine("           ,Activo")
            .AppendLine("           ,Estado")
            .AppendLine("           ,ClaveWeb")
            .AppendLine("           ,CBU")
            .AppendLine("           ,IdBanco")
            .AppendLine("           ,IdCuentaBancariaClase")
            .AppendLine("           ,NumeroCuentaBancaria")
            .AppendLine("           ,IdCobrador")
            .AppendLine("           ,IngresosBrutos")
            .AppendLine("           ,IdCondicionIngresosBrutos")
            .AppendLine("           ,IdCondicionGanancias")
            .AppendLine("           ,InscriptoIBStaFe")
            .AppendLine("           ,LocalIB")
            .AppendLine("           ,ConvMultilateralIB")
            .AppendLine("           ,IdTarjeta")
            .AppendLine("           ,NroTarjeta")
            .AppendLine("           ,IdTipoComprobante")
            .AppendLine("           ,IdTipoDeExension")
            .AppendLine("           ,AnioExension")
            .AppendLine("           ,NroCertExension")
            .AppendLine("           ,NroCertPropio")
            .AppendLine("           ,IdVendedor")
            .AppendLine("           ,IdListaPrecios")
            .AppendLine("           ,IdZonaGeografica")
            .AppendLine("           ,LimiteDeCredito")
            .AppendLine("           ,DescuentoRecargoPorc")
            .AppendLine("           ,DescuentoRecargoPorc2")
            .AppendLine("           ,IdClienteCtaCte")
            .AppendLine("           ,CuitCtaBancaria")
            .AppendLine("           ,FechaVtoCarnet")
            .AppendLine("           ,FechaVtoCredencial")
            .AppendLine("           ,IdentificacionCred")
            .AppendLine("           ,IdEstado")
            .AppendLine("           ,IdTipoCliente")
            .AppendLine("           ,EsExentoPercIVARes53292023")
            .AppendLine("       ,VerEnConsultas")
            .AppendLine("       ,IdCalle")
            .AppendLine("       ,Altura")
            .AppendLine("       ,IdCalle2")
            .AppendLine("       ,Altura2")
            .AppendLine("       ,IdDadoAltaPor")
            .AppendLine("       ,HabilitarVisita")
            .AppendLine("       ,Direccion2")
            .AppendLine("       ,IdLocalidad2")
            .AppendLine("       ,RepartoIndependiente")
            .AppendLine("       ,NivelAutorizacion")
            .AppendLine("      ,IdCuentaContable")
            .AppendLine("      ,EsClienteGenerico")
            .AppendLine("      ,UtilizaAppSoporte")
            .AppendLine("      ,Alicuota2deProducto")
            .AppendLine("      ,CertificadoMiPyme")
            .AppendLine("      ,Sexo")
            .AppendLine("      ,RecibeNotificaciones")
            .AppendLine("      ,SiMovilIdUsuario")
            .AppendLine("      ,SiMovilClave")
            .AppendLine("      ,PublicarEnWeb")
            .AppendLine("      , ValorizacionFacturacionMensual")
            .AppendLine("      , ValorizacionCoeficienteFacturacion")
            .AppendLine("      , ValorizacionFacturacion")
            .AppendLine("      , ValorizacionImporteAdeudado")
            .AppendLine("      , ValorizacionCoeficienteDeuda")
            .AppendLine("      , ValorizacionDeuda")
            .AppendLine("      , ValorizacionProyecto")
            .AppendLine("      , ValorizacionCliente")
            .AppendLine("      , ValorizacionEstrellas")
            .AppendLine("      , ValorizacionProyectoObservacion")
            .AppendLine("      , ActualizadorAptoParaInstalar")
            .AppendLine("      , SaldoLimiteDeCredito")
            ' Every value after the first starts with a comma. Most fragments are appended without
            ' a line break, so each one carries leading spaces to stay apart from the previous
            ' token.
            .AppendLine(")     VALUES(")
            .AppendFormat("           {0}", en.IdCliente)
            .AppendFormat("           ,{0}", en.CodigoCliente)
            ' CodigoClienteLetras receives the same CodigoCliente number as the column before it.
            .AppendFormat("           ,{0}", en.CodigoCliente)
            .AppendFormat("           ,'{0}'", EscaparTexto(en.NombreCliente))
            .AppendFormat("           ,{0}", en.Categoria.IdCategoria)
            ' Non-text values such as IdTipoPersona go through Convert.ToString before escaping,
            ' so they are stored as quoted text.
            .AppendFormat("           ,'{0}'", EscaparTexto(Convert.ToString(en.IdTipoPersona)))
            .AppendFormat("           ,{0}", en.AccionesAdquiridas)
            .AppendFormat("           ,{0}", en.SaldoAcciones)
            .AppendFormat("           ,{0}", en.CamasAsignadas)
            ' CDate(Nothing) is DateTime.MinValue, which marks "no date". That value writes NULL;
            ' any other date is written as a quoted yyyyMMdd string with no time part. The same
            ' test guards the other optional dates further down.
            If en.FechaFirmaMandato = CDate(Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", en.FechaFirmaMandato.ToString("yyyyMMdd"))
            End If
            .AppendFormat("           ,'{0}'", EscaparTexto(en.ApellidoMaterno))
            .AppendFormat("           ,{0}", en.CategoriaFiscal.IdCategoriaFiscal)
            ' For this and most foreign keys below, 0 or a negative id means "none" and is written
            ' as NULL; a positive id is written as a number.
            If en.TipoSociedad.IdTipoSociedad > 0 Then
                .AppendFormat("           ,{0}", en.TipoSociedad.IdTipoSociedad)
            Else
                .AppendFormat("           ,null")
            End If
            .AppendFormat("           ,'{0}'", EscaparTexto(en.NombreDeFantasia))
            .AppendFormat("           ,'{0}'", EscaparTexto(en.Direccion))
            .AppendFormat("           ,{0}", en.Localidad.IdLocalidad)
            .AppendFormat("           ,'{0}'", EscaparTexto(en.Telefono))
            .AppendFormat("           ,'{0}'", EscaparTexto(en.Celular))
            .AppendFormat("           ,'{0}'", EscaparTexto(en.CorreoElectronico))
            ' FechaNacimiento, like FechaAlta further down, is always written with a time part.
            ' Unlike the optional dates, it has no MinValue check.
            .AppendFormat("           ,'{0}'", en.FechaNacimiento.ToString("yyyyMMdd HH:mm:ss"))
            ' Document type and number are written as a pair. When NroDocCliente is 0 or less both
            ' become NULL, so a type without a number is never stored.
            If en.NroDocCliente > 0 Then
                .AppendFormat("           ,'{0}'", EscaparTexto(Convert.ToString(en.TipoDocCliente.TipoDocumento)))
                .AppendFormat("           ,{0}", en.NroDocCliente)
            Else
                .AppendFormat("           ,null")
                .AppendFormat("           ,null")
            End If
            If en.CUIT > 0 Then
                .AppendFormat("           ,{0}", en.CUIT)
            Else
                .AppendFormat("           ,null")
            End If
            If en.EstadoCivil.IdEstadoCivil > 0 Then
                .AppendFormat("           ,{0}", en.EstadoCivil.IdEstadoCivil)
            Else
                .AppendFormat("           ,null")
            End If
            If en.Nacionalidad.IdNacionalidad > 0 Then
                .AppendFormat("           ,{0}", en.Nacionalidad.IdNacionalidad)
            Else
                .AppendFormat("           ,NULL")
            End If
            ' A spouse link is stored only for a positive id. Clientes_UConyuge sets the reverse
            ' link on the other client.
            If en.IdClienteConyuge > 0 Then
                .AppendFormat("           ,{0}", en.IdClienteConyuge)
            Else
                .AppendFormat("           ,NULL")
            End If
            ' Timonel type and carnet number form a pair in the same way. The carnet expiry date
            ' is handled separately further down.
            If en.TipoTimonel.IdTipoTimonel > 0 Then
                .AppendFormat("           ,{0}", en.TipoTimonel.IdTipoTimonel)
                .AppendFormat("           ,'{0}'", EscaparTexto(Convert.ToString(en.NumeroCarnetTimonel)))
            Else
                .AppendFormat("           ,null")
                .AppendFormat("           ,null")
            End If
            If en.FechaEstatuto = CDate(Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", en.FechaEstatuto.ToString("yyyyMMdd"))
            End If
            If en.FechaActaDistribucionCargos = CDate(Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", en.FechaActaDistribucionCargos.ToString("yyyyMMdd"))
            End If
            If en.FechaPoder = CDate(Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", en.FechaPoder.ToString("yyyyMMdd"))
            End If
            If en.FechaContratoSocial = CDate(Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", en.FechaContratoSocial.ToString("yyyyMMdd"))
            End If
            If en.FechaDesignacionGerente = CDate(Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", en.FechaDesignacionGerente.ToString("yyyyMMdd"))
            End If
            .AppendFormat("           ,'{0}'", EscaparTexto(en.Observacion))
            .AppendFormat("           ,'{0}'", EscaparTexto(en.Notificacion))
            .AppendFormat("           ,'{0}'", en.FechaAlta.ToString("yyyyMMdd HH:mm:ss"))
            ' Activo goes through the base GetStringFromBoolean. Estado is converted to text and
            ' quoted.
            .AppendFormat("           ,{0}", GetStringFromBoolean(en.Activo))
            .AppendFormat("           ,'{0}'", EscaparTexto(Convert.ToString(en.Estado)))
            .AppendFormat("           ,'{0}'", EscaparTexto(en.ClaveWeb))
            ' An empty or Nothing CBU becomes NULL instead of ''. The same rule applies to
            ' NumeroCuentaBancaria and IngresosBrutos.
            If Not String.IsNullOrEmpty(en.CBU) Then
                .AppendFormat("           ,'{0}'", EscaparTexto(en.CBU))
            Else
                .AppendFormat("           ,null")
            End If
            If en.Banco.IdBanco > 0 Then
                .AppendFormat("           ,{0}", en.Banco.IdBanco)
            Else
                .AppendFormat("           ,null")
            End If
            If en.CuentaBancariaClase.IdCuentaBancariaClase > 0 Then
                .AppendFormat("           ,{0}", en.CuentaBancariaClase.IdCuentaBancariaClase)
            Else
                .AppendFormat("           ,null")
            End If
            If Not String.IsNullOrEmpty(en.NumeroCuentaBancaria) Then
                .AppendFormat("           ,'{0}'", EscaparTexto(en.NumeroCuentaBancaria))
            Else
                .AppendFormat("           ,null")
            End If
            ' IdCobrador is written without a check. SelectTexto joins Empleados on this column
            ' with an INNER JOIN, so a client whose cobrador has no Empleados row is missing from
            ' every query built on SelectTexto.
            .AppendFormat("           ,{0}", en.IdCobrador)
            If Not String.IsNullOrEmpty(en.IngresosBrutos) Then
                .AppendFormat("           ,'{0}'", EscaparTexto(en.IngresosBrutos))
            Else
                .AppendFormat("           ,null")
            End If
            If en.IdCondicionIngresosBrutos > 0 Then
                .AppendFormat("           ,{0}", en.IdCondicionIngresosBrutos)
            Else
                .AppendFormat("           ,null")
            End If
            If en.IdCondicionGanancias > 0 Then
                .AppendFormat("           ,{0}", en.IdCondicionGanancias)
            Else
                .AppendFormat("           ,null")
            End If


            ' Booleans are written as the text 'True' or 'False'. When InscriptoIBStaFe is false,
            ' LocalIB and ConvMultilateralIB are forced to 'False' whatever the entity holds. Only
            ' a registered client keeps its own values.
            If en.InscriptoIBStaFe = True Then
                .Append("           ,'" + en.InscriptoIBStaFe.ToString + "'")
                .Append("           ,'" + en.LocalIB.ToString + "'")
                .Append("           ,'" + en.ConvMultilateralIB.ToString + "'")
            Else
                .Append("           ,'" + en.InscriptoIBStaFe.ToString + "'")
                .Append("           ,'False'")
                .Append("           ,'False'")
            End If

            ' Card id and card number each become NULL when 0 or less. Clientes_U uses a different
            ' threshold for these two columns.
            If en.IdTarjeta > 0 Then
                .AppendFormat("           ,{0}", en.IdTarjeta)
            Else
                .AppendFormat("           ,null")
            End If
            If en.NroTarjeta > 0 Then
                .AppendFormat("           ,{0}", en.NroTarjeta)
            Else
                .AppendFormat("           ,null")
            End If

            ' IsNullOrWhiteSpace is used here, so a blank string such as "  " also becomes NULL.
            If Not String.IsNullOrWhiteSpace(en.IdTipoComprobante) Then
                .AppendFormat("           ,'{0}'", EscaparTexto(en.IdTipoComprobante))
            Else
                .AppendFormat("           ,null")
            End If

            ' Here 0 is a real value: only a negative IdTipoDeExension becomes NULL. The NULL
            ' branches in this block use AppendLine, which only adds a line break inside the
            ' statement.
            If en.IdTipoDeExension >= 0 Then
                .Append("," & en.IdTipoDeExension.ToString)
            Else
                .AppendLine(",NULL")
            End If

            ' On insert the exemption year and both certificate numbers are written regardless of
            ' InscriptoIBStaFe; Clientes_U also requires that flag.
            If en.AnioExension > 0 Then
                .Append("," & en.AnioExension.ToString)
            Else
                .AppendLine(",NULL")
            End If

            If Not String.IsNullOrEmpty(en.NroCertExension) Then
                .Append(", '" & EscaparTexto(en.NroCertExension) & "'")
            Else
                .AppendLine(",NULL")
            End If

            If Not String.IsNullOrEmpty(en.NroCertPropio) Then
                .Append(", '" & EscaparTexto(en.NroCertPropio) & "'")
            Else
                .AppendLine(",NULL")
            End If

            ' These six values are written unconditionally. The three decimals use
            ' InvariantCulture so the separator is always a dot: 1500.5 is written "1500.5" even
            ' under a culture that would print "1500,5", which SQL would read as two values.
            .AppendLine("           ," & en.Vendedor.IdEmpleado)
            .AppendLine("           ," & en.IdListaPrecios.ToString)
            .AppendLine("           ," & en.ZonaGeografica.IdZonaGeografica.ToString)
            .AppendLine("           ," & en.LimiteDeCredito.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("           ," & en.DescuentoRecargoPorc.ToString(Globalization.CultureInfo.InvariantCulture))
            .AppendLine("           ," & en.DescuentoRecargoPorc2.ToString(Globalization.CultureInfo.InvariantCulture))

            ' A positive IdClienteCtaCte links the client to another client's current account,
            ' which SelectTexto later reads through the C3 join.
            If en.IdClienteCtaCte > 0 Then
                .Append(", " & en.IdClienteCtaCte.ToString)
            Else
                .Append(",null")
            End If
            ' CuitCtaBancaria is quoted here and unquoted in Clientes_U. SQL Server converts
            ' either form for a numeric column.
            If en.CuitCtaBancaria > 0 Then
                .AppendFormat("           ,'{0}'", en.CuitCtaBancaria)
            Else
                .AppendFormat("           ,null")
            End If

            ' On insert the carnet expiry is stored whenever it is set. Clientes_U keeps it only
            ' while a timonel type is present.
            If en.FechaVtoCarnet = CDate(Nothing) Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", en.FechaVtoCarnet.ToString("yyyyMMdd"))
            End If

            ' FechaVtoCredencial is Nullable(Of Date), so HasValue decides NULL here instead of
            ' the MinValue marker.
            If Not en.FechaVtoCredencial.HasValue Then
                .AppendFormat("           ,null")
            Else
                .AppendFormat("           ,'{0}'", en.FechaVtoCredencial.Value.ToString("yyyyMMdd"))
            End If

            .AppendFormat("           ,'{0}'", EscaparTexto(Convert.ToString(en.IdentificacionCred)))
            ' IdEstado comes from EstadoCliente; the text column Estado was written earlier from
            ' en.Estado.
            .AppendFormat("           ,{0}", en.EstadoCliente.IdEstadoCliente)
            ' From here the values follow the column list as fixed defaults, in order:
            ' IdTipoCliente 1, EsExentoPercIVARes53292023 'False', VerEnConsultas 'True', IdCalle
            ' 1, Altura 0, IdCalle2 1, Altura2 0, IdDadoAltaPor the seller's IdEmpleado,
            ' HabilitarVisita 'False', Direccion2 '.', IdLocalidad2 the client's own locality, and
            ' RepartoIndependiente 'False'.
            .Append("           ,1")
            .Append("           , 'False'")
            .AppendLine("       ,'True'")
            .AppendLine("       ,1")
            .AppendLine("       ,0")
            .AppendLine("       ,1")
            .AppendLine("       ,0")
            .AppendFormatLine("       ,{0}", en.Vendedor.IdEmpleado)
            .AppendLine("       ,'False'")
            .AppendLine("       ,'.'")
            .AppendFormatLine("       ,{0}", en.Localidad.IdLocalidad)
            .AppendLine("       ,'False'")
            .AppendFormatLine("  ,{0}", en.NivelAutorizacion)
            ' IdCuentaContable goes through the base GetStringFromNumber, which produces the
            ' literal for that column.
            .AppendFormatLine("  ,{0}", GetStringFromNumber(en.IdCuentaContable))
            .AppendFormatLine("      ,{0}", GetStringFromBoolean(en.EsClienteGenerico))
            ' UtilizaAppSoporte 'False', Alicuota2deProducto 'SEGUNCATEGORIAFISCAL',
            ' CertificadoMiPyme 'False' and Sexo 'No Aplica' are fixed for every new client.
            .AppendLine("      ,'False'")
            .AppendLine("      ,'SEGUNCATEGORIAFISCAL'")
            .AppendLine("      ,'False'")
            .AppendLine("      ,'No Aplica'")
            .AppendFormatLine("      ,{0}", GetStringFromBoolean(en.RecibeNotificaciones))
            ' SiMovil user and key are converted to text and escaped like the other quoted values.
            .AppendFormatLine("      ,'{0}'", EscaparTexto(Convert.ToString(en.SiMovilIdUsuario)))
            .AppendFormatLine("      ,'{0}'", EscaparTexto(Convert.ToString(en.SiMovilClave)))
            .AppendFormatLine("      ,{0}", GetStringFromBoolean(en.PublicarEnWeb))
            ' The nine zeros fill ValorizacionFacturacionMensual through ValorizacionEstrellas in
            ' list order. The '' fills ValorizacionProyectoObservacion, and the last two zeros
            ' fill ActualizadorAptoParaInstalar and SaldoLimiteDeCredito.
            .AppendLine("      , 0")
            .AppendLine("      , 0")
            .AppendLine("      , 0")
            .AppendLine("      , 0")
            .AppendLine("      , 0")
            .AppendLine("      , 0")
            .AppendLine("      , 0")
            .AppendLine("      , 0")
            .AppendLine("      , 0")
            .AppendLine("      , ''")
            .AppendLine("      , 0")
            .AppendFormatLine("      ,0")
            .AppendLine(")")
        End With

        ' Execute runs first, so a failing INSERT throws before Sincroniza_I is reached. On
        ' success the exact same SQL string is passed on with the table name.
        Me.Execute(sql.ToString)

        'se envia la accion Insert para ser procesada por los clientes sincronizados
        Me.Sincroniza_I(sql.ToString, "Clientes")

    End Sub

    ''' <summary>
    ''' Same inline-literal approach, keyed on IdCliente in the final WHERE. Columns absent from SET
    ''' keep their stored values: IdVendedor, IdListaPrecios, IdZonaGeografica, LimiteDeCredito,
    ''' both DescuentoRecargoPorc, IdEstado and the fixed defaults from Clientes_I are never changed
    ''' here. Some NULL thresholds differ from the insert.
    ''' </summary>
    Public Sub Clientes_U(ByVal en As Cliente)

        Dim sql As New StringBuilder
        With sql
            .AppendLine("UPDATE Clientes")
            .AppendFormat("  SET CodigoCliente = {0}", en.CodigoCliente)
            ' As on insert, CodigoClienteLetras is overwritten with the CodigoCliente number.
            .AppendFormat("     ,CodigoClienteLetras = {0}", en.CodigoCliente)
            .AppendFormat("     ,NombreCliente= '{0}'", EscaparTexto(en.NombreCliente))
            .AppendFormat("     ,IdCategoria = {0}", en.Categoria.IdCategoria)
            .AppendFormat("     ,IdTipoPersona = '{0}'", EscaparTexto(Convert.ToString(en.IdTipoPersona)))
            .AppendFormat("     ,AccionesAdquiridas = {0}", en.AccionesAdquiridas)
            .AppendFormat("     ,SaldoAcciones = {0}", en.SaldoAcciones)
            .AppendFormat("     ,CamasAsignadas = {0}", en.CamasAsignadas)
            ' Same MinValue marker as in Clientes_I: an unset date clears the stored one.
            If en.FechaFirmaMandato = CDate(Nothing) Then
                .AppendFormat("      ,FechaFirmaMandato = NULL")
            Else
                .AppendFormat("      ,FechaFirmaMandato = '{0}'", en.FechaFirmaMandato.ToString("yyyyMMdd"))
            End If
            .AppendFormat("     ,ApellidoMaterno = '{0}'", EscaparTexto(en.ApellidoMaterno))
            .AppendFormat("     ,IdCategoriaFiscal = {0}", en.CategoriaFiscal.IdCategoriaFiscal)
            ' Here only exactly 0 means "no company type"; any other value is written. The same
            ' applies to CUIT, EstadoCivil and Nacionalidad below.
            If en.TipoSociedad.IdTipoSociedad = 0 Then
                .AppendFormat("      ,idTipoSociedad = NULL")
            Else
                .AppendFormat("      ,idTipoSociedad = {0}", en.TipoSociedad.IdTipoSociedad)
            End If
            .AppendFormat("     ,NombreDeFantasia = '{0}'", EscaparTexto(en.NombreDeFantasia))
            .AppendFormat("     ,Direccion = '{0}'", EscaparTexto(en.Direccion))
            .AppendFormat("     ,IdLocalidad = {0}", en.Localidad.IdLocalidad)
            .AppendFormat("     ,Telefono = '{0}'", EscaparTexto(en.Telefono))
            .AppendFormat("     ,Celular = '{0}'", EscaparTexto(en.Celular))
            .AppendFormat("     ,CorreoElectronico = '{0}'", EscaparTexto(en.CorreoElectronico))
            .AppendFormat("     ,FechaNacimiento = '{0}'", en.FechaNacimiento.ToString("yyyyMMdd HH:mm:ss"))
            ' Document type and number are set or cleared together, as on insert.
            If en.NroDocCliente > 0 Then
                .AppendFormat("     ,TipoDocCliente = '{0}'", EscaparTexto(Convert.ToString(en.TipoDocCliente.TipoDocumento)))
                .AppendFormat("     ,NroDocCliente = {0}", en.NroDocCliente)
            Else
                .AppendFormat("     ,TipoDocCliente = NULL")
                .AppendFormat("     ,NroDocCliente = NULL")
            End If
            If en.CUIT = 0 Then
                .AppendFormat("      ,CUIT = NULL")
            Else
                .AppendFormat("      ,CUIT = {0}", en.CUIT)
            End If
            If en.EstadoCivil.IdEstadoCivil = 0 Then
                .AppendFormat("      ,idEstadoCivil = NULL")
            Else
                .AppendFormat("      ,idEstadoCivil = {0}", en.EstadoCivil.IdEstadoCivil)
            End If
            If en.Nacionalidad.IdNacionalidad = 0 Then
                .AppendFormat("      ,idNacionalidad = NULL")
            Else
                .AppendFormat("      ,idNacionalidad = {0}", en.Nacionalidad.IdNacionalidad)
            End If
            If en.IdClienteConyuge > 0 Then
                .AppendFormat("      ,IdClienteConyuge = {0}", en.IdClienteConyuge)
            Else
                .AppendFormat("      ,IdClienteConyuge = NULL")
            End If
            ' With no timonel type, the type, carnet number and carnet expiry are all cleared
            ' together. With a type, the expiry still becomes NULL when it holds the MinValue
            ' marker.
            If en.TipoTimonel.IdTipoTimonel = 0 Then
                .AppendFormat("      ,idTipoTimonel = NULL")
                .AppendFormat("     ,numeroCarnetTimonel = NULL")
                .AppendFormat("      ,FechaVtoCarnet = NULL")
            Else
                .AppendFormat("      ,idTipoTimonel = {0}", en.TipoTimonel.IdTipoTimonel)
                .AppendFormat("     ,numeroCarnetTimonel = '{0}'", EscaparTexto(Convert.ToString(en.NumeroCarnetTimonel)))
                .AppendFormat("      ,FechaVtoCarnet = {0}", If(en.FechaVtoCarnet = CDate(Nothing), "NULL", "'" & en.FechaVtoCarnet.ToString("yyyyMMdd") & "'"))
            End If
            If en.FechaEstatuto = CDate(Nothing) Then
                .AppendFormat("      ,fechaEstatuto = NULL")
            Else
                .AppendFormat("      ,fechaEstatuto = '{0}'", en.FechaEstatuto.ToString("yyyyMMdd"))
            End If
            If en.FechaActaDistribucionCargos = CDate(Nothing) Then
                .AppendFormat("      ,fechaActaDistribucionCargos = NULL")
            Else
                .AppendFormat("      ,fechaActaDistribucionCargos = '{0}'", en.FechaActaDistribucionCargos.ToString("yyyyMMdd"))
            End If
            If en.FechaPoder = CDate(Nothing) Then
                .AppendFormat("      ,fechaPoder = NULL")
            Else
                .AppendFormat("      ,fechaPoder = '{0}'", en.FechaPoder.ToString("yyyyMMdd"))
            End If
            If en.FechaContratoSocial = CDate(Nothing) Then
                .AppendFormat("      ,fechaContratoSocial = NULL")
            Else
                .AppendFormat("      ,fechaContratoSocial = '{0}'", en.FechaContratoSocial.ToString("yyyyMMdd"))
            End If
            If en.FechaDesignacionGerente = CDate(Nothing) Then
                .AppendFormat("      ,fechaDesignacionGerente = NULL")
            Else
                .AppendFormat("      ,fechaDesignacionGerente = '{0}'", en.FechaDesignacionGerente.ToString("yyyyMMdd"))
            End If
            .AppendFormat("     ,Observacion = '{0}'", EscaparTexto(en.Observacion))
            .AppendFormat("     ,Notificacion = '{0}'", EscaparTexto(en.Notificacion))
            ' FechaAlta is rewritten from the entity on every update, so the entity must carry the
            ' stored value to keep it unchanged.
            .AppendFormat("     ,FechaAlta = '{0}'", en.FechaAlta.ToString("yyyyMMdd HH:mm:ss"))
            .AppendFormat("     ,Activo = {0}", GetStringFromBoolean(en.Activo))
            .AppendFormat("     ,Estado = '{0}'", EscaparTexto(Convert.ToString(en.Estado)))
            .AppendFormat("     ,ClaveWeb = '{0}'", EscaparTexto(en.ClaveWeb))
            If Not String.IsNullOrEmpty(en.CBU) Then
                .AppendFormat("     ,CBU = '{0}'", EscaparTexto(en.CBU))
            Else
                .AppendFormat("     ,CBU = NULL")
            End If
            If en.Banco.IdBanco > 0 Then
                .AppendFormat("     ,IdBanco = {0}", en.Banco.IdBanco)
            Else
                .AppendFormat("     ,IdBanco = NULL")
            End If
            If en.CuentaBancariaClase.IdCuentaBancariaClase > 0 Then
                .AppendFormat("     ,IdCuentaBancariaClase = {0}", en.CuentaBancariaClase.IdCuentaBancariaClase)
            Else
                .AppendFormat("     ,IdCuentaBancariaClase = NULL")
            End If
            If Not String.IsNullOrEmpty(en.NumeroCuentaBancaria) Then
                .AppendFormat("     ,NumeroCuentaBancaria = '{0}'", EscaparTexto(en.NumeroCuentaBancaria))
            Else
                .AppendFormat("     ,NumeroCuentaBancaria = NULL")
            End If
            ' IdCobrador is written unchecked; see the INNER JOIN on Empleados in SelectTexto.
            .AppendFormat("     ,IdCobrador = {0}", en.IdCobrador)
            If Not String.IsNullOrEmpty(en.IngresosBrutos) Then
                .AppendFormat("     ,IngresosBrutos = '{0}'", EscaparTexto(en.IngresosBrutos))
            Else
                .AppendFormat("     ,IngresosBrutos = NULL")
            End If
            If en.IdCondicionIngresosBrutos > 0 Then
                .AppendFormat("     ,IdCondicionIngresosBrutos = {0}", en.IdCondicionIngresosBrutos)
            Else
                .AppendFormat("     ,IdCondicionIngresosBrutos = NULL")
            End If
            If en.IdCondicionGanancias > 0 Then
                .AppendFormat("     ,IdCondicionGanancias = {0}", en.IdCondicionGanancias)
            Else
                .AppendFormat("     ,IdCondicionGanancias = NULL")
            End If

            ' Same rule as on insert: an unregistered client gets 'False' for LocalIB and
            ' ConvMultilateralIB.
            If en.InscriptoIBStaFe = True Then
                .AppendLine("     , InscriptoIBStaFe = '" + en.InscriptoIBStaFe.ToString + "'")
                .AppendLine("     , LocalIB = '" + en.LocalIB.ToString + "'")
                .AppendLine("     , ConvMultilateralIB = '" + en.ConvMultilateralIB.ToString + "'")
            Else
                .AppendLine("     , InscriptoIBStaFe = '" + en.InscriptoIBStaFe.ToString + "'")
                .AppendLine("     , LocalIB = 'False'")
                .AppendLine("     , ConvMultilateralIB = 'False'")
            End If

            ' Only a negative IdTarjeta or NroTarjeta becomes NULL here, so 0 is stored as 0,
            ' while Clientes_I writes NULL for 0.
            If en.IdTarjeta < 0 Then
                .AppendFormat("      ,IdTarjeta = NULL")
            Else
                .AppendFormat("      ,IdTarjeta = {0}", en.IdTarjeta)
            End If
            If en.NroTarjeta < 0 Then
                .AppendFormat("      ,NroTarjeta = NULL")
            Else
                .AppendFormat("      ,NroTarjeta = {0}", en.NroTarjeta)
            End If

            ' A non-positive IdClienteCtaCte clears the current-account link.
            If en.IdClienteCtaCte > 0 Then
                .AppendLine(" ,IdClienteCtaCte =" & en.IdClienteCtaCte)
            Else
                .AppendLine(", IdClienteCtaCte = NULL ")
            End If

            If en.CuitCtaBancaria > 0 Then
                .AppendLine(" ,CuitCtaBancaria =" & en.CuitCtaBancaria)
            Else
                .AppendLine(",CuitCtaBancaria = NULL ")
            End If

            ' A blank or Nothing voucher type clears the column; other text is escaped and quoted.
            If Not String.IsNullOrWhiteSpace(en.IdTipoComprobante) Then
                .AppendLine(" ,IdTipoComprobante = '" & EscaparTexto(en.IdTipoComprobante) & "'")
            Else
                .AppendLine(" ,IdTipoComprobante = NULL")
            End If

            ' As on insert, 0 is kept and only a negative value clears the column.
            If en.IdTipoDeExension >= 0 Then
                .AppendLine(", IdTipoDeExension = " & en.IdTipoDeExension.ToString)
            Else
                .AppendLine(", IdTipoDeExension = NULL ")
            End If

            ' The exemption year and both certificate numbers are kept only while InscriptoIBStaFe
            ' is set, so unticking it clears all three. Any nonzero year counts here. VB's And
            ' evaluates both sides, which changes nothing since neither side has effects.
            If en.AnioExension <> 0 And en.InscriptoIBStaFe Then
                .AppendLine(", AnioExension = " & en.AnioExension.ToString)
            Else
                .AppendLine(", AnioExension = NULL ")
            End If

            If Not String.IsNullOrEmpty(en.NroCertExension) And en.InscriptoIBStaFe Then
                .AppendLine(", NroCertExension = '" & EscaparTexto(en.NroCertExension) & "'")
            Else
                .AppendLine(", NroCertExension = NULL ")
            End If

            If Not String.IsNullOrEmpty(en.NroCertPropio) And en.InscriptoIBStaFe Then
                .AppendLine(", NroCertPropio = '" & EscaparTexto(en.NroCertPropio) & "'")
            Else
                .AppendLine(", NroCertPropio = NULL ")
            End If


            .AppendFormat("     ,IdentificacionCred = '{0}'", EscaparTexto(Convert.ToString(en.IdentificacionCred)))
            ' NivelAutorizacion and IdCuentaContable are rewritten from the entity on each update.
            .AppendFormat("      ,NivelAutorizacion = {0}", en.NivelAutorizacion)
            .AppendFormat("      ,IdCuentaContable = {0}", GetStringFromNumber(en.IdCuentaContable))
            .AppendFormatLine("      ,EsClienteGenerico = {0}", GetStringFromBoolean(en.EsClienteGenerico))
            .AppendFormatLine("      ,RecibeNotificaciones = {0}", GetStringFromBoolean(en.RecibeNotificaciones))
            .AppendFormatLine("      ,SiMovilIdUsuario = '{0}'", EscaparTexto(Convert.ToString(en.SiMovilIdUsuario)))
            .AppendFormatLine("      ,SiMovilClave = '{0}'", EscaparTexto(Convert.ToString(en.SiMovilClave)))
            .AppendFormatLine("      ,PublicarEnWeb = {0}", GetStringFromBoolean(en.PublicarEnWeb))
            ' A Nothing FechaVtoCredencial clears the stored date.
            If Not en.FechaVtoCredencial.HasValue Then
                .AppendFormat("      ,FechaVtoCredencial = NULL")
            Else
                .AppendFormat("      ,FechaVtoCredencial = '{0}'", en.FechaVtoCredencial.Value.ToString("yyyyMMdd"))
            End If

            ' The WHERE uses the entity's IdCliente, which is never itself updated. An id with no
            ' row changes nothing, yet the text still reaches Sincroniza_I.
            .AppendFormat(" WHERE IdCliente = {0}", en.IdCliente)

        End With

        ' Same order as the insert: execute first, then hand the identical text to Sincroniza_I.
        Me.Execute(sql.ToString)

        'se envia la accion Update para ser procesada por los clientes sincronizados
        Me.Sincroniza_I(sql.ToString, "Clientes")

    End Sub

    ''' <summary>
    ''' Removes one client row by id and forwards the statement to Sincroniza_I. The photo file
    ''' written by GrabarFoto is not touched.
    ''' </summary>
    Public Sub Clientes_D(ByVal idCliente As Long)

        Dim sql As New StringBuilder
        With sql
            .AppendLine("DELETE FROM Clientes")
            .AppendFormat(" WHERE IdCliente = {0}", idCliente)
        End With

        Me.Execute(sql.ToString)

        Me.Sincroniza_I(sql.ToString, "Clientes")

    End Sub

    ''' <summary>
    ''' The arguments cross over: the row identified by idClienteConyuge receives idCliente as its
    ''' spouse. A call with (10, 20) sets IdClienteConyuge = 10 on client 20 and leaves client 10
    ''' unchanged, so a link in both directions needs a second call with the arguments swapped.
    ''' </summary>
    Public Sub Clientes_UConyuge(ByVal idCliente As Long, ByVal idClienteConyuge As Long)

        Dim sql As New StringBuilder
        sql.Length = 0
        With sql
            .AppendLine("UPDATE Clientes")
            .AppendLine("  SET IdClienteConyuge = " & idCliente.ToString)
            .AppendLine(" WHERE IdCliente = " & idClienteConyuge.ToString)
        End With

        Me.Execute(sql.ToString)

        Me.Sincroniza_I(sql.ToString, "Clientes")

    End Sub

    ''' <summary>
    ''' Writes the three share counters of one client and passes the text to Sincroniza_I.
    ''' ActualizaSaldoAcciones writes the same columns without that step.
    ''' </summary>
    Public Sub Clientes_UAcciones(ByVal idCliente As Long, ByVal AccionesAdquiridas As Integer, ByVal CamasAsignadas As Integer, ByVal SaldoAcciones As Integer)

        Dim sql As New StringBuilder
        With sql
            .AppendLine("UPDATE Clientes")
            .AppendLine("  SET AccionesAdquiridas = " & AccionesAdquiridas.ToString)
            .AppendLine("     ,CamasAsignadas = " & CamasAsignadas.ToString)
            .AppendLine("     ,SaldoAcciones = " & SaldoAcciones.ToString)
            .AppendLine(" WHERE IdCliente = " & idCliente.ToString)
        End With

        Me.Execute(sql.ToString)

        Me.Sincroniza_I(sql.ToString, "Clientes")

    End Sub

    ''' <summary>
    ''' Obtiene todos los datos del cliente a partir de su codigo interno.
    ''' </summary>
    ''' <param name="idCliente">Id del cliente.</param>
    ''' <returns>DataTable.</returns>
    Public Function Clientes_G1(ByVal idCliente As Long) As DataTable

        Dim sql As New StringBuilder
        ' True makes SelectTexto add the C.Foto column, which the list and search queries leave
        ' out.
        Dim Imagen As Boolean = True 'Para que también traiga la imagen

        SelectTexto(sql, Imagen)

        With sql
            ' IdCliente is numeric and formatted inline. A missing id yields an empty table.
            .AppendFormat(" WHERE C.IdCliente = {0}", idCliente)
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Runs up to two lookups. The first matches the card number together with NroDocCliente. Only
    ''' if it returns no rows is the same number compared with CUIT instead. For card 500 and number
    ''' 123, a client with document 123 wins; otherwise a client whose CUIT is 123 is returned.
    ''' </summary>
    Public Function Clientes_G1PorTarjeta(ByVal nroTarjeta As Long, ByVal nroDocCliente As Long) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = True 'Para que también traiga la imagen

        SelectTexto(sql, Imagen)

        With sql
            .AppendFormat(" WHERE C.NroTarjeta = {0}", nroTarjeta)
            .AppendFormat("   AND C.NroDocCliente = {0}", nroDocCliente)
        End With

        Dim dt As DataTable = Me.GetDataTable(sql.ToString)

        If dt.Rows.Count = 0 Then
            ' A new StringBuilder is needed because the old one still holds the first statement.
            sql = New StringBuilder
            SelectTexto(sql, Imagen)
            With sql
                .AppendFormat(" WHERE C.NroTarjeta = {0}", nroTarjeta)
                .AppendFormat("   AND C.CUIT = {0}", nroDocCliente)
            End With
            dt = Me.GetDataTable(sql.ToString)
        End If

        Return dt

    End Function

    ''' <summary>
    ''' Obtiene todos los datos del cliente a partir de su codigo.
    ''' </summary>
    ''' <param name="CodigoCliente">Código del cliente.</param>
    ''' <returns>DataTable.</returns>
    Public Function Clientes_G1PorCodigo(ByVal CodigoCliente As Long) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = True 'Para que también traiga la imagen

        SelectTexto(sql, Imagen)

        With sql
            ' Exact match on the code; GetFiltradoPorCodigo offers the partial variant.
            .AppendFormat(" WHERE C.CodigoCliente = {0}", CodigoCliente)
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    Public Function Clientes_G1PorCargo(ByVal idCargo As Integer) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = True 'Para que también traiga la imagen

        SelectTexto(sql, Imagen)

        With sql
            ' The scalar subquery expects Idcargo to match at most one Cargos row; SQL Server
            ' raises an error when it returns more. No match gives an empty table.
            .AppendFormat(" WHERE C.IdCliente = (select IdCliente from Cargos where Idcargo = {0})", idCargo)
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Obtiene todos los datos del cliente a partir de su nombre.
    ''' </summary>
    ''' <param name="nombre">Nombre del cliente.</param>
    ''' <returns>DataTable.</returns>
    Public Function Clientes_G1PorNombre(ByVal nombre As String) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = True 'Para que también traiga la imagen

        SelectTexto(sql, Imagen)

        With sql
            ' Exact match after escaping; GetFiltradoPorNombre does the partial match.
            .AppendFormat(" WHERE C.NombreCliente = '{0}'", EscaparTexto(nombre))
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Nothing lists every client. True or False keeps only active or inactive ones. The photo is
    ''' left out.
    ''' </summary>
    Public Function Clientes_GA(ByVal activos As Nullable(Of Boolean)) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = False 'NO traer la imagen

        SelectTexto(sql, Imagen)

        With sql
            ' "WHERE 1 = 1" lets the optional condition always start with AND. The column name is
            ' the Cliente.Columnas enum member's name.
            .AppendLine(" WHERE 1 = 1")
            If activos.HasValue Then
                .AppendFormat("  AND C.{0} = {1}", Cliente.Columnas.Activo.ToString, GetStringFromBoolean(activos.Value)).AppendLine()
            End If
            .AppendLine(" ORDER BY C.NombreCliente ")
        End With
        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Reads only four columns straight from Clientes with no joins, so clients lacking related
    ''' rows still appear, unlike in queries built on SelectTexto.
    ''' </summary>
    Public Function Clientes_GA_Codigos() As DataTable

        Dim sql As New StringBuilder
        With sql
            .AppendFormatLine("SELECT IdCliente, CodigoCliente, NombreCliente, Activo")
            .AppendFormatLine("  FROM Clientes")
            .AppendFormatLine(" WHERE 1 = 1")
            .AppendFormatLine(" ORDER BY NombreCliente ")
        End With
        Return Me.GetDataTable(sql)

    End Function

    ''' <summary>
    ''' Saves the image as Brivitia\Imagenes\&lt;IdCliente&gt;.jpg under Publicos.DriverBase,
    ''' resized and compressed using sizes and quality read from Parametros. It then reads that file
    ''' back and stores its bytes in Clientes.Foto. The database copy is therefore the processed
    ''' image, not the one passed in. Neither branch calls Sincroniza_I.
    ''' </summary>
    Public Sub GrabarFoto(ByVal imagen As System.Drawing.Image, ByVal idCliente As Long)

        If Not System.IO.Directory.Exists(Publicos.DriverBase & "Brivitia\") Then
            System.IO.Directory.CreateDirectory(Publicos.DriverBase & "Brivitia\")
        End If
        Dim nombreImagen As String = Publicos.DriverBase & "Brivitia\Imagenes\" & idCliente.ToString & ".jpg"

        Dim sql As New StringBuilder
        If Not imagen Is Nothing Then

            ' Keys are read by name below, so they must match those created in GetParametrosFoto.
            Dim parametros As Dictionary(Of String, Integer) = Me.GetParametrosFoto

            Dim manIMG As New ImagenHandler
            ' The file on disk is written first because the bytes stored in the database are read
            ' back from it.
            manIMG.Guardar(imagen, nombreImagen, New ImagenHandler.Size(parametros("FOTOGUARDADOANCHO"), parametros("FOTOGUARDADOALTO")), parametros("PORCENTAJECALIDADFOTO"))

            ' The buffer is exactly the file length, and a single Read call fills it before the
            ' stream is closed.
            Dim fs As New System.IO.FileStream(nombreImagen, IO.FileMode.Open, IO.FileAccess.Read)
            Dim longitud As Integer = Integer.Parse(fs.Length.ToString)
            Dim imgMenor(longitud - 1) As Byte
            fs.Read(imgMenor, 0, longitud)
            fs.Close()

            With sql
                ' Only the photo travels as a parameter; IdCliente is formatted into the text.
                .AppendLine("UPDATE Clientes SET Foto = @Foto ")
                .AppendFormat(" WHERE IdCliente = {0}", idCliente)
            End With
            ' Works directly on the shared _da.Command: its text, type and connection are
            ' overwritten and @Foto is added to its parameters, so whatever the command held
            ' before is replaced by this statement.
            Me._da.Command.CommandText = sql.ToString
            Me._da.Command.CommandType = CommandType.Text
            Dim prmFoto As DbParameter = Me._da.Command.CreateParameter
            prmFoto.ParameterName = "@Foto"
            prmFoto.DbType = DbType.Binary
            prmFoto.Size = imgMenor.Length
            prmFoto.Value = imgMenor
            Me._da.Command.Parameters.Add(prmFoto)
            Me._da.Command.Connection = Me._da.Connection
            Me._da.ExecuteNonQuery(Me._da.Command)
        Else
            With sql
                ' A Nothing image clears Foto; any jpg already on disk stays where it is.
                .AppendLine("UPDATE Clientes SET Foto = null ")
                .AppendFormat(" WHERE IdCliente = {0}", idCliente)
            End With
            Me.Execute(sql.ToString)
        End If

    End Sub

    ''' <summary>
    ''' Builds the common SELECT and joins with no WHERE or ORDER BY; callers append those. The
    ''' aliases C, CT, CF, CFC, TS, L, EC, N, C2, C3, CO, CIB, CG and CCBL are relied on by Buscar
    ''' and the filter methods, so renaming one means updating them too. Imagen controls whether the
    ''' Foto column is read.
    ''' </summary>
    Private Sub SelectTexto(ByVal stb As StringBuilder, ByVal Imagen As Boolean)

        With stb

            .AppendLine("SELECT C.CodigoCliente")
            .AppendLine("      ,C.IdCliente")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,C.IdCategoria")
            .AppendLine("      ,CT.NombreCategoria")
            .AppendLine("      ,C.IdTipoPersona")
            .AppendLine("      ,C.AccionesAdquiridas")
            .AppendLine("      ,C.CamasAsignadas")
            .AppendLine("      ,C.SaldoAcciones")
            .AppendLine("      ,C.FechaFirmaMandato")
            .AppendLine("      ,C.ApellidoMaterno")
            .AppendLine("      ,C.IdCategoriaFiscal")
            .AppendLine("		 ,CF.NombreCategoriaFiscal")
            .AppendLine("      ,CFC.LetraFiscal")
            .AppendLine("      ,C.IdTipoSociedad")
            .AppendLine("      ,TS.NombreTipoSociedad")
            .AppendLine("      ,C.NombreDeFantasia")
            .AppendLine("      ,C.Direccion")
            .AppendLine("		 ,C.IdLocalidad")
            .AppendLine("		 ,L.NombreLocalidad")
            .AppendLine("      ,C.Telefono")
            .AppendLine("      ,C.Celular")
            .AppendLine("      ,C.CorreoElectronico")
            .AppendLine("      ,C.FechaNacimiento")
            .AppendLine("      ,C.TipoDocCliente")
            .AppendLine("      ,C.NroDocCliente")
            .AppendLine("      ,C.CUIT")
            .AppendLine("		 ,C.IdEstadoCivil")
            .AppendLine("		 ,EC.NombreEstadoCivil")
            .AppendLine("		 ,C.IdNacionalidad")
            .AppendLine("		 ,N.NombreNacionalidad")
            .AppendLine("      ,C.IdClienteConyuge")
            .AppendLine("		 ,C2.CodigoCliente AS CodigoClienteConyuge")
            .AppendLine("		 ,C2.NombreCliente AS NombreClienteConyuge")
            .AppendLine("		 ,C.IdTipoTimonel")
            .AppendLine("		 ,TT.NombreTipoTimonel")
            .AppendLine("		 ,C.NumeroCarnetTimonel")
            .AppendLine("		 ,C.FechaEstatuto")
            .AppendLine("		 ,C.FechaActaDistribucionCargos")
            .AppendLine("		 ,C.FechaPoder")
            .AppendLine("		 ,C.FechaContratoSocial")
            .AppendLine("		 ,C.FechaDesignacionGerente")
            If Imagen Then .AppendLine("      ,C.Foto")
            .AppendLine("      ,C.Observacion")
            .AppendLine("      ,C.Notificacion")
            .AppendLine("      ,C.ClaveWeb")
            .AppendLine("      ,C.CBU")
            .AppendLine("      ,C.IdBanco")
            .AppendLine("      ,C.IdCuentaBancariaClase")
            .AppendLine("      ,C.NumeroCuentaBancaria")
            .AppendLine("      ,C.FechaAlta")
            .AppendLine("      ,C.Estado")
            .AppendLine("      ,C.Activo")
            .AppendLine("      ,C.IdCobrador")
            .AppendLine("      ,CO.NombreEmpleado")
            .AppendLine("      ,C.IngresosBrutos")
            .AppendLine("      ,C.IdCondicionIngresosBrutos")
            .AppendLine("      ,C.IdCondicionGanancias")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutos")
            .AppendLine("      ,CG.NombreCondicionGanancias")
            .AppendLine("      ,C.InscriptoIBStaFe")
            .AppendLine("      ,C.LocalIB")
            .AppendLine("      ,C.ConvMultilateralIB")
            .AppendLine("      ,C.IdTarjeta")
            .AppendLine("      ,C.NroTarjeta")
            .AppendLine("      ,C.IdTipoComprobante")
            .AppendLine("      ,C.IdTipoDeExension")
            .AppendLine("      ,C.AnioExension")
            .AppendLine("      ,C.NroCertExension")
            .AppendLine("      ,C.NroCertPropio")
            .AppendLine("           ,C.IdVendedor")
            .AppendLine("           ,C.IdListaPrecios")
            .AppendLine("           ,C.IdZonaGeografica")
            .AppendLine("           ,C.LimiteDeCredito")
            .AppendLine("           ,C.DescuentoRecargoPorc")
            .AppendLine("           ,C.DescuentoRecargoPorc2")
            .AppendLine("           ,C.IdClienteCtaCte")
            .AppendLine("           ,C3.CodigoCliente AS CodigoClienteCtaCte")
            .AppendLine("           ,C3.NombreCliente as NombreClienteCtaCte")
            .AppendLine("           ,C.CuitCtaBancaria")
            .AppendLine("           ,C.FechaVtoCarnet")
            .AppendLine("           ,C.IdentificacionCred")
            .AppendLine("           ,CT.AdquiereAcciones")
            .AppendLine("           ,C.NivelAutorizacion")
            .AppendLine("           ,C.IdCuentaContable")
            .AppendLine("           ,CCBL.NombreCuenta NombreCuentaContable")
            .AppendLine("           ,C.EsClienteGenerico")
            .AppendLine("           ,C.RecibeNotificaciones")
            .AppendLine("           ,C.SiMovilIdUsuario")
            .AppendLine("           ,C.SiMovilClave")
            .AppendLine("           ,C.PublicarEnWeb")
            .AppendLine("           ,C.FechaVtoCredencial")
            ' Two constant one-space columns, not looked up from any table.
            .AppendLine("           ,' ' As NombreProvincia")
            .AppendLine("           ,' ' As NombreZonaGeografica")
            .AppendLine("  FROM Clientes C")
            ' Localidades, CategoriasFiscales, Categorias and Empleados are INNER JOINs, so a
            ' client lacking any of those rows is left out. The other lookups are LEFT joins and
            ' yield NULL names.
            .AppendLine("	INNER JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad")
            .AppendLine("	INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = C.IdCategoriaFiscal")
            ' The CROSS JOIN needs exactly the CATEGORIAFISCALEMPRESA row of the current user's
            ' company. With no such row, every query built on this text returns no rows; with
            ' several, client rows repeat. It also requires Usuario.Actual to be set.
            .AppendFormatLine(" CROSS JOIN (SELECT * FROM Parametros WHERE IdParametro = 'CATEGORIAFISCALEMPRESA' AND IdEmpresa = {0}) PAR", Brivitia.Entidades.Usuario.Actual.Sucursal.IdEmpresa)
            ' LetraFiscal comes from the configuration matching the client's fiscal category and
            ' the company's own, with ISNULL turning a missing parameter value into 0.
            .AppendFormatLine("  LEFT JOIN CategoriasFiscalesConfiguraciones CFC ON CFC.IdCategoriaFiscalCliente = CF.IdCategoriaFiscal AND CFC.IdCategoriaFiscalEmpresa = ISNULL(PAR.ValorParametro, 0)")
            .AppendLine("	INNER JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine("  INNER JOIN Empleados CO ON CO.IdEmpleado = C.IdCobrador")
            .AppendLine("	LEFT OUTER JOIN EstadosCiviles EC ON EC.IdEstadoCivil = C.IdEstadoCivil")
            .AppendLine("	LEFT OUTER JOIN Nacionalidades N ON N.IdNacionalidad = C.IdNacionalidad")
            .AppendLine("	LEFT OUTER JOIN TiposTimoneles TT ON TT.IdTipoTimonel = C.IdTipoTimonel")
            .AppendLine("	LEFT OUTER JOIN TiposSociedades TS ON TS.IdTipoSociedad = C.IdTipoSociedad")
            .AppendLine("  LEFT OUTER JOIN CondicionesIngresosBrutos CIB ON CIB.IdCondicionIngresosBrutos = C.IdCondicionIngresosBrutos")
            .AppendLine("  LEFT OUTER JOIN CondicionesGanancias CG ON CG.IdCondicionGanancias = C.IdCondicionGanancias")
            ' Clientes is joined twice more: C2 for the spouse's code and name, C3 for the
            ' current-account client's code and name.
            .AppendLine("	LEFT OUTER JOIN Clientes C2 ON C2.IdCliente = C.IdClienteConyuge")
            .AppendLine("	LEFT OUTER JOIN Clientes C3 ON C3.IdCliente = C.IdClienteCtaCte")
            .AppendLine(" LEFT JOIN ContabilidadCuentas CCBL ON CCBL.IdCuenta = C.IdCuentaContable")
        End With

    End Sub

    ''' <summary>
    ''' Obtiene los datos del cliente según el campo y los filtros indicados.
    ''' </summary>
    ''' <param name="columna">Nombre del campo por el que se desea realizar el filtro.</param>
    ''' <param name="valor">Valor por el que se desea filtrar.</param>
    ''' <returns>DataTable</returns>
    Public Function Buscar(ByVal columna As String, ByVal valor As String) As DataTable

        ' Every name first gets the C. prefix. Names that live in joined tables are then moved to
        ' their alias, so "NombreLocalidad" becomes "L.NombreLocalidad" and then
        ' "L.[NombreLocalidad]" through CitarColumna. The comparisons are case-sensitive, so
        ' "nombrelocalidad" stays on C.
        columna = "C." & columna
        'Reemplazos para el Like
        If columna = "C.NombreLocalidad" Then
            columna = columna.Replace("C.", "L.")
        End If
        If columna = "C.NombreCategoria" Then
            columna = columna.Replace("C.", "CT.")
        End If
        If columna = "C.NombreCategoriaFiscal" Then
            columna = columna.Replace("C.", "CF.")
        End If
        If columna = "C.NombreEstadoCivil" Then
            columna = columna.Replace("C.", "EC.")
        End If
        If columna = "C.NombreNacionalidad" Then
            columna = columna.Replace("C.", "N.")
        End If
        If columna = "C.NombreTipoTimonel" Then
            columna = columna.Replace("C.", "TT.")
        End If
        If columna = "C.NombreTipoSociedad" Then
            columna = columna.Replace("C.", "TS.")
        End If
        If columna = "C.NombreClienteCtaCte" Then
            ' The two current-account names are aliases in the SELECT, so they are mapped to the
            ' real C3 columns.
            columna = columna.Replace("C.NombreClienteCtaCte", "C3.NombreCliente")
        End If
        If columna = "C.CodigoClienteCtaCte" Then
            columna = columna.Replace("C.CodigoClienteCtaCte", "C3.CodigoCliente")
        End If

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = False 'No traerse la imagen
        With sql
            SelectTexto(sql, Imagen)
            ' The value is wrapped in % on both sides: "mar" matches any row containing it
            ' anywhere. The photo is not read.
            .AppendLine(" WHERE " & CitarColumna(columna) & " LIKE '%" & EscaparTexto(valor) & "%'")
            .AppendLine(" ORDER BY C.NombreCliente ")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Obtiene los datos del cliente segun los campos y filtros indicados de forma validamente entendible.
    ''' </summary>
    ''' <param name="columna"> Array de String el cual almacena los nombres de los campos por los que se desea realizar los filtros.</param>
    ''' <param name="valor">Array de String el cual almacena los valores de los filtros a aplicar.</param>
    ''' <returns>DataTable</returns>
    ''' <remarks>Cantidad de elementos en el Array Columna deben ser obligatoriamente iguales a los del Array Valor</remarks>
    Public Function Buscar(ByVal columna() As String, ByVal valor() As String) As DataTable

        ' ANDs one contains-match per column/value pair. valor must have at least as many items as
        ' columna. The remapping covers only the seven names below, so other names, including the
        ' current-account aliases, are looked up on C.
        Dim sql As New StringBuilder
        Dim Imagen As Boolean = False
        SelectTexto(sql, Imagen)

        If columna.Length > 0 Then
            sql.AppendLine(" WHERE ")
        End If
        For i = 0 To columna.Length - 1
            ' The caller's array is changed in place: after the call its items carry the alias
            ' prefix.
            columna(i) = "C." & columna(i)

            'Reemplazos para el Like
            If columna(i) = "C.NombreLocalidad" Then
                columna(i) = columna(i).Replace("C.", "L.")
            End If
            If columna(i) = "C.NombreCategoria" Then
                columna(i) = columna(i).Replace("C.", "CT.")
            End If
            If columna(i) = "C.NombreCategoriaFiscal" Then
                columna(i) = columna(i).Replace("C.", "CF.")
            End If
            If columna(i) = "C.NombreEstadoCivil" Then
                columna(i) = columna(i).Replace("C.", "EC.")
            End If
            If columna(i) = "C.NombreNacionalidad" Then
                columna(i) = columna(i).Replace("C.", "N.")
            End If
            If columna(i) = "C.NombreTipoTimonel" Then
                columna(i) = columna(i).Replace("C.", "TT.")
            End If
            If columna(i) = "C.NombreTipoSociedad" Then
                columna(i) = columna(i).Replace("C.", "TS.")
            End If
            ' Every condition ends with " AND " plus a line break so the loop needs no special
            ' first or last case.
            sql.AppendLine(CitarColumna(columna(i)) & " LIKE '%" & EscaparTexto(valor(i)) & "%' AND ")
        Next
        ' Drops the trailing " AND " and its line break: five characters plus the two-character
        ' CR/LF that AppendLine adds on Windows, seven in total.
        sql.Remove(sql.Length - 7, 7)
        sql.AppendLine(" ORDER BY C.NombreCliente ")

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Retornar el código Maximo Utilizado.
    ''' </summary>
    ''' <param name="Anio">Año del que se quiere obtener el Código Máximo.</param>
    ''' <returns>DataTable.</returns>
    Public Function GetCodigoMaximoAnual(ByVal Anio As Integer) As DataTable

        ' Returns a one-row table with Maximo, the highest code that is eight characters long and
        ' whose first four characters equal Anio. For Anio 1234, code 12340007 counts while
        ' 1234007 does not. With no match, MAX gives one row holding NULL.
        Dim sql As New StringBuilder

        sql.Length = 0
        With sql
            .AppendLine("SELECT MAX(CodigoCliente) AS Maximo FROM Clientes")
            .AppendLine(" WHERE LEN(CodigoCliente) = 8")
            .AppendLine("   AND LEFT(CodigoCliente,4) = " & Anio.ToString)
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Contains-match on the name, with photo.
    ''' </summary>
    Public Function GetFiltradoPorNombre(ByVal nombre As String) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = True 'Traerse la imagen también

        With sql
            SelectTexto(sql, Imagen)
            .AppendFormat(" WHERE C.NombreCliente LIKE '%{0}%' ", EscaparTexto(nombre))
            .AppendLine(" ORDER BY C.NombreCliente ")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Filters through EmbarcacionesClientes appended after SelectTexto's joins. The WHERE on
    ''' EMC.Activo discards clients without an active link, and a client with several active links
    ''' appears once per link. An idEmbarcacion of 0 or less, or a blank name, leaves that filter
    ''' out.
    ''' </summary>
    Public Function GetFiltradoPorNombreEmbarcacion(ByVal nombre As String, ByVal idEmbarcacion As Long) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = True 'Traerse la imagen también

        With sql
            SelectTexto(sql, Imagen)
            .AppendLine(" 	   LEFT JOIN EmbarcacionesClientes EMC ON EMC.IdCliente = C.IdCliente")
            .AppendFormatLine(" WHERE EMC.Activo = 'True'")
            If idEmbarcacion > 0 Then
                .AppendFormatLine("   AND EMC.IdEmbarcacion = {0}", idEmbarcacion)
            End If
            If Not String.IsNullOrWhiteSpace(nombre) Then
                .AppendFormat("   AND C.NombreCliente LIKE '%{0}%' ", EscaparTexto(nombre))
            End If
            .AppendLine(" ORDER BY C.NombreCliente ")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function
    ''' <summary>
    ''' Only clients that have a timonel type, matched by part of the name.
    ''' </summary>
    Public Function GetFiltradoPorNombreTimonel(ByVal nombre As String) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = True 'Traerse la imagen también

        With sql
            SelectTexto(sql, Imagen)
            .Append(" WHERE C.IdTipoTimonel IS NOT NULL ")
            .AppendFormat(" AND C.NombreCliente LIKE '%{0}%' ", EscaparTexto(nombre))
            .AppendLine(" ORDER BY C.NombreCliente ")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' A codigo of 0 or less applies no filter and returns every client. With tipoLike the code is
    ''' matched as digits anywhere, so 12 matches 312 and 1200. Otherwise the match is exact, with
    ''' the number written in quotes.
    ''' </summary>
    Public Function GetFiltradoPorCodigo(ByVal codigo As Long, ByVal tipoLike As Boolean) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = False 'No traer la imagen

        SelectTexto(sql, Imagen)

        With sql
            If codigo > 0 Then
                If tipoLike Then
                    .AppendFormat(" WHERE C.CodigoCliente like '%{0}%'", codigo)
                Else
                    .AppendFormat(" WHERE C.CodigoCliente = '{0}'", codigo)
                End If
            End If
            .AppendLine(" ORDER BY C.NombreCliente")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Same link rules as GetFiltradoPorNombreEmbarcacion, filtering on part of the code instead of
    ''' the name.
    ''' </summary>
    Public Function GetFiltradoPorCodigoEmbarcacion(ByVal codigo As Long, ByVal idEmbarcacion As Long) As DataTable

        Dim sql As New StringBuilder

        SelectTexto(sql, False)

        With sql
            .AppendLine(" 	   LEFT JOIN EmbarcacionesClientes EMC ON EMC.IdCliente = C.IdCliente")
            .AppendFormatLine(" WHERE EMC.Activo = 'True'")
            If idEmbarcacion > 0 Then
                .AppendFormatLine("   AND EMC.IdEmbarcacion = {0}", idEmbarcacion)
            End If
            If codigo > 0 Then
                .AppendFormatLine("   AND C.CodigoCliente like '%{0}%'", codigo)
            End If
            .AppendLine(" ORDER BY C.NombreCliente")
        End With

        Return Me.GetDataTable(sql)

    End Function

    ''' <summary>
    ''' obtiene el idCliente a partir del codigo enviado por parametro. 0 si no existe.
    ''' </summary>
    Public Function GetIdPorCodigo(ByVal codigo As Long) As Long

        ' Returns the IdCliente of the first row, or 0 when there is none. With codigo of 0 or
        ' less no filter is added, so the first client by name is returned.
        Dim sql As New StringBuilder
        Dim Imagen As Boolean = False 'No traer la imagen

        SelectTexto(sql, Imagen)

        With sql
            If codigo > 0 Then
                .AppendFormat(" WHERE C.CodigoCliente = {0}", codigo)
            End If
            .AppendLine(" ORDER BY C.NombreCliente")
        End With

        Dim dt As DataTable = Me.GetDataTable(sql.ToString)

        If dt.Rows.Count = 0 Then
            Return 0
        Else
            Return CLng(dt.Rows(0)("IdCliente"))
        End If

    End Function

    ''' <summary>
    ''' Like GetFiltradoPorCodigo but limited to clients with a timonel type. A codigo of 0 or less
    ''' lists all of them.
    ''' </summary>
    Public Function GetFiltradoPorCodigoTimonel(ByVal codigo As Long, ByVal tipoLike As Boolean) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = False 'No traer la imagen

        SelectTexto(sql, Imagen)

        With sql
            .Append(" WHERE C.IdTipoTimonel IS NOT NULL ")
            If codigo > 0 Then
                If tipoLike Then
                    .AppendFormat(" AND C.CodigoCliente like '%{0}%'", codigo)
                Else
                    .AppendFormat(" AND C.CodigoCliente = '{0}'", codigo)
                End If
            End If
            .AppendLine(" ORDER BY C.NombreCliente")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' A blank tipoDocCliente matches every type. nroDocParcial switches between a contains-match
    ''' on the number's digits and an exact match.
    ''' </summary>
    Public Function GetFiltradoPorTipoYNroDocumento(ByVal tipoDocCliente As String,
        ByVal nroDocCliente As Long, ByVal nroDocParcial As Boolean) As DataTable

        Dim sql As New StringBuilder

        SelectTexto(sql, False)

        With sql
            .AppendFormatLine(" WHERE 1 = 1")
            If Not String.IsNullOrWhiteSpace(tipoDocCliente) Then
                .AppendFormatLine("   AND C.TipoDocCliente ='{0}'", EscaparTexto(tipoDocCliente))
            End If
            If nroDocParcial Then
                .AppendFormatLine(" AND	C.NroDocCliente LIKE '%{0}%'", nroDocCliente)
            Else
                .AppendFormatLine(" AND	C.NroDocCliente = {0}", nroDocCliente)
            End If
            .AppendFormatLine(" ORDER BY C.NombreCliente")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Obtiene la cantidad de clientes sin mandato firmado.
    ''' </summary>
    ''' <returns>Cantidad de clientes sin mandato firmado.</returns>
    Public Function GetClientesSinMandatoFirmadoCantidad() As Integer

        ' Counts active clients whose category requires a signed mandate, who have no
        ' FechaFirmaMandato and whose share balance is positive. The WHERE on CT drops clients
        ' without a category, so the LEFT JOIN acts like an INNER JOIN.
        Dim sql As New StringBuilder
        sql.Length = 0
        With sql
            .AppendLine("SELECT COUNT(C.CodigoCliente) AS Cantidad")
            .AppendLine("  FROM Clientes C")
            .AppendLine("  LEFT JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine(" WHERE CT.FirmaMandato = 'True'")
            .AppendLine("   AND C.FechaFirmaMandato IS NULL")
            .AppendLine("   AND C.SaldoAcciones > 0")
            .AppendLine("   AND C.Activo = 'True'")
        End With

        Dim dt As DataTable = Me.GetDataTable(sql.ToString)
        If dt.Rows.Count > 0 Then
            ' COUNT always yields one row, so the zero branch is reached only if the table comes
            ' back empty.
            Return Integer.Parse(dt.Rows(0).Item("Cantidad").ToString)
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Obtiene los clientes sin mandato firmado.
    ''' </summary>
    ''' <returns>Datable con los clientes sin mandato firmado.</returns>
    Public Function GetClientesSinMandatoFirmado() As DataTable

        ' Lists the clients counted by GetClientesSinMandatoFirmadoCantidad, ordered by category
        ' then name.
        Dim sql As New StringBuilder
        sql.Length = 0
        With sql
            .AppendLine("SELECT C.CodigoCliente AS Codigo")
            .AppendLine("      ,C.NombreCliente AS Nombre")
            .AppendLine("      ,C.TipoDocCliente AS TipoDoc")
            .AppendLine("      ,C.NroDocCliente  AS NumeroDoc")
            .AppendLine("      ,CT.NombreCategoria AS Categoria")
            .AppendLine("  FROM Clientes C")
            .AppendLine("  LEFT JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine(" WHERE CT.FirmaMandato = 'True'")
            .AppendLine("   AND C.FechaFirmaMandato IS NULL")
            .AppendLine("   AND C.SaldoAcciones > 0")
            .AppendLine("   AND C.Activo = 'True'")
            .AppendLine(" ORDER BY CT.NombreCategoria, C.NombreCliente")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Lists the clients with at least one Cargos row for Periodo that has no embarcacion. The
    ''' GROUP BY gives one row per client. tomaFoto reads the client data from that period's
    ''' LiquidacionesClientes rows of type 'U' or 'E' instead of the live table.
    ''' </summary>
    Public Function GetClientesInversionistas(ByVal Periodo As Integer, ByVal tomaFoto As Boolean) As DataTable
        Dim sql As New StringBuilder
        With sql
            .Length = 0
            ' Picks the document to report: CuitCtaBancaria when present, otherwise CUIT, both
            ' labelled 'CUIT'; failing both, the client's own type and number. A client with CUIT
            ' 30 and no CuitCtaBancaria reports 'CUIT' and 30.
            .AppendLine("SELECT (CASE WHEN C.CuitCtaBancaria IS NULL THEN CASE WHEN C.CUIT is NULL THEN C.TipoDocCliente ELSE 'CUIT' END ELSE 'CUIT' END) AS TipoDocCliente ")
            .AppendLine("      ,(CASE WHEN C.CuitCtaBancaria IS NULL THEN CASE WHEN C.CUIT is NULL THEN  C.NroDocCliente ELSE C.CUIT END ELSE C.CuitCtaBancaria END) AS NroDocCliente ")
            .AppendLine("      ,C.NombreCliente")
            .AppendLine("      ,C.Direccion")
            .AppendLine("      ,C.IdLocalidad")
            .AppendLine("      ,L.NombreLocalidad")
            .AppendLine("      ,C.IdCondicionIngresosBrutos")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutos")
            .AppendLine("      ,C.IdCondicionGanancias")
            .AppendLine("      ,CG.NombreCondicionGanancias")
            .AppendLine("      ,C.IdCategoriaFiscal")
            .AppendLine("      ,CF.NombreCategoriaFiscal")
            .AppendLine("      ,C.IngresosBrutos")
            .AppendLine("      ,CF.IdCondicionIVAMacro")
            .AppendLine("      ,C.CBU")
            If tomaFoto Then
                ' The snapshot subquery is aliased C, so the joins below work on either source
                ' unchanged.
                .AppendFormat(" FROM (SELECT * FROM LiquidacionesClientes C WHERE C.PeriodoLiquidacion = {0} AND (C.TipoLiquidacion = 'U' OR C.TipoLiquidacion = 'E')) AS C ", Periodo.ToString).AppendLine()
            Else
                .AppendLine(" FROM Clientes C ")
            End If
            .AppendLine(" INNER JOIN Localidades L ON L.IdLocalidad = C.IdLocalidad")
            .AppendLine(" INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = C.IdCategoriaFiscal")
            .AppendLine(" LEFT OUTER JOIN CondicionesIngresosBrutos CIB ON CIB.IdCondicionIngresosBrutos = C.IdCondicionIngresosBrutos")
            .AppendLine(" LEFT OUTER JOIN CondicionesGanancias CG ON CG.IdCondicionGanancias = C.IdCondicionGanancias")
            .AppendLine(" INNER JOIN (SELECT IdCliente FROM Cargos K")
            .AppendLine("         WHERE K.PeriodoLiquidacion = " & Periodo.ToString)
            .AppendLine("               AND K.IdEmbarcacion IS NULL")
            .AppendLine("             GROUP BY IdCliente) K ON C.IdCliente = K.IdCliente ")
            .AppendLine(" ORDER BY C.NombreCliente")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function


    ''' <summary>
    ''' Obtiene la cantidad de clientes sin cama adquirida que pueden adquirir embarcación.
    ''' </summary>
    ''' <returns>Cantidad de clientes sin una cama adquirida que pueden adquirir embarcación.</returns>
    Public Function GetClientesSinCamaAdquiridaCantidad() As Integer

        ' Counts active clients whose category has both the 'S' flags for AdquiereAcciones and
        ' PideEmbarcacion but whose CamasAsignadas is 0. The flags are the text values stored
        ' through Categorias.
        Dim sql As New StringBuilder
        sql.Length = 0
        With sql
            .AppendLine("SELECT COUNT(C.CodigoCliente) AS Cantidad")
            .AppendLine("  FROM Clientes C")
            .AppendLine("  LEFT JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine(" WHERE CT.AdquiereAcciones = 'S'")
            .AppendLine("   AND CT.PideEmbarcacion = 'S'")
            .AppendLine("   AND C.CamasAsignadas = 0")
            .AppendLine("   AND C.Activo = 'True'")
        End With

        Dim dt As DataTable = Me.GetDataTable(sql.ToString)
        If dt.Rows.Count > 0 Then
            Return Integer.Parse(dt.Rows(0).Item("Cantidad").ToString)
        Else
            Return 0
        End If

    End Function


    ''' <summary>    
    ''' Obtiene todos los clientes con sus respectivas embarcaciones.
    ''' </summary>
    ''' <returns>DataTable.</returns>
    Public Function GetTodosLosClientesYEmbarcaciones(ByVal buscar As Brivitia.Entidades.Buscar) As DataTable

        ' Returns one row per client and embarcacion link. A client with no link still appears
        ' once, with NULL embarcacion columns. Nothing in buscar means no filter.
        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT ")
            .AppendLine("   C.idCliente")
            .AppendLine(",  C.CodigoCliente")
            .AppendLine(",  C.NombreCliente")
            .AppendLine(",  C.NombreDeFantasia")
            .AppendLine(",  C.Direccion")
            .AppendLine(",  C.Telefono")
            .AppendLine(",  C.FechaNacimiento")
            .AppendLine(",  C.CorreoElectronico")
            .AppendLine(",  C.Celular")
            .AppendLine(",  C.TipoDocCliente")
            .AppendLine(",  C.NroDocCliente")
            .AppendLine(",  C.Observacion")
            .AppendLine(",  C.Notificacion")
            .AppendLine(",  C.FechaAlta")
            .AppendLine(",  C.Activo")
            .AppendLine(",  C.FechaFirmaMandato")
            .AppendLine(",  C.ApellidoMaterno")
            .AppendLine(",  C.CUIT")
            .AppendLine(",  C.IdClienteConyuge")
            .AppendLine(",  C2.CodigoCliente AS CodigoClienteConyuge")
            .AppendLine(",  C2.NombreCliente AS NombreClienteConyuge")
            .AppendLine(",  C.NumeroCarnetTimonel")
            .AppendLine(",  C.FechaEstatuto")
            .AppendLine(",  C.FechaActaDistribucionCargos")
            .AppendLine(",  C.FechaPoder")
            .AppendLine(",  C.FechaContratoSocial")
            .AppendLine(",  C.FechaDesignacionGerente")
            .AppendLine(",  C.AccionesAdquiridas")
            .AppendLine(",  C.CamasAsignadas")
            .AppendLine(",  C.SaldoAcciones")
            .AppendLine(",  C.Estado")
            .AppendLine(",  EC.Tipo")
            .AppendLine(",  E.CodigoEmbarcacion")
            .AppendLine(",  E.NombreEmbarcacion ")
            .AppendLine(",  Cat.NombreCategoria")
            .AppendLine(",  C.idTipoPersona")
            .AppendLine(",  CF.NombreCategoriaFiscal")
            .AppendLine(",  TS.NombreTipoSociedad")
            .AppendLine(",  L.idLocalidad")
            .AppendLine(",	L.NombreLocalidad")
            .AppendLine(",	ECiv.NombreEstadoCivil")
            .AppendLine(",	NC.NombreNacionalidad")
            .AppendLine(",	TT.NombreTipoTimonel")
            .AppendLine("      ,C.CBU")
            .AppendLine("      ,C.IdentificacionCred")
            .AppendLine("  FROM Clientes C")
            .AppendLine("  LEFT JOIN EmbarcacionesClientes EC ON C.IdCliente = EC.idCliente")
            .AppendLine("  LEFT JOIN Embarcaciones E ON E.IdEmbarcacion = EC.IdEmbarcacion")
            .AppendLine("  LEFT JOIN Categorias Cat ON C.idCategoria = Cat.idCategoria")
            .AppendLine("  LEFT JOIN CategoriasFiscales CF ON C.idCategoriaFiscal = CF.idCategoriaFiscal")
            .AppendLine("  LEFT JOIN TiposSociedades TS ON C.idTipoSociedad = TS.idTipoSociedad")
            .AppendLine("  LEFT JOIN Localidades L ON C.idLocalidad = L.idLocalidad")
            .AppendLine("  LEFT JOIN EstadosCiviles ECiv ON C.idEstadoCivil = ECiv.idEstadoCivil")
            .AppendLine("  LEFT JOIN Nacionalidades NC ON C.idNacionalidad = NC.idNacionalidad")
            .AppendLine("  LEFT JOIN TiposTimoneles TT ON C.idTipoTimonel = TT.idTipoTimonel")
            .AppendLine("	LEFT OUTER JOIN Clientes C2 ON C2.IdCliente = C.IdClienteConyuge")


            ' Unlisted column names are searched on C. The alias switch only covers columns that
            ' come from the joined tables.
            Dim [alias] As String = "C"

            If Not IsNothing(buscar) Then

                Select Case buscar.Columna.ToString()
                    Case "Tipo"
                        [alias] = "EC"

                    Case "CodigoEmbarcacion",
                        "NombreEmbarcacion"
                        [alias] = "E"

                    Case "NombreCategoria"
                        [alias] = "Cat"

                    Case "NombreCategoriaFiscal"
                        [alias] = "CF"

                    Case "NombreTipoSociedad"
                        [alias] = "TS"

                    Case "idLocalidad",
                        "NombreLocalidad"
                        [alias] = "L"

                    Case "NombreEstadoCivil"
                        [alias] = "ECiv"

                    Case "NombreNacionalidad"
                        [alias] = "NC"

                    Case "NombreTipoTimonel"
                        [alias] = "TT"
                End Select

                ' A single contains-match. The column goes through CitarColumna and the value is
                ' converted to text and escaped.
                .AppendFormat(" WHERE ({0} like '%{1}%')", CitarColumna([alias] & "." & buscar.Columna.ToString()), EscaparTexto(Convert.ToString(buscar.Valor)))

            End If

            .AppendLine(" ORDER BY C.NombreCliente ")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function


    ''' <summary>
    ''' Looks up one Parametros value by key, uppercased and trimmed first. With no row, porDefecto
    ''' is returned; otherwise the first row's ValorParametro goes through CInt, which throws when
    ''' the stored text isn't numeric.
    ''' </summary>
    Public Function GetParametrosFoto(ByVal idParametro As String, ByVal porDefecto As Integer) As Integer

        Dim sql As New StringBuilder
        With sql
            .Append("SELECT ValorParametro ")
            .Append(" FROM Parametros")
            .AppendFormat(" WHERE IdParametro = '{0}'", EscaparTexto(idParametro.ToUpper.Trim))
        End With

        Dim dt As DataTable = Me.GetDataTable(sql.ToString)
        If dt.Rows.Count > 0 Then
            Return CInt(dt.Rows(0).Item("ValorParametro"))
        Else
            Return porDefecto
        End If

    End Function

    ''' <summary>
    ''' Builds the three settings GrabarFoto reads by key, with defaults of 70 quality percent and
    ''' 800×600 pixels when a parameter is missing.
    ''' </summary>
    Public Function GetParametrosFoto() As Dictionary(Of String, Integer)

        Dim parametros As New Dictionary(Of String, Integer)

        parametros.Add("PORCENTAJECALIDADFOTO", GetParametrosFoto("PORCENTAJECALIDADFOTO", 70))
        parametros.Add("FOTOGUARDADOANCHO", GetParametrosFoto("FOTOGUARDADOANCHO", 800))
        parametros.Add("FOTOGUARDADOALTO", GetParametrosFoto("FOTOGUARDADOALTO", 600))

        Return parametros

    End Function

    ''' <summary>
    ''' Obtiene los clientes que no adquieren ninguna cama.
    ''' </summary>
    ''' <returns>Datable con los clientes sin una cama adquirida.</returns>
    Public Function GetClientesSinCamaAdquirida() As DataTable

        Dim sql As New StringBuilder
        sql.Length = 0
        With sql
            .AppendLine("SELECT C.CodigoCliente AS Codigo")
            .AppendLine("      ,C.NombreCliente AS Nombre")
            .AppendLine("      ,C.TipoDocCliente AS TipoDoc")
            .AppendLine("      ,C.NroDocCliente  AS NumeroDoc")
            .AppendLine("      ,CT.NombreCategoria AS Categoria")
            .AppendLine("  FROM Clientes C")
            .AppendLine("  LEFT JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine(" WHERE CT.AdquiereAcciones = 'S'")
            .AppendLine("   AND CT.PideEmbarcacion = 'S'")
            .AppendLine("   AND C.CamasAsignadas = 0")
            .AppendLine("   AND C.Activo = 'True'")
            .AppendLine(" ORDER BY CT.NombreCategoria, C.NombreCliente")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Records the change first: a ClientesEstados row with the current time and the logged-in
    ''' user's name is inserted before Clientes.Estado is overwritten. The column name comes from
    ''' the Cliente.Columnas enum.
    ''' </summary>
    Public Sub ActualizarEstado(ByVal IdCliente As Long, ByVal Estado As String)

        'Grabar el nuevo estado en la tabla de clientesestados
        Dim ces As New ClientesEstados(Me._da)
        Dim en As New Entidades.ClienteEstado
        en.IdCliente = IdCliente
        en.Fecha = DateTime.Now
        en.Estado = Estado
        en.IdUsuario = Brivitia.Entidades.Usuario.Actual.Nombre
        ces.ClientesEstados_I(en)

        'Actualizar el cliente
        Dim sql As New StringBuilder
        With sql
            .AppendLine("UPDATE Clientes SET " & Cliente.Columnas.Estado.ToString & " = '" & EscaparTexto(Estado) & "'")
            .AppendLine(" WHERE " & Cliente.Columnas.IdCliente.ToString & " = " & IdCliente.ToString)
        End With
        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Sets every active client that has at least one EmbarcacionesClientes row, active or not, to
    ''' the Asociado state. Inactive clients are left as they are.
    ''' </summary>
    Public Sub ActualizarTodosConEmbarcacion()

        Dim sql As New StringBuilder
        With sql
            .AppendLine("UPDATE Clientes SET " & Cliente.Columnas.Estado.ToString & " = '" & Cliente.Estados.Asociado.ToString & "'")
            .AppendLine(" WHERE EXISTS (SELECT 1 FROM EmbarcacionesClientes ec WHERE Clientes.idCliente = ec.idCliente  )")
            .AppendLine("  AND Activo = 'True'")
        End With
        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' The counterpart of ActualizarTodosConEmbarcacion: active clients with no
    ''' EmbarcacionesClientes row become SinEmbarcacion.
    ''' </summary>
    Public Sub ActualizarEstadoSinEmbarcacion()

        Dim sql As New StringBuilder
        With sql
            .AppendLine("UPDATE Clientes SET " & Cliente.Columnas.Estado.ToString & " = '" & Cliente.Estados.SinEmbarcacion.ToString & "'")
            .AppendLine(" WHERE NOT EXISTS (SELECT 1 FROM EmbarcacionesClientes ec WHERE Clientes.idCliente = ec.idCliente)")
            .AppendLine("  AND Activo = 'True'")
        End With
        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Sets a single client to SinEmbarcacion without checking its links; an inactive client is
    ''' left unchanged.
    ''' </summary>
    Public Sub ActualizarEstadoSinEmbarcacion(ByVal idCliente As Long)

        Dim sql As New StringBuilder
        With sql
            .AppendLine("UPDATE Clientes SET " & Cliente.Columnas.Estado.ToString & " = '" & Cliente.Estados.SinEmbarcacion.ToString & "'")
            .AppendLine(" WHERE IdCliente = " & idCliente.ToString)
            .AppendLine("  AND Activo = 'True'")
        End With
        Me.Execute(sql.ToString)

    End Sub

    Public Function GetPorFiltrosVarios(ByVal IdCliente As Long, ByVal IdCategoria As Integer, ByVal Activo As String) As DataTable

        Dim sql As New StringBuilder
        Dim Imagen As Boolean = False 'No traer la imagen

        With sql
            SelectTexto(sql, Imagen)
            .AppendLine("	WHERE 1 = 1")
            If IdCliente > 0 Then
                .AppendLine("   AND C.IdCliente = " & IdCliente.ToString)
            End If
            If IdCategoria > 0 Then
                .AppendLine("   AND C.IdCategoria = " & IdCategoria.ToString)
            End If
            If Activo <> "TODOS" Then
                .AppendLine("   AND C.Activo = " & IIf(Activo = "SI", "1", "0").ToString)
            End If
            .AppendLine(" ORDER BY C.NombreCliente ")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Returns the client whose CorreoElectronico and ClaveWeb both equal the given texts exactly
    ''' as stored. An empty table means no match.
    ''' </summary>
    Public Function LogginCliente(ByVal usuarioCliente As String, ByVal claveCliente As String) As DataTable

        Dim sql As New StringBuilder


        With sql
            .Append("SELECT IdCliente")
            .Append("      ,CodigoCliente")
            .Append("      ,NombreCliente")
            .Append("      ,Direccion")
            .Append("      ,CorreoElectronico")
            .Append("      ,TipoDocCliente")
            .Append("      ,NroDocCliente")
            .Append("      ,Activo")
            .Append("      ,ClaveWeb")
            .AppendFormat(" FROM Clientes C")
            .AppendFormat(" WHERE C.CorreoElectronico = '{0}'", EscaparTexto(usuarioCliente))
            .AppendFormat(" AND C.ClaveWeb = '{0}'", EscaparTexto(claveCliente))
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Updates every row with this e-mail, so clients sharing an address all receive the new key.
    ''' </summary>
    Public Sub CambiarClaveWeb(ByVal correoElectronico As String, ByVal claveWeb As String)

        Dim sql As New StringBuilder
        With sql
            .AppendFormat("UPDATE Clientes SET " & Cliente.Columnas.ClaveWeb.ToString & " = '{0}'", EscaparTexto(claveWeb))
            .AppendFormat(" WHERE " & Cliente.Columnas.CorreoElectronico.ToString & " = '{0}'", EscaparTexto(correoElectronico))
        End With

        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Obtiene la cantidad de cliente que pueden comprar acciones y no tienen acciones adquiridas.
    ''' </summary>
    ''' <returns>Cantidad de clientes sin acciones adquiridas.</returns>
    Public Function GetClientesSinAccionAdquiridaCantidad() As Integer

        ' Counts active clients in categories flagged 'S' for AdquiereAcciones that either have no
        ' shares or a negative share balance.
        Dim sql As New StringBuilder
        sql.Length = 0
        With sql
            .AppendLine("SELECT COUNT(C.CodigoCliente) AS Cantidad")
            .AppendLine("  FROM Clientes C")
            .AppendLine("  LEFT JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine(" WHERE CT.AdquiereAcciones = 'S'")
            .AppendLine("   AND (C.AccionesAdquiridas = 0 OR C.SaldoAcciones < 0)")
            .AppendLine("   AND C.Activo = 'True'")
        End With

        Dim dt As DataTable = Me.GetDataTable(sql.ToString)
        If dt.Rows.Count > 0 Then
            Return Integer.Parse(dt.Rows(0).Item("Cantidad").ToString)
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Obtiene los clientes que son adquirientes de acciones pero sin ninguna acción adquirida.
    ''' </summary>
    ''' <returns>Datable con los clientes sin ninguna acción adquirida.</returns>
    Public Function GetClientesSinAccionAdquirida() As DataTable

        ' Lists the clients counted by GetClientesSinAccionAdquiridaCantidad, by category then
        ' name.
        Dim sql As New StringBuilder
        sql.Length = 0
        With sql
            .AppendLine("SELECT C.CodigoCliente AS Codigo")
            .AppendLine("      ,C.NombreCliente AS Nombre")
            .AppendLine("      ,C.TipoDocCliente AS TipoDoc")
            .AppendLine("      ,C.NroDocCliente AS NumeroDoc")
            .AppendLine("      ,CT.NombreCategoria AS Categoria")
            .AppendLine("  FROM Clientes C")
            .AppendLine("  LEFT JOIN Categorias CT ON CT.IdCategoria = C.IdCategoria")
            .AppendLine(" WHERE CT.AdquiereAcciones = 'S'")
            .AppendLine("   AND (C.AccionesAdquiridas = 0 OR C.SaldoAcciones < 0)")
            .AppendLine("   AND C.Activo = 'True'")
            .AppendLine(" ORDER BY CT.NombreCategoria, C.NombreCliente")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Reads AuditoriaClientes with the same lookup joins as SelectTexto, plus EstadosClientes, so
    ''' the same INNER JOIN and CROSS JOIN rules apply. Whole days are covered, from fechaDesde at
    ''' 00:00:00 to fechaHasta at 23:59:59. An idCliente of 0 or less covers all clients.
    ''' </summary>
    Public Function GetAuditoriaClientes(ByVal fechaDesde As Date, ByVal fechaHasta As Date, ByVal idCliente As Long) As DataTable

        Dim sql As New StringBuilder
        With sql
            .AppendLine("SELECT ' ' AS Modificado")
            .AppendLine("      ,AC.FechaAuditoria")
            .AppendLine("      ,AC.OperacionAuditoria")
            .AppendLine("      ,AC.UsuarioAuditoria")
            .AppendLine("      ,AC.CodigoCliente")
            .AppendLine("      ,AC.IdCliente")
            .AppendLine("      ,AC.NombreCliente")
            .AppendLine("      ,AC.IdEstado")
            .AppendLine("      ,ECT.NombreEstadoCliente")
            .AppendLine("      ,AC.IdCategoria")
            .AppendLine("      ,CT.NombreCategoria")
            .AppendLine("      ,AC.IdTipoPersona")
            .AppendLine("      ,AC.AccionesAdquiridas")
            .AppendLine("      ,AC.CamasAsignadas")
            .AppendLine("      ,AC.SaldoAcciones")
            .AppendLine("      ,AC.FechaFirmaMandato")
            .AppendLine("      ,AC.ApellidoMaterno")
            .AppendLine("      ,AC.IdCategoriaFiscal")
            .AppendLine("		 ,CF.NombreCategoriaFiscal")
            .AppendLine("      ,CFC.LetraFiscal")
            .AppendLine("      ,AC.IdTipoSociedad")
            .AppendLine("      ,TS.NombreTipoSociedad")
            .AppendLine("      ,AC.NombreDeFantasia")
            .AppendLine("      ,AC.Direccion")
            .AppendLine("		 ,AC.IdLocalidad")
            .AppendLine("		 ,L.NombreLocalidad")
            .AppendLine("      ,AC.Telefono")
            .AppendLine("      ,AC.Celular")
            .AppendLine("      ,AC.CorreoElectronico")
            .AppendLine("      ,AC.FechaNacimiento")
            .AppendLine("      ,AC.TipoDocCliente")
            .AppendLine("      ,AC.NroDocCliente")
            .AppendLine("      ,AC.CUIT")
            .AppendLine("		 ,AC.IdEstadoCivil")
            .AppendLine("		 ,EC.NombreEstadoCivil")
            .AppendLine("		 ,AC.IdNacionalidad")
            .AppendLine("		 ,N.NombreNacionalidad")
            .AppendLine("      ,AC.IdClienteConyuge")
            .AppendLine("		 ,C2.CodigoCliente AS CodigoClienteConyuge")
            .AppendLine("		 ,C2.NombreCliente AS NombreClienteConyuge")
            .AppendLine("		 ,AC.IdTipoTimonel")
            .AppendLine("		 ,TT.NombreTipoTimonel")
            .AppendLine("		 ,AC.NumeroCarnetTimonel")
            .AppendLine("		 ,AC.FechaEstatuto")
            .AppendLine("		 ,AC.FechaActaDistribucionCargos")
            .AppendLine("		 ,AC.FechaPoder")
            .AppendLine("		 ,AC.FechaContratoSocial")
            .AppendLine("		 ,AC.FechaDesignacionGerente")
            .AppendLine("      ,AC.Observacion")
            .AppendLine("      ,AC.Notificacion")
            .AppendLine("      ,AC.ClaveWeb")
            .AppendLine("      ,AC.CBU")
            .AppendLine("      ,AC.IdBanco")
            .AppendLine("      ,AC.IdCuentaBancariaClase")
            .AppendLine("      ,AC.NumeroCuentaBancaria")
            .AppendLine("      ,AC.FechaAlta")
            .AppendLine("      ,AC.Estado")
            .AppendLine("      ,AC.Activo")
            .AppendLine("      ,AC.IdCobrador")
            .AppendLine("      ,CO.NombreEmpleado")
            .AppendLine("      ,AC.IngresosBrutos")
            .AppendLine("      ,AC.IdCondicionIngresosBrutos")
            .AppendLine("      ,AC.IdCondicionGanancias")
            .AppendLine("      ,CIB.NombreCondicionIngresosBrutos")
            .AppendLine("      ,CG.NombreCondicionGanancias")
            .AppendLine("      ,AC.InscriptoIBStaFe")
            .AppendLine("      ,AC.LocalIB")
            .AppendLine("      ,AC.ConvMultilateralIB")
            .AppendLine("      ,AC.IdTarjeta")
            .AppendLine("      ,AC.NroTarjeta")
            .AppendLine("      ,AC.IdTipoComprobante")
            .AppendLine("      ,AC.IdTipoDeExension")
            .AppendLine("      ,AC.AnioExension")
            .AppendLine("      ,AC.NroCertExension")
            .AppendLine("      ,AC.NroCertPropio")
            .AppendLine("      ,AC.FechaVtoCarnet")
            .AppendLine("      ,AC.IdentificacionCred")
            .AppendLine("           ,AC.IdVendedor")
            .AppendLine("           ,AC.IdListaPrecios")
            .AppendLine("           ,AC.IdZonaGeografica")
            .AppendLine("           ,AC.LimiteDeCredito")
            .AppendLine("           ,AC.DescuentoRecargoPorc")
            .AppendLine("           ,AC.DescuentoRecargoPorc2")
            .AppendLine("           ,AC.IdClienteCtaCte")
            .AppendLine("           ,C3.CodigoCliente AS CodigoClienteCtaCte")
            .AppendLine("           ,C3.NombreCliente as NombreClienteCtaCte")
            .AppendLine("           ,AC.CuitCtaBancaria")
            .AppendLine("  FROM AuditoriaClientes AC")
            .AppendLine("	INNER JOIN Localidades L ON L.IdLocalidad = AC.IdLocalidad")
            .AppendLine("	INNER JOIN EstadosClientes ECT ON ECT.IdEstadoCliente = AC.IdEstado")
            .AppendLine("	INNER JOIN CategoriasFiscales CF ON CF.IdCategoriaFiscal = AC.IdCategoriaFiscal")
            .AppendFormatLine(" CROSS JOIN (SELECT * FROM Parametros WHERE IdParametro = 'CATEGORIAFISCALEMPRESA' AND IdEmpresa = {0}) PAR", Brivitia.Entidades.Usuario.Actual.Sucursal.IdEmpresa)
            .AppendFormatLine("  LEFT JOIN CategoriasFiscalesConfiguraciones CFC ON CFC.IdCategoriaFiscalCliente = CF.IdCategoriaFiscal AND CFC.IdCategoriaFiscalEmpresa = ISNULL(PAR.ValorParametro, 0)")
            .AppendLine("	INNER JOIN Categorias CT ON CT.IdCategoria = AC.IdCategoria")
            .AppendLine("  INNER JOIN Empleados CO ON CO.IdEmpleado = AC.IdCobrador")
            .AppendLine("	LEFT OUTER JOIN EstadosCiviles EC ON EC.IdEstadoCivil = AC.IdEstadoCivil")
            .AppendLine("	LEFT OUTER JOIN Nacionalidades N ON N.IdNacionalidad = AC.IdNacionalidad")
            .AppendLine("	LEFT OUTER JOIN TiposTimoneles TT ON TT.IdTipoTimonel = AC.IdTipoTimonel")
            .AppendLine("	LEFT OUTER JOIN TiposSociedades TS ON TS.IdTipoSociedad = AC.IdTipoSociedad")
            .AppendLine("  LEFT OUTER JOIN CondicionesIngresosBrutos CIB ON CIB.IdCondicionIngresosBrutos = AC.IdCondicionIngresosBrutos")
            .AppendLine("  LEFT OUTER JOIN CondicionesGanancias CG ON CG.IdCondicionGanancias = AC.IdCondicionGanancias")
            .AppendLine("	LEFT OUTER JOIN Clientes C2 ON C2.IdCliente = AC.IdClienteConyuge")
            .AppendLine("	LEFT OUTER JOIN Clientes C3 ON C3.IdCliente = AC.IdClienteCtaCte")
            .AppendFormat("WHERE AC.FechaAuditoria >= '{0} 00:00:00'", fechaDesde.ToString("yyyyMMdd"))
            .AppendFormat("	 AND AC.FechaAuditoria <= '{0} 23:59:59'", fechaHasta.ToString("yyyyMMdd"))
            If idCliente > 0 Then
                .AppendLine("    AND AC.IdCliente = " & idCliente.ToString)
            End If
            .AppendLine("     ORDER BY AC.IdCliente, AC.FechaAuditoria")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Lists clients whose stored SaldoAcciones differs from AccionesAdquiridas minus
    ''' CamasAsignadas, for categories not flagged 'N'. With 10 acquired, 4 assigned and a balance
    ''' of 5, Calculo shows 6 and the row is listed.
    ''' </summary>
    Public Function GetClientesConDiferenciaEnSaldoAcciones() As DataTable

        Dim sql As New StringBuilder
        sql.Length = 0
        With sql
            .AppendLine("SELECT CodigoCliente AS Codigo, NombreCliente as Nombre, NombreCategoria as Categoria")
            .AppendLine("     , AccionesAdquiridas AS Adquiridas, CamasAsignadas AS Asignadas, SaldoAcciones AS Saldo")
            .AppendLine("     , AccionesAdquiridas-CamasAsignadas AS Calculo")
            .AppendLine("  FROM Clientes C")
            .AppendLine(" INNER JOIN Categorias Ca ON C.IdCategoria = Ca.IdCategoria")
            .AppendLine(" WHERE AccionesAdquiridas - CamasAsignadas <> SaldoAcciones")
            .AppendLine("   AND Ca.AdquiereAcciones <> 'N'")
            .AppendLine("  ORDER BY NombreCategoria, NombreCliente")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Active clients holding a carnet number whose expiry is today or earlier. Today's date is
    ''' formatted by Comunes.ObtenerFecha.
    ''' </summary>
    Public Function GetClientesVencimientoCarnet() As DataTable

        Dim sql As New StringBuilder
        sql.Length = 0
        With sql
            .AppendLine("SELECT CodigoCliente AS Código, NombreCliente as Cliente, NombreCategoria as Categoría")
            .AppendLine("     , C.FechaVtoCarnet AS Vencimiento")
            .AppendLine("  FROM Clientes C")
            .AppendLine(" INNER JOIN Categorias Ca ON C.IdCategoria = Ca.IdCategoria")
            .AppendLine(" WHERE  C.Activo = 'True' ")
            .AppendLine("   AND C.NumeroCarnetTimonel IS NOT NULL")
            .AppendFormat("     AND C.FechaVtoCarnet <= '{0}'", Comunes.ObtenerFecha(DateTime.Today, False, False)).AppendLine()
            .AppendLine("  ORDER BY NombreCliente")
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Same counters as Clientes_UAcciones, but the statement is not passed to Sincroniza_I.
    ''' </summary>
    Public Sub ActualizaSaldoAcciones(ByVal idCliente As Long, ByVal accionesAdquiridas As Integer, ByVal camasAsignadas As Integer, ByVal saldoAcciones As Integer)

        Dim sql As New StringBuilder
        With sql
            .AppendFormat("UPDATE Clientes")
            .AppendFormat("   SET AccionesAdquiridas = {0}", accionesAdquiridas)
            .AppendFormat("     , CamasAsignadas = {0}", camasAsignadas)
            .AppendFormat("     , SaldoAcciones = {0}", saldoAcciones)
            .AppendFormat(" WHERE IdCliente = {0}", idCliente)
        End With
        Me.Execute(sql.ToString)

    End Sub

    ''' <summary>
    ''' Without tomaFoto it reads Clientes and ignores Periodo and tipoLiquidacion. With tomaFoto
    ''' the "Liquidaciones" prefix turns the table into LiquidacionesClientes, filtered by period
    ''' and, when given, by the first letter of the TipoLiquidacion member name in upper case.
    ''' </summary>
    Public Function ClientesConSaldoNegativo(ByVal Periodo As Integer, ByVal tipoLiquidacion As Nullable(Of Liquidacion.TipoLiquidacion), ByVal tomaFoto As Boolean) As DataTable

        Dim sql As New StringBuilder
        Dim tabla As String = ""
        If tomaFoto Then
            tabla = "Liquidaciones"
        End If
        With sql
            .AppendFormat("SELECT IdCliente, CodigoCliente, NombreCliente, SaldoAcciones").AppendLine()
            .AppendFormat("  FROM {0}Clientes C", tabla).AppendLine()
            .AppendFormat(" WHERE SaldoAcciones < 0").AppendLine()
            If tomaFoto Then
                .AppendFormat("   AND PeriodoLiquidacion = {0}", Periodo)
                If tipoLiquidacion.HasValue Then
                    .AppendFormat("   AND TipoLiquidacion = '{0}'", tipoLiquidacion.Value.ToString.Substring(0, 1).ToUpper)
                End If
            End If
            .AppendFormat("  ORDER BY NombreCliente, CodigoCliente").AppendLine()
        End With

        Return Me.GetDataTable(sql.ToString)

    End Function

    ''' <summary>
    ''' Writes IdentificacionCred for one client. It is not passed to Sincroniza_I.
    ''' </summary>
    Public Sub ActualizarIdentificacionCred(ByVal idCliente As Long, ByVal identificacionCred As String)

        Dim sql As New StringBuilder
        With sql
            .AppendLine("UPDATE Clientes")
            .AppendFormat("  SET IdentificacionCred = '{0}'", EscaparTexto(identificacionCred))
            .AppendFormat(" WHERE IdCliente = {0}", idCliente)
        End With

        Me.Execute(sql.ToString)

    End Sub

#End Region

End Class
