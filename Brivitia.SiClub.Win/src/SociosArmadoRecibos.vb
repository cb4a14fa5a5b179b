' Lets the user preview and then generate the monthly member fees for a period given as yyyyMM
' text and a due day. Consultar fetches the fees to generate from CuentasCorrientesSocios, fills
' the grid and its totals, and records the inputs it used. Generar runs only when those recorded
' inputs still match the text boxes and the grid has rows. It then passes the period and the two
' due dates to the same class. Load, refresh and a successful generation all reset the screen, so
' the order is always Consultar and then Generar.
Imports Brivitia.SiClub.Reglas
Imports System.Windows.Forms
Imports System.Data
Imports System.Drawing.Color
Imports Brivitia.SiClub.Entidades
Public Class SociosArmadoRecibos

    ''' <summary>
    ''' Hold the period and day texts from the last successful Consultar. tsbGenerar_Click compares
    ''' them with the boxes, so edits made after a query block generation until the user queries
    ''' again.
    ''' </summary>
    Private periodoConsultado As String = ""
    Private diasConsultados As String = ""

    ''' <summary>
    ''' Each opening of the form starts from the defaults in Publicos and an empty grid.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        CargarValoresIniciales()
    End Sub

    Private Sub SociosArmadoRecibos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If (e.KeyCode = Keys.F5) Then
            ' F5 reuses the toolbar refresh handler, so both paths behave the same.
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs)
        End If
    End Sub

#Region "Acciones Barra"

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
            ' The count is read after CargarValoresIniciales has cleared the bound table.
            tssRegistros.Text = dgvDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbGenerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGenerar.Click

        ' Generation needs a grid loaded for the period and due day shown. Refreshing or a finished
        ' generation clears its rows, so Consultar must be run again.
        If dgvDetalle.RowCount = 0 OrElse txtPeriodo.Text <> periodoConsultado OrElse txtDiasVencimento.Text <> diasConsultados Then
            MessageBox.Show("Antes de generar debe dar click al boton 'Consultar'", Me.Text, MessageBoxButtons.OK)
            Exit Sub
        End If
        Try
            ' No is the default button, so pressing Enter does not start the generation by
            ' accident.
            If MessageBox.Show("¿ Confirma la Operación ?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor

            GenerarCuotas()

            MessageBox.Show("¡¡ Se Generaron las Cuotas Exitosamente !!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Resetting empties the grid, so a second Generar click is refused until Consultar is
            ' run again.
            CargarValoresIniciales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConsultar.Click
        Try
            ' Only checks that both values are numeric. Bad year or month digits surface later as
            ' an exception inside CargaGrillaDetalle.
            If Not IsNumeric(txtDiasVencimento.Text) Then
                MessageBox.Show("Debe ingresar un día válido", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtDiasVencimento.Focus()
                Exit Sub
            End If

            If Not IsNumeric(txtPeriodo.Text) Then
                MessageBox.Show("Debe ingresar un período válido", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtPeriodo.Focus()
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            CargaGrillaDetalle()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region


    Private Sub CargarValoresIniciales()

        txtPeriodo.Text = Publicos.SociosPeriodoActual.ToString
        txtDiasVencimento.Text = Publicos.SociosVencimientoCuota.ToString

        ' Clears the rows of the bound DataTable instead of unbinding it, so the grid keeps its
        ' columns. The snapshot fields are not reset, but an empty grid already blocks Generar.
        If dgvDetalle.DataSource IsNot Nothing Then CType(dgvDetalle.DataSource, DataTable).Rows.Clear()

        txtTotalAnticipos.Text = "0.00"
        txtTotalCuotas.Text = "0.00"
        txtTotalSaldos.Text = "0.00"
        txtProximoPeriodo.Text = ""
    End Sub

    Private Sub CargaGrillaDetalle()
        Try
            Dim obj As New CuentasCorrientesSocios
            Dim anio, mes, periodoGeneracion As Integer

            ' The text is read as yyyyMM. For "202403", anio is 2024, mes is 3 and the reference
            ' date is 2024-03-01. A month such as 13 makes the Date constructor throw, and that
            ' error is shown below.
            anio = Integer.Parse(Mid(txtPeriodo.Text, 1, 4))
            mes = Integer.Parse(Mid(txtPeriodo.Text, 5, 2))
            Dim fechaReferencia As Date = New Date(anio, mes, 1)

            periodoGeneracion = CInt(fechaReferencia.ToString("yyyyMM"))
            Dim totalCuota As Decimal = 0
            Dim totalSaldo As Decimal = 0

            dgvDetalle.DataSource = obj.GeCuotasAGenerar(periodoGeneracion)

            For Each registro As DataGridViewRow In dgvDetalle.Rows
                totalCuota += Decimal.Parse(registro.Cells("Cuota").Value.ToString())
                totalSaldo += Decimal.Parse(registro.Cells("Saldo").Value.ToString())
            Next

            ' Advances are derived as fees minus balances. Fees of 1500 and balances of 1200 give
            ' 300.00.
            txtTotalAnticipos.Text = (totalCuota - totalSaldo).ToString("#,##0.00")
            txtTotalCuotas.Text = totalCuota.ToString("#,##0.00")
            txtTotalSaldos.Text = totalSaldo.ToString("#,##0.00")
            ' AddMonths handles the year change: "202412" gives "202501".
            txtProximoPeriodo.Text = fechaReferencia.AddMonths(1).ToString("yyyyMM")

            tssRegistros.Text = dgvDetalle.RowCount.ToString & " Registros"
            ' The snapshot is updated only after the load and the totals succeed.
            periodoConsultado = txtPeriodo.Text
            diasConsultados = txtDiasVencimento.Text

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub GenerarCuotas()

        Dim anio, mes As Integer
        anio = Integer.Parse(Mid(txtPeriodo.Text, 1, 4))
        mes = Integer.Parse(Mid(txtPeriodo.Text, 5, 2))
        Dim fechaPrimerVencimiento As Date = New Date(anio, mes, 1)
        ' The second due date is the first of the month plus days minus one, so 10 gives
        ' 2024-03-10. A value of 35 rolls into the next month, giving 2024-04-04.
        Dim fechaSegundoVencimiento As Date = fechaPrimerVencimiento.AddDays(Int32.Parse(txtDiasVencimento.Text) - 1)
        Dim periodoGeneracion As Integer
        Dim obj As New CuentasCorrientesSocios

        ' Gives the same yyyyMM number as CargaGrillaDetalle: 2024 * 100 + 3 = 202403.
        periodoGeneracion = fechaPrimerVencimiento.Year * 100 + fechaPrimerVencimiento.Month

        ' Any exception here reaches tsbGenerar_Click, which shows it and skips both the success
        ' message and the reset.
        obj.GeneraCuotasProceso(periodoGeneracion, fechaPrimerVencimiento, fechaSegundoVencimiento)

    End Sub

    Private Sub tstBarra_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tstBarra.ItemClicked

    End Sub

End Class
