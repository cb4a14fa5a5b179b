' Records member payments against their pending account documents, first holding them in an
' auxiliary planilla and then posting them together in one batch. Picking a member in either
' search box loads their pending documents into TabGrilla, plus an untouched copy in
' TabGrillaLeidos. Leaving the amount box rebuilds TabGrilla from that copy and spreads the amount
' over the rows. Any surplus becomes monthly advance rows. btnPagar writes each row with a
' non-zero payment to the auxiliary store under the current receipt number, and
' CargarGrillaPlanillaPagos reloads that store into TabPagos. tsbGrabar posts each TabPagos row as
' a definitive entry, updates paid quotas, clears the auxiliary store and fetches the next receipt
' number.
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports Brivitia.SiClub.Entidades
Imports Brivitia.SiClub.Reglas
Public Class SociosPagoRecibos
    Inherits System.Windows.Forms.Form
    Dim ComprobantePago As New TiposComprobantes
    ''' <summary>
    ''' Next receipt number, one above the highest stored RECIBO number. Every row held in the
    ''' planilla shares it until tsbGrabar posts the batch.
    ''' </summary>
    Dim PagoNumero As Long
    ''' <summary>
    ''' Working grid for the selected member. Its Saldo and Paga values are overwritten each time an
    ''' amount is distributed.
    ''' </summary>
    Dim TabGrilla As New DataSetSocios.GrillaPagosRecibosDataTable
    Dim Linea As DataSetSocios.GrillaPagosRecibosRow
    ''' <summary>
    ''' Pending documents exactly as read, kept apart so that each new distribution starts from the
    ''' original balances rather than from a previous attempt.
    ''' </summary>
    Dim TabGrillaLeidos As New DataSetSocios.GrillaPagosRecibosDataTable
    Dim LineaOri As DataSetSocios.GrillaPagosRecibosRow
    ''' <summary>
    ''' Rows currently held in the auxiliary planilla. They are bound to dvgPlanilla, summed into
    ''' the totals, printed by tsbImprimir and posted by tsbGrabar.
    ''' </summary>
    Dim TabPagos As DataTable
    Dim _publicos As Publicos
#Region "Eventos Form"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Created before anything else because both search handlers depend on it.
        _publicos = New Publicos
        _publicos.CargaComboTipoDocumento(Me.cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.SI)
        ' Sets the default document type only when the combo actually received items.
        If Me.cmbTipoDoc.Items.Count > 0 Then
            Me.cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
        End If
        CargarValoresIniciales()
        ' Must hold the current period as yyyyMM text, because txtImporteAPagar_LostFocus slices
        ' year and month out of it.
        Me.lblPeriodoActual.Text = Publicos.SociosPeriodoActual.ToString
    End Sub
    Private Sub SociosPagoRecibos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' F5 reuses the toolbar refresh handler, which rereads the receipt number and the
        ' planilla.
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(Me.tsbRefrescar, New EventArgs)
        End If
    End Sub
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
            Me.tssRegistros.Text = ""
        Catch oEX As Exception
            MessageBox.Show(oEX.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            ' With an empty planilla there is nothing to print, so no viewer opens.
            If Me.dvgPlanilla.RowCount = 0 Then
                Exit Sub
            End If
            Dim Filtros As String = ""
            Me.Cursor = Cursors.WaitCursor
            Filtros = "Planilla: " + Me.lblPagoNumero.Text
            Dim TabComprobantes As DataTable
            ' The grid's data source is TabPagos, so the report shows exactly the rows held in the
            ' planilla.
            TabComprobantes = CType(Me.dvgPlanilla.DataSource, DataTable)

            Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreSucursal", Usuario.Actual.Sucursal.Nombre))
            parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtros", Filtros))
            ' The report definition is loaded by its resource name and bound to the
            ' DataSetSocios_InfPagoRecibos data source name, so both names must match the report
            ' file.
            Dim visor As New VisorReportes("Brivitia.SiClub.Win.InfPagoRecibos.rdlc", "DataSetSocios_InfPagoRecibos", TabComprobantes, parameters, True)
            visor.Text = Me.Text
            visor.WindowState = FormWindowState.Maximized
            visor.Show()
        Catch oEX As Exception
            MessageBox.Show(oEX.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Posts the whole planilla. Each row becomes a definitive entry, quotas it pays get their new
    ''' balance, and afterwards the auxiliary store is emptied and a new receipt number is taken.
    ''' </summary>
    Private Sub tsbGrabar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try
            If Me.dvgPlanilla.RowCount = 0 Then
                MessageBox.Show("No hay pagos para procesar", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If MessageBox.Show("Confirma la actualizacion de los pagos ingresados?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim Reglas As New CuentasCorrientesSocios
            ' Exceptions abort the loop at the first failing row and skip the clean-up that
            ' follows it.
            For Each dr As DataRow In TabPagos.Rows
                Dim Ent As New CuentaCorrienteSocios
                With Ent
                    .TipoComprobante = New TipoComprobante
                    .TipoComprobante.IdTipoComprobante = dr("IdTipoComprobante").ToString
                    .NumeroComprobante = Long.Parse(dr("NumeroComprobante").ToString)
                    .Periodo = Integer.Parse(dr("Periodo").ToString)
                    .Socio = New Socio
                    .Socio.TipoDocSocio = New Brivitia.Entidades.TipoDocumento
                    .Socio.TipoDocSocio.TipoDocumento = dr("TipoDocSocio").ToString
                    .Socio.NroDocSocio = Long.Parse(dr("NroDocSocio").ToString)
                    .Fecha = CDate(dr("Fecha"))
                    .FechaVencimiento = CDate(dr("FechaVencimiento"))
                    .idCategoria = Integer.Parse(dr("IdCategoria").ToString)
                    ' Definitive entries store the payment as a negative amount. A held payment of
                    ' 300 is written with ImporteTotal -300.
                    .ImporteTotal = Decimal.Parse(dr("ImporteTotal").ToString) * -1
                    .Saldo = Decimal.Parse(dr("Saldo").ToString)
                    .Periodo2 = Integer.Parse(dr("Periodo2").ToString)
                    .TipoComprobante2 = dr("IdTipoComprobante2").ToString
                    .NumeroComprobante2 = Long.Parse(dr("NumeroComprobante2").ToString)
                    .Observacion = dr("Observacion").ToString
                    ' An advance (linked to RECIBO) stays open as a credit, with Saldo equal to
                    ' the negative amount; for example, an advance of 400 keeps Saldo -400.
                    If .TipoComprobante2 = "RECIBO" Then
                        .Saldo = .ImporteTotal
                    End If
                End With
                '*** ACTUALIZO VALOR DEL SOCIO QUE PAGA...
                If Ent.TipoComprobante2 = "CUOTA" Then
                    Dim Ent2 As New CuentaCorrienteSocios
                    Ent2.TipoComprobante = New TipoComprobante
                    With Ent2
                        .TipoComprobante.IdTipoComprobante = Ent.TipoComprobante2
                        .NumeroComprobante = Ent.NumeroComprobante2
                        .Periodo = Ent.Periodo2
                        .Socio = Ent.Socio
                        ' This copy must happen before Ent.Saldo is zeroed below, or the quota
                        ' would receive 0 instead of its remaining balance.
                        .Saldo = Ent.Saldo
                        .Periodo2 = .Periodo
                        .TipoComprobante2 = .TipoComprobante.IdTipoComprobante
                        .NumeroComprobante2 = .NumeroComprobante
                    End With
                    Reglas.ActualizaSaldo(Ent2)
                End If
                '******************************************************
                If Ent.TipoComprobante2 <> "RECIBO" Then
                    Ent.Saldo = 0
                End If
                Reglas.Insertar(Ent)
            Next
            ' Clears the whole auxiliary store and reloads. The new receipt number then comes from
            ' the entries just inserted.
            BorrarPagos()
            CargarValoresIniciales()
        Catch oEX As Exception
            MessageBox.Show(oEX.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
#End Region
    Private Sub btnLimpiarSocio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarSocio.Click
        LimpiarDatosYGrillaSocio()
    End Sub

    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick
        Try
            _publicos.PreparaGrillaSocios(Me.bscNroDoc)
            Dim RSoc As New Socios
            ' With an empty box, -1 is passed as the number. Non-numeric text makes Long.Parse
            ' throw, and the catch shows the message.
            Dim NSoc As Long = -1
            If Me.bscNroDoc.Text.Trim.Length > 0 Then
                NSoc = Long.Parse(Me.bscNroDoc.Text.Trim)
            End If
            Me.bscNroDoc.Datos = RSoc.GetFiltradoPorTipoYNroDocumento(Me.cmbTipoDoc.Text, NSoc, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosSocio(e.FilaDevuelta)
                ' Selecting a member immediately loads their pending documents and puts the cursor
                ' on the amount, which CargarDatosSocio has prefilled with one quota.
                CargaGrillaPendienteSocio()
                Me.txtImporteAPagar.Focus()
                Me.txtImporteAPagar.SelectAll()
            End If
        Catch oEX As Exception
            MessageBox.Show(oEX.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscSocio_BuscadorClick() Handles bscSocio.BuscadorClick
        Try
            _publicos.PreparaGrillaSocios(Me.bscSocio)
            Dim Ctrl As New Socios
            Me.bscSocio.Datos = Ctrl.GetPorNombre(Me.bscSocio.Text.Trim)
        Catch oEX As Exception
            MessageBox.Show(oEX.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscSocio_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscSocio.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosSocio(e.FilaDevuelta)
                CargaGrillaPendienteSocio()
                Me.txtImporteAPagar.Focus()
                Me.txtImporteAPagar.SelectAll()
            End If
        Catch oEX As Exception
            MessageBox.Show(oEX.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Distributes the typed amount over the pending documents in the order the query returned
    ''' them. Whatever is left becomes advance rows, one per month, each at most one quota.
    ''' </summary>
    Private Sub txtImporteAPagar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImporteAPagar.LostFocus
        'proceso la grilla de comprobantes... 
        Dim ImporteIngresado As Decimal
        ' Nothing is computed for a non-numeric or non-positive amount, or when no member document
        ' number is loaded.
        If Not Decimal.TryParse(Me.txtImporteAPagar.Text, ImporteIngresado) OrElse ImporteIngresado <= 0 Or Me.bscNroDoc.Text = "" Then
            Exit Sub
        End If
        ' The current period label is yyyyMM: characters 1–4 give the year, 5–6 the month. 202405
        ' starts the advances at May 2024.
        Dim PeriodoMasAnt As Integer = Integer.Parse(Mid(Me.lblPeriodoActual.Text, 1, 4))
        Dim MesMasAnt As Integer = Integer.Parse(Mid(Me.lblPeriodoActual.Text, 5, 2))
        Dim PrimerDia As New DateTime(PeriodoMasAnt, MesMasAnt, 1)
        Dim PrimerPeriodo As Integer = CInt(PrimerDia.ToString("yyyyMM"))
        ' Rebuilding from TabGrillaLeidos means that leaving the box twice does not subtract the
        ' amount twice.
        TabGrilla.Rows.Clear()
        For Each LineaOri In TabGrillaLeidos.Rows
            Linea = TabGrilla.NewGrillaPagosRecibosRow
            Linea.Periodo = LineaOri.Periodo
            Linea.IdTipoComprobante = LineaOri.IdTipoComprobante
            Linea.NumeroComprobante = LineaOri.NumeroComprobante
            Linea.IdCategoria = LineaOri.IdCategoria
            Linea.NombreCategoriaSocio = LineaOri.NombreCategoriaSocio
            Linea.Fecha = LineaOri.Fecha
            Linea.FechaVencimiento = LineaOri.FechaVencimiento
            Linea.Importe = LineaOri.Importe
            Linea.Saldo = LineaOri.Saldo
            Linea.Paga = LineaOri.Paga
            TabGrilla.AddGrillaPagosRecibosRow(Linea)
        Next
        Dim SoloPaga As Decimal = Decimal.Parse(Me.txtImporteAPagar.Text)
        ' Each row takes as much of the remaining amount as its balance allows. Balances 300 and
        ' 500 with 1000 paid: the first row pays 300, the second pays 500, and 200 remains.
        For Each Line As DataSetSocios.GrillaPagosRecibosRow In TabGrilla.Rows
            If Line.Saldo >= SoloPaga Then
                Line.Saldo -= SoloPaga
                Line.Paga = SoloPaga
                SoloPaga = 0
            Else
                SoloPaga = SoloPaga - Line.Saldo
                Line.Paga = Line.Saldo
                Line.Saldo = 0
            End If
            If SoloPaga = 0 Then
                Exit For
            End If
        Next
        ' Leftover money becomes advances, starting at the current period. With a quota of 400 and
        ' 900 left: 400 for 202405, 400 for 202406, then 100 for 202407.
        If SoloPaga > 0 Then
            Dim ImporteCuota As Decimal = Decimal.Parse(Me.lblImporteCuota.Text)
            Dim CantCuotas As Decimal
            Do
                ' A quota of zero or less cannot split the amount, so the whole remainder goes
                ' into one advance row.
                If SoloPaga <= ImporteCuota Or ImporteCuota <= 0 Then
                    CantCuotas = SoloPaga
                    SoloPaga = 0
                Else
                    CantCuotas = ImporteCuota
                    SoloPaga = SoloPaga - ImporteCuota
                End If
                Dim Line As DataSetSocios.GrillaPagosRecibosRow
                Line = TabGrilla.NewGrillaPagosRecibosRow
                Line.Fecha = Date.Today
                Line.FechaVencimiento = Date.Today
                Line.IdCategoria = CInt(lblCategoriaSocio.Tag)
                Line.NombreCategoriaSocio = lblCategoriaSocio.Text
                Line.IdTipoComprobante = "RECIBO"
                ' Advance rows point to the receipt being built. After being held, they appear in
                ' the planilla with IdTipoComprobante2 RECIBO, which the totals and tsbGrabar use
                ' to recognise them.
                Line.NumeroComprobante = CLng(lblPagoNumero.Text)
                Line.Periodo = Integer.Parse(PrimerDia.ToString("yyyyMM"))
                Line.Importe = CantCuotas
                Line.Saldo = CantCuotas
                Line.Paga = CantCuotas
                ' Exactly one quota is labelled as a complete advance, including a remainder that
                ' happens to equal the quota. Anything smaller is a plain advance.
                If CantCuotas = ImporteCuota Then
                    Line.Observacion = "ANTICIPO CUOTA COMPLETA"
                Else
                    Line.Observacion = "ANTICIPO"
                End If
                TabGrilla.AddGrillaPagosRecibosRow(Line)
                If SoloPaga = 0 Then
                    Exit Do
                End If
                ' The month advances only after a row is added, so each advance row gets the next
                ' period.
                PrimerDia = PrimerDia.AddMonths(1)
            Loop
        End If
        dgvDetalle.DataSource = TabGrilla
    End Sub

    ''' <summary>
    ''' Holds the current distribution in the auxiliary store as receipt lines of the current
    ''' receipt number. It relies on TabGrilla having been filled by the amount box's LostFocus
    ''' distribution.
    ''' </summary>
    Private Sub btnPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagar.Click
        Dim ImporteIngresado As Decimal
        ' Zero or non-numeric amounts are rejected here. Negative amounts are rejected by the next
        ' check.
        If Not Decimal.TryParse(Me.txtImporteAPagar.Text, ImporteIngresado) OrElse ImporteIngresado = 0 Then
            MessageBox.Show("Ingrese el importe a pagar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txtImporteAPagar.Focus()
            Exit Sub
        End If
        If Decimal.Parse(Me.txtImporteAPagar.Text) < 0 Then
            MessageBox.Show("El importe a pagar NO puede ser negativo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.txtImporteAPagar.Focus()
            Exit Sub
        End If
        If MessageBox.Show("Confirma el Pago?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            ' Answering No also clears the selected member and their grid.
            LimpiarDatosYGrillaSocio()
            Exit Sub
        End If
        Dim Reglas As New CuentasCorrientesSocios
        For Each Line As DataSetSocios.GrillaPagosRecibosRow In TabGrilla.Rows
            ' Rows the amount never reached keep Paga 0 and are not held.
            If Line.Paga <> 0 Then
                Dim Ent As New Brivitia.SiClub.Entidades.CuentaCorrienteSocios
                Ent.TipoComprobante = New Brivitia.Entidades.TipoComprobante
                Ent.TipoComprobante.IdTipoComprobante = "RECIBO"
                Ent.NumeroComprobante = CLng(lblPagoNumero.Text)
                Ent.Socio = New Brivitia.SiClub.Entidades.Socio
                Ent.Socio.TipoDocSocio = New Brivitia.Entidades.TipoDocumento
                Ent.Socio.TipoDocSocio.TipoDocumento = Me.cmbTipoDoc.Text
                Ent.Socio.NroDocSocio = Long.Parse(Me.bscNroDoc.Text)
                Ent.Periodo = Line.Periodo
                Ent.Fecha = Date.Today
                Ent.FechaVencimiento = Date.Today
                Ent.idCategoria = Line.IdCategoria
                Ent.ImporteTotal = Line.Paga
                ' For a pending document this is the balance left after the payment. For an
                ' advance it equals the paid amount.
                Ent.Saldo = Line.Saldo
                Ent.TipoComprobante2 = Line.IdTipoComprobante
                ' The link to the original document is what tsbGrabar later uses to find the quota
                ' to update.
                Ent.NumeroComprobante2 = Line.NumeroComprobante
                Ent.Periodo2 = Line.Periodo
                Ent.Observacion = Line.Observacion
                Reglas.InsertarAuxiliar(Ent)
            End If
        Next
        ' The member is cleared and the planilla reloaded so the new lines show in the totals.
        LimpiarDatosYGrillaSocio()
        CargarGrillaPlanillaPagos()
    End Sub
    Private Sub btnBorrarPagos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarPagos.Click
        If Me.dvgPlanilla.RowCount = 0 Then
            MessageBox.Show("No hay pagos para eliminar", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Removes every held payment for all members, not only the selected one.
        If MessageBox.Show("Confirma Eliminar Todos los Pagos Grabados?", Me.Text, MessageBoxButtons.YesNo) = DialogResult.Yes Then
            BorrarPagos()
        End If
    End Sub
#Region "Metodos"
    ''' <summary>
    ''' Starts a new receipt: takes the next number, clears the member area and reloads whatever is
    ''' still held in the auxiliary planilla.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        Dim Reglas As New CuentasCorrientesSocios
        ' Held rows are not counted here, so the number stays the same until tsbGrabar posts them.
        PagoNumero = Reglas.GetMaximoNumeroRECIBO
        PagoNumero += 1
        Me.lblPagoNumero.Text = PagoNumero.ToString
        LimpiarDatosYGrillaSocio()
        'limpiar grilla de pagos 
        CargarGrillaPlanillaPagos()
        Me.bscSocio.Focus()
    End Sub
    ''' <summary>
    ''' Column names must match those produced by the socio search queries.
    ''' </summary>
    Private Sub CargarDatosSocio(ByVal dr As DataGridViewRow)
        Me.bscSocio.Text = dr.Cells("NombreCliente").Value.ToString
        Me.bscNroDoc.Text = dr.Cells("NroDocCliente").Value.ToString
        Me.cmbTipoDoc.Text = dr.Cells("TipoDocCliente").Value.ToString
        Me.lblCategoriaSocio.Text = dr.Cells("NombreCategoria").Value.ToString
        Me.lblCategoriaSocio.Tag = dr.Cells("IdCategoria").Value.ToString
        Me.lblCobrador.Text = dr.Cells("NombreCobrador").Value.ToString
        Me.lblImporteCuota.Text = dr.Cells("ImporteCuota").Value.ToString
        ' The amount to pay defaults to one quota.
        Me.txtImporteAPagar.Text = dr.Cells("ImporteCuota").Value.ToString
    End Sub
    ''' <summary>
    ''' Loads the member's pending documents into both the working grid and the untouched copy. It
    ''' also checks whether the member already has payments held, and in that case allows only their
    ''' deletion.
    ''' </summary>
    Sub CargaGrillaPendienteSocio()
        Dim Reglas As New CuentasCorrientesSocios
        ' Both tables are cleared first so rows from a previously selected member do not remain.
        TabGrilla.Rows.Clear()
        Me.TabGrillaLeidos.Rows.Clear()
        Dim dt As DataTable
        ' Long.Parse requires a numeric document number. Callers reach this only after a member
        ' has been selected.
        dt = Reglas.GetComprobantesPendientes(Me.cmbTipoDoc.Text, Long.Parse(Me.bscNroDoc.Text))
        For Each dr As DataRow In dt.Rows
            Linea = TabGrilla.NewGrillaPagosRecibosRow
            LineaOri = TabGrillaLeidos.NewGrillaPagosRecibosRow
            Linea.Periodo = CInt(dr("Periodo"))
            Linea.IdTipoComprobante = CStr(dr("IdTipoComprobante"))
            Linea.NumeroComprobante = CLng(dr("NumeroComprobante"))
            Linea.IdCategoria = CInt(dr("idCategoria"))
            Linea.NombreCategoriaSocio = CStr(dr("NombreCategoriaSocio"))
            Linea.Fecha = CDate(dr("Fecha"))
            Linea.FechaVencimiento = CDate(dr("FechaVencimiento"))
            Linea.Importe = CDec(dr("ImporteTotal"))
            Linea.Saldo = CDec(dr("Saldo"))
            Linea.Paga = 0
            '**
            LineaOri.Periodo = Linea.Periodo
            LineaOri.IdTipoComprobante = Linea.IdTipoComprobante
            LineaOri.NumeroComprobante = Linea.NumeroComprobante
            LineaOri.IdCategoria = Linea.IdCategoria
            LineaOri.NombreCategoriaSocio = Linea.NombreCategoriaSocio
            LineaOri.Fecha = Linea.Fecha
            LineaOri.FechaVencimiento = Linea.FechaVencimiento
            LineaOri.Importe = Linea.Importe
            LineaOri.Saldo = Linea.Saldo
            LineaOri.Paga = Linea.Paga
            '**
            TabGrilla.AddGrillaPagosRecibosRow(Linea)
            TabGrillaLeidos.AddGrillaPagosRecibosRow(LineaOri)
        Next
        Me.dgvDetalle.DataSource = TabGrilla
        Me.txtImporteAPagar.Focus()
        Me.txtImporteAPagar.SelectAll()
        'controla pagos futuros...
        dt = Reglas.GetPorRangoFechas(0, DateAdd(DateInterval.Year, -1, Date.Today), Date.Today, Me.cmbTipoDoc.Text, Long.Parse(Me.bscNroDoc.Text), "", "TODOS", "TODOS", "ACTIVOS", "", False, -1, True)
        If dt.Rows.Count > 0 Then
            Me.txtImporteAPagar.Enabled = False
            Me.btnPagar.Enabled = False
            Me.btnBorrarPagosSocios.Enabled = True
            MessageBox.Show("El Socio Tiene Pagos Asignados en este Recibo, solo puede eliminarlos", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Me.txtImporteAPagar.Enabled = True
            Me.btnPagar.Enabled = True
            Me.btnBorrarPagosSocios.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Restores the member area to its empty state and re-enables entry. The amount is reset to
    ''' 0.00, so LostFocus does nothing and btnPagar refuses until a new amount is typed.
    ''' </summary>
    Private Sub LimpiarDatosYGrillaSocio()
        Me.cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
        Me.bscNroDoc.Text = ""
        Me.bscSocio.Text = ""
        Me.lblCategoriaSocio.Text = ""
        Me.lblCategoriaSocio.Tag = ""
        Me.lblCobrador.Text = ""
        Me.lblImporteCuota.Text = ""
        Me.txtImporteAPagar.Text = "0.00"
        TabGrilla.Rows.Clear()
        dgvDetalle.DataSource = TabGrilla
        Me.txtImporteAPagar.Enabled = True
        Me.btnPagar.Enabled = True
        Me.btnBorrarPagosSocios.Enabled = False
        Me.bscSocio.Focus()
    End Sub
    ''' <summary>
    ''' Reloads the held payments into TabPagos and recomputes two totals: all amounts, and advances
    ''' only.
    ''' </summary>
    Sub CargarGrillaPlanillaPagos()
        Dim Reglas As New CuentasCorrientesSocios
        TabPagos = Reglas.GetPorRangoFechas(0, Nothing, Nothing, "", 0, "", "TODOS", "TODOS", "ACTIVOS", "", False, -1, True)
        Me.dvgPlanilla.DataSource = TabPagos
        Dim LaSuma As Decimal = 0
        Dim LaSumaAnticipos As Decimal = 0
        For Each dr As DataRow In TabPagos.Rows
            LaSuma += Decimal.Parse(dr("ImporteTotal").ToString)
            ' Advance rows are the ones linked to a RECIBO. Every other row counts only in the
            ' general total.
            If dr("IdTipoComprobante2").ToString = "RECIBO" Then
                LaSumaAnticipos += Decimal.Parse(dr("ImporteTotal").ToString)
            End If
        Next
        Me.txtTotaPagos.Text = CStr(LaSuma)
        Me.txtTotalAnticipos.Text = CStr(LaSumaAnticipos)
    End Sub
    ''' <summary>
    ''' Clears the member area, then deletes all held payments and reloads the now-empty planilla.
    ''' </summary>
    Sub BorrarPagos()
        LimpiarDatosYGrillaSocio()
        Dim Reglas As New CuentasCorrientesSocios
        ' The empty document with the flag True is the call that clears the whole store. The
        ' per-member delete passes the document and False.
        Reglas.EliminarAuxiliar("", 0, True)
        CargarGrillaPlanillaPagos()
    End Sub
#End Region

    ''' <summary>
    ''' Only enabled when CargaGrillaPendienteSocio found held payments for the member. After
    ''' deleting them, payment entry is enabled again.
    ''' </summary>
    Private Sub btnBorrarPagosSocios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarPagosSocios.Click
        If MessageBox.Show("Confirma Eliminar los Pagos Grabados del Socio?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim Reglas As New CuentasCorrientesSocios
            Reglas.EliminarAuxiliar(Me.cmbTipoDoc.Text, Long.Parse(Me.bscNroDoc.Text), False)
            CargarGrillaPlanillaPagos()
            Me.btnPagar.Enabled = True
            Me.txtImporteAPagar.Enabled = True
            Me.btnBorrarPagosSocios.Enabled = False
            Me.txtImporteAPagar.Focus()
            Me.txtImporteAPagar.SelectAll()
        End If
    End Sub
End Class
