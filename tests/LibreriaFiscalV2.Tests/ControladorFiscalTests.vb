Imports System.Reflection
Imports LibreriaFiscalV2

Public Class ControladorFiscalTests

    ''' <summary>
    ''' A ticket with two items and a cash payment, then a Z report: every answer is read back into its
    ''' status words and fields.
    ''' </summary>
    Private Shared Sub ImprimirTicketYZeta(ByVal controlador As ControladorFiscal)
        Dim abierto As PaqueteFiscal = controlador.AbrirComprobanteFiscal(ControladorFiscal.DocumentosFiscales.TICKET_C)
        Assert.True(abierto.EstadoFiscal(ControladorFiscal.EstadosFiscales.DOCUMENTO_FISCAL_ABIERTO))
        controlador.ImprimirItem("Cafe con leche", 2, 150.5, 21, 0)
        controlador.ImprimirItem("Medialunas", 6, 40, 21, 0)

        Dim subtotal As PaqueteFiscal = controlador.Subtotal()
        Assert.Equal(2, subtotal.ParseInteger(3))
        Assert.Equal("541.00", subtotal.ParseString(4))

        Assert.Equal("-59.00", controlador.ImprimirPago("Efectivo", 600).ParseString(3))
        Dim cerrado As PaqueteFiscal = controlador.CerrarComprobanteFiscal()
        Assert.False(cerrado.EstadoFiscal(ControladorFiscal.EstadosFiscales.DOCUMENTO_FISCAL_ABIERTO))
        Assert.Equal("00000001", cerrado.ParseString(3))

        Dim zeta As PaqueteFiscal = controlador.ReporteZ()
        Assert.Equal(New String() {"0001", "1", "541.00"}, {zeta.ParseString(3), zeta.ParseString(4), zeta.ParseString(5)})
        Assert.False(controlador.HuboErrorFiscal)
        Assert.False(controlador.HuboErrorImpresor)
    End Sub

    <Fact>
    Public Sub TicketYZetaEnUnaHasar()
        Using impresora As New ImpresoraSimulada(ControladorFiscal.ModelosFiscales.HASAR_715, "hasar")
            ImprimirTicketYZeta(impresora.Controlador)
        End Using
    End Sub

    <Fact>
    Public Sub TicketYZetaEnUnaEpson()
        Using impresora As New ImpresoraSimulada(ControladorFiscal.ModelosFiscales.EPSON_950, "epson")
            ImprimirTicketYZeta(impresora.Controlador)
        End Using
    End Sub

    ''' <summary>
    ''' Epson keeps the customer of DatosCliente and sends it when the invoice opens; the invoice goes
    ''' through the extended commands, with a last-item and a general discount.
    ''' </summary>
    <Fact>
    Public Sub FacturaAConDatosDelClienteYDescuentosEnUnaEpson()
        Using impresora As New ImpresoraSimulada(ControladorFiscal.ModelosFiscales.EPSON_950, "epson")
            Dim controlador As ControladorFiscal = impresora.Controlador
            Assert.Null(controlador.DatosCliente("Juan Perez", "20123456789", ControladorFiscal.TiposDeDocumento.TIPO_CUIT,
                                                 ControladorFiscal.TiposDeResponsabilidades.RESPONSABLE_INSCRIPTO))
            controlador.AbrirComprobanteFiscal(ControladorFiscal.DocumentosFiscales.TICKET_FACTURA_A)
            Assert.False(controlador.HuboErrorFiscal)
            controlador.ImprimirItem("Producto", 1, 100, 21, 0)
            controlador.DescuentoUltimoItem("Promo", -10)
            controlador.DescuentoGeneral("Descuento", -5)
            Assert.Equal("85.00", controlador.Subtotal().ParseString(4))
            Assert.Equal("0.00", controlador.ImprimirPago("Efectivo", 85).ParseString(3))
            Assert.Equal("00000001", controlador.CerrarComprobanteFiscal().ParseString(3))
        End Using
    End Sub

    ''' <summary>The 2002 sends its own items; a last-item discount takes the VAT rate of the item just sent.</summary>
    <Fact>
    Public Sub DescuentoAlUltimoItemEnUnaEpson2002()
        Using impresora As New ImpresoraSimulada(ControladorFiscal.ModelosFiscales.EPSON_2002, "epson")
            Dim controlador As ControladorFiscal = impresora.Controlador
            controlador.AbrirComprobanteFiscal(ControladorFiscal.DocumentosFiscales.TICKET_C)
            controlador.ImprimirItem("Producto", 1, 100, 21, 0)
            controlador.DescuentoUltimoItem("Promo", -10)
            Assert.Equal("90.00", controlador.Subtotal().ParseString(4))
        End Using
    End Sub

    <Fact>
    Public Sub RelojYEncabezadoSeLeenComoSeEscribieron()
        Dim fecha As New Date(2026, 3, 25, 9, 30, 15)
        Using impresora As New ImpresoraSimulada(ControladorFiscal.ModelosFiscales.HASAR_441, "hasar")
            impresora.Controlador.FechaYHora = fecha
            Assert.InRange(impresora.Controlador.FechaYHora, fecha, fecha.AddSeconds(5))
            impresora.Controlador(3) = "CAFE DEL CENTRO"
            Assert.Equal("CAFE DEL CENTRO", impresora.Controlador(3))
            impresora.Controlador.EstablecerNumeroEmbarque("0001-00001234")
            Assert.Equal("0001-00001234", impresora.Controlador.ObtenerNumeroEmbarque(1).ParseString(3))
        End Using
        ' Epson answers the line number before the text.
        Using impresora As New ImpresoraSimulada(ControladorFiscal.ModelosFiscales.EPSON_220, "epson")
            impresora.Controlador(12) = "GRACIAS POR SU COMPRA"
            Assert.Equal("GRACIAS POR SU COMPRA", impresora.Controlador(12))
        End Using
    End Sub

    <Fact>
    Public Sub UnEstadoDeErrorDeLaImpresoraLevantaExcepcionFiscal()
        Using impresora As New ImpresoraSimulada(ControladorFiscal.ModelosFiscales.HASAR_715, "hasar", "--sin-papel")
            Dim ex As ExcepcionFiscal = Assert.Throws(Of ExcepcionFiscal)(Function() impresora.Controlador.FechaYHora)
            Assert.Contains("impresor 8020", ex.Message)
            Assert.True(impresora.Controlador.HuboErrorImpresor)
        End Using
        ' A fiscal error status (a header line out of range is an invalid field) raises it the same way.
        Using impresora As New ImpresoraSimulada(ControladorFiscal.ModelosFiscales.HASAR_715, "hasar")
            Assert.Throws(Of ExcepcionFiscal)(Sub() impresora.Controlador(25) = "X")
            Assert.True(impresora.Controlador.HuboErrorFiscal)
        End Using
    End Sub

    ''' <summary>
    ''' In POR_EVENTOS mode Enviar returns at once and the answer is read when the port reports data. Mono's
    ''' SerialPort never raises DataReceived, so the test raises it the way the port's driver does.
    ''' </summary>
    <Fact>
    Public Sub EnModoPorEventosLaRespuestaSeLeeAlAvisarElPuerto()
        Using impresora As New ImpresoraSimulada(ControladorFiscal.ModelosFiscales.HASAR_715, "hasar")
            Dim controlador As ControladorFiscal = impresora.Controlador
            controlador.ModoTrabajoLibreria = ControladorFiscal.ModosTrabajoLibreria.POR_EVENTOS
            Assert.Null(controlador.ReporteX())
            Threading.Thread.Sleep(500)
            Dim puerto As Object = GetType(ControladorFiscal).GetProperty("Port", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(controlador)
            Dim avisar As MethodInfo = GetType(IO.Ports.SerialPort).GetMethod("OnDataReceived", BindingFlags.NonPublic Or BindingFlags.Instance,
                                                                             Nothing, {GetType(IO.Ports.SerialDataReceivedEventArgs)}, Nothing)
            Dim aviso As Object = Activator.CreateInstance(GetType(IO.Ports.SerialDataReceivedEventArgs), BindingFlags.NonPublic Or BindingFlags.Instance,
                                                           Nothing, {IO.Ports.SerialData.Chars}, Nothing)
            avisar.Invoke(puerto, {aviso})
            Assert.Equal("0001", controlador.Respuesta.ParseString(3))
        End Using
    End Sub

End Class
