Imports System.IO
Imports FiscalPrinterStandIn
Imports LibreriaFiscalV2

''' <summary>
''' A controller of the given model opened, as a program opens it (Comenzar with port number, speed and
''' mode), on the stand-in printer, which sits on a pseudo-terminal named COM&lt;port&gt; in a scratch
''' working directory.
''' </summary>
Public NotInheritable Class ImpresoraSimulada
    Implements IDisposable

    Private ReadOnly m_carpeta As String = Path.Combine(Path.GetTempPath(), "fiscal-tests-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m_impresora As ImpresoraFiscalSimulada

    Public ReadOnly Property Controlador As ControladorFiscal

    Public Sub New(ByVal modelo As ControladorFiscal.ModelosFiscales, ByVal ParamArray opciones() As String)
        Directory.CreateDirectory(m_carpeta)
        m_impresora = New ImpresoraFiscalSimulada(Path.Combine(m_carpeta, "COM7"), opciones)
        Controlador = ControladorFiscal.CrearInstancia(modelo)
        Controlador.Timeout = 5000
        ' The library opens "COM" & port, a name that Mono takes from the working directory.
        Dim carpetaAnterior As String = Directory.GetCurrentDirectory()
        Directory.SetCurrentDirectory(m_carpeta)
        Try
            Controlador.Comenzar(7, 9600, ControladorFiscal.ModosTrabajoLibreria.SINCRONO)
        Finally
            Directory.SetCurrentDirectory(carpetaAnterior)
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Controlador.Dispose()
        m_impresora.Dispose()
        Directory.Delete(m_carpeta, True)
    End Sub

End Class
