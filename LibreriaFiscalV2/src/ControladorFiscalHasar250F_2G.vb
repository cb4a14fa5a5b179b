' Builds command packets for one fiscal printer model and sends them with the inherited
' CrearPaquete, AgregarCampo and Enviar, returning whatever Enviar returns. Four lookup tables are
' built on first use: one turns a status request into its command number, one turns a generic
' document type into this model's F2G_Comprobantes code, and two serve only as lists of accepted
' values. AbrirComprobanteFiscal sets the inherited PrecioBase flag, which ImprimirItem,
' DescuentoUltimoItem and DescuentoGeneral later read to choose the "B" or "T" field and how
' internal taxes become a coefficient. Because of this, a fiscal document should be opened before
' its items, discounts and payments are sent.
Partial Public Class ControladorFiscalHasar250F_2G
    Inherits ControladorFiscalHasar

#Region "Propiedades de Clase"

    ''' <summary>
    ''' Stays Nothing until the estados property is first read. It holds only NORMAL, so
    ''' SolicitarEstado rejects every other request kind.
    ''' </summary>
    Private m_estados As Dictionary(Of ControladorFiscal.SolicitudesDeEstado, Integer)
    ''' <summary>
    ''' Maps each accepted generic document to the model's code. TICKET and TICKET_C both map to
    ''' F2G_Comprobantes.TICKET, so the printer receives the same code for either.
    ''' </summary>
    Private m_fiscales As Dictionary(Of ControladorFiscal.DocumentosFiscales, ControladorFiscal.F2G_Comprobantes)
    ''' <summary>
    ''' Each key maps to itself, so only ContainsKey matters. DatosCliente uses it as the list of
    ''' accepted document types.
    ''' </summary>
    Private m_tipoDocs As Dictionary(Of ControladorFiscal.TiposDeDocumento, ControladorFiscal.TiposDeDocumento)
    ''' <summary>
    ''' An identity map like m_tipoDocs. DatosCliente uses it as the list of accepted IVA
    ''' responsibilities.
    ''' </summary>
    Private m_tipoResp As Dictionary(Of ControladorFiscal.TiposDeResponsabilidades, ControladorFiscal.TiposDeResponsabilidades)

    Private ReadOnly Property estados As Dictionary(Of ControladorFiscal.SolicitudesDeEstado, Integer)
        Get
            ' Each table is built on its first read and then reused for the life of the instance,
            ' so the constructor builds none of them.
            If m_estados Is Nothing Then
                m_estados = New Dictionary(Of ControladorFiscal.SolicitudesDeEstado, Integer) From {
                    {ControladorFiscal.SolicitudesDeEstado.NORMAL, 42}
                }
            End If
            Return m_estados
        End Get
    End Property

    Private ReadOnly Property fiscales As Dictionary(Of ControladorFiscal.DocumentosFiscales, ControladorFiscal.F2G_Comprobantes)
        Get
            If m_fiscales Is Nothing Then
                m_fiscales = New Dictionary(Of ControladorFiscal.DocumentosFiscales, ControladorFiscal.F2G_Comprobantes) From {
                    {ControladorFiscal.DocumentosFiscales.TICKET, ControladorFiscal.F2G_Comprobantes.TICKET},
                    {ControladorFiscal.DocumentosFiscales.TICKET_C, ControladorFiscal.F2G_Comprobantes.TICKET},
                    {ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_A, ControladorFiscal.F2G_Comprobantes.TICKET_FACTURA_A},
                    {ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_B, ControladorFiscal.F2G_Comprobantes.TICKET_FACTURA_B},
                    {ControladorFiscal.DocumentosFiscales.TICKET_NOTA_DEBITO_A, ControladorFiscal.F2G_Comprobantes.TICKET_NOTA_DE_DEBITO_A},
                    {ControladorFiscal.DocumentosFiscales.TICKET_NOTA_DEBITO_B, ControladorFiscal.F2G_Comprobantes.TICKET_NOTA_DE_DEBITO_B},
                    {ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_A, ControladorFiscal.F2G_Comprobantes.TICKET_NOTA_DE_CREDITO_A},
                    {ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_BC, ControladorFiscal.F2G_Comprobantes.TICKET_NOTA_DE_CREDITO_B}
                }
            End If
            Return m_fiscales
        End Get
    End Property

    Private ReadOnly Property tipoDocs As Dictionary(Of ControladorFiscal.TiposDeDocumento, ControladorFiscal.TiposDeDocumento)
        Get
            If m_tipoDocs Is Nothing Then
                m_tipoDocs = New Dictionary(Of ControladorFiscal.TiposDeDocumento, ControladorFiscal.TiposDeDocumento) From {
               {ControladorFiscal.TiposDeDocumento.TIPO_CUIT, ControladorFiscal.TiposDeDocumento.TIPO_CUIT},
               {ControladorFiscal.TiposDeDocumento.TIPO_CUIL, ControladorFiscal.TiposDeDocumento.TIPO_CUIL},
               {ControladorFiscal.TiposDeDocumento.TIPO_LE, ControladorFiscal.TiposDeDocumento.TIPO_LE},
               {ControladorFiscal.TiposDeDocumento.TIPO_LC, ControladorFiscal.TiposDeDocumento.TIPO_LC},
               {ControladorFiscal.TiposDeDocumento.TIPO_DNI, ControladorFiscal.TiposDeDocumento.TIPO_DNI},
               {ControladorFiscal.TiposDeDocumento.TIPO_PASAPORTE, ControladorFiscal.TiposDeDocumento.TIPO_PASAPORTE},
               {ControladorFiscal.TiposDeDocumento.TIPO_CI, ControladorFiscal.TiposDeDocumento.TIPO_CI},
               {ControladorFiscal.TiposDeDocumento.TIPO_NINGUNO, ControladorFiscal.TiposDeDocumento.TIPO_NINGUNO}
           }
            End If
            Return m_tipoDocs
        End Get
    End Property

    Private ReadOnly Property tipoResp As Dictionary(Of ControladorFiscal.TiposDeResponsabilidades, ControladorFiscal.TiposDeResponsabilidades)
        Get
            If m_tipoResp Is Nothing Then
                m_tipoResp = New Dictionary(Of ControladorFiscal.TiposDeResponsabilidades, ControladorFiscal.TiposDeResponsabilidades) From {
                {ControladorFiscal.TiposDeResponsabilidades.RESPONSABLE_INSCRIPTO, ControladorFiscal.TiposDeResponsabilidades.RESPONSABLE_INSCRIPTO},
                {ControladorFiscal.TiposDeResponsabilidades.RESPONSABLE_EXENTO, ControladorFiscal.TiposDeResponsabilidades.RESPONSABLE_EXENTO},
                {ControladorFiscal.TiposDeResponsabilidades.NO_RESPONSABLE, ControladorFiscal.TiposDeResponsabilidades.NO_RESPONSABLE},
                {ControladorFiscal.TiposDeResponsabilidades.CONSUMIDOR_FINAL, ControladorFiscal.TiposDeResponsabilidades.CONSUMIDOR_FINAL},
                {ControladorFiscal.TiposDeResponsabilidades.NO_CATEGORIZADO, ControladorFiscal.TiposDeResponsabilidades.NO_CATEGORIZADO},
                {ControladorFiscal.TiposDeResponsabilidades.MONOTRIBUTO, ControladorFiscal.TiposDeResponsabilidades.MONOTRIBUTO},
                {ControladorFiscal.TiposDeResponsabilidades.MONOTRIBUTO_SOCIAL, ControladorFiscal.TiposDeResponsabilidades.MONOTRIBUTO_SOCIAL},
                {ControladorFiscal.TiposDeResponsabilidades.EVENTUAL, ControladorFiscal.TiposDeResponsabilidades.EVENTUAL},
                {ControladorFiscal.TiposDeResponsabilidades.EVENTUAL_SOCIAL, ControladorFiscal.TiposDeResponsabilidades.EVENTUAL_SOCIAL}
            }
            End If
            Return m_tipoResp
        End Get
    End Property

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Only passes the model to the base class. The lookup tables are created later, when first
    ''' needed.
    ''' </summary>
    Sub New(Modelo As ControladorFiscal.ModelosFiscales)
        MyBase.New(Modelo)
    End Sub

#End Region

#Region "Comandos Fiscales"

    ''' <summary>
    ''' Both enum checks run before anything is built, so an unlisted document type or
    ''' responsibility throws ExcepcionFiscal and no packet is sent.
    ''' </summary>
    Public Overrides Function DatosCliente(Nombre As String, NumeroDocumento As String, TipoDocumento As ControladorFiscal.TiposDeDocumento, ResponsabilidadIVA As ControladorFiscal.TiposDeResponsabilidades, Domicilio As String) As PaqueteFiscal
        'Si no es el tipo de documento valido
        If Not (Me.tipoDocs.ContainsKey(TipoDocumento)) Then
            Throw New ExcepcionFiscal("TIPO DE DOCUMENTO NO VALIDO!")
        End If
        'Sino es el tipo de responsabilidad de IVA
        If Not (Me.tipoResp.ContainsKey(ResponsabilidadIVA)) Then
            Throw New ExcepcionFiscal("TIPO DE RESPONSABLIDAD IVA NO VALIDA!")
        End If

        Dim Cliente As New EnteFiscal(Nombre, NumeroDocumento, TipoDocumento, ResponsabilidadIVA, Domicilio)

        Dim Paquete As PaqueteFiscal = CrearPaquete(ControladorFiscal.ComandosFiscales.IMPRIMIR_ITEM_FISCAL_X)

        ' The fields go into the packet in the order EnteFiscal.ToFields yields them. Any change
        ' to that order changes the command's layout.
        For Each Campo As CampoFiscal In Cliente.ToFields
            Paquete.AgregarCampo(Campo)
        Next

        Return Enviar(Paquete)
    End Function

    Public Overrides Function CargarComprobanteAsociado(Linea As Integer, Tipo As ControladorFiscal.F2G_Comprobantes, PuntoDeVenta As Integer, Numero As Integer) As PaqueteFiscal
        ' Enum.IsDefined rejects any integer cast to F2G_Comprobantes that matches no member, so
        ' such a value throws before a packet is created.
        If Not ([Enum].IsDefined(GetType(ControladorFiscal.F2G_Comprobantes), Tipo)) Then
            Throw New ExcepcionFiscal("TIPO DE COMPROBANTE NO EXISTE!")
        End If

        Dim Paquete As PaqueteFiscal = CrearPaquete(ControladorFiscal.ComandosFiscales.ESTABLECER_NUMERO_EMBARQUE)

        ' Linea is sent as its absolute value, so -2 goes out as 2. Tipo, PuntoDeVenta and Numero
        ' are sent unchanged.
        Return Enviar(Paquete.AgregarCampo(Math.Abs(Linea)).AgregarCampo(Tipo).AgregarCampo(PuntoDeVenta).AgregarCampo(Numero))
    End Function

    Public Overrides Function SolicitarEstado(Tipo As ControladorFiscal.SolicitudesDeEstado) As PaqueteFiscal
        ' The request kind must be a key in estados, so only NORMAL gets past this check.
        If Not Me.estados.ContainsKey(Tipo) Then
            Throw New ExcepcionFiscal("TIPO SOLICITUD ESTADO NO VALIDO!")
        End If
        ' The command number comes from the table, not from ComandosFiscales. The packet carries
        ' that number and a single field 0.
        Return Enviar(CrearPaquete(Me.estados(Tipo)).AgregarCampo(0))
    End Function

    Public Overrides Function CancelacionGeneral() As PaqueteFiscal
        Return Enviar(CrearPaquete(ControladorFiscal.ComandosFiscales.CANCELAR_DOCUMENTO))
    End Function

    Public Overrides Function AbrirGaveta() As PaqueteFiscal
        Return Enviar(CrearPaquete(ControladorFiscal.ComandosFiscales.ABRIR_GAVETA))
    End Function

    Public Overrides Function AbrirComprobanteFiscal(Tipo As ControladorFiscal.DocumentosFiscales) As PaqueteFiscal
        ' Only the eight document types in fiscales are accepted. Any other type throws before
        ' PrecioBase changes.
        If Not (Me.fiscales.ContainsKey(Tipo)) Then
            Throw New ExcepcionFiscal("TIPO DE COMPROBANTE NO VALIDO!")
        End If

        'Cambio el estado de la varible de control de porcentaje de iva
        Select Case Tipo
            ' The A-type documents set PrecioBase to True, and every other mapped type, such as
            ' TICKET or TICKET_FACTURA_B, sets it to False. The flag is changed before Enviar
            ' runs, so it keeps the new value whatever the send returns.
            Case ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_A, ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_A, ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_A, ControladorFiscal.DocumentosFiscales.TICKET_NOTA_DEBITO_A
                Me.PrecioBase = True
            Case Else
                Me.PrecioBase = False
        End Select


        ' Sends the translated code, not the caller's enum. For example, TICKET_C goes out as
        ' F2G_Comprobantes.TICKET.
        Return Enviar(CrearPaquete(ControladorFiscal.ComandosFiscales.ABRIR_COMPROBANTE_FISCAL).AgregarCampo(Me.fiscales(Tipo)))
    End Function


    Public Overrides Function ImprimirItem(Codigo As String, Descripcion As String, Cantidad As Double, Medida As ControladorFiscal.UnidadesDeMedida, Monto As Double, IVA As Double, ImpuestosInternos As Double) As PaqueteFiscal
        Dim Paquete As PaqueteFiscal
        Dim IntData As Double

        Paquete = CrearPaquete(ControladorFiscal.ComandosFiscales.IMPRIMIR_ITEM_FISCAL)
        'Calculo los datos a enviar
        IntData = ImpuestosInternos
        ' Internal taxes of zero or less are sent raw. Positive ones are first turned into a
        ' coefficient through GenerarCoeficienteK.
        If ImpuestosInternos > 0 Then
            If Me.PrecioBase Then
                IntData = Me.GenerarCoeficienteK(Monto, ImpuestosInternos)
            Else
                ' When PrecioBase is False, the amount is first stripped of internal taxes and
                ' then of IVA. For example, Monto 121, ImpuestosInternos 10 and IVA 21 give
                ' (121-10)/1.21 ≈ 91.74, which is passed to GenerarCoeficienteK with 10. When
                ' PrecioBase is True, 121 is passed directly.
                IntData = Monto - ImpuestosInternos
                IntData /= (1 + (IVA / 100))
                IntData = Me.GenerarCoeficienteK(IntData, ImpuestosInternos)
            End If
        End If

        Paquete.AgregarCampo(Descripcion)
        ' Quantity is sent with nine decimals. The amount is sent as an absolute value with four
        ' decimals, because its sign travels separately in the "M"/"m" field.
        Paquete.AgregarCampo(Cantidad, "00000000.000000000")
        Paquete.AgregarCampo(Math.Abs(Monto), "000000.0000")
        Paquete.AgregarCampo("7")


        Paquete.AgregarCampo(IVA, "00.00")
        ' Zero counts as positive and gets "M". Only a negative Monto gets "m".
        Paquete.AgregarCampo(IIf(Monto >= 0, "M", "m"))
        Paquete.AgregarCampo("+")
        Paquete.AgregarCampo(IntData, "0.00000000")
        Paquete.AgregarCampo("0")
        ' Reflects the flag set by the last AbrirComprobanteFiscal: "B" when PrecioBase is True,
        ' "T" otherwise.
        Paquete.AgregarCampo(IIf(Me.PrecioBase, "B", "T"))
        Paquete.AgregarCampo(1)
        Paquete.AgregarCampo("")
        Paquete.AgregarCampo(Codigo)
        Paquete.AgregarCampo(Medida)

        Return Enviar(Paquete)
    End Function

    Public Overrides Function ImprimirTextoFiscal(Texto As String) As PaqueteFiscal
        Dim Paquete As PaqueteFiscal = CrearPaquete(ControladorFiscal.ComandosFiscales.IMPRIMIR_TEXTO_FISCAL)

        ' The text sits between the fixed fields "00" and "0", the same layout
        ' ImprimirTextoNoFiscal uses.
        Return Enviar(Paquete.AgregarCampo("00").AgregarCampo(Texto).AgregarCampo("0"))
    End Function


    Public Overrides Function DescuentoUltimoItem(Descripcion As String, Monto As Double, IVA As Double, ImpuestoInterno As Double) As PaqueteFiscal
        Dim Paquete As PaqueteFiscal
        Dim IntData As Double

        Paquete = CrearPaquete(ControladorFiscal.ComandosFiscales.DESCUENTO_ULTIMO_ITEM)
        IntData = ImpuestoInterno

        ' The sign of Monto picks both the command and the field layout. A negative amount becomes
        ' a DESCUENTO_ULTIMO_ITEM with its absolute value at two decimals, and IntData is never
        ' used.
        If Monto < 0 Then
            Paquete.AgregarCampo(Descripcion)
            Paquete.AgregarCampo(Math.Abs(Monto), "0000000.00")
            Paquete.AgregarCampo("0")
            Paquete.AgregarCampo(IIf(Me.PrecioBase, "B", "T"))
        Else

            ' For zero or positive amounts, the internal-tax value is derived exactly as in
            ' ImprimirItem, using PrecioBase and IVA.
            If ImpuestoInterno > 0 Then
                If Me.PrecioBase Then
                    IntData = Me.GenerarCoeficienteK(Monto, ImpuestoInterno)
                Else
                    IntData = Monto - ImpuestoInterno
                    IntData /= (1 + (IVA / 100))
                    IntData = Me.GenerarCoeficienteK(IntData, ImpuestoInterno)
                End If
            End If

            ' Replaces the packet created at the start, so only this command is sent for
            ' non-negative amounts.
            Paquete = CrearPaquete(ControladorFiscal.ComandosFiscales.F2G_ANTICIPO_BONIFICACION_ENVASES)
            Paquete.AgregarCampo(Descripcion)
            ' Added with no format string, unlike the other amounts, so its text form depends on
            ' AgregarCampo's default for a Double.
            Paquete.AgregarCampo(Monto)
            Paquete.AgregarCampo("7")
            Paquete.AgregarCampo(IVA, "00.00")
            Paquete.AgregarCampo("+")
            Paquete.AgregarCampo(IntData, "0.00000000")
            Paquete.AgregarCampo("0")
            Paquete.AgregarCampo(IIf(Me.PrecioBase, "B", "T"))
            Paquete.AgregarCampo("")
            Paquete.AgregarCampo("R")
        End If
        Return Enviar(Paquete)
    End Function

    Public Overrides Function DescuentoGeneral(Descripcion As String, Monto As Double) As PaqueteFiscal
        Dim Paquete As PaqueteFiscal

        Paquete = CrearPaquete(ControladorFiscal.ComandosFiscales.DESCUENTO_GENERAL)

        Paquete.AgregarCampo(Descripcion)
        ' The amount is always sent as an absolute value, and its sign only picks the last field.
        Paquete.AgregarCampo(Math.Abs(Monto), "0000000.00")
        Paquete.AgregarCampo("0")
        Paquete.AgregarCampo(IIf(Me.PrecioBase, "B", "T"))
        Paquete.AgregarCampo("")
        ' A zero or negative amount sends "B", and a positive one sends "R". For example, -50
        ' sends 50.00 with "B", while 50 sends 50.00 with "R".
        Paquete.AgregarCampo(IIf(Monto <= 0, "B", "R"))


        Return Enviar(Paquete)
    End Function

    Public Overrides Function ImprimirPago(Medio As ControladorFiscal.MediosDePago, Descripcion As String, Monto As Double, DescripcionAdicional As String) As PaqueteFiscal
        Dim Paquete As PaqueteFiscal

        Paquete = CrearPaquete(ControladorFiscal.ComandosFiscales.IMPRIMIR_PAGO)

        Paquete.AgregarCampo(Descripcion)
        ' Unlike the discounts, the amount is not made absolute, so a negative payment keeps its
        ' sign in the formatted text.
        Paquete.AgregarCampo(Monto, "00000000.00")
        Paquete.AgregarCampo("T")
        Paquete.AgregarCampo("0")
        Paquete.AgregarCampo(DescripcionAdicional)
        ' The payment medium is sent as its enum value, after the description fields.
        Paquete.AgregarCampo(Medio)
        Paquete.AgregarCampo(0)
        Paquete.AgregarCampo("")
        Paquete.AgregarCampo("")

        Return Enviar(Paquete)
    End Function

    Public Overrides Function CerrarComprobanteFiscal(Copias As Integer, Email As String) As PaqueteFiscal
        Dim Paquete As PaqueteFiscal = CrearPaquete(ControladorFiscal.ComandosFiscales.CERRAR_COMPROBANTE_FISCAL)

        ' Copias and Email are passed through unchecked, so any value, including Nothing, goes to
        ' AgregarCampo as is.
        Paquete.AgregarCampo(Copias)
        Paquete.AgregarCampo(Email)

        Return Enviar(Paquete)
    End Function

    Public Overrides Function AbrirComprobanteNoFiscal() As PaqueteFiscal
        ' A non-fiscal document is opened with the same command as a fiscal one, carrying
        ' COMPROBANTE_GENERICO. PrecioBase is not touched, so it keeps the value from the last
        ' fiscal opening.
        Return Enviar(CrearPaquete(ControladorFiscal.ComandosFiscales.ABRIR_COMPROBANTE_FISCAL).AgregarCampo(ControladorFiscal.F2G_Comprobantes.COMPROBANTE_GENERICO))
    End Function

    Public Overrides Function ImprimirTextoNoFiscal(Texto As String) As PaqueteFiscal
        Return Enviar(CrearPaquete(ControladorFiscal.ComandosFiscales.IMPRIMIR_TEXTO_NO_FISCAL).AgregarCampo("00").AgregarCampo(Texto).AgregarCampo("0"))
    End Function

    Public Overrides Function CerrarComprobanteNoFiscal() As PaqueteFiscal
        ' Closes with the fixed fields "1", "" and "0" instead of the caller-supplied copies and
        ' email used by CerrarComprobanteFiscal.
        Return Enviar(CrearPaquete(ControladorFiscal.ComandosFiscales.CERRAR_COMPROBANTE_FISCAL).AgregarCampo("1").AgregarCampo("").AgregarCampo("0"))
    End Function

    Public Overrides Function ReporteX() As PaqueteFiscal
        ' ReporteX and ReporteZ send the same command and differ only in this single letter field.
        Return Enviar(CrearPaquete(ControladorFiscal.ComandosFiscales.CIERRE_DE_JORNADA_FISCAL).AgregarCampo("X"))
    End Function

    Public Overrides Function ReporteZ() As PaqueteFiscal
        Return Enviar(CrearPaquete(ControladorFiscal.ComandosFiscales.CIERRE_DE_JORNADA_FISCAL).AgregarCampo("Z"))
    End Function

#End Region
End Class
