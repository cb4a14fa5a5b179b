Imports System.Globalization
Imports System.Reflection
Imports System.Text

''' <summary>
''' The second-generation (2G) command interface of Epson's fiscal library, as
''' ControladorFiscalEpsonTM900AF_2G uses it. A command goes to the DLL as text: the command code in
''' four hex digits (document family and operation, e.g. 0A04 is a discount on a ticket), the
''' extension flags in four hex digits, then the fields, all separated by "|". The answer's status
''' words, return code and fields are read back from the DLL into a PaqueteFiscal.
''' </summary>
Public Class ExtensionDll_2G

    Public Enum TiposComprobante
        NINGUNO
        TIQUET
        TIQUE_FACTURA
        TIQUE_NOTA_DE_DEBITO
        TIQUE_NOTA_DE_CREDITO
    End Enum

    Private Const SEPARADOR As Char = "|"c

    ''' <summary>
    ''' The fiscal document open in the printer: set when one is opened, cleared when it is closed
    ''' or cancelled. The discount, subtotal and cancel commands take their family from it.
    ''' </summary>
    Public Property DocumentoEnProgreso() As TiposComprobante = TiposComprobante.NINGUNO

    Public Shared Function TipoDe(ByVal Documento As ControladorFiscal.DocumentosFiscales) As TiposComprobante
        Select Case Documento
            Case ControladorFiscal.DocumentosFiscales.TICKET, ControladorFiscal.DocumentosFiscales.TICKET_C
                Return TiposComprobante.TIQUET
            Case ControladorFiscal.DocumentosFiscales.TICKET_NOTA_DEBITO_A, ControladorFiscal.DocumentosFiscales.TICKET_NOTA_DEBITO_B
                Return TiposComprobante.TIQUE_NOTA_DE_DEBITO
            Case ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_A, ControladorFiscal.DocumentosFiscales.NOTA_CREDITO_BC
                Return TiposComprobante.TIQUE_NOTA_DE_CREDITO
            Case Else
                Return TiposComprobante.TIQUE_FACTURA
        End Select
    End Function

    Private ReadOnly Property Familia() As Integer
        Get
            Select Case DocumentoEnProgreso
                Case TiposComprobante.TIQUET : Return ControladorFiscal.ComandosFiscales.F2G_TICKET
                Case TiposComprobante.TIQUE_NOTA_DE_CREDITO : Return &HD
                Case Else : Return ControladorFiscal.ComandosFiscales.F2G_TICKET_FACTURA
            End Select
        End Get
    End Property

    Public Sub Comenzar(ByVal Port As Integer, ByVal Velocidad As Integer)
        EpsonDLL.ConfigurarPuerto(CStr(Port))
        EpsonDLL.ConfigurarVelocidad(Velocidad)
        If EpsonDLL.Conectar() <> 0 Then
            Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.SIN_CONTACTO_CON_EL_PRINTER)
        End If
    End Sub

#Region "Armado de comandos"

    ''' <summary>
    ''' Sixteen extension flags, all off; flag 0 is the lowest bit.
    ''' </summary>
    Public Function MakeBytes() As List(Of Byte)
        Return New List(Of Byte)(New Byte(15) {})
    End Function

    Public Function MakeExtension() As String
        Return MakeExtension(MakeBytes())
    End Function

    Public Function MakeExtension(ByVal Flags As List(Of Byte)) As String
        Dim l_Valor As Integer = 0
        For i As Integer = 0 To Flags.Count - 1
            If Flags(i) <> 0 Then l_Valor = l_Valor Or (1 << i)
        Next
        Return l_Valor.ToString("X4")
    End Function

    Public Function Format2(ByVal Valor As Double, ByVal Mascara As String) As String
        Return Valor.ToString(Mascara, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Code and extension for the library call that is running (non-fiscal document, drawer, daily
    ''' closes), taken from the method's name.
    ''' </summary>
    Public Function GenerarPacket(ByVal Metodo As MethodBase) As String
        Select Case Metodo.Name
            Case "ReporteZ" : Return Armar((ControladorFiscal.ComandosFiscales.F2G_JORNADA_FISCAL << 8) Or 1)
            Case "ReporteX" : Return Armar((ControladorFiscal.ComandosFiscales.F2G_JORNADA_FISCAL << 8) Or 2)
            Case Else : Return GenerarPacket(CType([Enum].Parse(GetType(ControladorFiscal.ComandosFiscales), Nombre(Metodo.Name)), ControladorFiscal.ComandosFiscales))
        End Select
    End Function

    Public Function GenerarPacket(ByVal Comando As ControladorFiscal.ComandosFiscales, ByVal ParamArray Campos() As Object) As String
        Return Armar(Codigo(Comando), Campos)
    End Function

    ''' <summary>
    ''' An item of the document in progress. The fiscal text lines held since the last item go
    ''' before the description and are used up.
    ''' </summary>
    Public Function GenerarPacket(ByVal Codigo As String, ByVal Lineas As Dictionary(Of Integer, String), ByVal Descripcion As String,
                                  ByVal Cantidad As Double, ByVal Medida As ControladorFiscal.UnidadesDeMedida, ByVal Monto As Double,
                                  ByVal IVA As Double, ByVal ImpuestosInternos As Double) As String
        Dim l_Extension As List(Of Byte) = MakeBytes()
        If Cantidad < 0 OrElse Monto < 0 Then l_Extension(0) = 1
        Dim l_Campos As New List(Of Object)(Lineas.Values)
        Lineas.Clear()
        l_Campos.AddRange(New Object() {Descripcion, Format2(Math.Abs(Cantidad), "0.0000"), Format2(Math.Abs(Monto), "0.0000"),
                                        Format2(IVA, "0.00"), Format2(ImpuestosInternos, "0.0000"), IIf(Codigo.Length = 0, "0", Codigo), CInt(Medida)})
        Return Armar(Me.Codigo(ControladorFiscal.ComandosFiscales.IMPRIMIR_ITEM_FISCAL), l_Campos.ToArray(), l_Extension)
    End Function

    Private Shared Function Nombre(ByVal Metodo As String) As String
        Dim l_Nombre As New StringBuilder()
        For Each c As Char In Metodo
            If Char.IsUpper(c) AndAlso l_Nombre.Length > 0 Then l_Nombre.Append("_"c)
            l_Nombre.Append(Char.ToUpperInvariant(c))
        Next
        Return l_Nombre.ToString()
    End Function

    Private Function Codigo(ByVal Comando As ControladorFiscal.ComandosFiscales) As Integer
        Select Case Comando
            Case ControladorFiscal.ComandosFiscales.ABRIR_COMPROBANTE_FISCAL : Return (Familia << 8) Or 1
            Case ControladorFiscal.ComandosFiscales.IMPRIMIR_ITEM_FISCAL : Return (Familia << 8) Or 2
            Case ControladorFiscal.ComandosFiscales.SUBTOTAL : Return (Familia << 8) Or 3
            Case ControladorFiscal.ComandosFiscales.IMPRIMIR_PAGO : Return (Familia << 8) Or 5
            Case ControladorFiscal.ComandosFiscales.CERRAR_COMPROBANTE_FISCAL : Return (Familia << 8) Or 6
            Case ControladorFiscal.ComandosFiscales.CANCELAR_DOCUMENTO : Return (Familia << 8) Or 7
            Case ControladorFiscal.ComandosFiscales.OBTENER_FECHA_HORA : Return ControladorFiscal.ComandosFiscales.F2G_LEER_FECHA_HORA
            Case ControladorFiscal.ComandosFiscales.ESTABLECER_FECHA_HORA : Return ControladorFiscal.ComandosFiscales.F2G_CONFIGURAR_FECHA_HORA
            Case ControladorFiscal.ComandosFiscales.ABRIR_GAVETA : Return ControladorFiscal.ComandosFiscales.F2G_ABRIR_GAVETA
            Case ControladorFiscal.ComandosFiscales.ABRIR_COMPROBANTE_NO_FISCAL : Return ControladorFiscal.ComandosFiscales.F2G_ABRIR_DOCUMENTO_NO_FISCAL
            Case ControladorFiscal.ComandosFiscales.IMPRIMIR_TEXTO_NO_FISCAL : Return ControladorFiscal.ComandosFiscales.F2G_IMPRIMIR_TEXTO_NO_FISCAL
            Case ControladorFiscal.ComandosFiscales.CERRAR_COMPROBANTE_NO_FISCAL : Return ControladorFiscal.ComandosFiscales.F2G_CERRAR_DOCUMENTO_NO_FISCAL
            Case ControladorFiscal.ComandosFiscales.SOLICITAR_ESTADO : Return 1
            Case Else
                Throw New ExcepcionFiscal(ExcepcionFiscal.ExcepcionesFiscales.COMANDO_INVALIDO)
        End Select
    End Function

    Private Function Armar(ByVal Codigo As Integer, Optional ByVal Campos() As Object = Nothing, Optional ByVal Extension As List(Of Byte) = Nothing) As String
        Dim l_Texto As New StringBuilder(Codigo.ToString("X4"))
        l_Texto.Append(SEPARADOR).Append(MakeExtension(If(Extension, MakeBytes())))
        If Campos IsNot Nothing Then
            For Each l_Campo As Object In Campos
                l_Texto.Append(SEPARADOR).Append(Convert.ToString(l_Campo, CultureInfo.InvariantCulture))
            Next
        End If
        Return l_Texto.ToString()
    End Function

#End Region

#Region "Envío y respuesta"

    ''' <summary>
    ''' Hands the command text to the DLL and reads its answer. Closing or cancelling a fiscal
    ''' document ends the document in progress.
    ''' </summary>
    Public Function Enviar(ByVal Comando As ControladorFiscal.ComandosFiscales, ByVal Campos As String) As PaqueteFiscal
        EpsonDLL.EnviarComando(Campos)
        Select Case Comando
            Case ControladorFiscal.ComandosFiscales.CERRAR_COMPROBANTE_FISCAL, ControladorFiscal.ComandosFiscales.CANCELAR_DOCUMENTO
                DocumentoEnProgreso = TiposComprobante.NINGUNO
        End Select
        Return New PaqueteFiscal(Me, Comando)
    End Function

    Public ReadOnly Property ret_code() As Integer
        Get
            Return EpsonDLL.ObtenerCodigoRetorno()
        End Get
    End Property

    Public ReadOnly Property EstadoFiscal() As String
        Get
            Return EpsonDLL.ObtenerEstadoFiscal().ToString("X4")
        End Get
    End Property

    Public ReadOnly Property EstadoImpresor() As String
        Get
            Return EpsonDLL.ObtenerEstadoImpresora().ToString("X4")
        End Get
    End Property

    Public ReadOnly Property CamposRespuesta() As Integer
        Get
            Return EpsonDLL.ObtenerCantidadCamposRespuestaExtendida()
        End Get
    End Property

    Public Function CampoAsString(ByVal Campo As Integer) As String
        Dim l_Buffer As New StringBuilder(500)
        Dim l_Largo As Integer = 0
        EpsonDLL.ObtenerRespuestaExtendida(Campo, l_Buffer, l_Buffer.Capacity, l_Largo)
        Return l_Buffer.ToString(0, Math.Min(l_Largo, l_Buffer.Length))
    End Function

#End Region

End Class
