Imports Brivitia.Controles

''' <summary>
''' The owners' account statement with the expenses breakdown as its menu entry opens it: an owner with a settled expense
''' for a lot (the lot's share, an extra charge and the late-payment interest) partly paid by a receipt is chosen by code,
''' with the salesperson filter, and the search lists the expense's unpaid balance broken down in proportion, and the
''' receipt; the receipt's button prints it again in the report viewer.
''' </summary>
<Collection("sicap_win")>
Public Class CuentaCorrientePropietariosTests

    ''' <summary>Clicks the row's "Ver" button as the grid does (its ClickCellButton on the cell).</summary>
    Private Shared Sub PresionarVer(ByVal grilla As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal fila As Infragistics.Win.UltraWinGrid.UltraGridRow)
        GetType(Infragistics.Win.UltraWinGrid.UltraGrid).GetMethod("RaiseClickCellButton", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(grilla, {fila.Cells("Ver")})
    End Sub

    <Fact>
    Public Sub ElPropietarioVeSuSaldoConElDesgloseDeLaExpensaYReimprimeElRecibo()
        SqlPrueba.Ejecutar("INSERT INTO Empleados (IdEmpleado, NombreEmpleado) VALUES (5, 'Vendedor Cinco')")
        SqlPrueba.Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, IdCategoria, Activo, IdLocalidad, IdVendedor) VALUES (71, 7171, 'Lopez Saldo', 'DNI', 17000071, 1, 1, 1, 5)")
        ' The lot no longer pays expenses (so the settlement of the other tests leaves it out); its past expense stays.
        SqlPrueba.Ejecutar("INSERT INTO Inmuebles (IdInmueble, Direccion, Superficie, CoefParticipacion, IdTipoInmueble, IdSector, PagaExpensas) VALUES (71, 'Manzana 71', 600, 10, 'CASA', 'NORTE', 0)")
        SqlPrueba.Ejecutar("INSERT INTO Liquidaciones (PeriodoLiquidacion, TotalLiquidacion, FechaLiquidacion) VALUES (201801, 10000, '2018-02-01')")
        SqlPrueba.Ejecutar("INSERT INTO Expensas (IdExpensa, PeriodoLiquidacion, IdInmueble, CoefParticipacion, ExpensasInmueble, idCliente, NombreCliente) VALUES (2018010071, 201801, 71, 10, 1000, 71, 'Lopez Saldo')")
        SqlPrueba.Ejecutar("INSERT INTO ExpensasAdicionales (IdExpensa, IdAdicional, NombreAdicional, ImporteAdicional) VALUES (2018010071, 5, 'Seguridad', 200)")
        SqlPrueba.Ejecutar("INSERT INTO ExpensasAdicionales (IdExpensa, IdAdicional, NombreAdicional, ImporteAdicional) VALUES (2018010071, 100, 'Interés punitorio', 50)")
        For Each v In {New With {.Tipo = "EXPENSA", .Numero = 2018010071L, .Importe = 1250D, .Saldo = 500D}, New With {.Tipo = "RECIBO", .Numero = 15L, .Importe = -750D, .Saldo = 0D}}
            SqlPrueba.Ejecutar("INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Fecha, FechaVencimiento, IdCliente, ImporteTotal, Saldo, Referencia)" &
                               " VALUES (1, @p0, 'X', 1, @p1, '2018-02-01', '2018-02-28', 71, @p2, @p3, '71')", v.Tipo, v.Numero, v.Importe, v.Saldo)
            SqlPrueba.Ejecutar("INSERT INTO CuentasCorrientesPagos (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Cuota, FechaEmision, FechaVencimiento, ImporteCuota, SaldoCuota," &
                               " IdTipoComprobante2, Letra2, CentroEmisor2, NumeroComprobante2) VALUES (1, @p0, 'X', 1, @p1, 1, '2018-02-01', '2018-02-28', @p2, @p3, 'EXPENSA', 'X', 1, 2018010071)",
                               v.Tipo, v.Numero, v.Importe, v.Saldo)
        Next

        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("InfCtaCteDetalleClientesDesgloseExpensas")
            Ctl(Of System.Windows.Forms.CheckBox)(f, "chbCliente").Checked = True
            Dim codigo = Ctl(Of Buscador2)(f, "bscCodigoCliente")
            codigo.Text = "7171"
            codigo.PresionarBoton()
            Application.DoEvents()
            Assert.Equal("Lopez Saldo", Ctl(Of Buscador2)(f, "bscCliente").Text)
            Ctl(Of System.Windows.Forms.RadioButton)(f, "optTodos").Checked = True
            ' The salesperson filter takes the owner's current salesperson, the first (and only) one of its combo.
            Ctl(Of System.Windows.Forms.CheckBox)(f, "chbVendedor").Checked = True
            Ctl(Of System.Windows.Forms.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            Assert.Empty(d.Mensajes)

            Dim grilla = Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle")
            Dim filas = CType(grilla.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
            Assert.Equal({"EXPENSA", "RECIBO"}, filas.Select(Function(r) r("IdTipoComprobante").ToString()).OrderBy(Function(t) t).ToArray())
            Dim expensa = filas.Single(Function(r) r("IdTipoComprobante").ToString() = "EXPENSA")
            Assert.Equal(71, CInt(expensa("IdInmueble")))
            Assert.Equal("Vendedor Cinco", expensa("NombreVendedor").ToString())
            Assert.Equal(500D, CDec(expensa("SaldoCuota")))
            ' The unpaid 500 of 1250 (40 %) of the lot's share 1000, the extra charge 200 and the interest 50.
            Assert.Equal({400D, 80D, 20D}, {CDec(expensa("SaldoExpensasProp")), CDec(expensa("SaldoAdicionalProp")), CDec(expensa("SaldoInteresesProp"))})
            Assert.Equal(71, CInt(filas.Single(Function(r) r("IdTipoComprobante").ToString() = "RECIBO")("IdInmueble")))

            ' The receipt's "Ver" button prints it again: its installment (the expense it pays) in the report viewer.
            Dim verFila = Sub(tipo As String) PresionarVer(grilla, grilla.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().Single(Function(r) r.Cells("IdTipoComprobante").Value.ToString() = tipo))
            Dim datos As DataTable = Nothing
            Using visor As New Dialogo(Of Brivitia.Win.VisorReportes)(Sub(v) datos = CType(v.rvReporte.LocalReport.DataSources("SistemaDataSet_CuentasCorrientesPagos").Value, DataTable))
                verFila("RECIBO")
            End Using
            Assert.Empty(d.Mensajes)
            Assert.Equal(2018010071L, CLng(Assert.Single(datos.Rows.Cast(Of DataRow)())("NumeroComprobante2")))
            ' An expense is no sale: its button says so.
            verFila("EXPENSA")
            Application.DoEvents()
            Assert.Equal({"No existe el comprobante EXPENSA X 1-2018010071"}, d.Mensajes)
            f.Close()
        End Using
    End Sub

    ''' <summary>
    ''' A fiscal sale on an owner's account is printed again from its "Ver" button as a non-fiscal copy on the fiscal printer
    ''' of the parameters (the stand-in printer on COM7 of a scratch folder); a non-fiscal one in the report viewer.
    ''' </summary>
    <Fact>
    Public Sub UnaVentaSeReimprimeEnLaImpresoraFiscalOEnElVisorSegunSuTipo()
        SqlPrueba.Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, IdCategoria, Activo, IdLocalidad) VALUES (72, 7272, 'Diaz Factura', 'DNI', 17000072, 1, 1, 1)")
        SqlPrueba.Ejecutar("INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, Grupo, EsPreElectronico, EsAnticipo, EsRecibo, GrabaLibro, EsFiscal) VALUES ('FACTURA', 'Factura', 'FACTURA', 0, 0, 0, 1, 1)")
        SqlPrueba.Ejecutar("INSERT INTO TiposComprobantes (IdTipoComprobante, DescripcionAbrev, Grupo, EsPreElectronico, EsAnticipo, EsRecibo, GrabaLibro, EsFiscal) VALUES ('NOTADEBITO', 'Nota de débito', 'NOTADEBITO', 0, 0, 0, 0, 0)")
        For Each v In {New With {.Tipo = "FACTURA", .Numero = 99, .Producto = "Alquiler de quincho"}, New With {.Tipo = "NOTADEBITO", .Numero = 100, .Producto = "Llave extra"}}
            SqlPrueba.Ejecutar("INSERT INTO Ventas (IdSucursal, IdTipoComprobante, LetraComprobante, CentroEmisor, NumeroComprobante, Fecha, IdCliente, ImporteTotal) VALUES (1, @p0, 'B', 1, @p1, '2018-03-01', 72, 150)", v.Tipo, v.Numero)
            SqlPrueba.Ejecutar("INSERT INTO VentasProductos (IdSucursal, IdTipoComprobante, LetraComprobante, CentroEmisor, NumeroComprobante, Orden, IdProducto, NombreProducto, Cantidad, Precio, Alicuota)" &
                               " VALUES (1, @p0, 'B', 1, @p1, 1, 'P1', @p2, 1, 150, 21)", v.Tipo, v.Numero, v.Producto)
            SqlPrueba.Ejecutar("INSERT INTO CuentasCorrientes (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Fecha, FechaVencimiento, IdCliente, ImporteTotal, Saldo) VALUES (1, @p0, 'B', 1, @p1, '2018-03-01', '2018-03-31', 72, 150, 150)", v.Tipo, v.Numero)
            SqlPrueba.Ejecutar("INSERT INTO CuentasCorrientesPagos (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, Cuota, FechaEmision, FechaVencimiento, ImporteCuota, SaldoCuota) VALUES (1, @p0, 'B', 1, @p1, 1, '2018-03-01', '2018-03-31', 150, 150)", v.Tipo, v.Numero)
        Next
        SqlPrueba.Ejecutar("INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'IMPRESORAFISCALMODELO', 'Modelo de la impresora fiscal', 'HASAR_715')")
        SqlPrueba.Ejecutar("INSERT INTO Parametros (IdEmpresa, IdParametro, DescripcionParametro, ValorParametro) VALUES (1, 'IMPRESORAFISCALPUERTO', 'Puerto de la impresora fiscal', '7')")

        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "sicap-fiscal-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Dim anterior As String = Directory.GetCurrentDirectory()
        Using d As New Dialogos(), impresora As New FiscalPrinterStandIn.ImpresoraFiscalSimulada(Path.Combine(carpeta, "COM7"))
            Dim f = PantallaMenu.Abrir(Of Form)("InfCtaCteDetalleClientesDesgloseExpensas")
            Ctl(Of System.Windows.Forms.CheckBox)(f, "chbCliente").Checked = True
            Dim codigo = Ctl(Of Buscador2)(f, "bscCodigoCliente")
            codigo.Text = "7272"
            codigo.PresionarBoton()
            Ctl(Of System.Windows.Forms.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            Dim grilla = Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle")
            Dim filas = grilla.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().ToList()
            Dim lineas As DataTable = Nothing
            Using visor As New Dialogo(Of Brivitia.Win.VisorReportes)(Sub(v) lineas = CType(v.rvReporte.LocalReport.DataSources("SistemaDataSet_VentasProductos").Value, DataTable))
                PresionarVer(grilla, filas.Single(Function(r) r.Cells("IdTipoComprobante").Value.ToString() = "NOTADEBITO"))
            End Using
            Assert.Equal("Llave extra", Assert.Single(lineas.Rows.Cast(Of DataRow)())("NombreProducto").ToString())
            Dim fila = filas.Single(Function(r) r.Cells("IdTipoComprobante").Value.ToString() = "FACTURA")
            ' The library opens "COM" & port, a name that Mono takes from the working directory.
            Directory.SetCurrentDirectory(carpeta)
            Try
                PresionarVer(grilla, fila)
            Finally
                Directory.SetCurrentDirectory(anterior)
            End Try
            f.Close()
            Assert.Empty(d.Mensajes)
            Dim recibido = impresora.Registro.Where(Function(l) l.StartsWith("recibido:")).ToList()
            Assert.Contains(recibido, Function(l) l.Contains("REIMPRESION Factura B 0001-00000099"))
            Assert.Contains(recibido, Function(l) l.Contains("Alquiler de quincho"))
        End Using
        Directory.Delete(carpeta, True)
    End Sub

End Class
