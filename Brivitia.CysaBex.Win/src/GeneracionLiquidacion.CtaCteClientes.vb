' Builds current-account charges for a liquidation. For each row of the detail grid it writes up
' to three charges: recupero, alquiler and servicio. Each charge is saved through GrabaCtaCte
' together with a single-installment payment record. One CuentaCorriente and one
' CuentaCorrientePago instance are reused for every charge, so each branch overwrites the fields
' that differ before saving. The file also handles the type selector, which refreshes the
' liquidation period.
Imports Brivitia
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Entidades

Partial Public Class GeneracionLiquidacion
    Inherits BaseForm

#Region "Métodos"

    ''' <summary>
    ''' Walks ugDetalle row by row and checks the three charge amounts in a fixed order: recupero,
    ''' alquiler, then servicio. Recupero and alquiler take their centro emisor and voucher number
    ''' from the row's own cells. Only servicio advances a counter across rows.
    ''' </summary>
    Private Sub GrabarCtaCteClientes2()
        Try
            Dim ctlCargos As New Brivitia.CysaBex.Reglas.Cargos
            Dim periodo As Integer
            Dim numeroComprobanteRecupero, numeroComprobanteAlquiler, numeroComprobanteServicios As Long
            Dim centroEmisorRecupero, centroEmisorAlquiler, centroEmisorServicios As Short
            Dim letraComprobante As String

            ' The period becomes a yyyyMM integer: the year gives the first four digits and the
            ' month the last two, so month 3 ends in 03. It is stored as the installment number of
            ' recupero charges.
            periodo = CInt(dtpPeriodo.Value.ToString("yyyyMM"))

            Dim ctlNumeros As New VentasNumeros
            centroEmisorRecupero = 1
            centroEmisorAlquiler = 1
            centroEmisorServicios = 1
            ' Starting numbers are fetched per voucher type for letter X and centro emisor 1. The
            ' recupero and alquiler values are replaced by grid cells before use, so only the
            ' servicio number reaches a saved charge.
            numeroComprobanteRecupero = ctlNumeros.GetProximoNumero(Brivitia.Entidades.Usuario.Actual.Sucursal, "RECUPERO", "X", centroEmisorRecupero, False)
            numeroComprobanteAlquiler = ctlNumeros.GetProximoNumero(Brivitia.Entidades.Usuario.Actual.Sucursal, "ALQUILER", "X", centroEmisorAlquiler, False)
            numeroComprobanteServicios = ctlNumeros.GetProximoNumero(Brivitia.Entidades.Usuario.Actual.Sucursal, "SERVICIO", "X", centroEmisorServicios, False)

            letraComprobante = "X"
            Dim reglasCtaCte As New Brivitia.Reglas.CuentasCorrientes
            Dim ctaCte As New Brivitia.Entidades.CuentaCorriente
            ' Branch, letter, seller, payment form, installment count and observation are set once
            ' here. They are shared by every charge written below.
            With ctaCte
                .IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
                .Letra = letraComprobante
                .Vendedor = New Brivitia.Reglas.Empleados().GetUno(1)
                With .FormaPago
                    .IdFormasPago = 3
                End With
                .CantidadCuotas = 1
                .Observacion = ""

                ' The payment object is also shared and is refilled from ctaCte just before each
                ' save, so its type, number, due date and amount always match the charge being
                ' written.
                Dim pagoCtaCte As New CuentaCorrientePago
                Dim clienteActual As Brivitia.CysaBex.Entidades.Cliente

                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                For Each row In ugDetalle.Rows
                    ' The client is loaded again for every row using the IdCliente cell, so a row
                    ' whose id has no client fails at the GetEntidadClienteDelSiGA calls below.
                    clienteActual = (New Brivitia.CysaBex.Cliente.Clientes).GetUno(CLng(row.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString).Value.ToString))
                    Dim idServicio = CLng(row.Cells("IdServicio").Value.ToString)
                    ' A charge is written only when its base amount is greater than zero. Zero or
                    ' negative amounts skip that voucher type for the row.
                    If CDec(row.Cells("RecuperoImporte").Value.ToString) > 0 Then
                        centroEmisorRecupero = CShort(row.Cells("RecuperoCentroEmisor").Value.ToString())
                        numeroComprobanteRecupero = CLng(row.Cells("RecuperoNumeroComprobante").Value.ToString())

                        With .TipoComprobante
                            .IdTipoComprobante = "RECUPERO"
                        End With
                        .CentroEmisor = centroEmisorRecupero
                        .NumeroComprobante = numeroComprobanteRecupero
                        ' The date string is built as day/month/year and read as es-AR, day
                        ' first. Recupero and alquiler fall on the 1st of the
                        ' month after the period and are due on the 15th. A December period
                        ' gives 1 January and 15 January.
                        .Fecha = Date.Parse(dtpPeriodo.Value.ToString("01/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1)
                        ' The due date is the 15th of the same month as Fecha, which is already
                        ' the month after the period.
                        .FechaVencimiento = Date.Parse(.Fecha.ToString("15/MM/yyyy"), New Globalization.CultureInfo("es-AR"))
                        .Cliente = clienteActual.GetEntidadClienteDelSiGA
                        ' The total adds the adjustment and the proration to the base amount. For
                        ' example, 1000 + (-100) + 25 gives 925. Only RecuperoImporte was tested
                        ' above, so the saved total can differ from the value that passed the
                        ' check.
                        .ImporteTotal = CDec(row.Cells("RecuperoImporte").Value.ToString) + CDec(row.Cells("RecuperoAjuste").Value.ToString) + _
                                        CDec(row.Cells("RecuperoProrrateo").Value.ToString)
                        .Saldo = .ImporteTotal
                        .ImportePesos = .ImporteTotal

                        With pagoCtaCte
                            .IdSucursal = ctaCte.IdSucursal
                            With .TipoComprobante
                                .IdTipoComprobante = ctaCte.TipoComprobante.IdTipoComprobante
                            End With
                            .Letra = ctaCte.Letra
                            .CentroEmisor = ctaCte.CentroEmisor
                            .NumeroComprobante = ctaCte.NumeroComprobante
                            ' Recupero is the only type that stores the period as the installment
                            ' number; alquiler and servicio use 1.
                            .Cuota = periodo
                            .FechaVencimiento = ctaCte.FechaVencimiento
                            .ImporteCuota = ctaCte.ImporteTotal
                            .SaldoCuota = ctaCte.ImporteTotal
                            .CuentaCorriente = ctaCte
                        End With

                        ' Saves the charge and its installment as new records under this form's
                        ' function id.
                        reglasCtaCte.GrabaCtaCte(ctaCte, pagoCtaCte, Brivitia.Entidades.Entidad.MetodoGrabacion.Nuevo, Me.IdFuncion)
                        ' The next row reads its own number from its cells, so this increment does
                        ' not carry over to that row.
                        numeroComprobanteRecupero += 1 'Incremento el numero del recupero en uno.
                    End If

                    ' Alquiler uses the same issue and due dates as recupero, but its total is the
                    ' plain ImporteAlquiler with no adjustment or proration.
                    If CDec(row.Cells("ImporteAlquiler").Value.ToString) > 0 Then

                        centroEmisorAlquiler = CShort(row.Cells("AlquilerCentroEmisor").Value.ToString())
                        numeroComprobanteAlquiler = CLng(row.Cells("AlquilerNumeroComprobante").Value.ToString())
                        With .TipoComprobante
                            .IdTipoComprobante = "ALQUILER"
                        End With
                        .CentroEmisor = centroEmisorAlquiler
                        .NumeroComprobante = numeroComprobanteAlquiler
                        .Fecha = Date.Parse(dtpPeriodo.Value.ToString("01/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1)
                        .FechaVencimiento = Date.Parse(.Fecha.ToString("15/MM/yyyy"), New Globalization.CultureInfo("es-AR"))
                        .Cliente = clienteActual.GetEntidadClienteDelSiGA
                        .ImporteTotal = CDec(row.Cells("ImporteAlquiler").Value.ToString)
                        .Saldo = .ImporteTotal
                        .ImportePesos = .ImporteTotal

                        With pagoCtaCte
                            .IdSucursal = ctaCte.IdSucursal
                            With .TipoComprobante
                                .IdTipoComprobante = ctaCte.TipoComprobante.IdTipoComprobante
                            End With
                            .Letra = ctaCte.Letra
                            .CentroEmisor = ctaCte.CentroEmisor
                            .NumeroComprobante = ctaCte.NumeroComprobante
                            .Cuota = 1
                            .FechaVencimiento = ctaCte.FechaVencimiento
                            .ImporteCuota = ctaCte.ImporteTotal
                            .SaldoCuota = ctaCte.ImporteTotal
                            .CuentaCorriente = ctaCte
                        End With
                        reglasCtaCte.GrabaCtaCte(ctaCte, pagoCtaCte, Brivitia.Entidades.Entidad.MetodoGrabacion.Nuevo, Me.IdFuncion)
                        numeroComprobanteAlquiler += 1 'Incremento el numero del alquiler en uno.
                    End If

                    ' Servicio keeps centro emisor 1 and the number from GetProximoNumero, so
                    ' consecutive servicio charges get consecutive numbers across the whole grid.
                    If CDec(row.Cells("ImporteServicios").Value.ToString) > 0 Then
                        With .TipoComprobante
                            .IdTipoComprobante = "SERVICIO"
                        End With
                        .CentroEmisor = centroEmisorServicios
                        .NumeroComprobante = numeroComprobanteServicios
                        ' Unlike the other two types, servicio is dated on the first day of the
                        ' period month itself.
                        .Fecha = Date.Parse(dtpPeriodo.Value.ToString("01/MM/yyyy"), New Globalization.CultureInfo("es-AR"))
                        ' The due date is the last day of the period month: the first of the
                        ' month, plus one month, minus one day. A February period in a non-leap
                        ' year gives 1 March minus one day, which is 28 February.
                        .FechaVencimiento = Date.Parse(dtpPeriodo.Value.ToString("01/MM/yyyy"), New Globalization.CultureInfo("es-AR")).AddMonths(1).AddDays(-1)
                        .Cliente = clienteActual.GetEntidadClienteDelSiGA
                        .ImporteTotal = CDec(row.Cells("ImporteServicios").Value.ToString)
                        .Saldo = .ImporteTotal
                        .ImportePesos = .ImporteTotal

                        With pagoCtaCte
                            .IdSucursal = ctaCte.IdSucursal
                            With .TipoComprobante
                                .IdTipoComprobante = ctaCte.TipoComprobante.IdTipoComprobante
                            End With
                            .Letra = ctaCte.Letra
                            .CentroEmisor = ctaCte.CentroEmisor
                            .NumeroComprobante = ctaCte.NumeroComprobante
                            .Cuota = 1
                            .FechaVencimiento = ctaCte.FechaVencimiento
                            .ImporteCuota = ctaCte.ImporteTotal
                            .SaldoCuota = ctaCte.ImporteTotal
                            .CuentaCorriente = ctaCte
                        End With
                        reglasCtaCte.GrabaCtaCte(ctaCte, pagoCtaCte, Brivitia.Entidades.Entidad.MetodoGrabacion.Nuevo, Me.IdFuncion)
                        numeroComprobanteServicios += 1
                    End If
                Next
            End With
        Catch ex As Exception
            ' The cursor is restored before the exception is passed on to the caller.
            Me.Cursor = Cursors.Default
            Throw ex
        End Try
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Changing the liquidation type recalculates the period. Any error is shown to the user in a
    ''' message box instead of propagating.
    ''' </summary>
    Private Sub cmbTipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipo.SelectedIndexChanged
        Try
            Me.ActualizarPeriodoLiquidacion()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

End Class
