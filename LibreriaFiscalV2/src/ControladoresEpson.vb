''' <summary>
''' Drives Epson fiscal printers by turning each document operation into a PaqueteFiscal and handing
''' it to the base class's Enviar or EnviarYRecibir. AbrirComprobanteFiscal records the document
''' type in DocumentoFiscal, and most later calls branch on it. TICKET_C uses the short commands,
''' while the other document types switch the same packet to the extended _X command with a longer
''' field list. Customer data from DatosCliente and the remito number from EstablecerNumeroEmbarque
''' are only stored, and are sent when an invoice or credit note is opened, so both must come before
''' AbrirComprobanteFiscal. Fiscal text for non-ticket documents is buffered in m_fiscalLines and
''' flushed with the next item or discount line, and two subclasses change the ticket price encoding
''' or add a two-command paper transport.
''' </summary>
Public Class ControladorFiscalEpson
    Inherits ControladorFiscal

    ''' <summary>
    ''' Three slots (indices 0 to 2) hold fiscal text for the next item on documents other than
    ''' TICKET_C. F_DEL marks a slot as free.
    ''' </summary>
    Protected m_fiscalLines(2) As String
    ''' <summary>
    ''' Holds the number given to EstablecerNumeroEmbarque until AbrirComprobanteFiscal writes it
    ''' into the remito field. While it is empty that field gets the fixed "R - 000000" text, and
    ''' CerrarComprobanteFiscal empties it again.
    ''' </summary>
    Protected m_remito As String = String.Empty

    'CONSTRUCTOR
    Friend Sub New(ByVal Modelo As ModelosFiscales)
        ' Every slot must start as F_DEL, because ImprimirTextoFiscal only fills slots holding
        ' that value and each item sends all three.
        For i As Integer = 0 To (m_fiscalLines.Length - 1)
            m_fiscalLines(i) = F_DEL
        Next

        ' The Select below branches on Me.Modelo, so the field must be set before it.
        Me.Modelo = Modelo

        ' Epson units use the DTR handshake. Only EPSON_220 and EPSON_LX300 set SecuenciaEscape
        ' here, both to False, and any other model keeps whatever value the base class gives it.
        ProtocoloComunicacion = ProtocolosComunicacion.DTR
        Select Case Me.Modelo

            Case ModelosFiscales.EPSON_220
                SecuenciaEscape = False

            Case ModelosFiscales.EPSON_LX300
                SecuenciaEscape = False

        End Select
    End Sub

    Default Public Overrides Property EncabezadoPie(ByVal Linea As Integer) As String
        Get
            Dim ret As String
            Try
                Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.OBTENER_ENCABEZADO_PIE)
                ret = MyBase.EnviarYRecibir(p.AgregarCampo(Linea, "00")).ParseString(4)
            Catch ex As Exception
                ' Any failure while building, sending or parsing is rethrown as an ExcepcionFiscal
                ' of kind A_TRATAR_EN_APLICATIVO_CLIENTE, with the original exception kept inside.
                Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.A_TRATAR_EN_APLICATIVO_CLIENTE, ex)
            End Try

            Return ret

        End Get
        Set(ByVal Value As String)
            ' Writing a line is left to the base implementation; only reading is Epson-specific.
            MyBase.EncabezadoPie(Linea) = Value
        End Set

    End Property

    Public Overrides Function AbrirGaveta() As PaqueteFiscal
        Return MyBase.Enviar(Me.CrearPaquete(ComandosFiscales.ABRIR_GAVETA))
    End Function

    Public Overrides Function DatosCliente(ByVal Nombre As String, ByVal NumeroDocumento As String, ByVal TipoDocumento As TiposDeDocumento, ByVal ResponsabilidadIVA As TiposDeResponsabilidades, ByVal Domicilio As String) As PaqueteFiscal
        ' Sends nothing and returns Nothing. The customer is only kept in EnteFiscal, and
        ' AbrirComprobanteFiscal reads its name, document, address and VAT category when it opens
        ' an invoice or credit note.
        Me.EnteFiscal = New EnteFiscal(Nombre, NumeroDocumento, TipoDocumento, ResponsabilidadIVA, Domicilio)
        Return Nothing
    End Function

    Public Overrides Function ReporteX() As PaqueteFiscal

        ' X and Z reports share the day-close command. The first field picks the report, and the
        ' second is "P" in both.
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.CIERRE_DE_JORNADA_FISCAL)
        Return MyBase.Enviar(p.AgregarCampo("X").AgregarCampo("P"))
    End Function

    Public Overrides Function ReporteZ() As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.CIERRE_DE_JORNADA_FISCAL)
        Return MyBase.Enviar(p.AgregarCampo("Z").AgregarCampo("P"))
    End Function

    Public Overrides Function SolicitarEstado(ByVal Tipo As SolicitudesDeEstado) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.SOLICITAR_ESTADO)
        ' The requested status type is sent as a single field converted with ASCII_TO_CHAR.
        Return MyBase.Enviar(p.AgregarCampo(Tipo, CampoFiscal.FormatosCampoFiscal.ASCII_TO_CHAR))

    End Function

    Public Overrides Function AbrirComprobanteNoFiscal() As PaqueteFiscal

        Return MyBase.Enviar(Me.CrearPaquete(ComandosFiscales.ABRIR_COMPROBANTE_NO_FISCAL))

    End Function

    Public Overrides Function ImprimirTextoNoFiscal(ByVal Texto As String) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_TEXTO_NO_FISCAL)
        Return MyBase.Enviar(p.AgregarCampo(Texto))

    End Function

    Public Overrides Function CerrarComprobanteNoFiscal() As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.CERRAR_COMPROBANTE_NO_FISCAL)
        Return MyBase.Enviar(p.AgregarCampo("T"))

    End Function

    Public Overrides Function AbrirComprobanteFiscal(ByVal Tipo As DocumentosFiscales) As PaqueteFiscal
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.ABRIR_COMPROBANTE_FISCAL)

        ' Sets the state that every later call in the document depends on: DocumentoFiscal picks
        ' short or extended commands, and PrecioBase is True only for TICKET_FACTURA_A.
        Me.DocumentoFiscal = Tipo
        Me.PrecioBase = (Me.DocumentoFiscal = DocumentosFiscales.TICKET_FACTURA_A)

        Select Case Me.DocumentoFiscal

            Case DocumentosFiscales.TICKET_C
                ' A ticket opening needs only the document letter.
                Return MyBase.Enviar(p.AgregarCampo(EpsonDocumentosFiscales.Letra(Tipo)))

            Case DocumentosFiscales.TICKET_FACTURA_A, DocumentosFiscales.TICKET_FACTURA_B, DocumentosFiscales.NOTA_CREDITO_A, DocumentosFiscales.NOTA_CREDITO_BC
                ' Invoices and credit notes switch to the extended opening command. Fields are
                ' appended in sequence, so their order below fixes each value's position in the
                ' packet.
                p.Comando = ComandosFiscales.ABRIR_COMPROBANTE_FISCAL_X

                p.AgregarCampo(EpsonDocumentosFiscales.DocumentoTipo(Tipo)) 'u8 Tipo
                p.AgregarCampo("C") 'char* Accion
                p.AgregarCampo(EpsonDocumentosFiscales.Letra(Tipo)) 'char* Letra
                p.AgregarCampo("1") 'u8 CFiscal
                p.AgregarCampo("F") 'char* TipoVenta
                p.AgregarCampo("12") 'u8 CincoItems
                ' The emitter and customer VAT categories, and the customer document type further
                ' down, are mapped to Epson codes through the Epson lookup classes. EnteFiscal
                ' must already have been set by DatosCliente.
                p.AgregarCampo(EpsonTiposDeResponsabilidad.Tipo(Me.TipoResponsabilidadEmisor))      'char* ResponsabilidadIVAEmisor
                p.AgregarCampo(EpsonTiposDeResponsabilidad.Tipo(Me.EnteFiscal.ResponsabilidadIVA))                      'char* ResponsabilidadIVADestinatario
                p.AgregarCampo(Me.EnteFiscal.Nombre) 'char* NombreDestinatario
                p.AgregarCampo(F_DEL) 'char* NombresAdicionales
                p.AgregarCampo(EpsonTipoDeDocumento.Tipo(Me.EnteFiscal.TipoDocumento)) 'char* TipoDocumento
                p.AgregarCampo(Me.EnteFiscal.Documento) 'char* NumeroDocumento
                p.AgregarCampo("N") 'char* Cotizacion
                p.AgregarCampo(Me.EnteFiscal.Domicilio)
                p.AgregarCampo(F_DEL) 'char auxsLn1= 0x7F;
                p.AgregarCampo(F_DEL) 'char auxsLn2= 0x7F;
                ' Uses the stored remito number if one was set, and otherwise the fixed
                ' placeholder text.
                p.AgregarCampo(IIf(m_remito.Length > 0, m_remito, "R - 000000"))
                p.AgregarCampo(F_DEL) 'char auxsLn8= 0x7F;
                p.AgregarCampo("C") 'char* Modo

        End Select

        ' Any type other than the five listed reaches this line with the basic opening command and
        ' no fields.
        Return MyBase.Enviar(p)

    End Function

    ''' <summary>
    ''' For TICKET_C the text is printed at once. For every other type it is only buffered and
    ''' printed with the next item, so the method sends nothing and returns Nothing.
    ''' </summary>
    Public Overrides Function ImprimirTextoFiscal(ByVal Texto As String) As PaqueteFiscal
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_TEXTO_FISCAL)

        If Me.DocumentoFiscal = DocumentosFiscales.TICKET_C Then
            p.AgregarCampo(Texto)
            Return MyBase.Enviar(p)
        Else
            ' Takes the first free slot only. For example, two calls fill slots 0 and 1, and the
            ' next item then sends text, text, F_DEL. A fourth call made before that item finds no
            ' free slot, and its text is not kept.
            For i As Integer = 0 To (m_fiscalLines.Length - 1)

                If m_fiscalLines(i) = F_DEL Then
                    m_fiscalLines(i) = Texto
                    Exit For
                End If

            Next
            Return Nothing

        End If


    End Function

    Public Overrides Function ImprimirItem(ByVal Descripcion As String, ByVal Cantidad As Double, ByVal Monto As Double, ByVal IVA As Double, ByVal ImpuestosInternos As Double) As PaqueteFiscal
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_ITEM_FISCAL)

        Dim i As Integer
        ' The item is recorded in LastPluSold before it is sent, because DescuentoUltimoItem takes
        ' its VAT rate from there.
        With LastPluSold
            .Clear()
            .Add(LastPLU.Descriptor, Descripcion)
            .Add(LastPLU.Cantidad, Cantidad)
            .Add(LastPLU.Monto, Monto)
            .Add(LastPLU.IVA, IVA)
            .Add(LastPLU.ImpuestosInternos, ImpuestosInternos)
        End With

        Select Case Me.DocumentoFiscal

            Case DocumentosFiscales.TICKET_C

                p.AgregarCampo(Descripcion) 'char ShortDescrip[20]
                ' Quantity and price go out as absolute values and the sign travels in the "m"/"M"
                ' field, so a return with Monto -5 sends 5 with "m".
                p.AgregarCampo(Math.Abs(Cantidad), "00000.000", ".") 'char Qty[9];
                p.AgregarCampo(Math.Abs(Monto), "0000000.0000") 'char UnitaryPrice[11];
                p.AgregarCampo(IVA, "00.00", ".") 'char IvaPercent[5];

                'Preparar la línea para ser impresa. (GM,GO,gm,go)
                p.AgregarCampo(IIf(Monto < 0, "m", "M"))

                p.AgregarCampo("0") 'typUnitMeasure UnitMeasure;
                p.AgregarCampo("0") 'typImpIntVat ImpIntVat;
                p.AgregarCampo(ImpuestosInternos, "0000000.00000000", ".") 'char ImpIntExtPerUnitary[16];

            Case Else

                ' Every non-ticket document uses the extended item command, which also carries the
                ' buffered fiscal text.
                p.Comando = ComandosFiscales.IMPRIMIR_ITEM_FISCAL_X

                p.AgregarCampo(Descripcion) 'char ShortDescrip[20];
                p.AgregarCampo(Math.Abs(Cantidad), "00000.000", ".") 'char Qty[9];
                p.AgregarCampo(Math.Abs(Monto), "0000000.0000") 'char UnitaryPrice[11];
                p.AgregarCampo(IVA, "00.00", ".") 'char IvaPercent[5];

                'Preparar la línea para ser impresa. (GM,GO,gm,go)
                p.AgregarCampo(IIf(Monto < 0, "m", "M"))

                p.AgregarCampo("0") 'typUnitMeasure UnitMeasure;
                p.AgregarCampo("0") 'typImpIntVat ImpIntVat;

                ' Sends every slot, free ones as F_DEL, and frees each slot so the text lines
                ' attach to this item only.
                For i = 0 To (m_fiscalLines.Length - 1)    'char auxsLn1 [20]; ..8

                    p.AgregarCampo(m_fiscalLines.GetValue(i)) ' 8 Campos
                    m_fiscalLines(i) = F_DEL

                Next

                ' The internal-tax percent is always sent as zero; only the per-unit amount below
                ' carries ImpuestosInternos.
                p.AgregarCampo(0.0, "00.00", ".") 'char IvaInternoPercent[5];
                p.AgregarCampo(ImpuestosInternos, "0000000.00000000", ".") 'char ImpIntExtPerUnitary[16];

        End Select

        Return MyBase.Enviar(p)

    End Function

    ''' <summary>
    ''' Discount or surcharge on the last item, sent as an item line with quantity 1 and the VAT
    ''' rate stored by the last ImprimirItem call, so ImprimirItem must run first in the document.
    ''' </summary>
    Public Overrides Function DescuentoUltimoItem(ByVal Descripcion As String, ByVal Monto As Double) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_ITEM_FISCAL)

        Dim i As Integer

        Select Case Me.DocumentoFiscal

            Case DocumentosFiscales.TICKET_C

                p.AgregarCampo(Descripcion) 'char ShortDescrip[20]
                p.AgregarCampo(1.0, "00000.000", ".") 'char Qty[9];
                p.AgregarCampo(Math.Abs(Monto), "0000000.0000") 'char UnitaryPrice[11];
                p.AgregarCampo(LastPluSold.Item(LastPLU.IVA), "00.00", ".") 'char IvaPercent[5];

                'Preparar la línea para ser impresa. (GM,GO,gm,go)
                p.AgregarCampo(IIf(Monto < 0, "R", "M"))

                p.AgregarCampo("0") 'typUnitMeasure UnitMeasure;
                p.AgregarCampo("0") 'typImpIntVat ImpIntVat;
                ' Discount lines always send zero internal tax.
                p.AgregarCampo(0.0, "0000000.00000000", ".") 'char ImpIntExtPerUnitary[16];

            Case Else

                p.Comando = ComandosFiscales.IMPRIMIR_ITEM_FISCAL_X

                p.AgregarCampo(Descripcion) 'char ShortDescrip[20];
                p.AgregarCampo(1.0, "00000.000", ".") 'char Qty[9];
                p.AgregarCampo(Math.Abs(Monto), "0000000.0000") 'char UnitaryPrice[11];
                p.AgregarCampo(LastPluSold.Item(LastPLU.IVA), "00.00", ".") 'char IvaPercent[5];

                'Preparar la línea para ser impresa. (GM,GO,gm,go)
                p.AgregarCampo(IIf(Monto < 0, "R", "M"))

                p.AgregarCampo("0") 'typUnitMeasure UnitMeasure;
                p.AgregarCampo("0") 'typImpIntVat ImpIntVat;

                ' Like ImprimirItem, this flushes and frees the buffered fiscal text, so text
                ' queued after an item prints with this discount line instead.
                For i = 0 To (m_fiscalLines.Length - 1)    'char auxsLn1 [20]; ..8

                    p.AgregarCampo(m_fiscalLines.GetValue(i)) ' 8 Campos
                    m_fiscalLines(i) = F_DEL

                Next

                p.AgregarCampo(0.0, "00.00", ".") 'char IvaInternoPercent[5];
                p.AgregarCampo(0.0, "0000000.00000000", ".") 'char ImpIntExtPerUnitary[16];

        End Select

        Return MyBase.Enviar(p)

    End Function

    ''' <summary>
    ''' Uses the payment command with the amount unsigned and the sign as a letter: "D" for a
    ''' negative Monto, "R" otherwise. For example, -10 sends 10 with "D".
    ''' </summary>
    Public Overrides Function DescuentoGeneral(ByVal Descripcion As String, ByVal Monto As Double) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_PAGO)

        If Me.DocumentoFiscal <> DocumentosFiscales.TICKET_C Then
            p.Comando = ComandosFiscales.IMPRIMIR_PAGO_X
        End If

        p.AgregarCampo(Descripcion) 'char* Descrip;
        p.AgregarCampo(Math.Abs(Monto), "000000000.00", ".") 'char ChargeAmount[13];
        p.AgregarCampo(IIf(Monto < 0, "D", "R")) 'char Sign;

        Return MyBase.Enviar(p)

    End Function

    Public Overrides Function Subtotal(ByVal Imprime As Boolean) As PaqueteFiscal

        ' Always uses the extended subtotal command, whatever the document type. "P" asks for
        ' printing and "N" does not, and the second field is F_DEL.
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.SUBTOTAL_X)

        p.AgregarCampo(IIf(Imprime, "P", "N")).AgregarCampo(F_DEL) 'char Display; char auxsLn2;
        Return MyBase.Enviar(p)

    End Function

    ''' <summary>
    ''' Payment line: a negative Monto sends "C" and zero or more sends "T", always with the
    ''' absolute amount.
    ''' </summary>
    Public Overrides Function ImprimirPago(ByVal Descripcion As String, ByVal Monto As Double, ByVal DescripcionAdicional As String) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_PAGO)

        If Me.DocumentoFiscal <> DocumentosFiscales.TICKET_C Then
            p.Comando = ComandosFiscales.IMPRIMIR_PAGO_X
        End If

        p.AgregarCampo(Descripcion) 'char* Descrip;
        p.AgregarCampo(Math.Abs(Monto), "000000000.00", ".") 'char ChargeAmount[13];
        p.AgregarCampo(IIf(Monto < 0, "C", "T")) 'char Sign;

        Return MyBase.Enviar(p)

    End Function

    Public Overrides Function CerrarComprobanteFiscal() As PaqueteFiscal

        ' Closes the document opened by AbrirComprobanteFiscal, and clearing m_remito first keeps
        ' a remito from carrying into the next document.
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.CERRAR_COMPROBANTE_FISCAL)

        'Para identificar casos de nota de credito.
        m_remito = String.Empty

        If Me.DocumentoFiscal = DocumentosFiscales.TICKET_C Then
            Return MyBase.Enviar(p.AgregarCampo("T"))
        Else
            p.Comando = ComandosFiscales.CERRAR_COMPROBANTE_FISCAL_X

            ' Repeats the type and letter of the document stored at opening time.
            p.AgregarCampo(EpsonDocumentosFiscales.DocumentoTipo(Me.DocumentoFiscal)) 'Tipo
            p.AgregarCampo(EpsonDocumentosFiscales.Letra(Me.DocumentoFiscal)) 'Letra

            p.AgregarCampo(F_DEL) 'char Comentario
            Return MyBase.Enviar(p)
        End If

    End Function

    Public Overrides Function EstablecerNumeroEmbarque(ByVal Numero As String) As PaqueteFiscal

        'El número de embarque (Remito) se ignora para las Epson ya que se establece al 
        'abrir el comprobante fiscal.
        m_remito = Numero

        ' Nothing is sent. The number only reaches the printer if it is set before
        ' AbrirComprobanteFiscal.
        Return Nothing

    End Function

    Public Overrides Function ObtenerNumeroEmbarque(ByVal Linea As Integer) As PaqueteFiscal
        'No se usa pues la emulación hasar no trabaja con líneas de remito fijas, si no que se pasa un solo número 
        'de remito al establecer el número de embarque.
        Return Nothing

    End Function

    ''' <summary>
    ''' On Epson the homologated non-fiscal document calls send nothing and return Nothing, so
    ''' callers get no packet back.
    ''' </summary>
    Public Overrides Function AbrirComprobanteNoFiscalHomologado(ByVal Tipo As DocumentosNoFiscalesHomologados) As PaqueteFiscal
        Return Nothing
    End Function

    Public Overrides Function CerrarComprobanteNoFiscalHomologado() As PaqueteFiscal
        Return Nothing
    End Function

    Public Overrides Function ReporteZPorNumeros(ByVal ZetaInicial As Long, ByVal ZetaFinal As Long, ByVal DatosGlobales As Boolean) As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.INFORME_FISCAL_POR_NUMERO)
        p.AgregarCampo(ZetaInicial).AgregarCampo(ZetaFinal)
        ' After the start and end Z numbers comes "T" for global data or "d" otherwise.
        Return (MyBase.Enviar(p.AgregarCampo(IIf(DatosGlobales, "T", "d"))))

    End Function

    ''' <summary>
    ''' Reports that no paper transport is needed. RealizarTransporte and CargarComprobanteAsociado
    ''' below send nothing and return Nothing.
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
End Class

''' <summary>
''' Epson variant that differs from its base only in how a TICKET_C item price is sent; every other
''' call keeps the base Epson behaviour.
''' </summary>
Public Class ControladorFiscalEpsonPrev
    Inherits ControladorFiscalEpson

    Friend Sub New(ByVal Modelo As ModelosFiscales)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' Builds and sends the same drawer command as the base class.
    ''' </summary>
    Public Overrides Function AbrirGaveta() As PaqueteFiscal

        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.ABRIR_GAVETA)
        Return MyBase.Enviar(p)

    End Function

    ''' <summary>
    ''' Matches the base ImprimirItem field by field except for the ticket price.
    ''' </summary>
    Public Overrides Function ImprimirItem(ByVal Descripcion As String, ByVal Cantidad As Double, ByVal Monto As Double, ByVal IVA As Double, ByVal ImpuestosInternos As Double) As PaqueteFiscal
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.IMPRIMIR_ITEM_FISCAL)

        Dim i As Integer
        With LastPluSold
            .Clear()
            .Add(LastPLU.Descriptor, Descripcion)
            .Add(LastPLU.Cantidad, Cantidad)
            .Add(LastPLU.Monto, Monto)
            .Add(LastPLU.IVA, IVA)
            .Add(LastPLU.ImpuestosInternos, ImpuestosInternos)
        End With

        Select Case Me.DocumentoFiscal

            Case DocumentosFiscales.TICKET_C

                p.AgregarCampo(Descripcion) 'char ShortDescrip[20]
                p.AgregarCampo(Math.Abs(Cantidad), "00000.000", ".") 'char Qty[9];
                ' Ticket prices go out as whole hundredths: Monto 12.34 becomes 1234 before
                ' formatting with nine digits, and a negative price keeps its sign only in the "m"
                ' field.
                p.AgregarCampo(Math.Abs(Monto * 100), "000000000") 'char UnitaryPrice[11];
                p.AgregarCampo(IVA, "00.00", ".") 'char IvaPercent[5];

                'Preparar la línea para ser impresa. (GM,GO,gm,go)
                p.AgregarCampo(IIf(Monto < 0, "m", "M"))

                p.AgregarCampo("0") 'typUnitMeasure UnitMeasure;
                p.AgregarCampo("0") 'typImpIntVat ImpIntVat;
                p.AgregarCampo(ImpuestosInternos, "0000000.00000000", ".") 'char ImpIntExtPerUnitary[16];

            Case Else

                p.Comando = ComandosFiscales.IMPRIMIR_ITEM_FISCAL_X

                p.AgregarCampo(Descripcion) 'char ShortDescrip[20];
                p.AgregarCampo(Math.Abs(Cantidad), "00000.000", ".") 'char Qty[9];
                p.AgregarCampo(Math.Abs(Monto), "0000000.0000") 'char UnitaryPrice[11];
                p.AgregarCampo(IVA, "00.00", ".") 'char IvaPercent[5];

                'Preparar la línea para ser impresa. (GM,GO,gm,go)
                p.AgregarCampo(IIf(Monto < 0, "m", "M"))

                p.AgregarCampo("0") 'typUnitMeasure UnitMeasure;
                p.AgregarCampo("0") 'typImpIntVat ImpIntVat;

                For i = 0 To (m_fiscalLines.Length - 1)    'char auxsLn1 [20]; ..8

                    p.AgregarCampo(m_fiscalLines.GetValue(i)) ' 8 Campos
                    m_fiscalLines(i) = F_DEL

                Next

                p.AgregarCampo(0.0, "00.00", ".") 'char IvaInternoPercent[5];
                p.AgregarCampo(ImpuestosInternos, "0000000.00000000", ".") 'char ImpIntExtPerUnitary[16];

        End Select

        Return MyBase.Enviar(p)

    End Function

End Class

''' <summary>
''' Epson variant for the LX300 that adds a paper transport made of two commands.
''' </summary>
Public Class ControladorFiscalEpsonLX300
    Inherits ControladorFiscalEpson

    Friend Sub New(ByVal Modelo As ModelosFiscales)
        MyBase.New(Modelo)
    End Sub

    ''' <summary>
    ''' Still reports False, although RealizarTransporte here does send commands.
    ''' </summary>
    Public Overrides Function DebeRealizarTransporte() As Boolean
        Return False
    End Function

    Public Overrides Function RealizarTransporte() As PaqueteFiscal
        'INICIAR LA CADENA DE CAMPOS
        Dim p As PaqueteFiscal = Me.CrearPaquete(ComandosFiscales.EJECUTAR_SALTO_Y_TRANSPORTE)

        ' The first transport command ends with "T" and the second with "O". The first reply is
        ' discarded, and only the second is returned.
        p.AgregarCampo("D").AgregarCampo("P").AgregarCampo("T").AgregarCampo("T")
        MyBase.Enviar(p)

        p = CrearPaquete(ComandosFiscales.EJECUTAR_SALTO_Y_TRANSPORTE)
        Return MyBase.Enviar(p.AgregarCampo("D").AgregarCampo("P").AgregarCampo("T").AgregarCampo("O"))

    End Function

End Class
