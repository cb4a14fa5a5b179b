Imports System.IO
Imports FiscalPrinterStandIn
Imports LibreriaFiscalV2

''' <summary>
''' Opens a serial model (HASAR_715 unless another is named) on port 7, which is the stand-in printer on a
''' pseudo-terminal named COM7 in a scratch folder, prints a ticket with two items and a cash payment, then
''' a Z report, and shows each call with what the printer received and answered.
''' </summary>
Module Ejemplo

    Function Main(ByVal args() As String) As Integer
        Dim modelo As ControladorFiscal.ModelosFiscales = ControladorFiscal.ModelosFiscales.HASAR_715
        ' The optional first argument names a model, matched ignoring case. An unknown name throws
        ' here, before the Try, so no folder is created and the exception does not become exit
        ' code 1.
        If args.Length > 0 Then modelo = CType([Enum].Parse(GetType(ControladorFiscal.ModelosFiscales), args(0), True), ControladorFiscal.ModelosFiscales)
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "ejemplo-fiscal-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(carpeta)
        Directory.SetCurrentDirectory(carpeta)
        Try
            ' Models whose name starts with EPSON get the epson dialect on the simulated printer,
            ' and every other model gets hasar.
            Using impresora As New ImpresoraFiscalSimulada("COM7", If(modelo.ToString().StartsWith("EPSON"), "epson", "hasar"))
                Dim controlador As ControladorFiscal = ControladorFiscal.CrearInstancia(modelo)
                controlador.Timeout = 5000
                ' Port number 7 is the one that reaches the simulator opened as COM7, at 9600
                ' baud.
                controlador.Comenzar(7, 9600, ControladorFiscal.ModosTrabajoLibreria.SINCRONO)
                Console.WriteLine("Modelo " & modelo.ToString() & " en " & impresora.Puerto)
                Paso(impresora, "AbrirComprobanteFiscal(TICKET_C)", Function() controlador.AbrirComprobanteFiscal(ControladorFiscal.DocumentosFiscales.TICKET_C))
                ' The two items come to 2 × 150.5 = 301 plus 6 × 40 = 240, 541 in all, so the cash
                ' payment of 600 is 59 more than the total.
                Paso(impresora, "ImprimirItem(""Cafe con leche"", 2, 150.5, 21, 0)", Function() controlador.ImprimirItem("Cafe con leche", 2, 150.5, 21, 0))
                Paso(impresora, "ImprimirItem(""Medialunas"", 6, 40, 21, 0)", Function() controlador.ImprimirItem("Medialunas", 6, 40, 21, 0))
                Paso(impresora, "Subtotal()", Function() controlador.Subtotal())
                Paso(impresora, "ImprimirPago(""Efectivo"", 600)", Function() controlador.ImprimirPago("Efectivo", 600))
                Paso(impresora, "CerrarComprobanteFiscal()", Function() controlador.CerrarComprobanteFiscal())
                Paso(impresora, "ReporteZ()", Function() controlador.ReporteZ())
                controlador.Finalizar()
                controlador.Dispose()
            End Using
            Return 0
        Catch ex As Exception
            Console.WriteLine("ERROR: " & ex.ToString())
            Return 1
        Finally
            ' Leaves the folder before deleting it, because Windows does not delete a directory
            ' that is the process's current directory; this runs on success and failure alike.
            Directory.SetCurrentDirectory(Path.GetTempPath())
            Directory.Delete(carpeta, True)
        End Try
    End Function

    Private Sub Paso(ByVal impresora As ImpresoraFiscalSimulada, ByVal llamada As String, ByVal comando As Func(Of PaqueteFiscal))
        ' Counts the log entries before the call so that only the lines this step produced get
        ' printed.
        Dim antes As Integer = impresora.Registro.Count
        Dim respuesta As PaqueteFiscal = comando()
        ' Waits up to 2000 ms for at least two new entries; on timeout it goes on and prints
        ' whatever arrived.
        Threading.SpinWait.SpinUntil(Function() impresora.Registro.Count >= antes + 2, 2000)
        Console.WriteLine()
        Console.WriteLine(llamada)
        For Each linea As String In impresora.Registro.Skip(antes)
            Console.WriteLine("  " & linea)
        Next
        Dim campos As New List(Of String)
        ' Reads fields from index 1 up, so campos(0) and campos(1) are the two status words and an
        ' answer with fewer fields breaks the report line.
        For i As Integer = 1 To respuesta.Campos.Count
            campos.Add(respuesta(i).ToString())
        Next
        Console.WriteLine("  respuesta: estado impresor " & campos(0) & ", estado fiscal " & campos(1) &
                          ", campos [" & String.Join("; ", campos.Skip(2)) & "]")
    End Sub

End Module
