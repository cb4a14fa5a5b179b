' Prepares, saves and posts a period's settlement of per-share charges for the form. The period
' comes from dtpPeriodo and, when rent and expenses are settled separately, the type comes from
' cmbTipo. AjustarParaInversionistas reshapes the charge table: it filters or moves rent and
' expense amounts, recalculates expenses for investor rows and fills the share-count text boxes.
' GenerarLiquidacion and EliminarLiquidacion save or remove the settlement through the client
' rules, passing the grid's data source and the totals typed in the text boxes.
' GrabarCtaCteClientes then walks the grid rows, writes one current-account voucher per positive
' amount and its numbering, and stores the last numbers used.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Cliente
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.Reglas
Imports Brivitia.Win


Partial Public Class GeneracionLiquidacion
    Inherits BaseForm

    'Aqui si los cargos los calculos por Accion, ajusto por las que son inversionistas
    Private Function AjustarParaInversionistas(ByVal dtDatos As DataTable) As DataTable
        ' Shared by all three loops below; each loop reassigns it as it walks the rows.
        Dim drCar As DataRow

        ' Each row's CantAcciones is added to the total and to exactly one of the next three
        ' counters, so the total always equals their sum.
        Dim CantAcciones As Integer = 0
        Dim CantAccionesExp As Integer = 0
        Dim CantAccionesAlq As Integer = 0
        Dim CantAccionesInv As Integer = 0

        ' In separate mode, ALQUILER keeps only rows that carry rent and then falls through to the
        ' common adjustment below. EXPENSAS only counts shares and returns early, without adding
        ' the ImporteAlquilerExpensas column.
        If Publicos.LiquidaAlquilerExpensasSeparado Then
            If cmbTipo.SelectedValue.Equals(Liquidacion.TipoLiquidacion.ALQUILER) Then
                Dim drsCargos() As DataRow
                ' Select returns a separate array, so rows can be deleted while iterating it;
                ' deleting straight from dtDatos.Rows inside a For Each would break the
                ' enumeration.
                drsCargos = dtDatos.Select("ImporteAlquiler = 0")
                For Each drCargo As DataRow In drsCargos
                    drCargo.Delete()
                Next
                ' Commits the deletions so the deleted rows leave the Rows collection before the
                ' common loop iterates it.
                dtDatos.AcceptChanges()
            ElseIf cmbTipo.SelectedValue.Equals(Liquidacion.TipoLiquidacion.EXPENSAS) Then
                For Each drCar In dtDatos.Rows
                    'la fila de cantidad se muestra para todas las lineas
                    CantAcciones += Integer.Parse(drCar.Item("CantAcciones").ToString())
                    'Las filas de cantidad de alquiler y expensas se muestra solo cuando hay importe de alquiler
                    If drCar("EsInversionista").ToString() = "S" Then
                        ' Investor rows keep their ImporteAlquiler untouched in this branch.
                        CantAccionesInv += Integer.Parse(drCar.Item("CantAcciones").ToString())
                    Else
                        If Decimal.Parse(drCar.Item("ImporteAlquiler").ToString()) > 0 Then
                            CantAccionesAlq += Integer.Parse(drCar.Item("CantAcciones").ToString())
                            ' A non-investor row that has rent gets its rent cleared, so an
                            ' expense settlement carries no rent for that row.
                            drCar("ImporteAlquiler") = 0
                        Else
                            CantAccionesExp += Integer.Parse(drCar.Item("CantAcciones").ToString())
                        End If
                    End If
                Next
                txtCantAcciones.Text = CantAcciones.ToString("N0")
                txtCantAccionesExpensas.Text = CantAccionesExp.ToString("N0")
                txtCantAccionesAlquileres.Text = CantAccionesAlq.ToString("N0")
                txtCantAccionesInversionistas.Text = CantAccionesInv.ToString("N0")
                ' Commits the cleared rent amounts so the returned rows have no pending edits.
                dtDatos.AcceptChanges()

                Return dtDatos
            End If
        End If


        ' dtRes refers to the same DataTable object as dtDatos, so the column and edits below
        ' change the caller's table too.
        Dim dtRes As DataTable = dtDatos
        dtRes.Columns.Add("ImporteAlquilerExpensas", System.Type.GetType("System.Decimal"))

        ' For non-investor rows with rent, the expense amount moves to ImporteAlquilerExpensas and
        ' leaves the total. For example, ImporteTotal 500 and ImporteExpensas 120 become
        ' ImporteAlquilerExpensas 120, ImporteTotal 380 and ImporteExpensas 0.
        For Each drCar In dtRes.Rows
            'la fila de cantidad se muestra para todas las lineas
            CantAcciones += Integer.Parse(drCar.Item("CantAcciones").ToString())
            'Las filas de cantidad de alquiler y expensas se muestra solo cuando hay importe de alquiler
            If drCar.Item("EsInversionista").ToString() = "S" Then
                CantAccionesInv += Integer.Parse(drCar.Item("CantAcciones").ToString())
                ' Investor rows keep their ImporteExpensas here; it is replaced in the investor
                ' adjustment below.
                drCar.Item("ImporteAlquilerExpensas") = 0
            Else
                If Decimal.Parse(drCar.Item("ImporteAlquiler").ToString()) > 0 Then
                    CantAccionesAlq += Integer.Parse(drCar.Item("CantAcciones").ToString())
                    drCar.Item("ImporteAlquilerExpensas") = Decimal.Parse(drCar.Item("ImporteExpensas").ToString())
                    drCar.Item("ImporteTotal") = Decimal.Parse(drCar.Item("ImporteTotal").ToString()) - Decimal.Parse(drCar.Item("ImporteExpensas").ToString())
                    drCar.Item("ImporteExpensas") = 0
                Else
                    CantAccionesExp += Integer.Parse(drCar.Item("CantAcciones").ToString())
                    drCar.Item("ImporteAlquilerExpensas") = 0
                End If
            End If
        Next

        'si la liquidacion se hace a nivel edificio (quienes son inversionistas es a nivel unidad)
        'corresponde ajustar
        If CantAccionesInv > 0 Then
            'Aqui se calcula en base al saldo de alquiler nuevamente porque el costo de alquileres anterior queda como un 
            'costo de las expensas y al distribuirlos asi por accion se agregan a los costos de las expensas,
            'no tienen SaldoCantidad22 porque solo son cantidades de edificios y no va por unidades de alquiler
            Dim CostoPorAlquiler As Decimal = 0
            ' The previous rent total is split evenly over investor shares and rounded to cents.
            ' For example, 1000 over 3 shares gives 333.33. The enclosing check keeps the divisor
            ' above zero, and the text box must hold a parseable decimal or Parse throws.
            CostoPorAlquiler = Decimal.Round(Decimal.Parse(txtTotalAlquilerAnteriorCalculos.Text) / CantAccionesInv, 2)

            Dim CostoPropioInvers As Decimal = 0
            Dim ImporteGastoAdmin As Decimal = 0
            ' Both per-share extra payments are parsed once, outside the loop, and then applied to
            ' every investor row.
            Dim PagoAdicional As Decimal = Decimal.Parse(txtPagoAdicionalPorAccion.Text)
            Dim PagoAdicionalOtras As Decimal = Decimal.Parse(txtPagoAdicionalPorAccionOtras.Text)
            For Each drCar In dtRes.Rows
                If drCar.Item("EsInversionista").ToString() = "S" Then
                    ' Scales admin costs by 121/100 and rounds to cents. For example, 50 becomes
                    ' 60.50.
                    ImporteGastoAdmin = Decimal.Round((Decimal.Parse(drCar.Item("ImporteGastosAdmin").ToString()) * 121) / 100, 2)
                    ' The part of the row's total that does not come from expenses. It is kept so
                    ' the new total can be rebuilt from the replacement expense amount.
                    CostoPropioInvers = Decimal.Parse(drCar.Item("ImporteTotal").ToString()) - Decimal.Parse(drCar.Item("ImporteExpensas").ToString())

                    ' The new expenses are CostoPorAlquiler times shares, minus the extra payment
                    ' per rent unit and per other unit, minus the scaled admin cost. For example,
                    ' 333.33×2 − 10×3 − 5×1 − 60.50 = 571.16. The total then becomes
                    ' CostoPropioInvers plus that amount.
                    Dim CantCargos As Integer = Integer.Parse(drCar.Item("CantAcciones").ToString())
                    Dim CantUnAlq As Integer = Integer.Parse(drCar.Item("SaldoCantidad22").ToString())
                    Dim CantUnBox As Integer = Integer.Parse(drCar.Item("SaldoCantidadOtros").ToString())

                    'Esto como paso a costo invariable el pago adicional deberia agregar lo que paga una por cada una 
                    drCar.Item("ImporteExpensas") = (CostoPorAlquiler * CantCargos) - (PagoAdicional * CantUnAlq) - (PagoAdicionalOtras * CantUnBox) - ImporteGastoAdmin
                    'el importe total no se modifica, pero es a nivel edificio todo esto, aqui el importe se convertis a su valor por unidad
                    drCar.Item("ImporteTotal") = CostoPropioInvers + (Decimal.Parse(drCar.Item("ImporteExpensas").ToString()))
                End If
            Next
        End If

        ' Shows the counts with thousands grouping and no decimals, using the current culture.
        txtCantAcciones.Text = CantAcciones.ToString("N0")
        txtCantAccionesExpensas.Text = CantAccionesExp.ToString("N0")
        txtCantAccionesAlquileres.Text = CantAccionesAlq.ToString("N0")
        txtCantAccionesInversionistas.Text = CantAccionesInv.ToString("N0")

        Return dtRes
    End Function

    ''' <summary>
    ''' Returns the rent total for the selected month. The range runs from day 1 at 00:00:00 to the
    ''' last day at 23:59:59. Day 1 at 23:59:59 is moved one month ahead and then one day back; for
    ''' a 30-day month this lands on day 30.
    ''' </summary>
    Private Function ObtenerAlquileresParaCalculos() As Decimal
        Dim ReglaVentas As New CysaBex.Reglas.Ventas
        Dim FechaDesde As DateTime
        Dim FechaHasta As DateTime
        Dim Grupo As String

        FechaDesde = DateTime.Parse(dtpPeriodo.Value.ToString("yyyy-MM") & "-01 00:00:00")
        FechaHasta = DateTime.Parse(dtpPeriodo.Value.ToString("yyyy-MM") & "-01 23:59:59")
        FechaHasta = FechaHasta.AddMonths(1)
        FechaHasta = FechaHasta.AddDays(-1)

        Grupo = "ALQUILER"

        ' The total is restricted to the current user's branch and to the "ALQUILER" voucher
        ' group.
        Return ReglaVentas.GetTotalPorGrupoComprobante(Brivitia.Entidades.Usuario.Actual.Sucursal.IdSucursal, FechaDesde, FechaHasta, Grupo)
    End Function
    ''' <summary>
    ''' The dictionary serves only as a set of visible column keys; its values are unused. Any
    ''' band-0 column not listed is hidden. Listed columns are not made visible here, so they keep
    ''' whatever Hidden state they already had.
    ''' </summary>
    Private Sub AjustarColumnasGrilla()
        Dim columns As New Dictionary(Of String, String)

        columns.Add(Entidades.Cliente.Columnas.NombreCliente.ToString(), "")
        columns.Add(Categoria.Columnas.IdCategoria.ToString(), "")
        ' With "CAMA", bed columns are kept; with any other value, boat columns plus SaldoCantidad
        ' and TasaOcupacion are kept.
        If Publicos.CargosCalcularPor = "CAMA" Then
            columns.Add(Cama.Columnas.IdCama.ToString(), "")
            columns.Add(Brivitia.Entidades.CategoriaCama.Columnas.IdCategoriaCama.ToString(), "")
        Else
            columns.Add(Embarcacion.Columnas.IdEmbarcacion.ToString(), "")
            columns.Add(Brivitia.Entidades.CategoriaEmbarcacion.Columnas.IdCategoriaEmbarcacion.ToString(), "")
            columns.Add("SaldoCantidad", "")
            columns.Add("TasaOcupacion", "")
        End If
        columns.Add(Cargo.Columnas.CantAcciones.ToString(), "")
        columns.Add(Cargo.Columnas.ImporteExpensas.ToString(), "")
        columns.Add(Cargo.Columnas.ImporteGastosAdmin.ToString(), "")
        columns.Add("PorcentajeInteresDescubierto", "")
        columns.Add(Cargo.Columnas.ImporteAlquiler.ToString(), "")
        columns.Add("ImporteServicios", "")
        columns.Add(Cargo.Columnas.ImporteTotal.ToString(), "")
        columns.Add("SaldoCantidad22", "")
        columns.Add("SaldoCantidadOtros", "")

        For Each col As UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            If Not columns.ContainsKey(col.Key) Then
                col.Hidden = True
            End If
        Next
    End Sub
    Private Sub GenerarLiquidacion()
        Try
            Dim ReglaLiquid As New CysaBex.Cliente.Liquidaciones
            ' The period is encoded as a six-digit integer, year × 100 + month, and the same key
            ' is used for the existence check and for saving.
            Dim Periodo As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
            ' Stays Nothing unless rent and expenses are settled separately, so in combined mode
            ' the check and the save apply to the period as a whole.
            Dim TipoLiquidacion As Liquidacion.TipoLiquidacion? = Nothing

            If Publicos.LiquidaAlquilerExpensasSeparado Then
                TipoLiquidacion = cmbTipo.SelectedValue
            End If

            'con esto evito que puedan generar dos veces la liquidacion
            Dim dtLiq As DataTable = ReglaLiquid.GetFechaLiqExiste(Periodo, TipoLiquidacion)

            ' Saves only when no settlement exists yet for this period and type; otherwise the
            ' user is told and nothing is written.
            If dtLiq.Rows.Count = 0 Then
                Dim ReglaCliente As New CysaBex.Cliente.Liquidaciones
                ' Passes the grid's bound table, as it currently stands, together with four totals
                ' parsed from text boxes. Empty or non-numeric text throws here and ends up in the
                ' message box of the Catch.
                ReglaCliente.GrabarLiquidacionYCargos(Periodo, ugDetalle.DataSource, _
                                                      Decimal.Parse(txtTotalGastosOperativos.Text), _
                                                      Decimal.Parse(txtTotalAlquilerAnteriorCalculos.Text), _
                                                      Decimal.Parse(txtPagoAdicionalPorAccion.Text), _
                                                      Decimal.Parse(txtPagoAdicionalPorAccionOtras.Text), _
                                                      TipoLiquidacion)
                MessageBox.Show("La Generación se Realizó con EXITO!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloads the grid after saving so it shows the stored data.
                RefrescarDatosGrilla()
            Else
                MessageBox.Show("Existe una liquidación para este Período, NO se puede realizar la Generación", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Restores the default cursor whether saving succeeded, was refused or failed.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Removes the settlement and its charges for the selected period and type without checking
    ''' first whether one exists. Any exception from the rules layer is shown as a message.
    ''' </summary>
    Private Sub EliminarLiquidacion()
        Try
            Dim Periodo As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
            Dim TipoLiquidacion As Liquidacion.TipoLiquidacion? = Nothing

            If Publicos.LiquidaAlquilerExpensasSeparado Then
                TipoLiquidacion = cmbTipo.SelectedValue
            End If

            Dim ReglaCliente As New CysaBex.Cliente.Liquidaciones

            ' The type is Nothing in combined mode, the same as in GenerarLiquidacion, so a
            ' settlement is deleted under the same key it was saved with.
            ReglaCliente.EliminarLiquidacionYCargos(Periodo, TipoLiquidacion)
            MessageBox.Show("La eliminación se realizó con éxito!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            RefrescarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Posts up to three vouchers per grid row (RECUPERO, ALQUILER and SERVICIO), each only when
    ''' its amount is positive. The numbers come from counters fetched once and incremented locally;
    ''' the last number used for each type is written back at the end.
    ''' </summary>
    Private Sub GrabarCtaCteClientes()
        Try
            Dim ReglaCargos As New CysaBex.Reglas.Cargos
            Dim Cliente As Entidades.Cliente
            Dim CtaCte As Brivitia.Entidades.CuentaCorriente
            Dim CtaCtePago As Brivitia.Entidades.CuentaCorrientePago
            Dim NumeroVenta As Brivitia.Entidades.VentaNumero
            Dim Periodo As Integer
            Dim IdCargo As Long = 0
            Dim i As Int16
            Dim j As Int16
            Dim k As Int16
            Dim NumCtaRecupero As Long
            Dim NumCtaAlquiler As Long
            Dim NumCtaServicio As Long
            Dim IdTipoComprobanteR As String
            Dim IdTipoComprobanteA As String
            Dim IdTipoComprobanteS As String
            Dim ReglaCtaCte As CysaBex.Reglas.CuentasCorrientes
            Dim FechaVencimientoExpensas As DateTime
            Dim FechaVencimientoAlquiler As DateTime

            FechaVencimientoExpensas = dtpPeriodo.Value
            Periodo = Integer.Parse(FechaVencimientoExpensas.ToString("yyyyMM"))
            IdCargo = 0

            Dim ReglaNumeros As New VentasNumeros

            'No busco los comprobantes que van quedaron liquidados porque todos pueden quedar marcados 
            i = 1
            j = 1
            k = 1

            IdTipoComprobanteR = "RECUPERO"
            IdTipoComprobanteA = "ALQUILER"
            IdTipoComprobanteS = "SERVICIO"

            ' The next number is read once per voucher type, before the loop. Every voucher
            ' written afterwards takes the current counter, which is then incremented in memory.
            NumCtaRecupero = ReglaNumeros.GetProximoNumero(Brivitia.Entidades.Usuario.Actual.Sucursal, IdTipoComprobanteR, "X", i, False)
            NumCtaAlquiler = ReglaNumeros.GetProximoNumero(Brivitia.Entidades.Usuario.Actual.Sucursal, IdTipoComprobanteA, "X", j, False)
            NumCtaServicio = ReglaNumeros.GetProximoNumero(Brivitia.Entidades.Usuario.Actual.Sucursal, IdTipoComprobanteS, "X", k, False)

            ReglaCtaCte = New CysaBex.Reglas.CuentasCorrientes
            ' A single CtaCte and a single CtaCtePago are reused for every row and every voucher
            ' type. Each block overwrites the fields it needs before saving, and fields set only
            ' here (branch, letter, seller, payment form, installments, note) carry over to every
            ' voucher.
            CtaCte = New Brivitia.Entidades.CuentaCorriente
            CtaCte.IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
            CtaCte.Letra = "X"
            CtaCte.Vendedor = New Empleados().GetUno(1)
            With CtaCte
                .FormaPago.IdFormasPago = 3
                .CantidadCuotas = 1
                .Observacion = ""
            End With
            CtaCtePago = New Brivitia.Entidades.CuentaCorrientePago
            For Each Fila As UltraGridRow In ugDetalle.Rows
                ' The client is loaded per row from the IdCliente cell; IdCargo links the voucher
                ' back to the charge row.
                Cliente = New Global.Brivitia.CysaBex.Cliente.Clientes().GetUno(Long.Parse(Fila.Cells(Entidades.Cliente.Columnas.IdCliente.ToString()).Value.ToString))
                IdCargo = Long.Parse(Fila.Cells(Entidades.Cargo.Columnas.IdCargo.ToString()).Value.ToString())

                'Aqui voy grabando cta cte a los clientes con el importe de expensas
                If Decimal.Parse(Fila.Cells(Entidades.Cargo.Columnas.ImporteExpensas.ToString()).Value.ToString()) > 0 Then
                    ' Whether to post depends only on expenses being positive, but the voucher
                    ' total is expenses + admin costs + the PorcentajeInteresDescubierto cell. For
                    ' example, 100 + 20 + 5 = 125.
                    With CtaCte
                        .TipoComprobante.IdTipoComprobante = "RECUPERO"
                        .CentroEmisor = i
                        .NumeroComprobante = NumCtaRecupero
                        ' The voucher date is the 1st of the month after the period, and the due
                        ' date is the 15th of that month. The "01/MM/yyyy" text is read as es-AR,
                        ' day first.
                        .Fecha = Date.Parse(dtpPeriodo.Value.ToString("01/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1)
                        'Fecha de vencimiento del dia 15 en el mes siguiente
                        FechaVencimientoExpensas = .Fecha
                        ' Reformats the voucher date to day 15 of the same month and parses it
                        ' again in es-AR, which is day-first.
                        .FechaVencimiento = Date.Parse(FechaVencimientoExpensas.ToString("15/MM/yyyy"), New Globalization.CultureInfo("es-AR"))
                        .Cliente = Cliente.GetEntidadClienteDelSiGA
                        .ImporteTotal = Decimal.Parse(Fila.Cells(Entidades.Cargo.Columnas.ImporteExpensas.ToString()).Value.ToString()) + _
                                        Decimal.Parse(Fila.Cells(Entidades.Cargo.Columnas.ImporteGastosAdmin.ToString()).Value.ToString()) + _
                                        Decimal.Parse(Fila.Cells("PorcentajeInteresDescubierto").Value.ToString())
                        .Saldo = .ImporteTotal
                        .ImportePesos = .ImporteTotal
                        CtaCtePago.IdSucursal = CtaCte.IdSucursal
                        With CtaCtePago
                            .TipoComprobante.IdTipoComprobante = CtaCte.TipoComprobante.IdTipoComprobante
                            .Letra = CtaCte.Letra
                            .CentroEmisor = CtaCte.CentroEmisor
                            .NumeroComprobante = CtaCte.NumeroComprobante
                            ' For RECUPERO the installment number is the yyyyMM period integer;
                            ' the other two voucher types use 1.
                            .Cuota = Periodo
                            .FechaVencimiento = CtaCte.FechaVencimiento
                            .ImporteCuota = CtaCte.ImporteTotal
                            .SaldoCuota = CtaCte.ImporteTotal
                            .CuentaCorriente = CtaCte
                        End With
                        ReglaCtaCte.GrabaCtaCte(CtaCte, CtaCtePago, Brivitia.Entidades.Entidad.MetodoGrabacion.Nuevo, IdFuncion)

                        'Aqui se muestra en que comprobantes qued cobrada la liquidacion del periodo
                        ReglaCargos.ActualizarComprobante(0, Periodo, Cliente.IdCliente, IdCargo, "Expensa", _
                                                          CtaCte.IdSucursal, CtaCte.TipoComprobante.IdTipoComprobante, _
                                                          CtaCte.Letra, CtaCte.CentroEmisor, CtaCte.NumeroComprobante)


                        ' Incremented only after saving, so the write-back at the end uses counter
                        ' − 1 as the last number actually used.
                        NumCtaRecupero = NumCtaRecupero + 1
                    End With
                End If

                ' Rent vouchers use the same dates as RECUPERO: issued on the 1st of the next
                ' month and due on the 15th of that month.
                If Decimal.Parse(Fila.Cells(Entidades.Cargo.Columnas.ImporteAlquiler.ToString()).Value.ToString()) > 0 Then
                    With CtaCte
                        .TipoComprobante.IdTipoComprobante = "ALQUILER"
                        .CentroEmisor = j
                        .NumeroComprobante = NumCtaAlquiler
                        .Fecha = Date.Parse(dtpPeriodo.Value.ToString("01/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1)
                        FechaVencimientoAlquiler = .Fecha
                        .FechaVencimiento = Date.Parse(FechaVencimientoAlquiler.ToString("15/MM/yyyy"), New Globalization.CultureInfo("es-AR"))
                        .Cliente = Cliente.GetEntidadClienteDelSiGA
                        .ImporteTotal = Decimal.Parse(Fila.Cells(Entidades.Cargo.Columnas.ImporteAlquiler.ToString()).Value.ToString())
                        .Saldo = .ImporteTotal
                        .ImportePesos = .ImporteTotal
                        CtaCtePago.IdSucursal = CtaCte.IdSucursal
                        With CtaCtePago
                            .TipoComprobante.IdTipoComprobante = CtaCte.TipoComprobante.IdTipoComprobante
                            .Letra = CtaCte.Letra
                            .CentroEmisor = CtaCte.CentroEmisor
                            .NumeroComprobante = CtaCte.NumeroComprobante
                            .Cuota = 1
                            .FechaVencimiento = CtaCte.FechaVencimiento
                            .ImporteCuota = CtaCte.ImporteTotal
                            .SaldoCuota = CtaCte.ImporteTotal
                            .CuentaCorriente = CtaCte
                        End With
                        ReglaCtaCte.GrabaCtaCte(CtaCte, CtaCtePago, Brivitia.Entidades.Entidad.MetodoGrabacion.Nuevo, IdFuncion)

                        'Aqui se muestra en que comprobantes qued cobrada la liquidacion del periodo
                        ReglaCargos.ActualizarComprobante(0, Periodo, Cliente.IdCliente, IdCargo, "Alquiler", _
                                                          CtaCte.IdSucursal, CtaCte.TipoComprobante.IdTipoComprobante, _
                                                          CtaCte.Letra, CtaCte.CentroEmisor, CtaCte.NumeroComprobante)


                        NumCtaAlquiler = NumCtaAlquiler + 1
                    End With
                End If

                If Decimal.Parse(Fila.Cells("ImporteServicios").Value.ToString()) > 0 Then
                    With CtaCte
                        .TipoComprobante.IdTipoComprobante = "SERVICIO"
                        .CentroEmisor = k
                        .NumeroComprobante = NumCtaServicio
                        ' Unlike the other two types, a SERVICIO voucher is dated the 1st of the
                        ' period month itself. It is due on the last day of that month, 1st + 1
                        ' month − 1 day; for a 31-day month that is day 31.
                        .Fecha = Date.Parse(dtpPeriodo.Value.ToString("01/MM/yyyy"), New Globalization.CultureInfo("es-AR"))
                        .FechaVencimiento = Date.Parse(dtpPeriodo.Value.ToString("01/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1).AddDays(-1)
                        .Cliente = Cliente.GetEntidadClienteDelSiGA
                        .ImporteTotal = Decimal.Parse(Fila.Cells("ImporteServicios").Value.ToString())
                        .Saldo = .ImporteTotal
                        .ImportePesos = .ImporteTotal
                        CtaCtePago.IdSucursal = CtaCte.IdSucursal
                        With CtaCtePago
                            .TipoComprobante.IdTipoComprobante = CtaCte.TipoComprobante.IdTipoComprobante
                            .Letra = CtaCte.Letra
                            .CentroEmisor = CtaCte.CentroEmisor
                            .NumeroComprobante = CtaCte.NumeroComprobante
                            .Cuota = 1
                            .FechaVencimiento = CtaCte.FechaVencimiento
                            .ImporteCuota = CtaCte.ImporteTotal
                            .SaldoCuota = CtaCte.ImporteTotal
                            .CuentaCorriente = CtaCte
                        End With
                        ReglaCtaCte.GrabaCtaCte(CtaCte, CtaCtePago, Brivitia.Entidades.Entidad.MetodoGrabacion.Nuevo, IdFuncion)
                        'Aqui no se actualiza el cargo porque no se indica que quedo cobrado, no hay expensas de servicio

                        NumCtaServicio = NumCtaServicio + 1
                    End With
                End If
            Next
            ' A single NumeroVenta is reused for the three updates, and each field is reassigned
            ' before each Actualizar call. If no voucher of a type was written, the stored number
            ' is one less than the number fetched at the start.
            NumeroVenta = New Brivitia.Entidades.VentaNumero
            Dim NVR As New VentasNumeros
            'Aqui actualizo el numero de comprobante 
            With NumeroVenta
                .IdTipoComprobante = "RECUPERO"
                .LetraFiscal = "X"
                .CentroEmisor = i
                .IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
                .Numero = NumCtaRecupero - 1
                .Fecha = DateTime.Now()
                NVR.Actualizar(NumeroVenta)

                .IdTipoComprobante = "ALQUILER"
                .LetraFiscal = "X"
                .CentroEmisor = j
                .IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
                .Numero = NumCtaAlquiler - 1
                .Fecha = DateTime.Now()
                NVR.Actualizar(NumeroVenta)

                .IdTipoComprobante = "SERVICIO"
                .LetraFiscal = "X"
                .CentroEmisor = k
                .IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
                .Numero = NumCtaServicio - 1
                .Fecha = DateTime.Now()
                NVR.Actualizar(NumeroVenta)
            End With
        Catch ex As Exception
            ' Unlike the other methods, this one passes the error on to its caller after restoring
            ' the cursor. Vouchers saved before the failure are not reversed here, and the number
            ' write-back is skipped.
            Me.Cursor = Cursors.Default

            Throw ex
        End Try
    End Sub


End Class
