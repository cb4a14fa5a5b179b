''' <summary>
''' Drives an Epson fiscal printer through the EpsonDLL wrapper by mapping each ControladorFiscal
''' operation onto one or more DLL calls and wrapping the outcome in a PaqueteFiscal. Most
''' operations pass the DLL return code and the calling method, obtained by reflection, to
''' EvaluarRespuesta. EvaluarRespuesta reads the extended reply fields through take_answer and the
''' fiscal and printer status words, then resolves the command by the method's name in the comandos
''' table. take_answer and the FechaYHora getter share one reply buffer, which makeBuffer replaces
''' before every read and which abuffer sizes. Comenzar(Port, Velocidad) configures and connects the
''' port, and Finalizar disconnects it.
''' </summary>
Public Class ControladorFiscalEpsonTM900AF : Inherits ControladorFiscal

    ''' <summary>
    ''' Lazily built map from method name to command code. The keys must equal the names that
    ''' reflection reports for the callers, which is why the property accessors appear as
    ''' get_FechaYHora and set_FechaYHora.
    ''' </summary>
    Private m_comandos As Dictionary(Of String, ComandosFiscales)
    Private m_comprobantes As Dictionary(Of DocumentosFiscales, Integer)
    ''' <summary>
    ''' Shared reply buffer that the DLL writes into. makeBuffer swaps in a new instance before each
    ''' read, so earlier contents never leak into a later reply.
    ''' </summary>
    Private m_answer As Text.StringBuilder = Nothing
    ''' <summary>
    ''' Starts at -1 and holds the capacity of the last buffer built by makeBuffer. It is passed to
    ''' the DLL as the buffer length.
    ''' </summary>
    Private m_abuffer As Integer = -1

    ''' <summary>
    ''' Tamaño de buffer para respuestas
    ''' </summary>
    Private Property abuffer() As Integer
        Get
            Return m_abuffer
        End Get
        Set(ByVal value As Integer)
            m_abuffer = value
        End Set
    End Property

    ''' <summary>
    ''' Respuesta de la impresora
    ''' </summary>
    Private Property answer() As Text.StringBuilder
        Get
            ' Every read in this class calls makeBuffer first, so this fallback only reuses the
            ' capacity that abuffer last recorded.
            If m_answer Is Nothing Then : m_answer = New Text.StringBuilder(abuffer) : End If
            Return m_answer
        End Get
        Set(ByVal value As Text.StringBuilder)
            m_answer = value
        End Set
    End Property

    Private ReadOnly Property comandos() As Dictionary(Of String, ComandosFiscales)
        Get
            If m_comandos Is Nothing Then
                m_comandos = New Dictionary(Of String, ComandosFiscales)
                m_comandos.Add("AbrirComprobanteFiscal", ComandosFiscales.ABRIR_COMPROBANTE_FISCAL)
                m_comandos.Add("CargarComprobanteAsociado", ComandosFiscales.ESTABLECER_NUMERO_EMBARQUE)
                m_comandos.Add("DatosCliente", ComandosFiscales.IMPRIMIR_ITEM_FISCAL_X)
                m_comandos.Add("get_FechaYHora", ComandosFiscales.OBTENER_FECHA_HORA)
                m_comandos.Add("set_FechaYHora", ComandosFiscales.ESTABLECER_FECHA_HORA)
                ' Comenzar is registered so that its failure path can still build a packet through
                ' EvaluarRespuesta.
                m_comandos.Add("Comenzar", ComandosFiscales.SOLICITAR_ESTADO)
                m_comandos.Add("ImprimirItem", ComandosFiscales.IMPRIMIR_ITEM_FISCAL)
                m_comandos.Add("Subtotal", ComandosFiscales.SUBTOTAL)
                m_comandos.Add("ImprimirPago", ComandosFiscales.IMPRIMIR_PAGO)
                m_comandos.Add("CerrarComprobanteFiscal", ComandosFiscales.CERRAR_COMPROBANTE_FISCAL)
                ' ReporteX and ReporteZ resolve to the same command code, so their packets differ
                ' only by the DLL call that produced them.
                m_comandos.Add("ReporteX", ComandosFiscales.INFORME_DIARIO)
                m_comandos.Add("ReporteZ", ComandosFiscales.INFORME_DIARIO)
            End If
            Return m_comandos
        End Get
    End Property

    ''' <summary>
    '''  Crea un buffer para obtener respuestas
    ''' </summary>
    ''' <param name="largo_maximo">Capacidad del buffer</param>
    Private Function makeBuffer(ByVal largo_maximo As Integer) As Text.StringBuilder
        ' Math.Abs keeps a negative length from throwing in the StringBuilder constructor. The
        ' resulting capacity, for example 60 for makeBuffer(60), is stored in abuffer for the DLL
        ' call that follows.
        answer = New Text.StringBuilder(Math.Abs(largo_maximo))
        abuffer = answer.Capacity
        Return answer
    End Function

    ''' <summary>
    '''  Convierte una fecha fiscal en una fecha del tipo ddmmaaThhmmss a
    ''' un objeto tipo DateTime que el lenguaje pueda manejar
    ''' </summary>
    ''' <param name="source">una fecha fiscal</param>
    ''' <returns>Un objeto tipo <example> DateTime</example></returns>
    Private Function makeDate(ByVal source As String) As DateTime
        Dim nDate As DateTime
        Dim fecha As List(Of String)

        ' Expects the ddmmaaThhmmss form. A source without "T", or a part shorter than six
        ' characters, throws here or in Substring. The FechaYHora getter catches that exception.
        fecha = source.Split("T"c).ToList

        Dim dia As String
        Dim mes As String
        Dim anio As String
        Dim hora As String
        Dim minuto As String
        Dim segundo As String


        ' The printer sends only two year digits, so they are prefixed with the first two digits
        ' of the current year. Characters 4-5 of the date part become the year, 2-3 the month and
        ' 0-1 the day.
        anio = Left(Now.Year.ToString, 2) + fecha(0).Substring(4, 2)
        mes = fecha(0).Substring(2, 2)
        dia = fecha(0).Substring(0, 2)
        hora = fecha(1).Substring(0, 2)
        minuto = fecha(1).Substring(2, 2)
        segundo = fecha(1).Substring(4, 2)


        nDate = New DateTime(CInt(anio), CInt(mes), CInt(dia), CInt(hora), CInt(minuto), CInt(segundo))
        Return nDate

    End Function

    ''' <summary>
    '''  Rearma un objeto del tipo <example>DateTime</example> como
    ''' una fecha fiscal
    ''' </summary>
    Private Function makeFiscalDate(ByVal source As DateTime) As String
        Dim fecha As New Text.StringBuilder

        fecha.Append(source.Day.ToString("00"))
        fecha.Append(source.Month.ToString("00"))
        ' Formatting to four digits before taking characters 2-3 keeps exactly the last two year
        ' digits, even for years below 1000. This mirrors the two-digit year that makeDate
        ' expands.
        fecha.Append(source.Year.ToString("0000").Substring(2, 2)) _
        .Append("T")
        fecha.Append(source.Hour.ToString("00"))
        fecha.Append(source.Minute.ToString("00"))
        fecha.Append(source.Second.ToString("00"))
        Return fecha.ToString
    End Function

    ''' <summary>
    ''' Compatibilidad hacia atrás con la librería EpsonDLL
    ''' </summary>
    Private Function take_answer() As String

        Dim returnValue As Int32 = 0
        Dim buffer_size As Int32 = 0
        Dim campos As Integer
        Dim result As String = String.Empty

        ' Reads one field at a time. With zero fields the loop is skipped and an empty string is
        ' returned.
        campos = EpsonDLL.ObtenerCantidadCamposRespuestaExtendida()

        For i As Integer = 0 To campos - 1
            ' Reset before each call so that a field whose length the DLL does not report is taken
            ' as empty.
            buffer_size = 0
            ' Arguments are evaluated left to right, so abuffer already holds the new buffer's
            ' capacity of 60 when it is passed. The DLL returns the field's real length in
            ' buffer_size.
            returnValue = EpsonDLL.ObtenerRespuestaExtendida(i, makeBuffer(60), abuffer, buffer_size)
            ' Only buffer_size characters are kept. Fields are joined with F_SEP and no separator
            ' follows the last one, so two fields "A" and "B" become "A" & F_SEP & "B".
            result &= answer.ToString.Substring(0, buffer_size) & IIf(i = campos - 1, "", F_SEP)
        Next
        Return result
    End Function

    Private Function int_to_binary(ByVal source As Integer)
        ' Produces a 16-character bit string with leading zeros, so 5 becomes "0000000000000101".
        ' PadLeft never truncates, which means a negative value keeps its full 32-bit
        ' two's-complement form.
        Return Convert.ToString(source, 2).PadLeft(16, "0"c)
    End Function

    ''' <summary>
    ''' Procesa la respuesta de la impresora fiscal
    ''' y la convierte en un objeto PaqueteFiscal
    ''' </summary>
    ''' <param name="source">El método que provocó la respuesta</param>
    ''' <param name="codigo">El código de retorno de la operación. Si es <example> 0 </example> no hay error</param>
    Private Function EvaluarRespuesta(ByVal source As Reflection.MethodBase, ByVal codigo As Integer) As PaqueteFiscal

        Dim paquete As PaqueteFiscal = Nothing
        Dim estadoImpresora As String
        Dim estadoFiscal As String
        ' The reply and both status words are read before the command lookup. A method missing
        ' from comandos therefore still consumes the printer's reply before the ArgumentException
        ' is thrown.
        Dim sAnswer As String = take_answer()

        estadoFiscal = CStr(int_to_binary(EpsonDLL.ObtenerEstadoFiscal()))
        estadoImpresora = CStr(int_to_binary(EpsonDLL.ObtenerEstadoImpresora()))

        If Me.comandos.ContainsKey(source.Name) = False Then
            Throw New ArgumentException("Comando no implementado : " & source.Name)
        End If

        paquete = New PaqueteFiscal(comandos(source.Name), estadoFiscal, estadoImpresora)
        paquete.CodigoRetorno = CType(codigo, F2G_CodigosRetorno)

        ' Field order in the packet is fiscal status, then printer status, then each reply field.
        ' An empty reply still adds one empty field, because splitting an empty string yields a
        ' single element.
        paquete.AgregarCampo(estadoFiscal)
        paquete.AgregarCampo(estadoImpresora)

        For Each unCampo As String In sAnswer.Split(F_SEP)
            paquete.AgregarCampo(unCampo)
        Next

        Return paquete
    End Function

    Public Overrides Property FechaYHora() As Date
        Get
            Dim fecha As DateTime

            Try
                ' A non-zero DLL code is turned into an exception so that it shares the catch path
                ' with parse failures in makeDate.
                If EpsonDLL.ConsultarFechaHora(makeBuffer(100), abuffer) <> 0 Then Throw New Exception("dll error")
                fecha = makeDate(answer.ToString)
            Catch ex As Exception
                ' Assigning Nothing yields DateTime.MinValue, which is what callers receive on
                ' failure. The error details are left only in m_response.
                fecha = Nothing
                ' Inside the accessor, GetCurrentMethod reports get_FechaYHora, which matches its
                ' key in comandos.
                m_response = EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.ObtenerCodigoRetorno)
            End Try

            Return fecha
        End Get
        Set(ByVal value As Date)
            Try
                ' Failures are not rethrown. Callers can detect them only through m_response.
                If EpsonDLL.EstablecerFechaHora(makeFiscalDate(value)) <> 0 Then Throw New Exception("dll error")
            Catch ex As Exception
                m_response = EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.ObtenerCodigoRetorno)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Configura el puerto y la velocidad y conecta la impresora
    ''' </summary>
    Public Overrides Sub Comenzar(ByVal Port As Integer, ByVal Velocidad As Integer)
        Try
            ' The port number is passed as text. The results of configuring the port and speed are
            ' not checked; only Conectar's result is.
            EpsonDLL.ConfigurarPuerto(CStr(Port))
            EpsonDLL.ConfigurarVelocidad(Velocidad)
            If EpsonDLL.Conectar() <> 0 Then Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.SIN_CONTACTO_CON_EL_PRINTER)
        Catch ex As Exception
            m_response = EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.ObtenerCodigoRetorno)
            ' Unlike the other members, Comenzar records the packet and also rethrows, so a failed
            ' connection stops the caller.
            Throw
        End Try
    End Sub

    Public Overrides Sub Comenzar(ByVal PortName As String)
        ' Only the numeric-port overload connects the printer.
        Throw New NotImplementedException
    End Sub

    Public Overrides Function CargarComprobanteAsociado(ByVal Tipo As Integer, ByVal PuntoDeVenta As Integer, ByVal Numero As Integer) As PaqueteFiscal
        Dim numeroDeComprobanteAsociado As String
        ' Builds the three-part associated receipt number with fixed widths and signs dropped. For
        ' example, Tipo 1, PuntoDeVenta 2 and Numero 345 give "001-00002-00000345". Values wider
        ' than the pattern are not truncated.
        numeroDeComprobanteAsociado = _
         String.Concat(Math.Abs(Tipo).ToString("000"), _
                       "-", Math.Abs(PuntoDeVenta).ToString("00000"), _
                       "-", Math.Abs(Numero).ToString("00000000"))

        Return EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.CargarComprobanteAsociado(numeroDeComprobanteAsociado))
    End Function

    Public Overrides Function DebeRealizarTransporte() As Boolean
        Throw New NotImplementedException
    End Function

    Public Overrides Function EstablecerNumeroEmbarque(ByVal Numero As String) As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function ObtenerNumeroEmbarque(ByVal Linea As Integer) As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function RealizarTransporte() As PaqueteFiscal
        Throw New NotImplementedException
    End Function


    Public Overrides Function DatosCliente(ByVal Nombre As String, ByVal NumeroDocumento As String, _
                                           ByVal TipoDocumento As TiposDeDocumento, _
                                           ByVal ResponsabilidadIVA As TiposDeResponsabilidades, ByVal Direccion As String) As PaqueteFiscal

        ' These defaults are overwritten by every branch that does not throw.
        Dim tipoDeDocumentoEpson As Int32 = TiposDeDocumento.TIPO_DNI
        Dim tipoDeResponsabilidadEpson As Int32 = TiposDeResponsabilidades.CONSUMIDOR_FINAL


        Try
            Select Case TipoDocumento
                Case TiposDeDocumento.TIPO_CUIT : tipoDeDocumentoEpson = 3
                Case TiposDeDocumento.TIPO_CUIL : tipoDeDocumentoEpson = 2
                Case TiposDeDocumento.TIPO_DNI : tipoDeDocumentoEpson = 1
                Case TiposDeDocumento.TIPO_LC : tipoDeDocumentoEpson = 6
                Case TiposDeDocumento.TIPO_LE : tipoDeDocumentoEpson = 7
                Case TiposDeDocumento.TIPO_CI : tipoDeDocumentoEpson = 4
                ' Unsupported document or responsibility types throw inside the Try block. The
                ' method then returns a packet built from the DLL's last return code instead of
                ' propagating the exception.
                Case Else : Throw New NotImplementedException
            End Select

            Select Case ResponsabilidadIVA
                Case TiposDeResponsabilidades.RESPONSABLE_INSCRIPTO : tipoDeResponsabilidadEpson = 1
                Case TiposDeResponsabilidades.CONSUMIDOR_FINAL : tipoDeResponsabilidadEpson = 5
                Case TiposDeResponsabilidades.RESPONSABLE_EXENTO : tipoDeResponsabilidadEpson = 6
                Case TiposDeResponsabilidades.MONOTRIBUTO : tipoDeResponsabilidadEpson = 4
                Case Else : Throw New NotImplementedException
            End Select

            m_response = _
              Me.EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod, EpsonDLL.CargarDatosCliente(Nombre, "", Direccion, "", "", tipoDeDocumentoEpson, NumeroDocumento, tipoDeResponsabilidadEpson))

        Catch ex As Exception
            m_response = EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.ObtenerCodigoRetorno)
        End Try

        Return m_response
    End Function

    Public Overrides Function ReporteX() As PaqueteFiscal
        Return EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.ImprimirCierreX)
    End Function

    Public Overrides Function ReporteZ() As PaqueteFiscal
        Return EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.ImprimirCierreZ)
    End Function

    Public Overrides Function AbrirComprobanteFiscal(ByVal Tipo As DocumentosFiscales) As PaqueteFiscal
        Dim tipoDeComprobanteFiscalEpson As Integer = -1

        ' The A and B variants of a document share one Epson code, and the printer receives only
        ' that code. The initial -1 is never sent, because Case Else throws before the call.
        Select Case Tipo
            Case DocumentosFiscales.TICKET_C : tipoDeComprobanteFiscalEpson = 1
            Case DocumentosFiscales.TICKET_FACTURA_A : tipoDeComprobanteFiscalEpson = 2
            Case DocumentosFiscales.TICKET_FACTURA_B : tipoDeComprobanteFiscalEpson = 2
            Case DocumentosFiscales.TICKET_NOTA_DEBITO_A : tipoDeComprobanteFiscalEpson = 4
            Case DocumentosFiscales.TICKET_NOTA_DEBITO_B : tipoDeComprobanteFiscalEpson = 4
            Case DocumentosFiscales.NOTA_CREDITO_A : tipoDeComprobanteFiscalEpson = 3
            Case DocumentosFiscales.NOTA_CREDITO_BC : tipoDeComprobanteFiscalEpson = 3
            Case Else
                Throw New ArgumentException("Documento NO VALIDO!")
        End Select

        Return EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.AbrirComprobante(tipoDeComprobanteFiscalEpson))
    End Function

    Public Overrides Function CerrarComprobanteFiscal() As PaqueteFiscal
        Dim buffer_size As Integer = 20
        Dim buffer As New Text.StringBuilder(buffer_size)
        Dim paquete_epson As PaqueteFiscal
        Dim paquete As PaqueteFiscal

        ' Reads the current receipt number into a 20-character buffer before the close call, so
        ' the returned packet can carry it. The query's own return code is ignored.
        EpsonDLL.ConsultarNumeroComprobanteActual(buffer, buffer_size)
        paquete_epson = EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.CerrarComprobante)

        ' The returned package keeps only the fields at positions 1 and 2 of the close reply, plus
        ' the receipt number, and the close's return code.
        paquete = New PaqueteFiscal(paquete_epson.Comando)
        paquete.CodigoRetorno = paquete_epson.CodigoRetorno
        paquete.AgregarCampo(paquete_epson(1))
        paquete.AgregarCampo(paquete_epson(2))
        paquete.AgregarCampo(buffer.ToString)

        Return paquete
    End Function

    Public Overrides Function Subtotal() As PaqueteFiscal
        ' Delegates with printing requested.
        Return Subtotal(True)
    End Function

    Public Overrides Function Subtotal(ByVal Imprime As Boolean) As PaqueteFiscal
        ' Both overloads report the name "Subtotal" through reflection, so both resolve to the
        ' same command.
        Return EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.ImprimirSubtotal)
    End Function

    Public Overrides Sub Finalizar()
        ' The return value of the disconnect call is not checked.
        EpsonDLL.Desconectar()
    End Sub

    Public Overrides Function AbrirComprobanteNoFiscal() As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function AbrirComprobanteNoFiscalHomologado(ByVal Tipo As DocumentosNoFiscalesHomologados) As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function AbrirGaveta() As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function CerrarComprobanteNoFiscal() As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function CerrarComprobanteNoFiscalHomologado() As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function ImprimirItem(ByVal Codigo As String, ByVal Descripcion As String, ByVal Cantidad As Double, _
                                 ByVal Medida As UnidadesDeMedida, ByVal Monto As Double, ByVal IVA As Double, _
                                 ByVal ImpuestosInternos As Double) As PaqueteFiscal

        Dim codigoImpuestoEpson As Integer = 0
        Dim codigoImpuestoInternoEpson As Integer = 0
        Dim returnValue As Integer
        Dim unidadesDeMedida As Integer = 7
        Dim codigoDePercepcionEpson As Integer = 1
        ' A negative quantity selects price type 201 instead of 200. The quantity itself is then
        ' sent as its absolute value.
        Dim tipoDePrecioEpson As Integer = IIf(Cantidad < 0, 201, 200)
        Dim porcentajeImpuestosInternos As String = String.Empty

        ' Matches exact double values. 21 maps to 5, 10.5 to 4 and 0 to 1. Any other rate, such as
        ' 27, is sent as code 0.
        Select Case IVA
            Case 21.0 : codigoImpuestoEpson = 5
            Case 10.5 : codigoImpuestoEpson = 4
            Case 0.0 : codigoImpuestoEpson = 1
            Case Else : codigoImpuestoEpson = 0
        End Select

        Select Case ImpuestosInternos
            ' An internal tax percentage is sent only when it is positive. It uses four decimals
            ' with a dot separator, so 1.5 becomes "1.5000" even under a locale that writes a
            ' comma.
            Case Is > 0.0 : codigoImpuestoInternoEpson = 1 : porcentajeImpuestosInternos = ImpuestosInternos.ToString("0.0000").Replace(",", ".")
            Case Else : codigoImpuestoInternoEpson = 0 : porcentajeImpuestosInternos = ""
        End Select

        ' An empty item code is replaced with "0".
        Codigo = IIf(Codigo.Length = 0, "0", Codigo)
        Cantidad = Math.Abs(Cantidad)

        ' Quantity and amount use the same four-decimal, dot-separated format. For example, 2.5
        ' becomes "2.5000".
        returnValue = EpsonDLL.ImprimirItem(tipoDePrecioEpson, Descripcion, Cantidad.ToString("0.0000").Replace(",", "."), _
          Monto.ToString("0.0000").Replace(",", "."), codigoImpuestoEpson, _
          codigoImpuestoInternoEpson, porcentajeImpuestosInternos, codigoDePercepcionEpson, _
          Codigo, "", Medida)

        Return EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), returnValue)
    End Function

    Public Overrides Function ImprimirPago(ByVal Descripcion As String, ByVal Monto As Double) As PaqueteFiscal
        ' Falls through the overloads to a cash payment with an empty additional description.
        Return ImprimirPago(Descripcion, Monto, "")
    End Function

    Public Overrides Function ImprimirPago(ByVal Descripcion As String, ByVal Monto As Double, _
                                 ByVal DescripcionAdicional As String) As PaqueteFiscal

        Return ImprimirPago(MediosDePago.Efectivo, Descripcion, Monto, DescripcionAdicional)
    End Function

    Public Overrides Function ImprimirPago(ByVal Medio As MediosDePago, ByVal Descripcion As String, _
                                 ByVal Monto As Double, ByVal DescripcionAdicional As String) As PaqueteFiscal

        ' A negative amount does not load a payment. It calls Cancelar instead, and the packet
        ' still resolves to the ImprimirPago command.
        If Monto < 0 Then
            Return EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.Cancelar)
        Else
            ' The amount is sent with two decimals and a dot separator, so 10 becomes "10.00".
            ' Price type 200 matches the non-negative case in ImprimirItem.
            Return Me.EvaluarRespuesta(Reflection.MethodBase.GetCurrentMethod(), EpsonDLL.CargarPago( _
                200, Medio, 0, Monto.ToString("0.00").Replace(",", "."), "", _
                Descripcion, "", ""))
        End If

    End Function

    Public Overrides Function ImprimirTextoFiscal(ByVal Texto As String) As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function ImprimirTextoNoFiscal(ByVal Texto As String) As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function ReporteZPorNumeros(ByVal ZetaInicial As Long, ByVal ZetaFinal As Long, _
                                       ByVal DatosGlobales As Boolean) As PaqueteFiscal

        Throw New NotImplementedException
    End Function

    Public Overrides Function SolicitarEstado() As PaqueteFiscal
        ' Status is exposed only as the two status words that EvaluarRespuesta adds to each
        ' packet.
        Throw New NotImplementedException
    End Function

    Public Overrides Function SolicitarEstado(ByVal Tipo As SolicitudesDeEstado) As PaqueteFiscal
        Throw New NotImplementedException
    End Function
End Class
