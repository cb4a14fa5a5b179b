' Drives a fiscal printer by turning each base-class operation into a field string and passing it
' to the ExtensionDll_2G helper, which does the actual exchange. Every sending path ends in the
' Enviar overload that takes a field string, which resets and then refills the printer and fiscal
' state lists from the reply, so HuboErrorImpresor and HuboErrorFiscal describe only the most
' recent exchange. AbrirComprobanteFiscal records the document type in
' EpsonDll.DocumentoEnProgreso, and discounts, subtotal and cancellation read it back to pick
' their command prefix, so a fiscal document must be opened before them. Customer data and fiscal
' text lines are only held in memory by DatosCliente and ImprimirTextoFiscal, and go out later
' with the opening command and the item packet.
Imports System.Reflection

Public Class ControladorFiscalEpsonTM900AF_2G
    Inherits LibreriaFiscalV2.ControladorFiscal

    ''' <summary>
    ''' Fiscal text lines waiting to be sent with the next item, keyed from 1 in the order they were
    ''' added.
    ''' </summary>
    Private m_lineas As Dictionary(Of Integer, String)
    Private m_asociados As Dictionary(Of Integer, String)
    ''' <summary>
    ''' Customer for the next invoice or note; replaced whole by DatosCliente.
    ''' </summary>
    Private m_ente As EnteFiscal
    ''' <summary>
    ''' Single helper shared by every command, and the holder of the document-in-progress state.
    ''' </summary>
    Private m_epsonDll As ExtensionDll_2G
    Private m_comprobantes As List(Of ControladorFiscal.DocumentosFiscales)
    Private m_fiscalStates As List(Of EstadosFiscales)
    Private m_printerStates As List(Of EstadosImpresor)


    ''' <summary>
    ''' Only records the model; no connection is made until Comenzar.
    ''' </summary>
    Public Sub New(ByVal Modelo As ControladorFiscal.ModelosFiscales)
        Me.Modelo = Modelo
    End Sub


#Region "Properies"

    ''' <summary>
    ''' Each lazy property below creates its backing field on first read, so callers never see
    ''' Nothing.
    ''' </summary>
    Private ReadOnly Property Lineas() As Dictionary(Of Integer, String)
        Get
            If m_lineas Is Nothing Then m_lineas = New Dictionary(Of Integer, String)
            Return m_lineas
        End Get
    End Property

    Private ReadOnly Property Asociados() As Dictionary(Of Integer, String)
        Get
            If m_asociados Is Nothing Then m_asociados = New Dictionary(Of Integer, String)
            Return m_asociados
        End Get
    End Property

    ''' <summary>
    ''' If DatosCliente was never called, opening an invoice or note sends the fields of a default
    ''' EnteFiscal.
    ''' </summary>
    Private ReadOnly Property Ente() As EnteFiscal
        Get
            If m_ente Is Nothing Then m_ente = New EnteFiscal
            Return m_ente
        End Get
    End Property

    Private ReadOnly Property EpsonDll() As ExtensionDll_2G
        Get
            If m_epsonDll Is Nothing Then
                m_epsonDll = New ExtensionDll_2G
            End If
            Return m_epsonDll
        End Get
    End Property

    Public ReadOnly Property FiscaLStates() As List(Of EstadosFiscales)
        Get
            If m_fiscalStates Is Nothing Then m_fiscalStates = New List(Of EstadosFiscales)
            Return m_fiscalStates
        End Get
    End Property

    Public ReadOnly Property PrinterStates() As List(Of EstadosImpresor)
        Get
            If m_printerStates Is Nothing Then m_printerStates = New List(Of EstadosImpresor)
            Return m_printerStates
        End Get
    End Property

    ''' <summary>
    ''' True when the last Enviar recorded any fiscal state; calls that return without sending leave
    ''' the previous result in place.
    ''' </summary>
    Public Overrides ReadOnly Property HuboErrorFiscal() As Boolean
        Get
            Return Me.FiscaLStates.Count > 0
        End Get
    End Property

    Public Overrides ReadOnly Property HuboErrorImpresor() As Boolean
        Get
            Return Me.PrinterStates.Count > 0
        End Get
    End Property

    ''' <summary>
    ''' Document types AbrirComprobanteFiscal accepts; the list is filled once and then reused.
    ''' </summary>
    Private ReadOnly Property Comprobantes() As List(Of ControladorFiscal.DocumentosFiscales)
        Get
            If m_comprobantes Is Nothing Then
                m_comprobantes = New List(Of ControladorFiscal.DocumentosFiscales)
                With m_comprobantes
                    .Add(ControladorFiscal.DocumentosFiscales.TICKET)
                    .Add(ControladorFiscal.DocumentosFiscales.TICKET_C)
                    .Add(ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_A)
                    .Add(ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_B)
                    .Add(ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_A)
                    .Add(ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_B)
                    .Add(ControladorFiscal.DocumentosFiscales.TICKET_NOTA_DEBITO_A)
                    .Add(ControladorFiscal.DocumentosFiscales.TICKET_NOTA_DEBITO_B)
                    .Add(ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_A)
                    .Add(ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_BC)
                End With
            End If
            Return m_comprobantes
        End Get
    End Property

#End Region

#Region "Métodos Públicos"

    Public Overrides Property FechaYHora As Date
        Get
            Dim fecha As String
            ' The reply carries the date in field 3 and the time in field 4.
            Dim paquete = Me.Enviar(ControladorFiscal.ComandosFiscales.OBTENER_FECHA_HORA)
            fecha = paquete(3).ToString
            ' The date arrives as ddMMyy and is reordered to yyMMdd by taking characters 4–5, then
            ' 2–3, then 0–1 before being combined with the time.
            Return ToDateTime(String.Concat(fecha.Substring(4), fecha.Substring(2, 2), fecha.Substring(0, 2)), paquete(4).ToString)
        End Get
        Set(ByVal value As Date)
            ' The clock is set with the date in the order it is read back: ddMMyy.
            Me.Enviar(ControladorFiscal.ComandosFiscales.ESTABLECER_FECHA_HORA, EpsonDll.GenerarPacket(ControladorFiscal.ComandosFiscales.ESTABLECER_FECHA_HORA, value.ToString("ddMMyy"), value.ToString("HHmmss")))
        End Set
    End Property

#End Region

#Region "Manejo del Controlador"

    Public Overrides Function AbrirGaveta() As PaqueteFiscal
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.ABRIR_GAVETA, MethodBase.GetCurrentMethod)
    End Function

    ''' <summary>
    ''' Opens the port at the given speed through the helper.
    ''' </summary>
    Public Overrides Sub Comenzar(ByVal Port As Integer, ByVal Velocidad As Integer, ByVal ModoTrabajo As ModosTrabajoLibreria)
        EpsonDll.Comenzar(Port, Velocidad)
    End Sub

    Public Overrides Function ReporteX() As PaqueteFiscal
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.CIERRE_DE_JORNADA_FISCAL, MethodBase.GetCurrentMethod)
    End Function

    Public Overrides Function ReporteZ() As PaqueteFiscal
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.CIERRE_DE_JORNADA_FISCAL, MethodBase.GetCurrentMethod)
    End Function

#End Region

#Region "Documento No Fiscal"

    Public Overrides Function AbrirComprobanteNoFiscal() As PaqueteFiscal
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.ABRIR_COMPROBANTE_NO_FISCAL, MethodBase.GetCurrentMethod)

    End Function

    Public Overrides Function ImprimirTextoNoFiscal(ByVal Texto As String) As PaqueteFiscal
        ' The base packet is built by reflection from this method, and the text is then added as
        ' one extra pipe-separated field.
        With New Text.StringBuilder(EpsonDll.GenerarPacket(MethodBase.GetCurrentMethod))
            .Append("|"c).Append(Texto)
            Return Me.Enviar(ControladorFiscal.ComandosFiscales.IMPRIMIR_TEXTO_NO_FISCAL, .ToString)
        End With

    End Function

    Public Overrides Function CerrarComprobanteNoFiscal() As PaqueteFiscal
        With New Text.StringBuilder(EpsonDll.GenerarPacket(MethodBase.GetCurrentMethod))
            ' Adds six empty trailing fields after the generated packet.
            For I As Integer = 1 To 6
                .Append("|"c)
            Next
            Return Me.Enviar(ControladorFiscal.ComandosFiscales.CERRAR_COMPROBANTE_NO_FISCAL, .ToString)
        End With
    End Function


#End Region

#Region "Ajustes y Redondeos"

    Public Overrides Function DescuentoGeneral(ByVal Descripcion As String, ByVal Monto As Double) As PaqueteFiscal
        Dim str As New Text.StringBuilder
        Dim extension = EpsonDll.MakeBytes
        ' The first extension byte is set to 1 for zero or positive amounts; for negative ones it
        ' keeps whatever MakeBytes returned, and only the magnitude is sent. For example, −5 and 5
        ' are both sent as 5.00 and differ only in that byte.
        If Monto >= 0 Then extension.Item(0) = 1
        Monto = Math.Abs(Monto)
        ' The prefix depends on the open document: 0A for a ticket, 0B for an invoice or debit
        ' note, 0D for a credit note, each followed by 04. Any other state throws before anything
        ' is sent.
        Select Case EpsonDll.DocumentoEnProgreso
            Case ExtensionDll_2G.TiposComprobante.TIQUET
                str.Append("0A04")
            Case ExtensionDll_2G.TiposComprobante.TIQUE_FACTURA, ExtensionDll_2G.TiposComprobante.TIQUE_NOTA_DE_DEBITO
                str.Append("0B04")
            Case ExtensionDll_2G.TiposComprobante.TIQUE_NOTA_DE_CREDITO
                str.Append("0D04")
            Case Else
                Throw New ExcepcionFiscal("Comando inválido!")
        End Select
        str.Append("|").Append(EpsonDll.MakeExtension(extension))
        str.Append("|").Append(Descripcion)
        str.Append("|").Append(EpsonDll.Format2(Monto, "0.00"))
        ' The trailing fields are empty, then 1, then empty.
        str.Append("|").Append(String.Empty)
        str.Append("|"c).Append("1")
        str.Append("|"c).Append(String.Empty)
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.DESCUENTO_GENERAL, str.ToString)
    End Function

    ''' <summary>
    ''' Builds the same prefix and sign flag as DescuentoGeneral, but also sends the IVA rate and
    ''' the item code.
    ''' </summary>
    Public Overrides Function DescuentoUltimoItem(ByVal Codigo As String, ByVal Descripcion As String, ByVal Monto As Double, ByVal IVA As Double, ByVal ImpuestoInterno As Double) As PaqueteFiscal
        Dim str As New Text.StringBuilder
        Dim extension = EpsonDll.MakeBytes
        If Monto >= 0 Then extension.Item(0) = 1
        Monto = Math.Abs(Monto)
        Select Case EpsonDll.DocumentoEnProgreso
            Case ExtensionDll_2G.TiposComprobante.TIQUET
                str.Append("0A04")
            Case ExtensionDll_2G.TiposComprobante.TIQUE_FACTURA, ExtensionDll_2G.TiposComprobante.TIQUE_NOTA_DE_DEBITO
                str.Append("0B04")
            Case ExtensionDll_2G.TiposComprobante.TIQUE_NOTA_DE_CREDITO
                str.Append("0D04")
            Case Else
                Throw New ExcepcionFiscal("Comando inválido!")
        End Select
        str.Append("|").Append(EpsonDll.MakeExtension(extension))
        str.Append("|").Append(Descripcion)
        str.Append("|").Append(EpsonDll.Format2(Monto, "0.00"))
        str.Append("|").Append(EpsonDll.Format2(IVA, "0.00"))
        str.Append("|").Append(Codigo)
        ' The final field is 7 when an IVA rate is given and empty when it is zero.
        str.Append("|").Append(IIf(IVA <> 0, "7", ""))
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.DESCUENTO_ULTIMO_ITEM, str.ToString)
    End Function

#End Region

    Public Overrides Function SolicitarEstado(ByVal Tipo As ControladorFiscal.SolicitudesDeEstado) As PaqueteFiscal
        Dim campos As New Text.StringBuilder
        ' NORMAL sends 0001 and every other request type sends 0005, each followed by the default
        ' extension.
        Select Case Tipo
            Case SolicitudesDeEstado.NORMAL
                campos.Append("0001")
            Case Else
                campos.Append("0005")
        End Select
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.SOLICITAR_ESTADO, campos.Append("|"c).Append(EpsonDll.MakeExtension).ToString)
    End Function

    Public Overrides Function CancelacionGeneral() As PaqueteFiscal
        Dim str As New Text.StringBuilder
        ' Unlike the discount methods, an unrecognised document state does not throw here and
        ' falls back to the 0B prefix.
        Select Case EpsonDll.DocumentoEnProgreso
            Case ExtensionDll_2G.TiposComprobante.TIQUET
                str.Append("0A07")
            Case ExtensionDll_2G.TiposComprobante.TIQUE_NOTA_DE_CREDITO
                str.Append("0D07")
            Case Else
                str.Append("0B07")
        End Select
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.CANCELAR_DOCUMENTO, str.Append("|"c).Append(EpsonDll.MakeExtension).ToString)
    End Function

    Public Overrides Function ImprimirItem(Codigo As String, Descripcion As String, Cantidad As Double, Medida As UnidadesDeMedida, Monto As Double, IVA As Double, ImpuestosInternos As Double) As PaqueteFiscal
        ' The pending fiscal text lines go out in this same packet together with the item fields.
        Dim campos As String = EpsonDll.GenerarPacket(Codigo, Lineas, Descripcion, Cantidad, Medida, Monto, IVA, ImpuestosInternos)
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.IMPRIMIR_ITEM_FISCAL, campos)
    End Function

    Public Overrides Function Subtotal(ByVal Imprime As Boolean) As PaqueteFiscal
        Dim str As New Text.StringBuilder
        Dim extension = EpsonDll.MakeBytes
        ' When Imprime is False, the first extension byte is set to 1 for tickets, invoices and
        ' debit notes. A credit note always keeps the default extension, and with no recognised
        ' document open nothing is sent and Nothing is returned.
        Select Case EpsonDll.DocumentoEnProgreso
            Case ExtensionDll_2G.TiposComprobante.TIQUET
                str.Append("0A03")
                If Not Imprime Then extension.Item(0) = 1
            Case ExtensionDll_2G.TiposComprobante.TIQUE_FACTURA, ExtensionDll_2G.TiposComprobante.TIQUE_NOTA_DE_DEBITO
                str.Append("0B03")
                If Not Imprime Then extension.Item(0) = 1
            Case ExtensionDll_2G.TiposComprobante.TIQUE_NOTA_DE_CREDITO
                str.Append("0D03")
            Case Else
                Return Nothing
        End Select
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.SUBTOTAL, str.Append("|").Append(EpsonDll.MakeExtension(extension)).ToString)
    End Function

    Public Overrides Function CerrarComprobanteFiscal(ByVal Copias As Integer, ByVal Email As String) As PaqueteFiscal
        ' Copias and Email do not reach the packet, which is generated from the command alone.
        Dim campos As String = EpsonDll.GenerarPacket(ControladorFiscal.ComandosFiscales.CERRAR_COMPROBANTE_FISCAL)
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.CERRAR_COMPROBANTE_FISCAL, campos)
    End Function

#Region "Traslado de documentos al Fiscal"

    Public Overrides Function DebeRealizarTransporte() As Boolean
        ' With no transport required, RealizarTransporte has nothing to do and returns Nothing.
        Return False
    End Function

#End Region

#Region "Control de Envio y Recepcion"

    ''' <summary>
    ''' This overload and the next only build the field string, from the command or from the calling
    ''' method, and then pass it to the overload that sends.
    ''' </summary>
    Public Overloads Function Enviar(ByVal Comando As ControladorFiscal.ComandosFiscales) As PaqueteFiscal
        Return Me.Enviar(Comando, EpsonDll.GenerarPacket(Comando))
    End Function

    Public Overloads Function Enviar(ByVal Comando As ControladorFiscal.ComandosFiscales, ByVal Target As Reflection.MethodBase) As PaqueteFiscal
        Return Me.Enviar(Comando, EpsonDll.GenerarPacket(Target))
    End Function

    Public Overloads Function Enviar(ByVal Comando As ControladorFiscal.ComandosFiscales, ByVal fields As String) As PaqueteFiscal
        ' Both lists are emptied before the exchange, so the error flags never carry over from an
        ' earlier command.
        Me.FiscaLStates.Clear()
        Me.PrinterStates.Clear()
        m_response = EpsonDll.Enviar(Comando, fields)
        ' Select Case True stops at the first true case, so at most one printer state is recorded
        ' per reply, in the order offline, drawer, cover, paper.
        Select Case True
            Case m_response.EstadoImpresor(EstadosImpresor.IMPRESORA_OFFLINE)
                PrinterStates.Add(EstadosImpresor.IMPRESORA_OFFLINE)
            Case m_response.EstadoImpresor(EstadosImpresor.CAJON_DINERO_CERRADO)
                PrinterStates.Add(EstadosImpresor.ERROR_IMPRESORA)
            Case m_response.EstadoImpresor(EstadosImpresor.TAPA_ABIERTA)
                PrinterStates.Add(EstadosImpresor.TAPA_ABIERTA)
            Case m_response.EstadoImpresor(EstadosImpresor.PAPEL_BAJO) AndAlso Not m_response.EstadoImpresor(EstadosImpresor.PAPEL_CINTA_AUDITORIA)
                PrinterStates.Add(EstadosImpresor.SIN_PAPEL_TICKET)
        End Select

        ' Likewise at most one fiscal state is recorded, and none when the first case matches but
        ' its inner condition is false.
        Select Case True
            Case Not m_response.EstadoFiscal(EstadosFiscales.CERTIFICADOS_INVALIDOS)
                If Not m_response.EstadoFiscal(EstadosFiscales.CONTROLADOR_BLOQUEADO) Then
                    Me.FiscaLStates.Add(EstadosFiscales.CONTROLADOR_BLOQUEADO)
                End If
            Case m_response.EstadoFiscal(EstadosFiscales.DOCUMENTO_ABIERTO)
                Me.FiscaLStates.Add(EstadosFiscales.CERTIFICADOS_INVALIDOS)
            Case m_response.EstadoFiscal(EstadosFiscales.FECHA_INVALIDA)
                If m_response.EstadoFiscal(EstadosFiscales.TERMINAL_FISCALIZADA) Then
                    Me.FiscaLStates.Add(EstadosFiscales.ERROR_CHEQUEO_MEMORIA)
                Else
                    Me.FiscaLStates.Add(EstadosFiscales.MEMORIA_LLENA)
                End If
            Case m_response.EstadoFiscal(EstadosFiscales.TERMINA_CERTIFICADA)
                If m_response.EstadoFiscal(EstadosFiscales.MEMORIA_BAJA) Then
                    Me.FiscaLStates.Add(EstadosFiscales.ERROR_CHEQUEO_MEMORIA)
                Else
                    Me.FiscaLStates.Add(EstadosFiscales.MEMORIA_LLENA)
                End If
        End Select

        Return m_response
    End Function

#End Region

#Region "Comprobante Fiscal"

    ''' <summary>
    ''' The customer is kept for the next AbrirComprobanteFiscal, where it goes out with the opening
    ''' of an invoice or a note. Nothing is sent here.
    ''' </summary>
    Public Overrides Function DatosCliente(ByVal Nombre As String, ByVal NumeroDocumento As String, ByVal TipoDocumento As TiposDeDocumento, ByVal ResponsabilidadIVA As TiposDeResponsabilidades, ByVal Domicilio As String) As PaqueteFiscal
        ' Nothing is sent here; AbrirComprobanteFiscal sends these fields later with the opening
        ' command.
        m_ente = New EnteFiscal(Nombre, NumeroDocumento, TipoDocumento, ResponsabilidadIVA, Domicilio)
        Return Nothing
    End Function

    Public Overrides Function AbrirComprobanteFiscal(ByVal Tipo As DocumentosFiscales) As PaqueteFiscal
        ' Types outside Comprobantes are rejected before any state changes.
        If Not Comprobantes.Contains(Tipo) Then
            Throw New ExcepcionFiscal("TIPO DE COMPROBANTE NO VALIDO!")
        End If
        ' This must be set before any discount, subtotal or cancellation, which all read it back.
        EpsonDll.DocumentoEnProgreso = ExtensionDll_2G.TipoDe(Tipo)
        Dim campos As New List(Of Object)
        ' A plain ticket opens with no customer fields; every other type sends the stored customer
        ' fields.
        If EpsonDll.DocumentoEnProgreso <> ExtensionDll_2G.TiposComprobante.TIQUET Then
            campos.AddRange(Ente.ToFields)
        End If
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.ABRIR_COMPROBANTE_FISCAL, EpsonDll.GenerarPacket(ControladorFiscal.ComandosFiscales.ABRIR_COMPROBANTE_FISCAL, campos.ToArray))
    End Function

    ''' <summary>
    ''' The text is held and printed with the next item; nothing is sent here.
    ''' </summary>
    Public Overrides Function ImprimirTextoFiscal(ByVal Texto As String) As PaqueteFiscal
        ' The key is the count plus one, so the first three texts get keys 1, 2 and 3.
        Lineas.Add(Lineas.Count + 1, Texto)
        Return Nothing
    End Function

    Public Overrides Function ImprimirPago(ByVal Descripcion As String, ByVal Monto As Double, ByVal DescripcionAdicional As String) As PaqueteFiscal
        ' Without an explicit means of payment, the payment is recorded as cash.
        Return ImprimirPago(MediosDePago.Efectivo, Descripcion, Monto, DescripcionAdicional)
    End Function

    Public Overrides Function ImprimirPago(ByVal Medio As MediosDePago, ByVal Descripcion As String, ByVal Monto As Double, ByVal DescripcionAdicional As String) As PaqueteFiscal
        ' The means of payment is sent as its integer value, after the amount formatted with 0.00.
        Dim campos As String = EpsonDll.GenerarPacket(ControladorFiscal.ComandosFiscales.IMPRIMIR_PAGO, Descripcion, DescripcionAdicional, EpsonDll.Format2(Monto, "0.00"), CInt(Medio))
        Return Me.Enviar(ControladorFiscal.ComandosFiscales.IMPRIMIR_PAGO, campos)
    End Function

    Public Overrides Function CerrarComprobanteFiscal() As PaqueteFiscal
        ' Defaults to one copy and no email.
        Return CerrarComprobanteFiscal(1, String.Empty)
    End Function

#End Region

#Region "Sin soporte en este modelo"

    ''' <summary>
    ''' Operations in this region throw NotImplementedException, except RealizarTransporte, which
    ''' returns Nothing.
    ''' </summary>
    Public Overrides Function EstablecerNumeroEmbarque(ByVal Numero As String) As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function ObtenerNumeroEmbarque(ByVal Linea As Integer) As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function AbrirComprobanteNoFiscalHomologado(ByVal Tipo As DocumentosNoFiscalesHomologados) As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function CerrarComprobanteNoFiscalHomologado() As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function ReporteZPorNumeros(ByVal ZetaInicial As Long, ByVal ZetaFinal As Long, ByVal DatosGlobales As Boolean) As PaqueteFiscal
        Throw New NotImplementedException
    End Function

    Public Overrides Function RealizarTransporte() As PaqueteFiscal
        Return Nothing
    End Function

#End Region

End Class
