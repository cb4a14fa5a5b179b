''' <summary>
''' The monthly expenses settlement as its screen runs it: the unsettled purchases of the period are listed, the
''' generation bills each lot that pays expenses to its owner (an expense and the owner's account entry, due in the
''' month after the period); the expenses report and the slips show it; the deletion of the last settlement takes them
''' back.
''' </summary>
<Collection("sicap_win")>
Public Class LiquidacionTests

    <Fact>
    Public Sub SeGeneraLaLiquidacionConLasCuentasDeLosPropietariosYSeElimina()
        ' The category and concept below give the purchase a concept to be listed under.
        SqlPrueba.Ejecutar("INSERT INTO RubrosConceptos (IdRubroConcepto, NombreRubroConcepto) VALUES (1, 'Servicios')")
        SqlPrueba.Ejecutar("INSERT INTO Conceptos (IdConcepto, IdRubroConcepto, ImprimeProveedor, NombreConcepto) VALUES (1, 1, 1, 'Limpieza')")
        ' One unsettled purchase (Liquidado = 0) of 80000; it is the whole amount to settle in the
        ' period.
        SqlPrueba.Ejecutar("INSERT INTO ComprasLiquidaciones (IdSucursal, IdTipoComprobante, Letra, CentroEmisor, NumeroComprobante, idProveedor, IdConcepto, ImporteALiquidar, Liquidado)" &
                              " VALUES (1, 'FACTURA', 'A', 1, 15, 1, 1, 80000, 0)")
        ' Lot 70 pays expenses with a participation coefficient of 100, so it takes all 80000.
        SqlPrueba.Ejecutar("INSERT INTO Inmuebles (IdInmueble, Direccion, Superficie, CoefParticipacion, IdTipoInmueble, IdSector, PagaExpensas, NumeroCatastro)" &
                              " VALUES (70, 'Manzana 7', 500, 100, 'CASA', 'NORTE', 1, 'C-70')")
        ' Owner 7 is the one billed for lot 70 (Expensas = 1).
        SqlPrueba.Ejecutar("INSERT INTO InmueblesPropietarios (IdInmueble, IdCliente, Expensas) VALUES (70, 7, 1)")

        ' The period is read from the screen's picker rather than fixed, and the expense id and
        ' due dates below are derived from it.
        Dim periodo As Integer
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("GeneracionLiquidacion")
            Ctl(Of System.Windows.Forms.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            ' The picker value becomes a yyyyMM integer; for example, June 2025 gives 202506.
            periodo = Integer.Parse(Ctl(Of DateTimePicker)(f, "dtpPeriodo").Value.ToString("yyyyMM"))
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbGeneracion").PerformClick()
            Application.DoEvents()
            ' The success text is required, and the joined messages explain a failure.
            Assert.True(d.Mensajes.Contains("La Generación realizó con éxito!!"), String.Join(Environment.NewLine, d.Mensajes))
            f.Close()
        End Using

        ' The expense id is the period followed by the lot number padded to four digits: 202506 &
        ' "0070" gives 2025060070.
        Dim idExpensa As Long = CLng(periodo & "0070")
        ' With coefficient 100, the lot's expense equals the full 80000 purchase.
        Assert.Equal(80000D, CDec(SqlPrueba.Consultar("SELECT ExpensasInmueble FROM Expensas WHERE IdExpensa = " & idExpensa).Rows(0)(0)))
        ' Due on the 10th of the month after the period; the owner's entry runs from that month's 1st to its last day.
        Dim siguiente = New Date(periodo \ 100, periodo Mod 100, 1).AddMonths(1)
        ' For period 202506, the next month starts on 1 July 2025, and AddDays(9) gives 10 July as
        ' the first due date.
        Assert.Equal(siguiente.AddDays(9), CDate(SqlPrueba.Consultar("SELECT PrimerVto FROM Expensas WHERE IdExpensa = " & idExpensa).Rows(0)(0)))
        ' The owner's account entry is found by type EXPENSA and a number equal to the expense id.
        Dim cuenta = SqlPrueba.Consultar("SELECT IdCliente, Fecha, FechaVencimiento FROM CuentasCorrientes WHERE IdTipoComprobante = 'EXPENSA' AND NumeroComprobante = " & idExpensa).Rows(0)
        Assert.Equal(7L, CLng(cuenta("IdCliente")))
        ' In that example, the entry is dated 1 July and falls due on 31 July, which is the
        ' following month's first day minus one day.
        Assert.Equal({siguiente, siguiente.AddMonths(1).AddDays(-1)}, {CDate(cuenta("Fecha")), CDate(cuenta("FechaVencimiento"))})

        ' The expenses report of the last settlement lists the lot's expense.
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("InfExpensas")
            Ctl(Of System.Windows.Forms.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            ' TryCast yields Nothing for a source that is not a DataTable, so the assertion fails
            ' with the messages instead of a cast error.
            Dim informe = TryCast(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugdDetalle").DataSource, DataTable)
            f.Close()
            ' The expense id may sit in any column, so every value of every row is compared as
            ' text.
            Assert.True(informe IsNot Nothing AndAlso informe.Rows.Cast(Of DataRow)().Any(Function(r) r.ItemArray.Any(Function(v) v.ToString() = idExpensa.ToString())),
                        String.Join(Environment.NewLine, d.Mensajes))
        End Using

        ' The expense slips of the period: the lot's slip is listed and sent to the report viewer.
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("ImpresionExpensas")
            Ctl(Of System.Windows.Forms.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            Dim expensas = CType(Ctl(Of Infragistics.Win.UltraWinGrid.UltraGrid)(f, "ugDetalle").DataSource, DataTable)
            ' Lot 70 must be among the slips listed for the period.
            Assert.True(expensas IsNot Nothing AndAlso expensas.Rows.Cast(Of DataRow)().Any(Function(r) CInt(r("IdInmueble")) = 70), String.Join(Environment.NewLine, d.Mensajes))
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbImpresion").PerformClick()
            Application.DoEvents()
            ' The print click does not return the viewer, so it is taken as the last opened
            ' VisorReportes among the open forms.
            Dim visor = Application.OpenForms.OfType(Of Brivitia.Win.VisorReportes)().Last()
            Dim informe = visor.rvReporte.LocalReport
            Assert.Equal("Brivitia.SiCAP.Win.Expensas.rdlc", informe.ReportEmbeddedResource)
            ' The slip's data source has as many rows as the grid, so every listed expense is sent
            ' to the report.
            Assert.Equal(expensas.Rows.Count, CType(informe.DataSources("SistemaDataSet_Expensas").Value, DataTable).Rows.Count)
            ' The viewer is closed and disposed so it does not stay open into the next steps.
            visor.Close()
            visor.Dispose()
            f.Close()
        End Using

        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("GeneracionLiquidacion")
            ' Selecting settled settlements lets the query find the settlement just generated,
            ' which is the one the deletion acts on.
            Ctl(Of RadioButton)(f, "rbLiquidado").Checked = True
            Ctl(Of System.Windows.Forms.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbEliminarLiquidacion").PerformClick()
            Application.DoEvents()
            ' The deletion must report success.
            Assert.True(d.Mensajes.Contains("La eliminación se realizó con éxito!!"), String.Join(Environment.NewLine, d.Mensajes))
            f.Close()
        End Using
        ' After the deletion, the expense row for the lot is gone.
        Assert.Equal(0, SqlPrueba.Consultar("SELECT * FROM Expensas WHERE IdExpensa = " & idExpensa).Rows.Count)
    End Sub

    ''' <summary>
    ''' A lot's installment extra whose last installment was already billed is left out of the expense, and so out of
    ''' its first-due amount: the lot pays only its share.
    ''' </summary>
    <Fact>
    Public Sub UnAdicionalConSusCuotasTerminadasNoSeSumaALaExpensa()
        ' A separate owner and lot, both numbered 93, keep this test's expense apart from lot
        ' 70's.
        SqlPrueba.Ejecutar("INSERT INTO Clientes (IdCliente, CodigoCliente, NombreCliente, TipoDocCliente, NroDocCliente, IdCategoria, Activo, IdLocalidad) VALUES (93, 9393, 'Ruiz Cuotas', 'DNI', 17000093, 1, 1, 1)")
        SqlPrueba.Ejecutar("INSERT INTO Inmuebles (IdInmueble, Direccion, Superficie, CoefParticipacion, IdTipoInmueble, IdSector, PagaExpensas, NumeroCatastro)" &
                              " VALUES (93, 'Manzana 93', 300, 10, 'CASA', 'NORTE', 1, 'C-93')")
        SqlPrueba.Ejecutar("INSERT INTO InmueblesPropietarios (IdInmueble, IdCliente, Expensas) VALUES (93, 93, 1)")
        ' Extra 93 has 3 installments and its current installment is already 3, so its last
        ' installment has been billed.
        SqlPrueba.Ejecutar("INSERT INTO AdicionalesLiquidacion (IdAdicional, NombreAdicional, Monto, Activo, ImprimeVoucher, ModificaImporte, CantidadCuotas, CantidadMeses, CuotaActual)" &
                              " VALUES (93, 'Obra en cuotas', 5000, 1, 0, 0, 3, NULL, 3)")
        ' Lot 93 is linked to extra 93 at 5000; this is the amount that must stay out of the
        ' expense.
        SqlPrueba.Ejecutar("INSERT INTO InmueblesAdicionales (IdInmueble, IdAdicional, Monto) VALUES (93, 93, 5000)")

        Dim periodo As Integer
        Using d As New Dialogos()
            Dim f = PantallaMenu.Abrir(Of Form)("GeneracionLiquidacion")
            Ctl(Of System.Windows.Forms.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            periodo = Integer.Parse(Ctl(Of DateTimePicker)(f, "dtpPeriodo").Value.ToString("yyyyMM"))
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbGeneracion").PerformClick()
            Application.DoEvents()
            Assert.True(d.Mensajes.Contains("La Generación realizó con éxito!!"), String.Join(Environment.NewLine, d.Mensajes))
            ' The expense id follows the same rule as above: the period followed by "0093".
            Dim expensa = SqlPrueba.Consultar("SELECT ExpensasInmueble, ImportePrimerVto FROM Expensas WHERE IdExpensa = " & CLng(periodo & "0093")).Rows(0)
            ' The first-due amount equals the lot's share alone, so the finished 5000 extra was
            ' not added.
            Assert.Equal(CDec(expensa("ExpensasInmueble")), CDec(expensa("ImportePrimerVto")))

            ' Listing settled settlements and deleting the last one removes what this test
            ' generated.
            Ctl(Of RadioButton)(f, "rbLiquidado").Checked = True
            Ctl(Of System.Windows.Forms.Button)(f, "btnConsultar").PerformClick()
            Application.DoEvents()
            Ctl(Of ToolStrip)(f, "tstBarra").Items("tsbEliminarLiquidacion").PerformClick()
            Application.DoEvents()
            f.Close()
        End Using
    End Sub

End Class
