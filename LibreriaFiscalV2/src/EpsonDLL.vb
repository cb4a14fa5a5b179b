Imports System.Text

''' <summary>
''' Declarations of the functions of Epson's fiscal interface library (EpsonFiscalInterface.dll, a
''' Windows DLL that drives the TM-900AF family over its own connection). Only the functions that
''' ControladorFiscalEpsonTM900AF and ExtensionDll_2G call. The DLL is not part of the repository:
''' where it is not installed, the first call raises DllNotFoundException.
''' </summary>
Friend Module EpsonDLL

    ''' <summary>
    ''' Declare Ansi marshals each String parameter as an ANSI string in the system code page, so
    ''' text with characters outside that code page does not reach the library unchanged.
    ''' </summary>
    Declare Ansi Function ConfigurarPuerto Lib "EpsonFiscalInterface.dll" (ByVal Puerto As String) As Integer
    Declare Ansi Function ConfigurarVelocidad Lib "EpsonFiscalInterface.dll" (ByVal Velocidad As Integer) As Integer
    Declare Ansi Function Conectar Lib "EpsonFiscalInterface.dll" () As Integer
    Declare Ansi Function Desconectar Lib "EpsonFiscalInterface.dll" () As Integer
    ''' <summary>
    ''' Passes a whole command as one string.
    ''' </summary>
    Declare Ansi Function EnviarComando Lib "EpsonFiscalInterface.dll" (ByVal Comando As String) As Integer

    ''' <summary>
    ''' These four take no arguments, so what they return depends on state the library keeps between
    ''' calls.
    ''' </summary>
    Declare Ansi Function ObtenerCodigoRetorno Lib "EpsonFiscalInterface.dll" () As Integer
    Declare Ansi Function ObtenerEstadoFiscal Lib "EpsonFiscalInterface.dll" () As Integer
    Declare Ansi Function ObtenerEstadoImpresora Lib "EpsonFiscalInterface.dll" () As Integer
    Declare Ansi Function ObtenerCantidadCamposRespuestaExtendida Lib "EpsonFiscalInterface.dll" () As Integer
    ''' <summary>
    ''' The StringBuilder is an output buffer the library writes into. Largo tells it how much room
    ''' there is, and LargoEscrito is passed by reference so the library can write a count back.
    ''' </summary>
    Declare Ansi Function ObtenerRespuestaExtendida Lib "EpsonFiscalInterface.dll" (ByVal Campo As Integer, ByVal Respuesta As StringBuilder,
                                                                                  ByVal Largo As Integer, ByRef LargoEscrito As Integer) As Integer

    ''' <summary>
    ''' Uses the same buffer pattern as ObtenerRespuestaExtendida, without the written-length
    ''' output.
    ''' </summary>
    Declare Ansi Function ConsultarFechaHora Lib "EpsonFiscalInterface.dll" (ByVal Respuesta As StringBuilder, ByVal Largo As Integer) As Integer
    ''' <summary>
    ''' Sends date and time together as a single string, in whatever format the library requires.
    ''' </summary>
    Declare Ansi Function EstablecerFechaHora Lib "EpsonFiscalInterface.dll" (ByVal FechaHora As String) As Integer
    Declare Ansi Function ConsultarNumeroComprobanteActual Lib "EpsonFiscalInterface.dll" (ByVal Respuesta As StringBuilder, ByVal Largo As Integer) As Integer

    Declare Ansi Function ImprimirCierreX Lib "EpsonFiscalInterface.dll" () As Integer
    Declare Ansi Function ImprimirCierreZ Lib "EpsonFiscalInterface.dll" () As Integer

    ''' <summary>
    ''' The name is split over two strings and the address over three. Document type and
    ''' responsibility go as Integers, and the document number as a string.
    ''' </summary>
    Declare Ansi Function CargarDatosCliente Lib "EpsonFiscalInterface.dll" (ByVal Nombre1 As String, ByVal Nombre2 As String,
                                                                           ByVal Domicilio1 As String, ByVal Domicilio2 As String, ByVal Domicilio3 As String,
                                                                           ByVal TipoDocumento As Integer, ByVal NumeroDocumento As String,
                                                                           ByVal Responsabilidad As Integer) As Integer
    Declare Ansi Function CargarComprobanteAsociado Lib "EpsonFiscalInterface.dll" (ByVal Numero As String) As Integer
    Declare Ansi Function AbrirComprobante Lib "EpsonFiscalInterface.dll" (ByVal Tipo As Integer) As Integer
    ''' <summary>
    ''' Quantity, price and ImpuestoInterno go as strings, so callers do the number formatting.
    ''' CodigoIVA, CodigoImpuestoInterno, CodigoPercepcion and UnidadMedida go as Integers.
    ''' </summary>
    Declare Ansi Function ImprimirItem Lib "EpsonFiscalInterface.dll" (ByVal TipoPrecio As Integer, ByVal Descripcion As String, ByVal Cantidad As String,
                                                                     ByVal Precio As String, ByVal CodigoIVA As Integer, ByVal CodigoImpuestoInterno As Integer,
                                                                     ByVal ImpuestoInterno As String, ByVal CodigoPercepcion As Integer, ByVal Codigo As String,
                                                                     ByVal CodigoBarras As String, ByVal UnidadMedida As Integer) As Integer
    Declare Ansi Function ImprimirSubtotal Lib "EpsonFiscalInterface.dll" () As Integer
    ''' <summary>
    ''' The amount is a string here too, while Tipo, Medio and Cuotas are Integers.
    ''' </summary>
    Declare Ansi Function CargarPago Lib "EpsonFiscalInterface.dll" (ByVal Tipo As Integer, ByVal Medio As Integer, ByVal Cuotas As Integer,
                                                                   ByVal Monto As String, ByVal Cupones As String, ByVal Descripcion As String,
                                                                   ByVal Extra1 As String, ByVal Extra2 As String) As Integer
    Declare Ansi Function CerrarComprobante Lib "EpsonFiscalInterface.dll" () As Integer
    ''' <summary>
    ''' Like CerrarComprobante, Cancelar takes no arguments, so neither one names the document it
    ''' acts on.
    ''' </summary>
    Declare Ansi Function Cancelar Lib "EpsonFiscalInterface.dll" () As Integer

End Module
