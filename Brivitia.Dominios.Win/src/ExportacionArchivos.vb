' Lets the user filter payment-agreement instalments by tax type, municipality, date range,
' account and holder, shows them in an Infragistics grid with an Importe total, and writes the
' listed rows to a text file. OnLoad fills the combos and proposes a destination path.
' btnConsultar_Click checks the active text filters and calls Buscar, which queries
' AcuerdosDetalles and then sets up the summary and the columns. tsbGestion_Click turns each data
' row of the grid into an AcuerdosPagoLinea and calls GrabarArchivo. The checkbox handlers and
' Refrescar switch filter controls on and off; double-clicking a row opens the account detail
' dialog.
Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Infragistics.Win.UltraWinGrid
Imports System.Text
Imports Infragistics.Win

Namespace Brivitia.Dominios.Win
Public Class ExportacionArchivos
    Inherits System.Windows.Forms.Form
    Private _ultimaFila As Integer
    Private _ultimoScroll As Integer
    ''' <summary>
    ''' Created in OnLoad and used only there, to fill the tax-type and municipality combos.
    ''' </summary>
    Dim _publicos As Publicos
    ''' <summary>
    ''' Holds the agreement being exported. tsbGestion_Click creates a new instance at the start of
    ''' each export and fills its Lines before writing.
    ''' </summary>
    Private _Acuerdos As AcuerdosPago


#Region " Metodos Generados por el Diseñador de Windows Forms "

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        ' The base call runs first and raises the Load event before the combos are filled.
        MyBase.OnLoad(e)


        ' Any failure while loading is shown as a message, and the form stays open with whatever
        ' controls were already filled.
        Try


            _publicos = New Publicos

            _publicos.CargaComboTipoImpuesto(Me.cmbTipoCuenta)
            _publicos.CargaComboMunicipiosParaCuentas(Me.cmbLocalidades)

            ' The default destination is ACUERDO- followed by today's date as yyyyMMdd, with a
            ' .txt extension, on the desktop. Exports on the same day therefore target the same
            ' path unless btnExaminar_Click changes it.
            Me.txtArchivoDestino.Text = My.Computer.FileSystem.SpecialDirectories.Desktop & "\ACUERDO-" & Date.Today.ToString("yyyyMMdd") & ".txt"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try


    End Sub
#End Region

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The layout is a single band with OutlookGroupBy, so the user can group rows. Grouping
    ''' creates group-by rows, which is why the export uses GetAllNonGroupByRows and chkExpandAll
    ''' expands and collapses rows.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = CType(32, SpecialRowSeparator)
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = UIElementBorderStyle.RaisedSoft

        e.Layout.ViewStyle = ViewStyle.SingleBand
        e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy


    End Sub

    ''' <summary>
    ''' Runs Buscar and reports any exception in a message box, without the empty-filter checks that
    ''' btnConsultar_Click makes.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Buscar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub dgvDatos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 reuses the toolbar refresh handler, so the reset goes through the same error handling.
    ''' </summary>
    Private Sub DominiosBuscar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Select Case e.KeyCode
            Case Keys.F5
                tsbRefrescar_Click(Me.tsbRefrescar, New System.EventArgs)
        End Select
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            ' A text filter is active when its box is enabled, which the checkboxes control. An
            ' active filter with empty text stops the query before Buscar runs.
            If txtTitular.Enabled And txtTitular.Text = "" Then
                MessageBox.Show("ATENCION: Atención activo filtro de Titular, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If txtCuenta.Enabled And txtCuenta.Text = "" Then
                MessageBox.Show("ATENCION: Atención activo filtro de Cuenta, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If


            Buscar()

            ' Expand-all is enabled after any query, even one that returns no rows.
            Me.chkExpandAll.Enabled = True

            If Me.ugDetalle.Rows.Count = 0 Then
                ' The cursor is reset before the modal message, so the user does not see a wait
                ' cursor while reading it.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbGestion_Click(sender As System.Object, e As System.EventArgs) Handles tsbGestion.Click
        Try

            ' With an empty grid the export returns at once: no file is written and no message is
            ' shown.
            If Me.ugDetalle.Rows.Count = 0 Then
                Exit Sub
            End If

            _Acuerdos = New AcuerdosPago

            Dim miUgRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            Me.Cursor = Cursors.WaitCursor

            Dim sb As New StringBuilder
            Dim contador As Integer = 0


            Dim pago As AcuerdosPagoLinea

            Dim cuenta As Int64 = 0

            Dim idAcuerdo As New Int64
            Dim Periodo, Fecha As String


            ' GetAllNonGroupByRows returns the data rows even while the grid is grouped, so group
            ' header rows never reach the file. The file is written only after the loop, so a
            ' failure on any row means this call writes nothing.
            For Each miUgRow In Me.ugDetalle.Rows.GetAllNonGroupByRows()

                ' Each grid row fills the line object returned by GetLinea, and that line is added
                ' to Lines at the end of the iteration.
                pago = _Acuerdos.GetLinea

                pago.Cuenta.Cuenta = Long.Parse(miUgRow.Cells("Cuenta").Value.ToString)

                ' The value is parsed as Int64. A number outside the Int64 range throws here, and
                ' the export stops before any file is written.
                idAcuerdo = Long.Parse(miUgRow.Cells("NumeroAcuerdoExterno").Value.ToString)

                pago.IdPromesaDePago = idAcuerdo

                ' The period is the first four characters followed by the last two. For example,
                ' "1234-56" gives "123456". A shorter text overlaps, so "1234" gives "123434".
                Periodo = Microsoft.VisualBasic.Left(miUgRow.Cells("Periodo").Value.ToString, 4) + Microsoft.VisualBasic.Right(miUgRow.Cells("Periodo").Value.ToString, 2)
                pago.Periodo = Periodo.ToString

                ' CDate reads the cell text with the current culture and writes it back as
                ' yyyyMMdd. Text that cannot be read as a date throws and aborts the export.
                Fecha = CDate(miUgRow.Cells("FechaCuota").Value.ToString).ToString("yyyyMMdd")
                pago.FechaCuota = Fecha
                ' The cell's ToString and Decimal.Parse both use the current culture, so the
                ' decimal separator matches on both sides.
                pago.importe = Decimal.Parse(miUgRow.Cells("Importe").Value.ToString)
                _Acuerdos.Lineas.Add(pago)

                ' Counts the rows added to Lines. The count is reported only after GrabarArchivo
                ' returns without error.
                contador += 1

            Next
            _Acuerdos.GrabarArchivo(Me.txtArchivoDestino.Text)

            MessageBox.Show("Se Exportaron " & contador.ToString & " registros EXITOSAMENTE !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' The cursor goes back to default whether the export succeeds or fails.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ugDetalle_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles ugDetalle.DoubleClickCell
        Try
            ' The lookup keys come from the Cuenta, IdMunicipio and IdTipoImpuesto cells of the
            ' active row. ConfigurarGrilla hides the last two, but they stay in the row's cells.
            Dim numeroDeCuenta = Long.Parse(Me.ugDetalle.ActiveRow.Cells("Cuenta").Value.ToString)
            Dim IdMunicipio = Integer.Parse(Me.ugDetalle.ActiveRow.Cells("IdMunicipio").Value.ToString)
            Dim IdTipoImpuesto = Integer.Parse(Me.ugDetalle.ActiveRow.Cells("IdTipoImpuesto").Value.ToString)

            ' The account is looked up by number, tax type and municipality together.
            Dim cuenta As Cuenta = New Cuentas().GetUno(numeroDeCuenta, IdTipoImpuesto, IdMunicipio)

            Me.Cursor = Cursors.Default

            ' The Using block disposes the dialog after it closes. An OK result presses
            ' btnConsultar, which repeats the filter checks and the query so the grid shows the
            ' edited account.
            Using _gestionCuentaDetalle As New GestionCuentasDetalle(cuenta)
                _gestionCuentaDetalle.StateForm = Brivitia.Win.StateForm.Update
                _gestionCuentaDetalle.ShowDialog()
                If _gestionCuentaDetalle.DialogResult = Windows.Forms.DialogResult.OK Then
                    Me.btnConsultar.PerformClick()
                End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If Me.chkExpandAll.Checked Then
            ' Passing True expands or collapses nested group-by levels as well as the top level.
            Me.ugDetalle.Rows.ExpandAll(True)
        Else
            Me.ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub chbFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbFecha.CheckedChanged
        ' Both pickers follow the checkbox. When checked, both start at the current moment, so the
        ' first range covers a single day.
        Me.dtpFechaDesde.Enabled = Me.chbFecha.Checked
        Me.dtpFechaHasta.Enabled = Me.chbFecha.Checked
        If Me.chbFecha.Checked Then
            Me.dtpFechaDesde.Value = Date.Now
            Me.dtpFechaHasta.Value = Date.Now
        End If
        Me.dtpFechaDesde.Focus()
    End Sub

    Private Sub chbRebeldia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbRebeldia.CheckedChanged
        Try
            ' The account filter is active only while this box is checked. Unchecking clears the
            ' text, so Buscar sends 0 as the account number.
            Me.txtCuenta.Enabled = Me.chbRebeldia.Checked
            If Me.chbRebeldia.Checked = False Then Me.txtCuenta.Text = ""
            txtCuenta.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbInfractor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbInfractor.CheckedChanged
        Try
            ' The holder filter follows this box. Unchecking clears the text, so Buscar sends an
            ' empty holder name.
            Me.txtTitular.Enabled = Me.chbInfractor.Checked
            If Me.chbInfractor.Checked = False Then Me.txtTitular.Text = ""
            txtTitular.Focus()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub cmbTipoCuenta_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTipoCuenta.SelectedIndexChanged
        Try
            ' Only the first tax-type entry offers the "AcuerdosPago" file. For example, choosing
            ' index 2 leaves cmbArchivos empty, so Buscar skips the query, binds an empty table
            ' and shows "0 Registros".
            If Me.cmbTipoCuenta.SelectedIndex <> 0 Then
                Me.cmbArchivos.Items.Clear()
            Else
                Me.cmbArchivos.Items.Clear()
                Me.cmbArchivos.Items.Insert(0, "AcuerdosPago")
                Me.cmbArchivos.SelectedIndex = 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        Using sfdMiDialogo As New SaveFileDialog()
            sfdMiDialogo.Filter = "Archivos de Texto (*.csv)|*.csv|Todos los Archivos (*.*)|*.*"
            sfdMiDialogo.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            sfdMiDialogo.FilterIndex = 1
            sfdMiDialogo.RestoreDirectory = True

            ' Only OK with a non-empty name replaces the destination; cancelling keeps the current
            ' path.
            If sfdMiDialogo.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Try

                    If sfdMiDialogo.FileName <> "" Then
                        Me.txtArchivoDestino.Text = sfdMiDialogo.FileName
                    End If

                Catch Ex As Exception
                    MessageBox.Show(Ex.Message)
                End Try
            End If
        End Using
    End Sub


#Region " Sub Rutinas "
    Private Sub Buscar()
        ' With the date filter off, both dates stay at the default Date value when passed to the
        ' query.
        Dim FechaDesde As Date = Nothing
        Dim FechaHasta As Date = Nothing

        Dim numeroDeCuenta As Integer = 0
        Dim nombreTitular As String = String.Empty

        If Me.chbFecha.Checked = True Then
            FechaDesde = dtpFechaDesde.Value
            FechaHasta = dtpFechaHasta.Value
        End If

        If Me.txtCuenta.Enabled = True AndAlso Me.txtCuenta.Text <> "" Then
            ' Non-numeric account text throws here; the calling handler shows the error.
            numeroDeCuenta = Integer.Parse(Me.txtCuenta.Text)
        End If

        If Me.txtTitular.Enabled = True Then
            nombreTitular = Me.txtTitular.Text
        End If

        Dim negocioAcuerdoDetalle As New AcuerdosDetalles
        Dim negocioDeuda As New Deudas
        Dim dt As New DataTable
        ' The query runs only for the first tax type with "AcuerdosPago" selected. Otherwise dt
        ' stays a new DataTable with no columns. Both combo SelectedValues must be integer text.
        If Me.cmbTipoCuenta.SelectedIndex = 0 AndAlso Me.cmbArchivos.Text = "AcuerdosPago" Then
            dt = negocioAcuerdoDetalle.GetAcuerdosExportacion(FechaDesde, FechaHasta, Integer.Parse(Me.cmbTipoCuenta.SelectedValue.ToString), Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString), numeroDeCuenta, nombreTitular)
        End If

        Me.ugDetalle.DataSource = dt

        ' Column count tells a real query result from the empty placeholder table. The summary and
        ' column setup look columns up by name and need the query's columns present.
        If dt.Columns.Count > 0 Then
            CargarColumnasASumar()
            'CALCULAR SUMA 

            ConfigurarGrilla()
        End If

        ' The count is taken from the grid rows after binding, so it shows 0 for the placeholder
        ' table.
        Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"


    End Sub
    ''' <summary>
    ''' Hides every column of band 0 first, then shows and formats only the listed ones. Any other
    ''' column from the query stays hidden, and a listed name missing from the table makes the
    ''' lookup fail.
    ''' </summary>
    Private Sub ConfigurarGrilla()

        Dim columnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator()
        While columnEnumerator.MoveNext()
            columnEnumerator.Current.Hidden = True
        End While
        Dim Band0 As UltraGridBand = Me.ugDetalle.DisplayLayout.Bands(0)

        Band0.Columns(AcuerdoDetalle.Columnas.Cuenta.ToString).Header.Caption = "Cuenta"
        Band0.Columns(AcuerdoDetalle.Columnas.Cuenta.ToString).Width = 80
        Band0.Columns(AcuerdoDetalle.Columnas.Cuenta.ToString).Hidden = False
        Band0.Columns(AcuerdoDetalle.Columnas.Cuenta.ToString).CellAppearance.TextHAlign = HAlign.Center

        Band0.Columns(AcuerdoDetalle.Columnas.IdAcuerdo.ToString).Header.Caption = "Acuerdo"
        Band0.Columns(AcuerdoDetalle.Columnas.IdAcuerdo.ToString).Width = 80
        Band0.Columns(AcuerdoDetalle.Columnas.IdAcuerdo.ToString).Hidden = False
        Band0.Columns(AcuerdoDetalle.Columnas.IdAcuerdo.ToString).CellAppearance.TextHAlign = HAlign.Center

        Band0.Columns(AcuerdoDetalle.Columnas.NumeroCuota.ToString).Header.Caption = "Cuota"
        Band0.Columns(AcuerdoDetalle.Columnas.NumeroCuota.ToString).Width = 50
        Band0.Columns(AcuerdoDetalle.Columnas.NumeroCuota.ToString).Hidden = False
        Band0.Columns(AcuerdoDetalle.Columnas.NumeroCuota.ToString).CellAppearance.TextHAlign = HAlign.Center

        Band0.Columns(AcuerdoDetalle.Columnas.Periodo.ToString).Header.Caption = "Periodo"
        Band0.Columns(AcuerdoDetalle.Columnas.Periodo.ToString).Width = 80
        Band0.Columns(AcuerdoDetalle.Columnas.Periodo.ToString).Hidden = False
        Band0.Columns(AcuerdoDetalle.Columnas.Periodo.ToString).CellAppearance.TextHAlign = HAlign.Right

        Band0.Columns(AcuerdoDetalle.Columnas.FechaVencimientoCuota.ToString).Header.Caption = "Fecha"
        Band0.Columns(AcuerdoDetalle.Columnas.FechaVencimientoCuota.ToString).Width = 100
        Band0.Columns(AcuerdoDetalle.Columnas.FechaVencimientoCuota.ToString).Hidden = False
        Band0.Columns(AcuerdoDetalle.Columnas.FechaVencimientoCuota.ToString).CellAppearance.TextHAlign = HAlign.Right

        Band0.Columns(AcuerdoDetalle.Columnas.Importe.ToString).Header.Caption = "Importe"
        Band0.Columns(AcuerdoDetalle.Columnas.Importe.ToString).Width = 80
        Band0.Columns(AcuerdoDetalle.Columnas.Importe.ToString).Hidden = False
        ' N2 shows two decimals with group separators, the same format as the footer total.
        Band0.Columns(AcuerdoDetalle.Columnas.Importe.ToString).Format = "N2"
        Band0.Columns(AcuerdoDetalle.Columnas.Importe.ToString).CellAppearance.TextHAlign = HAlign.Center


        ' This key comes from the Acuerdo enum rather than AcuerdoDetalle, so the query must also
        ' return that agreement column.
        Band0.Columns(Acuerdo.Columnas.FechaCreacion.ToString).Header.Caption = "Fecha creación"
        Band0.Columns(Acuerdo.Columnas.FechaCreacion.ToString).Width = 100
        Band0.Columns(Acuerdo.Columnas.FechaCreacion.ToString).Hidden = False
        Band0.Columns(Acuerdo.Columnas.FechaCreacion.ToString).CellAppearance.TextHAlign = HAlign.Right

        Band0.Columns(AcuerdoDetalle.Columnas.NumeroAcuerdoExterno.ToString).Header.Caption = "Nro Acuerdo Ext."
        Band0.Columns(AcuerdoDetalle.Columnas.NumeroAcuerdoExterno.ToString).Width = 100
        Band0.Columns(AcuerdoDetalle.Columnas.NumeroAcuerdoExterno.ToString).Hidden = False
        Band0.Columns(AcuerdoDetalle.Columnas.NumeroAcuerdoExterno.ToString).CellAppearance.TextHAlign = HAlign.Center


    End Sub
    ''' <summary>
    ''' Turns on row filtering and rebuilds the Importe sum in the band 0 footer.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.[True]
        ' Clearing first keeps repeated queries from adding a second "Importe" summary to the same
        ' band.
        Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Clear()
        Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = CType(16, Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Dim column As UltraGridColumn = Me.ugDetalle.DisplayLayout.Bands(0).Columns("Importe")
        ' The summary key and the summed column are both "Importe". The footer shows the sum with
        ' two decimals under the caption "Totales:".
        Dim summary2 As Infragistics.Win.UltraWinGrid.SummarySettings = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Importe", Infragistics.Win.UltraWinGrid.SummaryType.Sum, column)
        summary2.DisplayFormat = "{0:N2}"
        summary2.Appearance.TextHAlign = HAlign.Center
        Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
    End Sub
    Private Function ObtenerTotalDeuda() As Double
        Dim sumaTotal As Double = 0.0
        Dim cantidadFilas = (Me.ugDetalle.Rows.Count)

        Return sumaTotal
    End Function
    Private Sub PosicionarseEnLaUltimaFilaEditada()
    End Sub

    Private Sub Refrescar()
        Me.tssRegistros.Text = String.Empty
        ' Expand-all stays disabled until the next query re-enables it.
        Me.chkExpandAll.Enabled = False

        ' Resetting the tax type to index 0 raises SelectedIndexChanged if the index changes,
        ' which puts "AcuerdosPago" back in cmbArchivos. Unchecking the boxes raises their
        ' handlers, which disable and clear the filter text boxes.
        Me.cmbLocalidades.SelectedIndex = 0
        Me.cmbTipoCuenta.SelectedIndex = 0
        Me.chbFecha.Checked = False
        Me.chbInfractor.Checked = False
        Me.chbRebeldia.Checked = False

        ' Unbinding empties the grid, and tsbGestion_Click then finds no rows to export.
        Me.ugDetalle.DataSource = Nothing

    End Sub


#End Region


End Class
End Namespace
