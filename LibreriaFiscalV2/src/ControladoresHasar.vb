''' <summary>
''' Drives Hasar fiscal printers, building each command as a PaqueteFiscal and sending it right away
''' through the base class's Enviar, with nothing buffered between calls. AbrirComprobanteFiscal
''' sets PrecioBase, which is True only for TICKET_FACTURA_A. Item and discount calls then send "B"
''' or "T" to match it, and ImprimirItem uses it to choose how the internal-tax value is derived.
''' Unlike the Epson driver, this class never sets DocumentoFiscal and uses one command set for all
''' document types, and the customer is sent as its own command built from EnteFiscal.ToFields.
''' </summary>
Public Class ControladorFiscalHasar
    Inherits ControladorFiscal

    'CONSTRUCTOR
    Friend Sub New(ByVal Modelo As ModelosFiscales)

        Me.Modelo = Modelo

        ' Hasar uses odd sequence mode and ACK handshaking. SecuenciaEscape is turned on only for
        ' HASAR_250_2G; other models keep the base value.
        ModoSecuencia = ModosSecuencia.IMPAR
        ProtocoloComunicacion = ProtocolosComunicacion.ACK

        Select Case Me.Modelo

            Case ModelosFiscales.HASAR_250_2G
                SecuenciaEscape = True

        End Select

    End Sub

    Public Overrides Function AbrirGaveta() As PaqueteFiscal

        Return MyBase.Enviar(Me.CrearPaquete(ComandosFiscales.ABRIR_GAVETA))

    End Function

    Public Overrides Function DatosCliente(ByVal Nombre As String, ByVal NumeroDocumento As String, ByVal TipoDocumento As TiposDeDocumento, ByVal ResponsabilidadIVA As TiposDeResponsabilidades, ByVal Domicilio As String) As PaqueteFiscal
        'Construye el set de datos tomando la clase de datos fiscales automatizando la comunicación.
        Dim ef As New EnteFiscal(Nombre, NumeroDocumento, TipoDocumento, ResponsabilidadIVA, Domicilio)

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_ITEM_FISCAL_X)


        ' Each field returned by ToFields is appended in its given order, so EnteFiscal decides
        ' the layout of this command.
        For Each c As CampoFiscal In ef.ToFields

            p.AgregarCampo(c)

        Next

        Return Enviar(p)

    End Function

    Public Overrides Function ReporteX() As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.CIERRE_DE_JORNADA_FISCAL)
        ' X and Z reports share the day-close command and differ only in their single field.
        Return MyBase.Enviar(p.AgregarCampo("X"))

    End Function

    Public Overrides Function ReporteZ() As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.CIERRE_DE_JORNADA_FISCAL)
        Return MyBase.Enviar(p.AgregarCampo("Z"))

    End Function

    Public Overrides Function SolicitarEstado() As PaqueteFiscal

        Return MyBase.Enviar(Me.CrearPaquete(ComandosFiscales.SOLICITAR_ESTADO))

    End Function

    Public Overrides Function AbrirComprobanteNoFiscal() As PaqueteFiscal

        Return MyBase.Enviar(Me.CrearPaquete(ComandosFiscales.ABRIR_COMPROBANTE_NO_FISCAL))

    End Function

    Public Overrides Function ImprimirTextoNoFiscal(ByVal Texto As String) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_TEXTO_NO_FISCAL)
        Return MyBase.Enviar(p.AgregarCampo(Texto).AgregarCampo("0")) 'char Ln2F='0'

    End Function

    Public Overrides Function CerrarComprobanteNoFiscal() As PaqueteFiscal

        Return MyBase.Enviar(Me.CrearPaquete(ComandosFiscales.CERRAR_COMPROBANTE_NO_FISCAL))

    End Function

    Public Overrides Function AbrirComprobanteFiscal(ByVal Tipo As DocumentosFiscales) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.ABRIR_COMPROBANTE_FISCAL)

        ' PrecioBase is the only state kept here. The type itself goes out converted with
        ' ASCII_TO_CHAR, followed by "T".
        PrecioBase = Tipo = DocumentosFiscales.TICKET_FACTURA_A


        Return MyBase.Enviar(p.AgregarCampo(Tipo, CampoFiscal.FormatosCampoFiscal.ASCII_TO_CHAR).AgregarCampo("T"))

    End Function

    Public Overrides Function ImprimirTextoFiscal(ByVal Texto As String) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_TEXTO_FISCAL)
        ' Text is printed at once, followed by the fixed "0" field.
        Return MyBase.Enviar(p.AgregarCampo(Texto).AgregarCampo("0")) 'char Ln2F='0'

    End Function

    Public Overrides Function ImprimirItem(ByVal Descripcion As String, ByVal Cantidad As Double, ByVal Monto As Double, ByVal IVA As Double, ByVal ImpuestosInternos As Double) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_ITEM_FISCAL)

        ' IG is the internal-tax value placed in the packet. When ImpuestosInternos is zero or
        ' negative it is sent unchanged.
        Dim IG As Double = ImpuestosInternos

        If ImpuestosInternos > 0 Then
            'Verificar si los impuestos internos están discriminados.
            If PrecioBase Then

                ' With PrecioBase the coefficient comes straight from Monto. Without it, Monto is
                ' taken to include VAT and internal tax, so both are removed first. For example,
                ' Monto 131 with internal tax 10 and IVA 21 gives 121 after the subtraction and
                ' 100 after dividing by 1.21, and GenerarCoeficienteK then gets 100 and 10.
                IG = GenerarCoeficienteK(Monto, ImpuestosInternos)

            Else
                IG = Monto - ImpuestosInternos
                IG /= (1 + IVA / 100)
                IG = GenerarCoeficienteK(IG, ImpuestosInternos)
            End If

        End If

        'Establece los datos para la cadena a enviar.
        p.AgregarCampo(Descripcion) 'char ShortDescrip[20];
        ' Quantity keeps its sign while the price is sent unsigned. The price sign goes in the
        ' next letter: "M" for zero or more, "m" for negative.
        p.AgregarCampo(Cantidad, "000.0000000000") 'char Qty[15];
        p.AgregarCampo(Math.Abs(Monto), "000000.0000") 'char UnitaryPrice[11];
        p.AgregarCampo(IVA, "00.00") 'char IvaPercent[5];
        p.AgregarCampo(IIf(Monto >= 0, "M", "m")) 'char Sign;
        p.AgregarCampo(IG, "+0.00000000") 'char ImpIntExtPerUnitary[13];
        ' The last field is "B" when PrecioBase is set and "T" otherwise.
        p.AgregarCampo("0").AgregarCampo(IIf(PrecioBase, "B", "T")) 'typUnitMeasure UnitMeasure;

        Return MyBase.Enviar(p)

    End Function

    Public Overrides Function Subtotal(ByVal Imprime As Boolean) As PaqueteFiscal
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.SUBTOTAL)
        ' "P" prints the subtotal and "N" does not, followed by the fixed "0" field.
        p.AgregarCampo(IIf(Imprime, "P", "N")).AgregarCampo("0")
        Return MyBase.Enviar(p)
    End Function

    Public Overrides Function DescuentoUltimoItem(ByVal Descripcion As String, ByVal Monto As Double) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.DESCUENTO_ULTIMO_ITEM)
        Dim Signo As String = CType(IIf(Monto >= 0, "M", "m"), String)
        ' Absolute amount with two decimals, then "M" for zero or more or "m" for negative, then
        ' the same B/T flag that items use.
        p.AgregarCampo(Descripcion).AgregarCampo(Math.Abs(Monto), "000000.00").AgregarCampo(Signo).AgregarCampo("0")
        p.AgregarCampo(IIf(PrecioBase, "B", "T")) 'typUnitMeasure UnitMeasure;
        Return MyBase.Enviar(p)

    End Function

    Public Overrides Function DescuentoGeneral(ByVal Descripcion As String, ByVal Monto As Double) As PaqueteFiscal

        ' Same fields as DescuentoUltimoItem, but sent with the general discount command so it
        ' applies to the whole document.
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.DESCUENTO_GENERAL)
        Dim Signo As String = CType(IIf(Monto >= 0, "M", "m"), String)
        p.AgregarCampo(Descripcion).AgregarCampo(Math.Abs(Monto), "000000.00").AgregarCampo(Signo).AgregarCampo("0")
        p.AgregarCampo(IIf(PrecioBase, "B", "T")) 'typUnitMeasure UnitMeasure;
        Return (MyBase.Enviar(p))

    End Function

    Public Overrides Function ImprimirPago(ByVal Descripcion As String, ByVal Monto As Double, ByVal DescripcionAdicional As String) As PaqueteFiscal
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_PAGO)
        p.AgregarCampo(Descripcion)
        ' The amount is sent unsigned and without a format string. A negative Monto sends "C" and
        ' anything else sends "T".
        p.AgregarCampo(Math.Abs(Monto))
        p.AgregarCampo(IIf(Monto < 0, "C", "T")).AgregarCampo("0")
        Return (MyBase.Enviar(p))

    End Function

    Public Overrides Function CerrarComprobanteFiscal() As PaqueteFiscal

        Return MyBase.Enviar(Me.CrearPaquete(ComandosFiscales.CERRAR_COMPROBANTE_FISCAL))

    End Function

    Public Overrides Function EstablecerNumeroEmbarque(ByVal Numero As String) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.ESTABLECER_NUMERO_EMBARQUE)
        ' Sets remito line "1" to Numero on the printer right away, unlike the Epson driver, which
        ' stores it until the document opens.
        Return MyBase.Enviar(p.AgregarCampo("1").AgregarCampo(Numero))

    End Function

    Public Overrides Function ObtenerNumeroEmbarque(ByVal Linea As Integer) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.OBTENER_NUMERO_EMBARQUE)
        ' Reads back the given remito line, with the line number sent as text.
        Return MyBase.Enviar(p.AgregarCampo(Linea.ToString))

    End Function

    Public Overrides Function AbrirComprobanteNoFiscalHomologado(ByVal Tipo As DocumentosNoFiscalesHomologados) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.ABRIR_DNFH)
        ' The homologated document type is converted with ASCII_TO_CHAR and followed by "T".
        Return MyBase.Enviar(p.AgregarCampo(Tipo, CampoFiscal.FormatosCampoFiscal.ASCII_TO_CHAR).AgregarCampo("T"))

    End Function

    Public Overrides Function CerrarComprobanteNoFiscalHomologado() As PaqueteFiscal

        Return (MyBase.Enviar(Me.CrearPaquete(ComandosFiscales.CERRAR_DNFH)))

    End Function

    Public Overrides Function ReporteZPorNumeros(ByVal ZetaInicial As Long, ByVal ZetaFinal As Long, ByVal DatosGlobales As Boolean) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.INFORME_FISCAL_POR_NUMERO)
        p.AgregarCampo(ZetaInicial).AgregarCampo(ZetaFinal)
        ' After the start and end Z numbers comes "T" for global data or "N" otherwise.
        Return (MyBase.Enviar(p.AgregarCampo(IIf(DatosGlobales, "T", "N"))))

    End Function

    ''' <summary>
    ''' No paper transport is reported or performed, and CargarComprobanteAsociado sends nothing and
    ''' returns Nothing.
    ''' </summary>
    Public Overrides Function DebeRealizarTransporte() As Boolean
        Return False
    End Function

    Public Overrides Function RealizarTransporte() As PaqueteFiscal
        Return Nothing
    End Function

    Public Overrides Function CargarComprobanteAsociado(ByVal Tipo As Integer, ByVal PuntoDeVenta As Integer, ByVal Numero As Integer) As PaqueteFiscal
        Return Nothing
    End Function

    ''' <summary>
    ''' The Hasar status request has no type field: every type asks for the same status.
    ''' </summary>
    Public Overrides Function SolicitarEstado(ByVal Tipo As SolicitudesDeEstado) As PaqueteFiscal
        Return SolicitarEstado()
    End Function

End Class

''' <summary>
''' Adds no behaviour of its own; it only offers a public constructor over the base one.
''' </summary>
Public Class ControladorFiscalHasar330F
    Inherits ControladorFiscalHasar

    Public Sub New(ByVal Modelo As ModelosFiscales)
        MyBase.New(Modelo)
    End Sub
End Class
