' Lets the user look up installments of fine payment agreements, show them in a grid and write
' them to a text file. OnLoad sets a default destination path and the single export kind.
' btnConsultar checks the active filters and calls Buscar, which binds a DataTable to ugDetalle
' and then rebuilds the Importe total and the visible columns. tsbGestion reads every data row
' back out of the grid into an AcuerdosMultasPago and saves it to the path in txtArchivoDestino.
' The filter checkboxes enable their inputs, and Refrescar (also reached with F5) unticks them and
' unbinds the grid.
Imports System.Data.SqlClient
Imports System.IO.File
Imports System.Text

Imports Brivitia.Dominios.Entidades
Imports Brivitia.Dominios.Reglas
Imports Brivitia.Win.Ayuda14
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.Dominios.Win
Public Class ExportacionArchivosMultas
    Inherits System.Windows.Forms.Form

    Private _ultimaFila As Integer
    Private _ultimoScroll As Integer
    Dim _publicos As Publicos
    ''' <summary>
    ''' Rebuilt on each export run, so lines from an earlier export never carry into the next file;
    ''' it keeps the last exported set until the next run.
    ''' </summary>
    Private _Acuerdos As AcuerdosMultasPago

#Region "Métodos del formulario"

    ''' <summary>
    ''' Any failure while preparing the defaults is shown in a message box and the form stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()
            ' The default name is the desktop folder plus "PLANSIAP-", today's date as eight
            ' digits (year, month, day) and ".txt". The user can change it with btnExaminar.
            txtArchivoDestino.Text = My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & "PLANSIAP-" & Date.Today.ToString("yyyyMMdd") & ".txt"
            cmbArchivos.Items.Clear()
            ' This text must match the Case label in Buscar. Any other selection leaves Buscar
            ' binding an empty table.
            cmbArchivos.Items.Insert(0, "AcuerdosPago")
            cmbArchivos.SelectedIndex = 0
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub
#End Region


    Private Sub tsbSalir_Click(sender As Object, e As EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub ugDetalle_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = CType(32, Infragistics.Win.UltraWinGrid.SpecialRowSeparator)
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        ' OutlookGroupBy lets the user group rows by column headers. Grouped grids hold group-by
        ' rows, which is why the export walks only non-group-by rows and chkExpandAll expands or
        ' collapses them.
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    End Sub

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs)
        Try
            Buscar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub dgvDatos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub tsbRefrescar_Click(sender As Object, e As EventArgs) Handles tsbRefrescar.Click
        Try
            Refrescar()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' F5 reuses the toolbar refresh handler, including its error message box.
    ''' </summary>
    Private Sub DominiosBuscar_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
        End If
    End Sub

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Try
            ' A filter whose textbox is enabled (its checkbox is ticked) must have text. Otherwise
            ' the search stops before any query runs.
            If txtTitular.Enabled And txtTitular.Text = "" Then
                MessageBox.Show("ATENCION: Atención activo filtro de Titular, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If txtCuenta.Enabled And txtCuenta.Text = "" Then
                MessageBox.Show("ATENCION: Atención activo filtro de Cuenta, ingrese un texto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Buscar()
            ' Expand/collapse is only offered once a search has bound data. Refrescar turns it off
            ' again.
            chkExpandAll.Enabled = True
            If Me.ugDetalle.Rows.Count = 0 Then
                ' The wait cursor is reset before the message so the user is not left with a busy
                ' pointer. An empty result is reported, not treated as an error.
                Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text,
                                 MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbGestion_Click(sender As Object, e As EventArgs) Handles tsbGestion.Click
        Try
            ' With no rows, no file is written and no message is shown.
            If ugDetalle.Rows.Count = 0 Then Exit Sub
            _Acuerdos = New AcuerdosMultasPago
            Cursor = Cursors.WaitCursor
            Dim _cuentas As New StringBuilder
            Dim _cantidad As Integer = 0
            Dim _linea As AcuerdosMultasPagoLinea
            Dim _numeroCuota As Short = 0
            Dim _fechaPago As String

            ' GetAllNonGroupByRows yields the data rows even when the grid is grouped, so grouping
            ' does not change which rows are exported.
            Dim recorridoFilas = ugDetalle.Rows.GetAllNonGroupByRows().GetEnumerator
            While recorridoFilas.MoveNext()
                Dim fila As UltraGridRow = CType(recorridoFilas.Current, UltraGridRow)
                ' The line is only placed in Lineas by the Add below, after all its fields are
                ' set.
                _linea = _Acuerdos.GetLinea
                ' Each cell is read by column name, turned to text and parsed. An empty or
                ' non-numeric value raises an exception that the Catch shows, and then no file is
                ' written.
                _linea.Multa.Rebeldia = Integer.Parse(fila.Cells("Rebeldia").Value.ToString)
                _numeroCuota = Short.Parse(fila.Cells("NumeroCuota").Value.ToString)
                _linea.NumeroCuota = _numeroCuota

                ' The cell text is parsed with CDate under the current culture and rewritten as
                ' eight digits. A cuota dated day 7 of month 9 ends in "0907".
                _fechaPago = CDate(fila.Cells("FechaCuota").Value.ToString).ToString("yyyyMMdd")

                _linea.FechaCuota = _fechaPago
                ' Decimal.Parse also uses the current culture, so the grid text must use the local
                ' decimal separator.
                _linea.importe = Decimal.Parse(fila.Cells("Importe").Value.ToString)
                _Acuerdos.Lineas.Add(_linea)

                ' The count equals the number of lines added and is the figure reported to the
                ' user.
                _cantidad += 1
            End While

            ' The file is written once, after every row has parsed. A bad row therefore stops the
            ' export before this call.
            _Acuerdos.GrabarArchivo(txtArchivoDestino.Text)

            MessageBox.Show("Se Exportaron " & _cantidad.ToString & " registros EXITOSAMENTE !!!", Me.Text,
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Runs on success (including the Exit Sub above) and on error, so the cursor is always
            ' restored.
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ugDetalle_DoubleClickCell(sender As Object, e As DoubleClickCellEventArgs) Handles ugDetalle.DoubleClickCell
        Try
            ' The account is rebuilt from three columns of the active row. These columns must be
            ' present in the bound table even though ConfigurarGrilla hides them. With no active
            ' row the exception lands in the Catch.
            Dim cuentaSeleccionada As Cuenta = (New Cuentas).GetUno(Long.Parse(ugDetalle.ActiveRow.Cells("Cuenta").Value.ToString), Integer.Parse(ugDetalle.ActiveRow.Cells("IdTipoImpuesto").Value.ToString), Integer.Parse(ugDetalle.ActiveRow.Cells("IdMunicipio").Value.ToString))
            Me.Cursor = Cursors.Default

            Using _detalleCuenta As New GestionCuentasDetalle(cuentaSeleccionada)
                _detalleCuenta.StateForm = Brivitia.Win.StateForm.Disconformity
                _detalleCuenta.ShowDialog()
                ' Returning OK re-runs the search through btnConsultar, so its filter checks apply
                ' again and the grid shows any changes.
                If _detalleCuenta.DialogResult = Windows.Forms.DialogResult.OK Then
                    btnConsultar.PerformClick()
                End If
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' This only has a visible effect when the user has grouped rows by a column.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    Private Sub chbFecha_CheckedChanged(sender As Object, e As EventArgs) Handles chbFecha.CheckedChanged
        ' Both pickers follow the checkbox. Ticking it starts the range at now for both ends,
        ' which the user then widens.
        Me.dtpFechaDesde.Enabled = Me.chbFecha.Checked
        Me.dtpFechaHasta.Enabled = Me.chbFecha.Checked
        If Me.chbFecha.Checked Then
            Me.dtpFechaDesde.Value = System.DateTime.Now
            Me.dtpFechaHasta.Value = System.DateTime.Now
        End If
        Me.dtpFechaDesde.Focus()
    End Sub

    Private Sub chbRebeldia_CheckedChanged(sender As Object, e As EventArgs) Handles chbRebeldia.CheckedChanged
        Try
            ' chbRebeldia governs the account textbox. Unticking it clears the text so the next
            ' tick starts empty.
            Me.txtCuenta.Enabled = Me.chbRebeldia.Checked
            If Not Me.chbRebeldia.Checked Then
                txtCuenta.Text = ""
            End If
            Me.txtCuenta.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbInfractor_CheckedChanged(sender As Object, e As EventArgs) Handles chbInfractor.CheckedChanged
        Try
            ' chbInfractor governs the holder-name textbox in the same way.
            Me.txtTitular.Enabled = Me.chbInfractor.Checked
            If Not Me.chbInfractor.Checked Then
                txtTitular.Text = ""
            End If
            Me.txtTitular.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnExaminar_Click(sender As Object, e As EventArgs) Handles btnExaminar.Click
        ' The dialog only updates the destination path; nothing is written here.
        Using _saveFileDialog1 As New SaveFileDialog
            _saveFileDialog1.Filter = "Archivos de Texto (*.csv)|*.csv|Todos los Archivos (*.*)|*.*"
            _saveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            _saveFileDialog1.FilterIndex = 1
            _saveFileDialog1.RestoreDirectory = True

            If _saveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' An empty file name keeps the previous path.
                    If Not _saveFileDialog1.FileName = "" Then
                        txtArchivoDestino.Text = _saveFileDialog1.FileName
                    End If
                Catch Ex As Exception
                    MessageBox.Show(Ex.Message)
                End Try
            End If
        End Using
    End Sub

#Region "Métodos privados"

    Private Sub Buscar()
        ' MinValue dates, account 0 and an empty holder are passed unchanged when the matching
        ' filter is off.
        Dim fechadesde As Date = Date.MinValue
        Dim fechahasta As Date = Date.MinValue
        Dim cuenta As Int32 = 0
        Dim titular As String = String.Empty

        'le paso filtro por fecha
        If chbFecha.Checked Then
            fechadesde = Me.dtpFechaDesde.Value
            fechahasta = Me.dtpFechaHasta.Value
        End If

        If txtCuenta.Enabled Then
            If txtCuenta.Text <> "" Then
                ' Integer.Parse raises on non-numeric text or values beyond Int32, and the
                ' caller's Catch shows the message.
                cuenta = Integer.Parse(txtCuenta.Text)
            End If
        End If

        If txtTitular.Enabled Then
            titular = txtTitular.Text
        End If

        Dim _DBacuerdos As New AcuerdosMultasDetalle
        Dim DB As New Deudas
        Dim tb As New System.Data.DataTable

        ' Only "AcuerdosPago" loads data. Any other text keeps the new empty table.
        Select Case cmbArchivos.Text
            Case "AcuerdosPago"
                tb = _DBacuerdos.GetAcuerdosExportacion(fechadesde, fechahasta, cuenta, titular)
        End Select
        ' Binding must come first because the summary and column setup below look up columns that
        ' exist only after the table is bound.
        ugDetalle.DataSource = tb

        ' The summary step looks up the Importe column by name, so the bound table must contain
        ' it.
        Me.CargarColumnasASumar()
        ConfigurarGrilla()
        tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"
    End Sub

    Private Sub ConfigurarGrilla()

        ' primero ocultamos todas las columnas;
        Dim ocultarColumnas As Infragistics.Win.UltraWinGrid.ColumnEnumerator = Me.ugDetalle.DisplayLayout.Bands(0).Columns.GetEnumerator
        ' Every column is hidden first, then only those listed below are shown. A new query column
        ' therefore stays hidden until it is added here.
        While ocultarColumnas.MoveNext() = True
            Dim columna As Infragistics.Win.UltraWinGrid.UltraGridColumn = ocultarColumnas.Current
            columna.Hidden = True
        End While

        With Me.ugDetalle.DisplayLayout.Bands(0)

            '*************************************************************************************
            'Multas
            .Columns(Multa.Columnas.Rebeldia.ToString).Header.Caption = "Constancia"
            ' Columns are looked up by the enum member's name, so those names must equal the
            ' DataTable column names.
            .Columns(Multa.Columnas.Rebeldia.ToString).Width = 80
            .Columns(Multa.Columnas.Rebeldia.ToString).Hidden = False
            .Columns(Multa.Columnas.Rebeldia.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' Only this column gets a fixed position; the others keep the order they come in from
            ' the table.
            .Columns(Multa.Columnas.Rebeldia.ToString).Header.VisiblePosition = 0


            '*************************************************************************************
            'AcuerdosDetalle
            .Columns(AcuerdoMultaDetalle.Columnas.IdAcuerdo.ToString).Header.Caption = "Acuerdo"
            .Columns(AcuerdoMultaDetalle.Columnas.IdAcuerdo.ToString).Width = 80
            .Columns(AcuerdoMultaDetalle.Columnas.IdAcuerdo.ToString).Hidden = False
            .Columns(AcuerdoMultaDetalle.Columnas.IdAcuerdo.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns(AcuerdoMultaDetalle.Columnas.Numero.ToString).Header.Caption = "Cuota"
            .Columns(AcuerdoMultaDetalle.Columnas.Numero.ToString).Width = 50
            .Columns(AcuerdoMultaDetalle.Columnas.Numero.ToString).Hidden = False
            .Columns(AcuerdoMultaDetalle.Columnas.Numero.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .Columns(AcuerdoMultaDetalle.Columnas.Fecha.ToString).Header.Caption = "Fecha"
            .Columns(AcuerdoMultaDetalle.Columnas.Fecha.ToString).Width = 100
            .Columns(AcuerdoMultaDetalle.Columnas.Fecha.ToString).Hidden = False
            .Columns(AcuerdoMultaDetalle.Columnas.Fecha.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns(AcuerdoMultaDetalle.Columnas.FechaPago.ToString).Header.Caption = "FechaPago"
            .Columns(AcuerdoMultaDetalle.Columnas.FechaPago.ToString).Width = 100
            .Columns(AcuerdoMultaDetalle.Columnas.FechaPago.ToString).Hidden = False
            .Columns(AcuerdoMultaDetalle.Columnas.FechaPago.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            .Columns(AcuerdoMultaDetalle.Columnas.Importe.ToString).Header.Caption = "Importe"
            .Columns(AcuerdoMultaDetalle.Columnas.Importe.ToString).Width = 80
            .Columns(AcuerdoMultaDetalle.Columnas.Importe.ToString).Hidden = False
            ' N2 shows two decimals with group separators, matching the footer total format.
            .Columns(AcuerdoMultaDetalle.Columnas.Importe.ToString).Format = "N2"
            .Columns(AcuerdoMultaDetalle.Columnas.Importe.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


            '*************************************************************************************
            'Acuerdos
            .Columns(Acuerdo.Columnas.Fecha.ToString).Header.Caption = "Fecha creación"
            .Columns(Acuerdo.Columnas.Fecha.ToString).Width = 100
            .Columns(Acuerdo.Columnas.Fecha.ToString).Hidden = False
            .Columns(Acuerdo.Columnas.Fecha.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            .Columns(AcuerdoMultaDetalle.Columnas.NroExterno.ToString).Header.Caption = "Nro Acuerdo Ext."
            .Columns(AcuerdoMultaDetalle.Columnas.NroExterno.ToString).Width = 100
            .Columns(AcuerdoMultaDetalle.Columnas.NroExterno.ToString).Hidden = False
            .Columns(AcuerdoMultaDetalle.Columnas.NroExterno.ToString).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        End With

    End Sub

    Private Sub CargarColumnasASumar()
        Dim columnasCuotas As Infragistics.Win.UltraWinGrid.UltraGridColumn
        Dim summarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings
        ' Row filtering is switched off on every search.
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        ' Old summaries are cleared first so repeated searches leave a single Importe total.
        Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Clear()
        Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed

        columnasCuotas = Me.ugDetalle.DisplayLayout.Bands(0).Columns("Importe")
        ' Sums Importe over the rows in a footer fixed at the bottom. Rows of 100.50 and 49.50
        ' show 150.00.
        summarySettings2 = Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Importe", Infragistics.Win.UltraWinGrid.SummaryType.Sum, columnasCuotas)
        summarySettings2.DisplayFormat = "{0:N2}"
        summarySettings2.Appearance.TextHAlign = Infragistics.Win.HAlign.Center
        Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
    End Sub

    Private Function ObtenerTotalDeuda() As Double
        Dim total As Double = 0.0
        Dim registros = Me.ugDetalle.Rows.Count
        Return total
    End Function

    Private Sub PosicionarseEnLaUltimaFilaEditada()

    End Sub

    Private Sub Refrescar()
        ' Unticking each checkbox fires its CheckedChanged handler, which disables the filter
        ' inputs and clears the textboxes; this happens only if the box was ticked. The grid is
        ' then unbound.
        tssRegistros.Text = String.Empty

        chkExpandAll.Enabled = False
        chbFecha.Checked = False
        chbInfractor.Checked = False
        chbRebeldia.Checked = False
        ugDetalle.DataSource = Nothing
    End Sub

#End Region
End Class
End Namespace
