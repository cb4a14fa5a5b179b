' Renders RDLC report definitions to PDF files for sales vouchers, expense statements and a
' listing built from one table. Each public Exportar overload first fills DataTables and a
' ReportParameter list from entities and settings. It then picks an embedded or file-based report
' definition, which a per-voucher-type setting can override, and calls a Run overload. Run
' attaches the data and any subreport handlers, and Export renders the bytes and writes them to
' disk. Subreport data is served from the _ds fields and the counters i, j, k, l and q, which
' match each subreport instance to a master row by the order it is requested, so these counters
' are reset before the ten-table Run. ArmarDocumento is a static entry point that reloads a sale,
' exports it under a composed file name and can mail it.
Imports System.IO
Imports System.Text
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Imaging

''' <summary>
''' Holds per-export state in instance fields, so an instance serves one render at a time; Dispose
''' closes the streams recorded in m_streams.
''' </summary>
Public Class ExportarPDF
    Implements IDisposable

    Private m_currentPageIndex As Integer
    ''' <summary>
    ''' Filled only by CreateStream; Export replaces it with an empty list on every call, and
    ''' Dispose closes whatever it holds.
    ''' </summary>
    Private m_streams As IList(Of Stream)
    Dim _nombreFile As String = ""
    ''' <summary>
    ''' Master data source; the subreport handlers look it up by this name in the sender's
    ''' DataSources to find the master row that matches the current subreport instance.
    ''' </summary>
    Dim _dsBase As ReportDataSource
    ''' <summary>
    ''' In the ten-table Run these hold, in order, the first concept column, adicionales, the second
    ''' concept column, vouchers, the collector stub, the company stub, infracciones and concept
    ''' detail; only _dsBase is added to the report directly, and the others are handed out by the
    ''' handlers.
    ''' </summary>
    Dim _ds As ReportDataSource
    Dim _ds2 As ReportDataSource
    Dim _ds3 As ReportDataSource
    Dim _ds4 As ReportDataSource
    Dim _ds5 As ReportDataSource
    Dim _ds6 As ReportDataSource
    Dim _ds7 As ReportDataSource
    Dim _ds8 As ReportDataSource
    Dim dt As DataTable
    ''' <summary>
    ''' i, j, k and l index master rows for the _ds2, _ds4, _ds5 and _ds6 subreports;
    ''' MySubReportProcessing2 advances each one after use, so the second adicionales subreport gets
    ''' the second master row.
    ''' </summary>
    Dim i As Integer = 0
    Dim j As Integer = 0
    Dim k As Integer = 0
    Dim l As Integer = 0
    ''' <summary>
    ''' Position in the merged concept list for SubSubReporte; Exportar for expenses sets it back to
    ''' 0 before rendering.
    ''' </summary>
    Dim q As Integer = 0
    ''' <summary>
    ''' Report being built or rendered; every Run overload that builds a report, and Export itself,
    ''' assign it.
    ''' </summary>
    Dim _reporte As LocalReport
    ''' <summary>
    ''' Holds the last filtered adicionales table built by MySubReportProcessing2; each call
    ''' replaces it.
    ''' </summary>
    Dim _dtAdicionales As DataTable
    Dim _dtInfracciones As DataTable

    ''' <summary>
    ''' Each call creates a new MemoryStream and records it in m_streams, so Dispose can later close
    ''' it.
    ''' </summary>
    Private Function CreateStream(ByVal name As String, ByVal fileNameExtension As String, ByVal encoding As Encoding, ByVal mimeType As String, ByVal willSeek As Boolean) As Stream
        Dim stream As Stream = New MemoryStream()
        m_streams.Add(stream)
        Return stream
    End Function

    ' Export the given report as a PDF file.
    Private Sub Export(ByVal report As LocalReport, nombreComprobante As String)
        ' Any failure from reading page settings, rendering or writing the file is rethrown to the
        ' caller, so no partial success is reported.
        Try
            ' Keeps the rendered report in the field even when the single-argument Run passes in a
            ' report it built elsewhere.
            _reporte = report

            ' Page settings are in hundredths of an inch, so dividing by 100 gives inches; for
            ' example, PaperSize.Width 850 gives "8.5in", and Margins.Top 50 gives "0.5in".
            Dim deviceInfo As String = "<DeviceInfo>" & _
                                       "  <OutputFormat>PDF</OutputFormat>" & _
                                       "  <PageWidth>" & (report.GetDefaultPageSettings.PaperSize.Width / 100).ToString & "in" & "</PageWidth>" & _
                                       "  <PageHeight>" & (report.GetDefaultPageSettings.PaperSize.Height / 100).ToString & "in" & "</PageHeight>" & _
                                       "  <MarginTop>" & (report.GetDefaultPageSettings.Margins.Top / 100).ToString & "in" & "</MarginTop>" & _
                                       "  <MarginLeft>" & (report.GetDefaultPageSettings.Margins.Left / 100).ToString & "in" & "</MarginLeft>" & _
                                       "  <MarginRight>" & (report.GetDefaultPageSettings.Margins.Right / 100).ToString & "in" & "</MarginRight>" & _
                                       "  <MarginBottom>" & (report.GetDefaultPageSettings.Margins.Bottom / 100).ToString & "in" & "</MarginBottom>" & _
                                       "</DeviceInfo>"
            ' Filled by Render with any non-fatal rendering warnings.
            Dim warnings() As Warning = Nothing
            ' Starts a new list for each export, so Dispose only sees streams recorded since the
            ' latest Export call.
            m_streams = New List(Of Stream)()
            ' mimeType and encoding are output arguments that Render fills; extension starts as
            ' "pdf" and Render may overwrite it.
            Dim mimeType As String = Nothing
            Dim encoding As String = Nothing
            Dim extension As String = "pdf"

            ' El método Render del objeto LocalReport renderiza el reporte en el formato especificado
            ' Tenga en cuenta que un reporte con mucha información puede tardar varios minutos
            ' para el renderizado por completo. Utilice los métodos de manejo de eventos RenderingProgress
            ' y/o RenderingComplete en caso de necesitarse notificaciones de progreso/de consumación del renderizado.
            Dim bytes As Byte() = report.Render("PDF", _
                                                deviceInfo, _
                                                mimeType, _
                                                encoding, _
                                                extension, _
                                                Nothing, _
                                                warnings)

            ' Creates or overwrites the target file with the complete PDF; the folder in the path
            ' must already exist, or this throws.
            File.WriteAllBytes(nombreComprobante, bytes)

            ' Sets each recorded stream back to position 0, so a later reader starts at the first
            ' byte.
            For Each stream As Stream In m_streams
                stream.Position = 0
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' With reporteEmbebido True, reporteNombre is a manifest resource name such as
    ''' "Brivitia.Win.Comprobante.rdlc"; with False it is a file path such as "Reportes\X.rdlc",
    ''' resolved against the working directory.
    ''' </summary>
    Private Function CrearReporte(reporteNombre As String, reporteEmbebido As Boolean) As LocalReport
        Dim lr As New LocalReport
        If reporteEmbebido Then
            lr.ReportEmbeddedResource = reporteNombre
        Else
            lr.ReportPath = reporteNombre
        End If
        Return lr
    End Function

    ''' <summary>
    ''' Renders a report the caller has already configured with data and parameters; no subreport
    ''' handler is added here.
    ''' </summary>
    Public Sub Run(ByVal report As LocalReport, ByVal nombreComprobante As String)
        Export(report, nombreComprobante)
    End Sub

    ''' <summary>
    ''' The table's TableName becomes the dataset name, so it must match the dataset declared in the
    ''' report definition; for example, "Embarcaciones" in the listing export.
    ''' </summary>
    Public Sub Run(ByVal reporteNombre As String, ByVal dataSource As DataTable, ByVal parametros As IEnumerable(Of ReportParameter), reporteEmbebido As Boolean, archivoDestino As String)
        _reporte = CrearReporte(reporteNombre, reporteEmbebido)
        _dsBase = New ReportDataSource()
        _dsBase.Name = dataSource.TableName
        _dsBase.Value = dataSource

        _reporte.DataSources.Add(_dsBase)
        If reporteEmbebido Then _reporte.ReportEmbeddedResource = reporteNombre
        ' Subreports in this report get their data through MySubReportProcessing, which compares
        ' requested names with the _ds fields.
        AddHandler _reporte.SubreportProcessing, AddressOf MySubReportProcessing
        ' Sets the parameter values on the report before rendering.
        _reporte.SetParameters(parametros)

        Export(_reporte, archivoDestino)
    End Sub

    ''' <summary>
    ''' Used by the sales-voucher Exportar; here the dataset names are passed explicitly rather than
    ''' taken from TableName, because typed tables keep their own names.
    ''' </summary>
    Public Sub Run(ByVal reporteNombre As String, _
                   ByVal reporteDataSource As String, _
                   ByVal dataSource As DataTable, _
                   ByVal reporteDataSource2 As String, _
                   ByVal dataSource2 As DataTable, _
                   ByVal param As IEnumerable(Of ReportParameter), _
                   reporteEmbebido As Boolean, _
                   nombreComprobante As String)

        Dim oReporte As LocalReport = CrearReporte(reporteNombre, reporteEmbebido)
        Dim reportDataSource As New ReportDataSource()
        ' Must match the RDLC dataset name; for example, "SistemaDataSet_VentasProductos", or
        ' "SistemaDataSet_ComprasProductos" for purchase vouchers.
        reportDataSource.Name = reporteDataSource  'nombre del dataset del reporte
        reportDataSource.Value = dataSource
        Dim reportDataSource2 As New ReportDataSource()
        reportDataSource2.Name = reporteDataSource2  'nombre del dataset del reporte
        reportDataSource2.Value = dataSource2

        oReporte.DataSources.Add(reportDataSource)
        oReporte.DataSources.Add(reportDataSource2)

        ' Lets image items load from outside the report, as the electronic voucher does with the
        ' Logo parameter.
        oReporte.EnableExternalImages = True
        ' Parameters are applied through a helper instead of calling SetParameters directly.
        Reporte.SeteaParametrosAReporte(oReporte, param)

        ' Hands over to the single-report Run, which calls Export.
        Run(oReporte, nombreComprobante)
    End Sub

    ''' <summary>
    ''' Only the master table is attached; the other eight are kept in the _ds fields and handed out
    ''' on demand by MySubReportProcessing2 and SubSubReporte. Each table's TableName becomes its
    ''' data source name and is compared with e.DataSourceNames(0), so the names must be distinct
    ''' and match the subreports' dataset names.
    ''' </summary>
    Public Sub Run(ByVal reporteNombre As String, ByVal dataSource As DataTable, ByVal subReporteDT As DataTable, ByVal subReporteDT2 As DataTable, ByVal subReporteDT3 As DataTable, ByVal subReporteDT4 As DataTable, _
                   ByVal subReporteDT5 As DataTable, ByVal subReporteDT6 As DataTable, ByVal subReporteDT7 As DataTable, ByVal subReporteDT8 As DataTable, ByVal parametros As IEnumerable(Of ReportParameter), reporteEmbebido As Boolean, _
                   archivoDestino As String)

        _reporte = CrearReporte(reporteNombre, reporteEmbebido)
        _dsBase = New ReportDataSource()
        ' In the expense export this is "SistemaDataSet_Cargos", one row per expense, which sets
        ' the order that the counters follow.
        _dsBase.Name = dataSource.TableName  'nombre del dataset del reporte
        _dsBase.Value = dataSource

        _reporte.DataSources.Add(_dsBase)

        ' Built but not added to the report; MySubReportProcessing2 adds _ds together with _ds3
        ' when the concept subreport asks for it.
        _ds = New ReportDataSource()
        _ds.Name = subReporteDT.TableName
        _ds.Value = subReporteDT

        _ds2 = New ReportDataSource()
        _ds2.Name = subReporteDT2.TableName
        _ds2.Value = subReporteDT2

        _ds3 = New ReportDataSource()
        _ds3.Name = subReporteDT3.TableName
        _ds3.Value = subReporteDT3

        _ds4 = New ReportDataSource()
        _ds4.Name = subReporteDT4.TableName
        _ds4.Value = subReporteDT4

        _ds5 = New ReportDataSource()
        _ds5.Name = subReporteDT5.TableName
        _ds5.Value = subReporteDT5

        _ds6 = New ReportDataSource()
        _ds6.Name = subReporteDT6.TableName
        _ds6.Value = subReporteDT6

        _ds7 = New ReportDataSource()
        _ds7.Name = subReporteDT7.TableName
        _ds7.Value = subReporteDT7

        _ds8 = New ReportDataSource()
        _ds8.Name = subReporteDT8.TableName
        _ds8.Value = subReporteDT8
        If reporteEmbebido Then _reporte.ReportEmbeddedResource = reporteNombre
        ' Allows images from outside the report, such as the Logo parameter.
        _reporte.EnableExternalImages = True

        ' This handler, and through it SubSubReporte, must be registered before Export, because
        ' rendering raises SubreportProcessing for every subreport instance.
        AddHandler _reporte.SubreportProcessing, AddressOf MySubReportProcessing2

        _reporte.SetParameters(parametros)

        Export(_reporte, archivoDestino)

    End Sub

    ''' <summary>
    ''' Closes every recorded stream and drops the list; the Nothing check makes a second call do
    ''' nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If m_streams IsNot Nothing Then
            For Each Stream As Stream In m_streams
                Stream.Close()
            Next
            m_streams = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Builds and renders the PDF for one sale, then writes it to nombreComprobante. It changes the
    ''' totals of the Venta passed in (ImporteBruto, DescuentoRecargo, Subtotal, ImporteTotal and
    ''' possibly TotalImpuestos), so exporting the same instance twice applies the scaling and IVA
    ''' folding twice.
    ''' </summary>
    Public Sub Exportar(ByVal oVentas As Brivitia.Entidades.Venta, ByVal nombreComprobante As String)

        Dim oReglasTiposComprobantesLetras As New Brivitia.Reglas.TiposComprobantesLetras
        Dim oTipoComprobante As Brivitia.Entidades.TipoComprobanteLetra

        ' The per-type and per-letter settings read here can later replace the chosen report file.
        oTipoComprobante = oReglasTiposComprobantesLetras.GetUno(oVentas.TipoComprobante.IdTipoComprobante, oVentas.LetraComprobante)

        ' An electronic voucher without a CAE stops here, before any data is built or file
        ' written.
        If oVentas.TipoComprobante.EsElectronico Then
            If String.IsNullOrEmpty(oVentas.CAE) Then
                Throw New Exception("No se puede imprimir porque este comprobante tiene que tener CAE.")
            End If
        End If

        'Multiplica los items si está seteado así de acuerdo al TC
        Dim coeficienteValores As Integer = oVentas.TipoComprobante.CoeficienteValores


        Dim dtVentasProductos As New SistemaDataSet.VentasProductosDataTable
        Dim rowVentaProducto As SistemaDataSet.VentasProductosRow
        Dim item As Integer = 0

        ' Running total of line amounts before bonifications, used as ImporteBruto only when IVA
        ' is not shown separately.
        Dim ImporteBruto As Decimal = 0

        'BONIFICACIONES
        Dim importeDescuentoAuxiliar As Decimal = 0
        Dim importeDescuentoAuxiliar2 As Decimal = 0

        Dim oCategoriaFiscal As New Brivitia.Entidades.CategoriaFiscal
        ' IVA is shown separately only when both the customer's fiscal category and the company's
        ' category discriminate it; otherwise prices are grossed up by the line's tax rate.
        oCategoriaFiscal = (New Brivitia.Reglas.CategoriasFiscales).GetUno(Publicos.CategoriaFiscalEmpresa)
        For Each oVentaProducto In oVentas.VentasProductos
            rowVentaProducto = dtVentasProductos.NewVentasProductosRow

            ' NroLinea is 1-based and follows the order of oVentas.VentasProductos.
            item += 1
            rowVentaProducto.NroLinea = item
            rowVentaProducto.IdTipoComprobante = oVentas.TipoComprobante.IdTipoComprobante
            rowVentaProducto.NumeroComprobante = oVentas.NumeroComprobante
            rowVentaProducto.Letra = oVentas.LetraComprobante
            rowVentaProducto.IdSucursal = oVentaProducto.IdSucursal
            rowVentaProducto.IdProducto = oVentaProducto.Producto.IdProducto
            rowVentaProducto.CentroEmisor = oVentaProducto.CentroEmisor
            rowVentaProducto.NombreProducto = oVentaProducto.Producto.NombreProducto
            ' Quantity is scaled by the voucher-type coefficient; for example, 3 units with a
            ' coefficient of 2 print as 6.
            rowVentaProducto.Cantidad = oVentaProducto.Cantidad * coeficienteValores
            'En preciosnetos
            If oVentas.CategoriaFiscal.IvaDiscriminado And oCategoriaFiscal.IvaDiscriminado Then
                rowVentaProducto.Precio = oVentaProducto.Precio
                rowVentaProducto.PrecioNeto = oVentaProducto.PrecioNeto
                rowVentaProducto.ImporteTotal = oVentaProducto.ImporteTotal
                rowVentaProducto.Descuento = oVentaProducto.DescuentoRecargo
                rowVentaProducto.DescuentoProducto = oVentaProducto.DescuentoRecargoProducto
                rowVentaProducto.DescRecGeneralProducto = oVentaProducto.DescRecGeneralProducto
                rowVentaProducto.ImporteTotalNeto = oVentaProducto.ImporteTotalNeto
            Else
                ' Grosses up by the line's rate and rounds to 2 decimals; for example, Precio 100
                ' at 21 becomes 121.00.
                rowVentaProducto.Precio = Decimal.Round(oVentaProducto.Precio * (1 + oVentaProducto.AlicuotaImpuesto / 100), 2)
                rowVentaProducto.PrecioNeto = Decimal.Round(oVentaProducto.PrecioNeto * (1 + oVentaProducto.AlicuotaImpuesto / 100), 2)
                rowVentaProducto.ImporteTotal = Decimal.Round(oVentaProducto.ImporteTotal * (1 + oVentaProducto.AlicuotaImpuesto / 100), 2)
                rowVentaProducto.Descuento = Decimal.Round(oVentaProducto.DescuentoRecargo * (1 + oVentaProducto.AlicuotaImpuesto / 100), 2)
                rowVentaProducto.DescuentoProducto = Decimal.Round(oVentaProducto.DescuentoRecargoProducto * (1 + oVentaProducto.AlicuotaImpuesto / 100), 2)
                rowVentaProducto.DescRecGeneralProducto = Decimal.Round(oVentaProducto.DescRecGeneralProducto * (1 + oVentaProducto.AlicuotaImpuesto / 100), 2)
                rowVentaProducto.ImporteTotalNeto = Decimal.Round(oVentaProducto.ImporteTotalNeto * (1 + oVentaProducto.AlicuotaImpuesto / 100), 2)
            End If
            rowVentaProducto.AlicuotaImpuesto = oVentaProducto.AlicuotaImpuesto
            ' Only ImporteTotal, Descuento and DescuentoProducto are scaled by the coefficient;
            ' Precio, PrecioNeto, DescRecGeneralProducto and ImporteTotalNeto keep their per-unit
            ' or unscaled values. For example, ImporteTotal 121 with a coefficient of 2 becomes
            ' 242.
            rowVentaProducto.ImporteTotal = rowVentaProducto.ImporteTotal * coeficienteValores
            rowVentaProducto.Descuento = rowVentaProducto.Descuento * coeficienteValores
            rowVentaProducto.DescuentoProducto = rowVentaProducto.DescuentoProducto * coeficienteValores

            ' The two percentages also drive the steps below: porc1 applies to Precio, porc2 to
            ' Precio plus the first amount, and ImporteBruto adds (Precio + both amounts) times
            ' the unscaled Cantidad. For example, Precio 100 with porc1 10 and porc2 5 gives 10,
            ' then 5.5, and a Cantidad of 2 adds 231, before rounding to the configured decimals.
            rowVentaProducto.DescuentoProductoPorc1 = oVentaProducto.DescuentoRecargoPorc1
            rowVentaProducto.DescuentoProductoPorc2 = oVentaProducto.DescuentoRecargoPorc2

            'BONIFICACIONES
            'Calculo de bonificación por porc1
            importeDescuentoAuxiliar = Decimal.Round(rowVentaProducto.Precio * oVentaProducto.DescuentoRecargoPorc1 / 100, Brivitia.Reglas.Publicos.Facturacion.Redondeo.FacturacionDecimalesRedondeoEnPrecio)
            'Calculo de bonificación por porc2
            importeDescuentoAuxiliar2 = Decimal.Round((rowVentaProducto.Precio + importeDescuentoAuxiliar) * oVentaProducto.DescuentoRecargoPorc2 / 100, Brivitia.Reglas.Publicos.Facturacion.Redondeo.FacturacionDecimalesRedondeoEnPrecio)
            'Me acumula el importe de cada item sin bonificacion
            ImporteBruto = ImporteBruto + Decimal.Round((rowVentaProducto.Precio + importeDescuentoAuxiliar + importeDescuentoAuxiliar2) * oVentaProducto.Cantidad, Brivitia.Reglas.Publicos.Facturacion.Redondeo.FacturacionDecimalesRedondeoEnPrecio)

            dtVentasProductos.AddVentasProductosRow(rowVentaProducto)
        Next

        ' One row per observation line, keyed by the voucher's branch, type, letter, issue point
        ' and number.
        Dim dtVentaObservaciones As New SistemaDataSet.VentasObservacionesDataTable
        Dim rowVentaObservacion As SistemaDataSet.VentasObservacionesRow
        For Each oVentasObservaciones As Brivitia.Entidades.VentaObservacion In oVentas.VentasObservaciones
            rowVentaObservacion = dtVentaObservaciones.NewVentasObservacionesRow
            rowVentaObservacion.IdSucursal = oVentas.IdSucursal
            rowVentaObservacion.IdTipoComprobante = oVentas.TipoComprobante.IdTipoComprobante
            rowVentaObservacion.Letra = oVentas.LetraComprobante
            rowVentaObservacion.CentroEmisor = oVentas.CentroEmisor
            rowVentaObservacion.NumeroComprobante = oVentas.NumeroComprobante
            rowVentaObservacion.Linea = oVentasObservaciones.Linea
            rowVentaObservacion.Observacion = oVentasObservaciones.Observacion
            dtVentaObservaciones.AddVentasObservacionesRow(rowVentaObservacion)
        Next

        '''''''TOTAL IMPUESTOS'''''''
        'si la categoria de la empresa discrimina o es otra que discrimine entonces coloca el importen total sin iva
        Dim TotalImpuestosTodos As Decimal = oVentas.TotalImpuestos
        ' IVA is what remains of TotalImpuestos after subtracting the sum of the ImpuestosVarios
        ' "Importe" column; for example, 310 total and 100 other taxes leave 210. A DBNull Importe
        ' makes CDec throw.
        Dim TotalImpuestosTodosOtros As Decimal = 0
        For Each ventaImpuesto As DataRow In oVentas.ImpuestosVarios.Rows
            TotalImpuestosTodosOtros += CDec(ventaImpuesto("Importe"))
        Next
        Dim TotalIVA As Decimal = TotalImpuestosTodos - TotalImpuestosTodosOtros

        ' When IVA is not shown separately, IVA is folded into the totals. For example, Subtotal
        ' 1000, TotalImpuestos 310 and other taxes 100 give Subtotal 1210 and TotalImpuestos 0,
        ' and ImporteBruto takes the grossed-up sum from the loop.
        If oVentas.CategoriaFiscal.IvaDiscriminado = False Or oCategoriaFiscal.IvaDiscriminado = False Then
            With oVentas
                .ImporteBruto = ImporteBruto
                ' The general discount is recomputed on the grossed-up ImporteBruto, so it matches
                ' the prices as printed.
                .DescuentoRecargo = .ImporteBruto * (.DescuentoRecargoPorc / 100)
                'En preciosnetos (resto el iva para que de lo mismo que el total porque en precios netos el importeTotal no incluye iva)
                .Subtotal = .Subtotal + .TotalImpuestos - TotalImpuestosTodosOtros
                .TotalImpuestos = 0
            End With
        End If

        ' The document totals are scaled by the same coefficient as the lines; for example, a
        ' coefficient of -1 flips their signs and 0 zeroes them.
        oVentas.ImporteBruto = oVentas.ImporteBruto * coeficienteValores
        oVentas.DescuentoRecargo = oVentas.DescuentoRecargo * coeficienteValores
        oVentas.Subtotal = oVentas.Subtotal * coeficienteValores
        oVentas.ImporteTotal = oVentas.ImporteTotal * coeficienteValores

        ' TotalIVA prints as 0 whenever TotalImpuestos is 0, which always happens after IVA is
        ' folded in above.
        TotalIVA = If(oVentas.TotalImpuestos = 0, 0D, TotalIVA) * coeficienteValores
        TotalImpuestosTodosOtros = TotalImpuestosTodosOtros * coeficienteValores

        Dim CategoriaIVA As String = String.Empty
        Dim reportParameters As List(Of ReportParameter) = New List(Of ReportParameter)

        Dim oSucursal As Brivitia.Entidades.Sucursal
        ' The branch of the sale, passed as a one-element array to the customer balance lookup
        ' below.
        oSucursal = (New Brivitia.Reglas.Sucursales).GetUna(oVentas.IdSucursal, False)

        ' Every value is passed as text; numbers and dates go through ToString, so they take the
        ' current culture's format.
        reportParameters.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
        reportParameters.Add(New ReportParameter("TelefonoEmpresa", Brivitia.Entidades.Usuario.Actual.Sucursal.Telefono))
        reportParameters.Add(New ReportParameter("DireccionEmpresa", Brivitia.Entidades.Usuario.Actual.Sucursal.Direccion))
        reportParameters.Add(New ReportParameter("TipoComprobante", oVentas.TipoComprobante.Descripcion))
        reportParameters.Add(New ReportParameter("Letra", oVentas.LetraComprobante))
        reportParameters.Add(New ReportParameter("CentroEmisor", oVentas.Impresora.CentroEmisor.ToString))
        reportParameters.Add(New ReportParameter("Numero", oVentas.NumeroComprobante.ToString))
        reportParameters.Add(New ReportParameter("Fecha", oVentas.Fecha.ToString()))
        ' Validity end date, Fecha plus the configured number of days; for example, 15 days after
        ' the sale date.
        reportParameters.Add(New ReportParameter("FechaHasta", oVentas.Fecha.AddDays(Publicos.DiasValidezPresupuesto).ToString()))
        reportParameters.Add(New ReportParameter("NombreYApellido", oVentas.Cliente.NombreCliente))
        reportParameters.Add(New ReportParameter("TipoYNroDocumento", oVentas.Cliente.CodigoCliente.ToString))
        reportParameters.Add(New ReportParameter("CategoriaIVA", oVentas.CategoriaFiscal.NombreCategoriaFiscal))
        reportParameters.Add(New ReportParameter("IdCategoriaFiscal", oVentas.CategoriaFiscal.IdCategoriaFiscal.ToString))
        reportParameters.Add(New ReportParameter("Direccion", oVentas.Direccion))
        reportParameters.Add(New ReportParameter("Telefono", oVentas.Cliente.Telefono + " " + oVentas.Cliente.Celular))
        reportParameters.Add(New ReportParameter("Localidad", oVentas.Localidad.NombreLocalidad + " - " + oVentas.Localidad.NombreProvincia))
        ' Hyphens are removed and a "0" is prepended; for example, "30-11111111-2" becomes
        ' "0301111111112". A customer with no Cuit makes Replace throw.
        reportParameters.Add(New ReportParameter("Cuit", "0" + oVentas.Cliente.Cuit.Replace("-", "")))
        reportParameters.Add(New ReportParameter("FormaPago", oVentas.FormaPago.NombreFormasPago))
        reportParameters.Add(New ReportParameter("FormaPagoDias", oVentas.FormaPago.Dias.ToString))
        reportParameters.Add(New ReportParameter("Observacion", oVentas.Observacion))
        reportParameters.Add(New ReportParameter("Vendedor", oVentas.Vendedor.NombreEmpleado))

        reportParameters.Add(New ReportParameter("Bruto", oVentas.ImporteBruto.ToString))
        reportParameters.Add(New ReportParameter("DescuentoRecargo", oVentas.DescuentoRecargo.ToString))
        reportParameters.Add(New ReportParameter("DescuentoRecargoPorc", oVentas.DescuentoRecargoPorc.ToString))
        reportParameters.Add(New ReportParameter("Subtotal", oVentas.Subtotal.ToString))
        reportParameters.Add(New ReportParameter("TotalIVA", TotalIVA.ToString))
        reportParameters.Add(New ReportParameter("TotalImpuestosVarios", TotalImpuestosTodosOtros.ToString))
        reportParameters.Add(New ReportParameter("Total", oVentas.ImporteTotal.ToString))
        reportParameters.Add(New ReportParameter("Kilos", oVentas.Kilos.ToString))

        ' IIf returns Object, hence the ToString; "0" decimals when quantities are whole numbers,
        ' otherwise "2".
        reportParameters.Add(New ReportParameter("DecimalesEnCantidad", IIf(Publicos.ProductoUtilizaCantidadesEnteras, "0", "2").ToString))
        reportParameters.Add(New ReportParameter("DecimalesEnPrecio", Brivitia.Reglas.Publicos.Facturacion.Redondeo.FacturacionDecimalesEnPrecio.ToString))
        reportParameters.Add(New ReportParameter("DecimalesEnTotalXProducto", Brivitia.Reglas.Publicos.Facturacion.Redondeo.FacturacionDecimalesEnTotalXProducto.ToString))

        reportParameters.Add(New ReportParameter("DescripcionAdicionalEmpresa", Brivitia.Reglas.Publicos.DescripcionAdicionalEmpresa.ToString))

        reportParameters.Add(New ReportParameter("eMail", Brivitia.Entidades.Usuario.Actual.Sucursal.Correo.ToString))
        reportParameters.Add(New ReportParameter("web", Publicos.DireccionWebEmpresa))

        Dim SaldoActual As Decimal = 0
        Dim SaldoContemplaHora = Brivitia.Reglas.Publicos.Facturacion.SaldoContemplaHora

        ' A balance stored on the sale takes priority; otherwise the balance is queried either
        ' with the default Date value or with the sale date, depending on
        ' SaldoTomaActualAlImprimir.
        If oVentas.SaldoActualCtaCte.HasValue Then
            SaldoActual = oVentas.SaldoActualCtaCte
        ElseIf Brivitia.Reglas.Publicos.Facturacion.SaldoTomaActualAlImprimir Then
            SaldoActual = (New Brivitia.Reglas.CuentasCorrientes).GetSaldoCliente({oSucursal}, oVentas.Cliente.IdCliente, New Date, SaldoContemplaHora, "TODOS", oVentas.TipoComprobante.GrabaLibro, Nothing, "", False, 0, 0)
        Else
            SaldoActual = (New Brivitia.Reglas.CuentasCorrientes).GetSaldoCliente({oSucursal}, oVentas.Cliente.IdCliente, oVentas.Fecha, SaldoContemplaHora, "TODOS", oVentas.TipoComprobante.GrabaLibro, Nothing, "", False, 0, 0)
        End If

        reportParameters.Add(New ReportParameter("SaldoActual", SaldoActual.ToString))
        reportParameters.Add(New ReportParameter("MuestraSaldo", Brivitia.Reglas.Publicos.Facturacion.Impresion.MuestraSaldoImpresion.ToString))


        reportParameters.Add(New ReportParameter("CotizacionDolar", oVentas.CotizacionDolar.ToString))
        ' Left keeps at most the first four characters of the locality id; for example, 12345
        ' gives "1234", and shorter ids pass unchanged.
        reportParameters.Add(New ReportParameter("CP", Left(oVentas.Cliente.IdLocalidad.ToString, 4)))

        Dim NombreReporte As String = String.Empty
        Dim DatasourceTituloProductos As String = String.Empty
        Dim DatasourceTituloObservaciones As String = String.Empty
        Dim ReporteEmbebido As Boolean = True

        ' Every branch of the Select below assigns NombreReporte, so this initial value is always
        ' replaced.
        NombreReporte = oVentas.TipoComprobante.Descripcion
        DatasourceTituloObservaciones = "SistemaDataSet_VentasObservaciones"
        ' The voucher-type id picks the report definition and the products dataset name the
        ' template expects.
        Select Case oVentas.TipoComprobante.IdTipoComprobante
            Case "PRESUP", "PRESUPUESTO"
                NombreReporte = "Brivitia.Win.Presupuesto.rdlc"
                DatasourceTituloProductos = "SistemaDataSet_VentasProductos"
            Case "REMITO", "DESHACE-REMITO", "CANCELA-REMITO", "DEV-REMITO"
                NombreReporte = "Brivitia.Win.Remito.rdlc"
                DatasourceTituloProductos = "SistemaDataSet_VentasProductos"
            ' The transport remit needs additional parameters for packages, declared value, batch
            ' and carrier.
            Case "REMITOTRANSP", "ENTREGAMERCAD"

                NombreReporte = "Brivitia.Win.RemitoTransportista_PI.rdlc"
                DatasourceTituloProductos = "SistemaDataSet_VentasProductos"
                reportParameters.Add(New ReportParameter("Bultos", oVentas.Bultos.ToString))
                reportParameters.Add(New ReportParameter("ValorDeclarado", oVentas.ValorDeclarado.ToString))
                reportParameters.Add(New ReportParameter("NumeroLote", oVentas.NumeroLote.ToString))
                reportParameters.Add(New ReportParameter("Transportista_Nombre", oVentas.Transportista.NombreTransportista))
                reportParameters.Add(New ReportParameter("Transportista_Direccion", oVentas.Transportista.DireccionTransportista))
                reportParameters.Add(New ReportParameter("Transportista_Localidad", oVentas.Transportista.NombreLocalidad))

                ' Carrier CUIT is formatted the same way as the customer's: hyphens removed and
                ' "0" prepended.
                reportParameters.Add(New ReportParameter("Transportista_CUIT", "0" + oVentas.Transportista.CuitTransportista.Replace("-", "")))
                reportParameters.Add(New ReportParameter("Transportista_CategoriaIVA", oVentas.Transportista.CategoriaFiscal.NombreCategoriaFiscal))
            Case "FACT", "NCRED", "NDEB", "PROFORMA", "DEV-PROFORMA", "COTIZACION", "DEV-COTIZACION", "NDEBCHEQRECH", "COTIZCHEQRECH"
                NombreReporte = "Brivitia.Win.Comprobante.rdlc"
                DatasourceTituloProductos = "SistemaDataSet_VentasProductos"
            ' Purchase vouchers use the "SistemaDataSet_ComprasProductos" dataset name while still
            ' receiving the sales product table built above.
            Case "FACTCOM", "NCREDCOM", "NDEBCOM", "REMITOCOM", "REMITOCOM-NC", "REMITOCOM-ND"
                NombreReporte = "Brivitia.Win.ComprobanteCompra.rdlc"
                DatasourceTituloProductos = "SistemaDataSet_ComprasProductos"
            Case Else
                DatasourceTituloProductos = "SistemaDataSet_VentasProductos"
                ' Only fully electronic types get the electronic template with CAE, barcode and
                ' IVA breakdown; pre-electronic and other types use the generic voucher template.
                If oVentas.TipoComprobante.EsElectronico And Not oVentas.TipoComprobante.EsPreElectronico Then
                    NombreReporte = "Brivitia.Win.eComprobante.rdlc"

                    Dim NombreLogo As String = Brivitia.Win.Publicos.NombreLogo
                    Dim img As New Brivitia.Reglas.ParametrosImagenes
                    Dim CodigoBarras As String

                    reportParameters.Add(New ReportParameter("CAE", oVentas.CAE))
                    reportParameters.Add(New ReportParameter("CAEVencimiento", oVentas.CAEVencimiento.ToString))
                    reportParameters.Add(New ReportParameter("EmpresaCUIT", Publicos.CuitEmpresa))
                    reportParameters.Add(New ReportParameter("NombreFantasia", Publicos.NombreFantasia))
                    reportParameters.Add(New ReportParameter("FechaInicioActividades", Publicos.FechaInicioActividades.ToString))
                    reportParameters.Add(New ReportParameter("IngresosBrutos", Publicos.IngresosBrutos))
                    reportParameters.Add(New ReportParameter("CategoriaFiscalEmpresaNombre", Publicos.CategoriaFiscalEmpresaNombre))
                    reportParameters.Add(New ReportParameter("NumeroDocumento", oVentas.Cliente.NroDocCliente.ToString))
                    reportParameters.Add(New ReportParameter("Logo", NombreLogo))
                    ' Decimal.Parse requires the company CUIT to be plain digits; a value with
                    ' hyphens makes it throw a FormatException.
                    CodigoBarras = New Publicos().GetCodigoBarrasFE(Decimal.Parse(Publicos.CuitEmpresa), oVentas.AFIPIdTipoComprobante, oVentas.CentroEmisor, oVentas.CAE, oVentas.CAEVencimiento)
                    reportParameters.Add(New ReportParameter("CodigoBarras", CodigoBarras))
                    reportParameters.Add(New ReportParameter("IdAFIPTipoComprobante", oVentas.AFIPIdTipoComprobante.ToString))
                    'Tendria que discriminar segun las alicuotas que se usan
                    If oVentas.CategoriaFiscal.IvaDiscriminado = False Or oCategoriaFiscal.IvaDiscriminado = False Then
                        reportParameters.Add(New ReportParameter("IVA0", "0"))
                        reportParameters.Add(New ReportParameter("IVA105", "0"))
                        reportParameters.Add(New ReportParameter("IVA210", "0"))
                        reportParameters.Add(New ReportParameter("IVA270", "0"))
                    Else
                        reportParameters.Add(New ReportParameter("IVA0", oVentas.TotalIVA(0).ToString))
                        reportParameters.Add(New ReportParameter("IVA105", (oVentas.TotalIVA(10.5D) * coeficienteValores).ToString))
                        reportParameters.Add(New ReportParameter("IVA210", (oVentas.TotalIVA(21) * coeficienteValores).ToString))
                        reportParameters.Add(New ReportParameter("IVA270", (oVentas.TotalIVA(27) * coeficienteValores).ToString))
                    End If
                Else
                    NombreReporte = "Brivitia.Win.Comprobante.rdlc"

                End If
        End Select
        'NOMBRE DE REPORTE DESDE LA BASE
        If oTipoComprobante.ArchivoAImprimir <> String.Empty And oTipoComprobante.ArchivoAImprimir.Contains(";") = False Then
            ' A per-type file name replaces the built-in choice only when it holds a single name
            ' with no ';'; for example, "Factura.rdlc" not embedded becomes
            ' "Reportes\Factura.rdlc".
            NombreReporte = oTipoComprobante.ArchivoAImprimir
            ReporteEmbebido = oTipoComprobante.ArchivoAImprimirEmbebido
            If ReporteEmbebido = False Then
                NombreReporte = "Reportes\" & oTipoComprobante.ArchivoAImprimir
            End If
        End If

        ' Products and observations go in as the two datasets of the two-table Run.
        Run(NombreReporte, _
            DatasourceTituloProductos, dtVentasProductos, _
            DatasourceTituloObservaciones, dtVentaObservaciones, _
            reportParameters, ReporteEmbebido, nombreComprobante)
    End Sub

#Region "Expensas"

    ''' <summary>
    ''' Builds the expense statement: it copies and renames the input tables to the dataset names
    ''' the report expects, splits the concepts into two columns, totals them and renders through
    ''' the ten-table Run.
    ''' </summary>
    Public Sub Exportar(ByVal dtExpensas As DataTable, ByVal dtConceptos As DataTable, ByVal dtAdicionales As DataTable, ByVal dtVoucher As DataTable, ByVal dtConceptoDetalle As DataTable, ByVal periodoLiquidacion As String, archivoDestino As String)
        Dim ds As New DataSet
        ' Copy takes schema and rows, so renaming the copies leaves the caller's tables untouched.
        Dim dtCargos As DataTable = dtExpensas.Copy
        dtCargos.TableName = "SistemaDataSet_Cargos"
        ds.Tables.Add(dtCargos)

        ' Clone copies only the schema; the two empty tables receive the rows for the first and
        ' second concept columns.
        Dim dtConceptos1 As DataTable = dtConceptos.Clone
        Dim dtConceptos5 As DataTable = dtConceptos.Clone

        ' Half the concept count, truncated; for example, 7 rows give 3.
        Dim limite As Integer = Decimal.ToInt32(CDec(dtConceptos.Rows.Count) / 2)
        Dim limiteActual As Integer = 0
        Dim newRow As DataRow
        Dim totalGeneralConceptos As Decimal = 0

        Dim controlarCantLineas As Boolean = True
        Dim lastRubro As Integer = 0
        Dim lastRubroDesc As String = String.Empty

        ' Rows go to the first column until more than limite rows have been placed and
        ' IdRubroConcepto changes; from then on every remaining row goes to the second column. For
        ' example, rubros 1,1,2,2,2,3,3 with limite 3 put five rows in the first column and two in
        ' the second, so one rubro is never split.
        For Each dr As DataRow In dtConceptos.Rows

            If limite < limiteActual Then
                If Integer.Parse(dr.Item("IdRubroConcepto").ToString) <> lastRubro Then
                    controlarCantLineas = False
                End If
            End If
            If controlarCantLineas Then
                newRow = dtConceptos1.NewRow
                newRow.ItemArray = dr.ItemArray
                dtConceptos1.Rows.Add(newRow)
            Else
                newRow = dtConceptos5.NewRow
                newRow.ItemArray = dr.ItemArray
                dtConceptos5.Rows.Add(newRow)
            End If

            limiteActual += 1

            ' Integer.Parse throws if IdRubroConcepto is empty or not numeric.
            lastRubro = Integer.Parse(dr.Item("IdRubroConcepto").ToString)
            lastRubroDesc = dr.Item("NombreRubroConcepto").ToString
            ' The total covers every concept, whatever column it lands in.
            totalGeneralConceptos += Decimal.Parse(dr.Item("ImporteALiquidar").ToString)
        Next

        Dim dtConceptos11 As DataTable = dtConceptos1.Copy
        dtConceptos11.TableName = "SistemaDataSet_Conceptos"
        ds.Tables.Add(dtConceptos11)

        Dim dtConceptos51 As DataTable = dtConceptos5.Copy
        dtConceptos51.TableName = "SistemaDataSet_Conceptos1"
        ds.Tables.Add(dtConceptos51)

        Dim dt3 As DataTable = dtAdicionales.Copy
        dt3.TableName = "SistemaDataSet_Adicionales"
        ds.Tables.Add(dt3)

        Dim dtVouchers As DataTable = dtVoucher.Copy
        dtVouchers.TableName = "SistemaDataSet_Voucher"
        ds.Tables.Add(dtVouchers)

        ' The same adicionales rows are copied under two more names so that each stub subreport
        ' can ask for its own dataset.
        Dim dt3Cobrador As DataTable = dtAdicionales.Copy
        dt3Cobrador.TableName = "SistemaDataSet_AdicionalesTalonCobrador"
        ds.Tables.Add(dt3Cobrador)

        Dim dt3TalonEmpresa As DataTable = dtAdicionales.Copy
        dt3TalonEmpresa.TableName = "SistemaDataSet_AdicionalesTalonEmpresa"
        ds.Tables.Add(dt3TalonEmpresa)

        ' Empty table with no columns, so the infracciones dataset name exists but carries no
        ' data.
        Dim dtInfr As DataTable = New DataTable
        dtInfr.TableName = "SistemaDataSet_Infracciones"
        ds.Tables.Add(dtInfr)

        Dim dt4 As DataTable = dtConceptoDetalle.Copy
        dt4.TableName = "SistemaDataSet_DetalleConcepto"
        ds.Tables.Add(dt4)

        Dim reportParameters As List(Of ReportParameter) = New List(Of ReportParameter)

        reportParameters.Add(New ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreFantasia))
        reportParameters.Add(New ReportParameter("PeriodoLiquidacion", periodoLiquidacion))
        ' Always two decimals; for example, 1234.5 becomes "1234.50".
        reportParameters.Add(New ReportParameter("TotalGeneralConceptos", totalGeneralConceptos.ToString("##0.00")))
        reportParameters.Add(New ReportParameter("TelefonoEmpresa", Brivitia.Entidades.Usuario.Actual.Sucursal.Telefono))
        reportParameters.Add(New ReportParameter("DireccionClienteEmpresa", Brivitia.Reglas.Publicos.DireccionEmpresa))
        Dim NombreLogo As String = Brivitia.Win.Publicos.NombreLogo
        reportParameters.Add(New ReportParameter("Logo", NombreLogo))
        Dim ReporteEmbebido As Boolean = True

        Dim NombreReporte As String

        ''NOMBRE BD
        Dim oTipoComprobante As Brivitia.Entidades.TipoComprobanteLetra
        ' The "EXPENSA" and "X" settings can replace the default embedded template; unlike the
        ' sale path, a ';' in the name is not checked.
        oTipoComprobante = New Brivitia.Reglas.TiposComprobantesLetras().GetUno("EXPENSA", "X")
        NombreReporte = "Brivitia.CysaBex.Win.CargosPorNave.rdlc"
        If oTipoComprobante.ArchivoAImprimir <> String.Empty Then
            NombreReporte = oTipoComprobante.ArchivoAImprimir
            ReporteEmbebido = oTipoComprobante.ArchivoAImprimirEmbebido
            If ReporteEmbebido = False Then
                NombreReporte = "Reportes\" & oTipoComprobante.ArchivoAImprimir
            End If
        End If

        ' q and the row counters are reset so every export starts again from the first concept and row.
        limiteActual = 0
        q = 0
        i = 0 : j = 0 : k = 0 : l = 0
        ' Argument order sets the fields: Conceptos to _ds, Adicionales to _ds2, Conceptos1 to
        ' _ds3, Voucher to _ds4, talon cobrador to _ds5, talon empresa to _ds6, Infracciones to
        ' _ds7 and DetalleConcepto to _ds8.
        Run(NombreReporte, dtCargos, dtConceptos11, dt3, dtConceptos51, _
            dtVouchers, dt3Cobrador, dt3TalonEmpresa, dtInfr, dt4, reportParameters, ReporteEmbebido, archivoDestino)

    End Sub


    ''' <summary>
    ''' Handler added by the single-table Run. It compares the first requested dataset name with the
    ''' names in the _ds fields. The concept subreport receives both columns, and the others receive
    ''' the rows of their table whose IdExpensa matches master row i, j, k or l. It does not advance
    ''' those counters, so while they stay unchanged, repeated calls return the same slice.
    ''' </summary>
    Public Sub MySubReportProcessing(sender As Object, e As SubreportProcessingEventArgs)

        If e.DataSourceNames(0) = _ds.Name Then
            e.DataSources.Add(_ds)
            e.DataSources.Add(_ds3)
        End If



        If e.DataSourceNames(0) = _ds2.Name Then
            Dim localreport As LocalReport = sender

            Dim dtTemp As DataTable = _ds2.Value
            ' The sender is the LocalReport raising the event, and the master table is found
            ' through it by _dsBase.Name.
            Dim dt As DataTable = localreport.DataSources(_dsBase.Name).Value
            ' Builds a filter such as "IdExpensa = 17"; the number is inserted as a literal, so
            ' this relies on IdExpensa being numeric.
            Dim rows() As DataRow = dtTemp.Select("IdExpensa = " + dt.Rows(i)("IdExpensa").ToString)
            Dim newDt As DataTable = dtTemp.Clone
            Dim newRow As DataRow
            For Each dr As DataRow In rows
                newRow = newDt.NewRow
                newRow.ItemArray = dr.ItemArray
                newDt.Rows.Add(newRow)
            Next

            Dim nvoRepDataSource As New ReportDataSource
            nvoRepDataSource.Name = newDt.TableName
            nvoRepDataSource.Value = newDt
            e.DataSources.Add(nvoRepDataSource)

        End If

        If e.DataSourceNames(0) = _ds4.Name Then
            Dim localreport As LocalReport = sender

            Dim dtTemp As DataTable = _ds4.Value
            Dim dt As DataTable = localreport.DataSources(_dsBase.Name).Value
            Dim rows() As DataRow = dtTemp.Select("IdExpensa = " + dt.Rows(j)("IdExpensa").ToString)
            Dim newDt As DataTable = dtTemp.Clone
            Dim newRow As DataRow
            For Each dr As DataRow In rows
                newRow = newDt.NewRow
                newRow.ItemArray = dr.ItemArray
                newDt.Rows.Add(newRow)
            Next

            Dim nvoRepDataSource As New ReportDataSource
            nvoRepDataSource.Name = newDt.TableName
            nvoRepDataSource.Value = newDt
            e.DataSources.Add(nvoRepDataSource)

        End If

        If e.DataSourceNames(0) = _ds5.Name Then
            Dim localreport As LocalReport = sender

            Dim dtTemp As DataTable = _ds5.Value
            Dim dt As DataTable = localreport.DataSources(_dsBase.Name).Value
            Dim rows() As DataRow = dtTemp.Select("IdExpensa = " + dt.Rows(k)("IdExpensa").ToString)
            Dim newDt As DataTable = dtTemp.Clone
            Dim newRow As DataRow
            For Each dr As DataRow In rows
                newRow = newDt.NewRow
                newRow.ItemArray = dr.ItemArray
                newDt.Rows.Add(newRow)
            Next

            Dim nvoRepDataSource As New ReportDataSource
            nvoRepDataSource.Name = newDt.TableName
            nvoRepDataSource.Value = newDt
            e.DataSources.Add(nvoRepDataSource)

        End If

        If e.DataSourceNames(0) = _ds6.Name Then
            Dim localreport As LocalReport = sender

            Dim dtTemp As DataTable = _ds6.Value
            Dim dt As DataTable = localreport.DataSources(_dsBase.Name).Value
            Dim rows() As DataRow = dtTemp.Select("IdExpensa = " + dt.Rows(l)("IdExpensa").ToString)
            Dim newDt As DataTable = dtTemp.Clone
            Dim newRow As DataRow
            For Each dr As DataRow In rows
                newRow = newDt.NewRow
                newRow.ItemArray = dr.ItemArray
                newDt.Rows.Add(newRow)
            Next

            Dim nvoRepDataSource As New ReportDataSource
            nvoRepDataSource.Name = newDt.TableName
            nvoRepDataSource.Value = newDt
            e.DataSources.Add(nvoRepDataSource)

        End If

    End Sub

    ''' <summary>
    ''' Handler added by the ten-table Run. Each branch serves one dataset and advances its own
    ''' counter, so each subreport kind walks the master rows in render order. For example, with
    ''' master IdExpensa values 5 and 9, the first adicionales request gets rows for 5 and the
    ''' second gets rows for 9. More requests than master rows make dt.Rows(i) throw.
    ''' </summary>
    Public Sub MySubReportProcessing2(sender As Object, e As SubreportProcessingEventArgs)

        If e.DataSourceNames(0) = _ds.Name Then
            Dim oReporte As LocalReport = sender
            ' Removing before adding keeps SubSubReporte registered exactly once, even though this
            ' branch runs for every concept subreport instance.
            RemoveHandler oReporte.SubreportProcessing, AddressOf SubSubReporte
            AddHandler oReporte.SubreportProcessing, AddressOf SubSubReporte

            ' The concept subreport receives both columns at once; SubSubReporte merges them in
            ' the same order.
            e.DataSources.Add(_ds)
            e.DataSources.Add(_ds3)
        End If

        If e.DataSourceNames(0) = _ds2.Name Then
            Dim subObservation As LocalReport = sender

            Dim dtTemp As DataTable = _ds2.Value
            Dim dt As DataTable = subObservation.DataSources(_dsBase.Name).Value
            Dim rows() As DataRow = dtTemp.Select("IdExpensa = " + dt.Rows(i)("IdExpensa").ToString)
            ' Clone keeps the TableName, so the filtered table is offered under the name the
            ' subreport requested.
            _dtAdicionales = dtTemp.Clone
            Dim newRow As DataRow
            For Each dr As DataRow In rows
                newRow = _dtAdicionales.NewRow
                newRow.ItemArray = dr.ItemArray
                _dtAdicionales.Rows.Add(newRow)
            Next

            Dim reportDataSource As New ReportDataSource(_dtAdicionales.TableName, _dtAdicionales)
            e.DataSources.Add(reportDataSource)
            ' Moves to the next master row for the next adicionales instance.
            i += 1

        End If


        If e.DataSourceNames(0) = _ds4.Name Then
            Dim localreport As LocalReport = sender
            Dim dtTemp As DataTable = _ds4.Value
            Dim dt As DataTable = localreport.DataSources(_dsBase.Name).Value
            Dim rows() As DataRow = dtTemp.Select("IdExpensa = " + dt.Rows(j)("IdExpensa").ToString)
            Dim newDt As DataTable = dtTemp.Clone
            Dim newRow As DataRow
            For Each dr As DataRow In rows
                newRow = newDt.NewRow
                newRow.ItemArray = dr.ItemArray
                newDt.Rows.Add(newRow)
            Next

            Dim nvoRepDataSource As New ReportDataSource
            nvoRepDataSource.Name = newDt.TableName
            nvoRepDataSource.Value = newDt
            e.DataSources.Add(nvoRepDataSource)
            ' Moves to the next master row for the next voucher subreport instance.
            j += 1

        End If

        If e.DataSourceNames(0) = _ds5.Name Then
            Dim localreport As LocalReport = sender
            Dim dtTemp As DataTable = _ds5.Value
            Dim dt As DataTable = localreport.DataSources(_dsBase.Name).Value
            Dim rows() As DataRow = dtTemp.Select("IdExpensa = " + dt.Rows(k)("IdExpensa").ToString)
            Dim newDt As DataTable = dtTemp.Clone
            Dim newRow As DataRow
            For Each dr As DataRow In rows
                newRow = newDt.NewRow
                newRow.ItemArray = dr.ItemArray
                newDt.Rows.Add(newRow)
            Next

            Dim nvoRepDataSource As New ReportDataSource
            nvoRepDataSource.Name = newDt.TableName
            nvoRepDataSource.Value = newDt
            e.DataSources.Add(nvoRepDataSource)
            ' Moves to the next master row for the next collector stub instance.
            k += 1

        End If

        If e.DataSourceNames(0) = _ds6.Name Then
            Dim localreport As LocalReport = sender
            Dim dtTemp As DataTable = _ds6.Value
            Dim dt As DataTable = localreport.DataSources(_dsBase.Name).Value
            Dim rows() As DataRow = dtTemp.Select("IdExpensa = " + dt.Rows(l)("IdExpensa").ToString)
            Dim newDt As DataTable = dtTemp.Clone
            Dim newRow As DataRow
            For Each dr As DataRow In rows
                newRow = newDt.NewRow
                newRow.ItemArray = dr.ItemArray
                newDt.Rows.Add(newRow)
            Next

            Dim nvoRepDataSource As New ReportDataSource
            nvoRepDataSource.Name = newDt.TableName
            nvoRepDataSource.Value = newDt
            e.DataSources.Add(nvoRepDataSource)
            ' Moves to the next master row for the next company stub instance.
            l += 1

        End If

    End Sub


    ''' <summary>
    ''' Builds the file name from the company CUIT, type abbreviation, letter, issue point (4
    ''' digits) and number (8 digits); for example, "FC", "A", 3 and 125 give
    ''' "&lt;ruta&gt;\&lt;cuit&gt;_FC_A_0003_00000125.pdf". It exports the PDF and, if enabled,
    ''' mails it.
    ''' </summary>
    Public Shared Sub ArmarDocumento(venta As Brivitia.Entidades.Venta, asunto As String, cuerpo As String)
        Dim oExportarPDF As New ExportarPDF
        Dim _ruta = New Brivitia.CysaBex.Reglas.Parametros().GetValorPD(Brivitia.CysaBex.Entidades.Parametro.Parametros.RutaComprobantesElectronicos.ToString(), String.Empty)
        Dim lista As New List(Of String)
        Dim Direcciones() As String

        Dim _nombreFile = _ruta + "\" + Publicos.CuitEmpresa + "_" + venta.TipoComprobante.DescripcionAbrev + "_" + venta.LetraComprobante + "_" + venta.CentroEmisor.ToString("0000") + "_" + venta.NumeroComprobante.ToString("00000000") + ".pdf"

        ' The name above uses the caller's fields; the export uses this reloaded sale, so the
        ' totals changes made by Exportar affect only the reloaded copy.
        venta = New Reglas.Ventas().GetUna(venta.IdSucursal, venta.TipoComprobante.IdTipoComprobante, venta.LetraComprobante, venta.CentroEmisor, venta.NumeroComprobante)
        oExportarPDF.Exportar(venta, _nombreFile)

        If (Brivitia.Reglas.Publicos.EnviaMailComprobanteElectronico) Then
            If Not String.IsNullOrEmpty(venta.Cliente.CorreoElectronico) Then
                lista.Clear()

                ' Addresses are split on ';' and added as-is, without trimming; for example,
                ' "a;b;" adds "a", "b" and an empty entry.
                Direcciones = venta.Cliente.CorreoElectronico.ToString.Split(";"c)
                For x As Integer = 0 To (Direcciones.Length - 1)
                    lista.Add(Direcciones(x))
                Next

                ' The configured company address is always added to the recipients as well.
                lista.Add(Publicos.MailDireccion)
                Dim oMail As New Brivitia.Win.MailSSS
                ' The mail is created, the PDF written above is attached, and then it is sent, in
                ' that order.
                oMail.CrearMail(lista.ToArray, asunto, cuerpo, Nothing, Nothing)
                oMail.AgregarAdjunto(_nombreFile)
                oMail.EnviarMail()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Renders a listing from a single table named "Embarcaciones", with company and branch data as
    ''' parameters; the "RECUPERO" and "X" settings can replace the default template.
    ''' </summary>
    Public Sub Exportar(ByVal dtEmbarcaciones As DataTable, PeriodoLiquidacion As String, archivoDestino As String)
        Dim ds As New DataSet
        Dim dt1 As DataTable = dtEmbarcaciones.Copy
        dt1.TableName = "Embarcaciones"

        ds.Tables.Add(dt1)

        Dim reportParameters As List(Of ReportParameter) = New List(Of ReportParameter)

        reportParameters.Add(New ReportParameter("NombreEmpresa", Publicos.NombreEmpresa))
        reportParameters.Add(New ReportParameter("CUIT", Publicos.CuitEmpresa))
        reportParameters.Add(New ReportParameter("Direccion", Brivitia.Entidades.Usuario.Actual.Sucursal.Direccion))
        reportParameters.Add(New ReportParameter("Localidad", Brivitia.Entidades.Usuario.Actual.Sucursal.Localidad.IdLocalidad.ToString))
        reportParameters.Add(New ReportParameter("NomLocalidad", Brivitia.Entidades.Usuario.Actual.Sucursal.Localidad.NombreLocalidad))
        reportParameters.Add(New ReportParameter("Telefono", Brivitia.Entidades.Usuario.Actual.Sucursal.Telefono))

        reportParameters.Add(New ReportParameter("PeriodoLiquidacion", PeriodoLiquidacion))


        Dim oTipoComprobante As Brivitia.Entidades.TipoComprobanteLetra
        oTipoComprobante = New Brivitia.Reglas.TiposComprobantesLetras().GetUno("RECUPERO", "X")
        Dim NombreReporte As String = "Brivitia.CysaBex.Win.Cargos.rdlc"
        Dim ReporteEmbebido As Boolean = True
        If oTipoComprobante.ArchivoAImprimir <> String.Empty Then
            NombreReporte = oTipoComprobante.ArchivoAImprimir
            ReporteEmbebido = oTipoComprobante.ArchivoAImprimirEmbebido
            If ReporteEmbebido = False Then
                NombreReporte = "Reportes\" & oTipoComprobante.ArchivoAImprimir
            End If
        End If

        ' The single-table Run registers MySubReportProcessing for any subreports in the chosen
        ' template.
        Run(NombreReporte, dt1, reportParameters, ReporteEmbebido, archivoDestino)
    End Sub

    ''' <summary>
    ''' q walks the rows of _ds (the first-column concepts) and then those of _ds3 (the second
    ''' column) in order, one step per detail subreport. The n-th detail subreport therefore gets
    ''' the detail of the n-th concept.
    ''' </summary>
    Public Sub SubSubReporte(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)
        ' Only the concept-detail dataset is answered here; other requests are left to the other
        ' handlers.
        If e.DataSourceNames(0) = _ds8.Name Then
            Dim reporteSubSub As LocalReport = sender
            Dim dtTemp As DataTable = _ds8.Value
            ' Rebuilt on each call as the first column followed by the second, so q indexes the
            ' same order in which the concept rows were split.
            Dim dt As DataTable = CType(_ds.Value, DataTable).Copy()
            For Each fila As DataRow In CType(_ds3.Value, DataTable).Rows
                dt.ImportRow(fila)
            Next
            Dim dt3 As DataTable
            Dim newDSSubSub As New ReportDataSource

            dt3 = dtTemp.Clone
            Dim rows() As DataRow

            Dim newRow As DataRow
            Dim oConcepto As New Brivitia.Entidades.Concepto
            ' Past the last concept, an empty table with the detail schema is still returned.
            If q < dt.Rows.Count Then
                ' Detail rows are given only when the concept's ImprimeDetalleComprobante is set;
                ' otherwise the subreport gets an empty table.
                oConcepto = (New Brivitia.Reglas.Conceptos).GetUno(Integer.Parse(dt.Rows(q)("IdConcepto").ToString))

                If oConcepto.ImprimeDetalleComprobante Then
                    ' Matches by concept name, with single quotes doubled for the filter syntax;
                    ' for example, Muelle 'A' becomes 'Muelle ''A'''.
                    rows = dtTemp.Select("NombreConcepto = '" & dt.Rows(q)("NombreConcepto").ToString.Replace("'", "''") & "'")

                    For Each dr As DataRow In rows
                        newRow = dt3.NewRow
                        newRow.ItemArray = dr.ItemArray
                        dt3.Rows.Add(newRow)
                    Next
                End If

            End If


            ' The name matches the "SistemaDataSet_DetalleConcepto" table passed as the eighth
            ' subreport table.
            newDSSubSub = New ReportDataSource("SistemaDataSet_DetalleConcepto", dt3)
            e.DataSources.Add(newDSSubSub)

            ' Advances even when no detail was given, so the next detail subreport stays aligned
            ' with the next concept.
            q += 1

        End If
    End Sub


#End Region


End Class
