' Imports a CSV of payments to investors, matches each line to a client through its charge code
' and shows the rows in ugDetalle with the client's balance and an alert flag, so the user can
' pick rows and record them as negative receipts in one batch. Reading a file runs
' tsbLeerArchivo_Click, which checks the receipt type and stores its associated receipt types in
' _ComprobantesAsociados. It then calls Mostrar, which uses ConstruirDatatable to normalize the
' raw lines and maps them into the CrearDT schema. tsbGenerarPagos_Click later reads the selected
' grid rows back by the same column names, together with the bank account id kept in
' bscCuentaBancariaTransfBanc.Tag, and saves every entry in a single call. The grid can also be
' exported to Excel or PDF and printed.
Imports Brivitia.Win
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports System.IO
Imports System.Data.OleDb
Imports System.Globalization
Imports Brivitia.Win.Ayudante.Grilla
Imports Brivitia.Win.Ayudante

Public Class RecepPagoAInversionistas
    Inherits BaseForm
#Region "Declaraciones"
    Dim _publicos As Publicos
    Dim _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' Associated receipt types of the configured payment receipt. tsbLeerArchivo_Click sets this
    ''' before calling Mostrar, which passes it to GetSaldoCliente, so balances depend on that call
    ''' order.
    ''' </summary>
    Dim _ComprobantesAsociados As String
#End Region
#Region "Eventos del Formulario"
    ''' <summary>
    ''' Sets the form defaults and fills the cash-box and collector combos. Any failure is reported
    ''' through ShowError rather than stopping the form from opening.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos()
            _publicosBrivitia = New Brivitia.Win.Publicos()

            cmbTipo.SelectedIndex = 0
            txtComprabantePago.Text = Publicos.ComprobantePagoAInversionistas
            _publicosBrivitia.CargaComboCajas(cmbCajas, Brivitia.Entidades.Usuario.Actual.Sucursal.IdSucursal, True, Not Publicos.PagoIgnorarPCdeCaja, True)
            cmbFormatoArchivo.SelectedIndex = 0
            cmbSeparador.SelectedIndex = 0
            tssRegistros.Text = ""
            With cmbCobrador
                ' The collector combo is fed from GetDebitosDirectos. Its first entry is
                ' preselected only when the list is not empty, and tsbGenerarPagos_Click later
                ' reads its SelectedValue for every payment.
                Dim _DebitosDirectos As Brivitia.Reglas.Empleados = New Brivitia.Reglas.Empleados()
                .DisplayMember = "NombreEmpleado"
                .ValueMember = "IdEmpleado"
                .DataSource = _DebitosDirectos.GetDebitosDirectos
                If .Items.Count > 0 Then
                    .SelectedIndex = 0
                End If
            End With
            ' Adds an inline filter row to the grid for the client name and beneficiary columns
            ' only.
            AgregarFiltroEnLinea(ugDetalle, {"NombreCliente", "Beneficiario"})
        Catch ex As Exception
            ShowError(ex)
        End Try 

    End Sub
#End Region

#Region "Eventos de Teclado"
    ''' <summary>
    ''' F5 refreshes the form through the same handler as the toolbar button, so both paths reset
    ''' the form the same way.
    ''' </summary>
    Private Sub RecepPagoAInversionistas_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
        End If
    End Sub
#End Region
#Region "Eventos de los Controles del Formulario"
    Private Sub tsbRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
        Catch ex As Exception
            ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validates the receipt type before any file is chosen, so a grid can only be loaded once
    ''' _ComprobantesAsociados holds a value from an accepted type.
    ''' </summary>
    Private Sub tsbLeerArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbLeerArchivo.Click
        Try
            If String.IsNullOrEmpty(txtComprabantePago.Text) Then
                MessageBox.Show("Falta Asignar el Parametro del Tipo de Recibo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtComprabantePago.Focus()
                Exit Sub
            Else
                ' The type is accepted only when it is a receipt and its ImporteTope is below
                ' zero. A type with ImporteTope 0, for example, is rejected.
                If Not New Brivitia.Reglas.TiposComprobantes().GetUno(txtComprabantePago.Text).EsRecibo Or New Brivitia.Reglas.TiposComprobantes().GetUno(txtComprabantePago.Text).ImporteTope >= 0 Then
                    MessageBox.Show("El Comprobante de Pago a Inversionistas debe ser un Recibo negativo.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtComprabantePago.Focus()
                    Exit Sub
                Else
                    _ComprobantesAsociados = New Brivitia.Reglas.TiposComprobantes().GetUno(txtComprabantePago.Text).ComprobantesAsociados
                End If
            End If

            Dim sr As StreamReader = Nothing

            Dim openFileDialog1 As New OpenFileDialog()
            openFileDialog1.Filter = "Todos los Archivos (*.csv)|*.csv"
            openFileDialog1.FilterIndex = 1
            openFileDialog1.RestoreDirectory = True

            ' A cancelled dialog does nothing. With OK, the path is checked for existence before
            ' Mostrar is given it.
            If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Try
                    Dim archivo As String = openFileDialog1.FileName

                    If String.IsNullOrEmpty(archivo) Then
                        Exit Sub
                    End If

                    If Not My.Computer.FileSystem.FileExists(archivo) Then
                        System.Windows.Forms.MessageBox.Show("ATENCION: El archivo a Importar NO Existe", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    Cursor = System.Windows.Forms.Cursors.WaitCursor
                    Mostrar(archivo)
                Catch ex As Exception
                    ' Read errors are shown here with the exception text instead of going to
                    ' ShowError. The Finally below still clears the select-all box and the message
                    ' area.
                    System.Windows.Forms.MessageBox.Show("ATENCION: No se puede leer el archivo. Error: " + ex.Message)
                Finally

                    If sr IsNot Nothing Then
                        sr.Close()
                    End If

                    chbTodos.Checked = False
                    LimpiarMensaje()
                End Try
            End If

        Catch ex As Exception
            ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub tsmiAExcel_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAExcel.Click
        Try
            ' The default file name is the form's Name plus the extension. Only a non-blank chosen
            ' name triggers the export.
            sfdExportar.FileName = Me.Name + ".xls"
            sfdExportar.Filter = "Archivos excel|*.xls"
            If sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                UltraGridExcelExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel97To2003)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
    Private Sub tsmiAPDF_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAPDF.Click
        Try
            sfdExportar.FileName = Me.Name + ".pdf"
            sfdExportar.Filter = "Archivos pdf|*.pdf"
            If sfdExportar.ShowDialog = DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdExportar.FileName.Trim) Then
                UltraGridDocumentExporter1.Export(ugDetalle, sfdExportar.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the grid through a preview dialog, with a bold 12-point header, narrow margins and
    ''' today's date in day/month/year form in the footer.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Try
            UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
            With UltraGridPrintDocument1
                .Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Header.Appearance.FontData.SizeInPoints = 12
                .DefaultPageSettings.Margins.Left = 5
                .DefaultPageSettings.Margins.Right = 5
                .DefaultPageSettings.Margins.Top = 14
                .DefaultPageSettings.Margins.Bottom = 8
                .Footer.TextCenter = "Fecha: " + DateTime.Today.ToString("dd/MM/yyyy")
            End With
            UltraPrintPreviewDialog1.ShowDialog()

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order: bank account, cash box, a date not later than today, then a
    ''' Yes/No confirmation. The first failing check focuses its control and stops.
    ''' </summary>
    Private Sub tsbGenerarPagos_Click(sender As System.Object, e As System.EventArgs) Handles tsbGenerarPagos.Click
        Try
            If bscCuentaBancariaTransfBanc.Selecciono = False Then
                MessageBox.Show("Falta cargar la Cuenta Bancaria.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                bscCuentaBancariaTransfBanc.Focus()
                Exit Sub
            ElseIf cmbCajas.SelectedIndex = -1 Then
                MessageBox.Show("Falta cargar la Caja.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                cmbCajas.Focus()
                Exit Sub
            ElseIf dtpFecha.Value.Date > DateTime.Now.Date Then
                MessageBox.Show("La Fecha del Recibo NO puede ser Mayor al dia de Hoy.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                dtpFecha.Focus()
                Exit Sub
            ElseIf MessageBox.Show("Realmente desea realizar todos los pagos?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Cursor = Cursors.WaitCursor
                tssRegistros.Text = "Generando pagos...."
                ' Every selected row is turned into an entry in this list before anything is
                ' saved. An exception on any row, such as an unreadable charge or an unknown
                ' client, skips the save call, so none of the rows are recorded.
                Dim _pagosAGrabar As List(Of CuentaCorriente) = New List(Of CuentaCorriente)
                Dim _cteclirec As New CtaCteClienteRecibo()
                Dim _CC As Brivitia.Entidades.CuentaCorriente
                Dim _CcRN As Brivitia.Reglas.CuentasCorrientes = New Brivitia.Reglas.CuentasCorrientes
                Dim _ClientesRN As Brivitia.CysaBex.Reglas.Clientes = New Brivitia.CysaBex.Reglas.Clientes
                Dim _Cliente As Brivitia.CysaBex.Entidades.Cliente
                Dim _Empleado As Brivitia.Entidades.Empleado
                Dim _monedaDefault As Integer = 1
                ' The Tag holds the IdCuentaBancaria text stored by
                ' bscCuentaBancariaTransfBanc_BuscadorSeleccion. The Selecciono check above is
                ' what guards its presence.
                Dim _IdCuentaBancaria As Integer = CInt(bscCuentaBancariaTransfBanc.Tag.ToString())
                Dim _IdCajaRecibo As Integer = CInt(cmbCajas.SelectedValue.ToString())
                Dim _bco As String = String.Empty
                Dim _TipoCompro As String = String.Empty
                Dim cantSeleccionado As Integer = 0
                Dim _CodOpgCliente As Integer = 0
                Dim _saldoCliente As Decimal = 0
                Dim Saldo As Decimal = 0
                Dim IdCobrador As Integer = 0
                For Each drow As Infragistics.Win.UltraWinGrid.UltraGridRow In ugDetalle.Rows
                    ' Only rows whose Sel cell reads True are processed. cantSeleccionado also
                    ' numbers the rows in error messages, counting selected rows only.
                    If Boolean.Parse(drow.Cells("Sel").Value.ToString()) Then
                        cantSeleccionado += 1
                        _CodOpgCliente = 0
                        ' The word "Cargo" is stripped before parsing, so a cell reading "Cargo
                        ' 123" yields 123. Any non-numeric remainder aborts the whole batch.
                        If Not Integer.TryParse(drow.Cells("CodOpgCliente").Value.ToString().Replace("Cargo", "").Trim(), _CodOpgCliente) Then
                            Throw New Exception("No se puede obtener el cargo en la fila " + cantSeleccionado.ToString())
                        End If
                        _Cliente = _ClientesRN.GetUnoPorCargo(_CodOpgCliente)
                        If String.IsNullOrEmpty(_Cliente.NombreCliente) Then
                            Throw New Exception("El cliente identificado en la linea " + cantSeleccionado.ToString() + " NO existe en los registros, controle esta información.")
                        End If
                        _bco = txtComprabantePago.Text
                        ' When the receipt type allows more than one letter, the client's fiscal
                        ' category letter is used. A single allowed letter, such as "X", is used
                        ' as it stands.
                        _TipoCompro = New Brivitia.Reglas.TiposComprobantes().GetUno(_bco).LetrasHabilitadas
                        If _TipoCompro.Trim().Length > 1 Then
                            _TipoCompro = _Cliente.CategoriaFiscal.LetraFiscal
                        End If
                        _Empleado = _Cliente.Vendedor
                        IdCobrador = CInt(cmbCobrador.SelectedValue.ToString())
                        Saldo = 0D
                        ' The imported amount is negated, so a payment of 300 becomes -300. That
                        ' value goes in as both amount arguments of GetCtaCteCliente.
                        Saldo = Decimal.Parse(drow.Cells("ImportePago").Value.ToString()) * -1D
                        Dim _cacs As New Brivitia.Reglas.CuentasCorrientes
                        _CC = _cteclirec.GetCtaCteCliente(_bco, _TipoCompro, 0, dtpFecha.Value,
                                                          _monedaDefault, _Cliente, _Empleado, IdCobrador, "PAGO AUTOMATICO.",
                                                           Saldo, 0, 0, Saldo, _IdCuentaBancaria, _IdCajaRecibo, Nothing, Nothing, Nothing, Nothing)
                        _pagosAGrabar.Add(_CC)
                    End If
                Next
                ' The save runs only when at least one row was selected. Afterwards the form is
                ' refreshed, which clears the grid and resets the inputs.
                If cantSeleccionado>0 Then
                    _CcRN.GrabarPagosAutomaticosAClientes(_pagosAGrabar, 1, Me.IdFuncion)
                    MessageBox.Show("Se grabaron exitosamente " + cantSeleccionado.ToString() + " registros.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
                Else
                    MessageBox.Show("NO seleccionó ningún registro o NO pudo grabar los seleccionados.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            ShowError(ex)
        Finally
            Cursor = Cursors.Default
            tssRegistros.Text = ""
        End Try

    End Sub
#Region "Cuentas Bancarias"
    ''' <summary>
    ''' Fills the search control's grid with bank accounts whose name matches the typed text after
    ''' trimming.
    ''' </summary>
    Private Sub bscCuentaBancariaTransfBanc_BuscadorClick() Handles bscCuentaBancariaTransfBanc.BuscadorClick
        Try
            _publicos.PreparaGrillaCuentasBancarias(Me.bscCuentaBancariaTransfBanc)
            Dim _rn As New Brivitia.Reglas.CuentasBancarias()
            Me.bscCuentaBancariaTransfBanc.Datos = _rn.GetFiltradoPorNombre(Me.bscCuentaBancariaTransfBanc.Text.Trim(), 0)
        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the chosen account's name as the text and its id in Tag, which tsbGenerarPagos_Click
    ''' reads, then moves focus to the cash box.
    ''' </summary>
    Private Sub bscCuentaBancariaTransfBanc_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscCuentaBancariaTransfBanc.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.bscCuentaBancariaTransfBanc.Text = e.FilaDevuelta.Cells("NombreCuenta").Value.ToString()
                Me.bscCuentaBancariaTransfBanc.Tag = e.FilaDevuelta.Cells("IdCuentaBancaria").Value.ToString()
                Me.cmbCajas.Focus()
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try

    End Sub
#End Region
    ''' <summary>
    ''' Row index -1 is skipped. Ticking Sel on a row with any Alerta text is undone at once, so
    ''' alerted rows cannot be paid.
    ''' </summary>
    Private Sub ugDetalle_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugDetalle.CellChange
        If e.Cell.Row.Index = -1 Then Exit Sub
        If e.Cell.Column.ToString() = "Sel" Then
            If ugDetalle.Rows(e.Cell.Row.Index).Cells("Alerta").Text <> "" Then
                MessageBox.Show("NO puede Seleccionarlo porque tiene un ALERTA.", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ugDetalle.Rows(e.Cell.Row.Index).Cells(e.Cell.Column.Index).Value = False
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Select-all sets Sel on every row except those marked RECHAZADA or carrying an alert, which
    ''' keeps the same rule as ugDetalle_CellChange.
    ''' </summary>
    Private Sub chbTodos_CheckedChanged(sender As Object, e As System.EventArgs) Handles chbTodos.CheckedChanged
        Try
            Cursor = Cursors.WaitCursor
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugDetalle.Rows
                If row.Cells("Estado").Text <> "RECHAZADA" And String.IsNullOrEmpty(row.Cells("Alerta").Text) Then
                    row.Cells("Sel").Value = chbTodos.Checked
                End If
            Next row
        Catch ex As Exception
            ShowError(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region
#Region "Funciones del Formulario"
    ''' <summary>
    ''' Resets the inputs and empties the bound DataTable's rows while keeping the table bound, so
    ''' the grid layout survives. The bank account Tag is not cleared here.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        cmbTipo.SelectedIndex = 0
        cmbCajas.SelectedIndex = 0
        bscCuentaBancariaTransfBanc.Text = String.Empty
        dtpFecha.Value = DateTime.Now
        cmbFormatoArchivo.SelectedIndex = 0
        cmbSeparador.SelectedIndex = 0
        If ugDetalle.DataSource IsNot Nothing Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
        chbTodos.Checked = False
        tssRegistros.Text = ""
        cmbTipo.Focus()
    End Sub
    ''' <summary>
    ''' Builds the grid table one CSV row at a time: it looks up the client by charge code, gets its
    ''' balance and sets the alert flag. Exit is disabled while this runs and re-enabled in Finally.
    ''' </summary>
    Private Sub Mostrar(ByVal archivo As String)
        Try
            Dim _repo_pub As New Brivitia.Reglas.Publicos()
            Dim _repo_clien As New Brivitia.Reglas.Clientes()
            Dim _repo_loc As New Brivitia.Reglas.Localidades()
            tsbSalir.Enabled = False
            tsbGenerarPagos.Enabled = True
            Dim _dtNormal As DataTable = CrearDT()
            Dim _dtArchivo As DataTable = New DataTable()
            Dim _drNormal As DataRow
            Dim dataAdapterObject As New OleDbDataAdapter()
            ' The separator combo's text must be exactly one character for Char.Parse to succeed.
            _dtArchivo = ConstruirDatatable(archivo, Char.Parse(cmbSeparador.Text))
            Dim _drArchivo As DataRow
            Dim _Cliente As Brivitia.CysaBex.Entidades.ClienteLiviano
            Dim _clireposit As Brivitia.CysaBex.Reglas.Clientes
            Dim _cccrit As Brivitia.Reglas.CuentasCorrientes
            _clireposit = New Brivitia.CysaBex.Reglas.Clientes()
            _cccrit = New Brivitia.Reglas.CuentasCorrientes()
            For Each _drArchivo In _dtArchivo.Rows
                ' A row with an empty first column stops the import. Rows already built are still
                ' shown.
                If String.IsNullOrEmpty(_drArchivo.Item(0).ToString()) Then
                    MessageBox.Show("Archivo .csv vacío", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit For
                Else
                    _drNormal = _dtNormal.NewRow()
                    _drNormal("Envio") = _drArchivo("Nro de envío").ToString()
                    _drNormal("Estado") = _drArchivo("Estado").ToString()
                    ' Header names vary between file layouts, so the Id, charge code and issue
                    ' date columns are each looked up under more than one name. The MANUAL layout
                    ' takes the charge code from the fourth column by position.
                    If _dtArchivo.Columns.Contains("Id.") Then
                        _drNormal("Id") = _drArchivo("Id.").ToString()
                    ElseIf _dtArchivo.Columns.Contains("Id") Then
                        _drNormal("Id") = _drArchivo("Id").ToString()
                    Else
                        _drNormal("Id") = String.Empty
                    End If
                    If cmbFormatoArchivo.Text = "MANUAL" Then
                        _drNormal("CodOpgCliente") = _drArchivo(3).ToString()
                    Else
                        If _dtArchivo.Columns.Contains("Cod. OPG cliente") Then
                            _drNormal("CodOpgCliente") = _drArchivo("Cod. OPG cliente").ToString()
                        Else
                            _drNormal("CodOpgCliente") = _drArchivo("Cód. OPG cliente").ToString()
                        End If

                    End If

                    ' Dates are parsed with the es-AR culture, so text in numeric form is read as
                    ' day, then month, then year.
                    _drNormal("FechaPago") = DateTime.Parse(_drArchivo("Fecha de envío").ToString(), New CultureInfo("es-AR"))
                    If _dtArchivo.Columns.Contains("Fecha de emisión") Then
                        _drNormal("FechaPagoDif") = DateTime.Parse(_drArchivo("Fecha de emisión").ToString(), New CultureInfo("es-AR"))
                    Else
                        _drNormal("FechaPagoDif") = DateTime.Parse(_drArchivo("Fecha Pago").ToString(), New CultureInfo("es-AR"))
                    End If
                    _drNormal("Beneficiario") = _drArchivo("Beneficiario").ToString()
                    _drNormal("ModalidadPago") = _drArchivo("Forma de Pago").ToString()
                    Dim _CodOpgCliente As Integer = 0
                    Dim _IdCliente As Long = 0
                    Dim _CodigoCliente As Long = 0
                    Dim _NombreCliente As String = String.Empty
                    ' A charge code that does not parse, or a client with an empty name, leaves
                    ' _IdCliente at 0 and sends the row to the nonexistent-client branch.
                    If Integer.TryParse(_drNormal("CodOpgCliente").ToString().Replace("Cargo", "").Trim(), _CodOpgCliente) Then
                        _Cliente = _clireposit.GetUnoPorCargoLiviano(_CodOpgCliente)
                        If Not String.IsNullOrEmpty(_Cliente.NombreCliente) Then
                            _IdCliente = _Cliente.IdCliente
                            _CodigoCliente = _Cliente.CodigoCliente
                            _NombreCliente = _Cliente.NombreCliente
                        End If
                    End If
                    If _IdCliente>0 Then
                        ' The balance covers the current user's branch and the associated receipt
                        ' types stored when the file was chosen.
                        _drNormal("Saldo") = _cccrit.GetSaldoCliente({Brivitia.Entidades.Usuario.Actual.Sucursal}, _IdCliente, Nothing,
                                                                      False, _ComprobantesAsociados, Nothing, Nothing, String.Empty, False, 0, 0)
                        _drNormal("IdCliente") = _IdCliente
                        _drNormal("CodigoCliente") = _CodigoCliente
                        _drNormal("NombreCliente") = _NombreCliente
                    Else
                        _drNormal("Saldo") = 0
                        _drNormal("IdCliente") = 0
                        _drNormal("CodigoCliente") = 0
                        _drNormal("NombreCliente") = "*** Cliente Inexistente ***"
                    End If
                    ' Commas become dots before an invariant-culture parse, so "1234,56" reads as
                    ' 1234.56. A value that still has a thousands dot as well fails to parse and
                    ' is reported by ShowError.
                    _drNormal("ImportePago") = Decimal.Parse(_drArchivo("Importe").ToString().Replace(",", "."), CultureInfo.InvariantCulture)
                    ' The alert is set unless the balance is at or below the negated payment. With
                    ' a payment of 300, a balance of -400 gives no alert, while -200 gives "S". A
                    ' nonexistent client has a balance of 0, so any positive payment alerts it.
                    _drNormal("Alerta") = IIf(Decimal.Parse(_drNormal("Saldo").ToString()) > Decimal.Parse(_drNormal("ImportePago").ToString()) * -1, "S", "")
                    _dtNormal.Rows.Add(_drNormal)
                End If
            Next
            ugDetalle.DataSource = _dtNormal
            tssRegistros.Text = _dtNormal.Rows.Count.ToString() & " Registros"
        Catch ex As Exception
            ShowError(ex)
        Finally
            Cursor = Cursors.Default
            tsbSalir.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Defines the grid table schema. Mostrar, the grid handlers and tsbGenerarPagos_Click all read
    ''' these columns by name.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable
        With dt.Columns
            .Add("Envio", GetType(String))
            .Add("Estado", GetType(String))
            .Add("Id", GetType(String))
            .Add("CodOpgCliente", GetType(String))
            .Add("FechaPago", GetType(Date))
            .Add("FechaPagoDif", GetType(Date))
            .Add("IdCliente", GetType(Int64))
            .Add("CodigoCliente", GetType(Int64))
            .Add("NombreCliente", GetType(String))
            .Add("Beneficiario", GetType(String))
            .Add("ModalidadPago", GetType(String))
            .Add("Saldo", GetType(Decimal))
            .Add("ImportePago", GetType(Decimal))
            .Add("Alerta", GetType(String))
        End With
        Return dt
    End Function
    ''' <summary>
    ''' Makes every column read-only and formats the Envio and ImportePago columns, the latter with
    ''' two decimals.
    ''' </summary>
    Private Sub SeteaGrilla()
        Dim x As UltraGridBand
        x = ugDetalle.DisplayLayout.Bands(0)
        For Each col As UltraGridColumn In ugDetalle.DisplayLayout.Bands(0).Columns
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Next
        x.Columns("Envio").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        x.Columns("Envio").Width = 70

        x.Columns("ImportePago").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        x.Columns("ImportePago").Width = 100
        x.Columns("ImportePago").Format = "N2"
        x = Nothing
    End Sub
    ''' <summary>
    ''' Turns the first line into untyped column names with quotes stripped, then rebuilds each
    ''' later line field by field before splitting it. An empty file makes the first ReadLine return
    ''' Nothing and the Split throw. A line with more fields than the header throws on the extra
    ''' index.
    ''' </summary>
    Private Function ConstruirDatatable(ByVal archivo As String, ByVal separador As Char) As DataTable
        Dim dt As New DataTable("csv")
        Dim dr As DataRow
        Dim words() As String
        Dim sr As StreamReader = File.OpenText(archivo)
        Try
        Dim line As String
        Dim _Line As String
        Dim strTexto As String
        Dim nuevoTexto As String
        Dim AgregoPunto As Boolean = False
        Dim contadorNormal As Integer
        Dim _esSeparadorComa As Boolean
        ' Each header field becomes one column, so the header's field count fixes how many values
        ' a data row can hold.
        words = sr.ReadLine().Split(separador)
        For contadorNormal = 0 To words.Length - 1
            dt.Columns.Add(New DataColumn(words(contadorNormal).Trim(ControlChars.Quote)))
        Next
        Do While sr.Peek <> -1
            strTexto = String.Empty
            nuevoTexto = String.Empty

            ' Each data line is rebuilt character by character into comma-joined fields, and the
            ' result is then split on the chosen separator. AgregoPunto is declared outside the
            ' loop, so its value carries from one line to the next.
            line = sr.ReadLine
            _Line = line
            _esSeparadorComa = True
            ' MANUAL layout: a quote after a field break opens an amount, its dots are dropped and
            ' its comma becomes a decimal point. Tracing a,"1.234,56",b gives a,1234.56,b.
            If cmbFormatoArchivo.Text = "MANUAL" Then
                For Each caracter As Char In _Line.ToCharArray
                    If caracter = "," And Not AgregoPunto Then
                        strTexto += (nuevoTexto & ",")
                        nuevoTexto = ""
                        AgregoPunto = False
                        _esSeparadorComa = False
                    ElseIf caracter = "," And AgregoPunto Then
                        nuevoTexto += "."
                        AgregoPunto = False
                        _esSeparadorComa = True
                    ElseIf caracter = "." And AgregoPunto = True Then
                        nuevoTexto = If(nuevoTexto, "")
                    ElseIf caracter = ControlChars.Quote And _esSeparadorComa = False Then
                        AgregoPunto = True
                    ElseIf caracter = ControlChars.Quote And _esSeparadorComa Then
                        strTexto += nuevoTexto
                        nuevoTexto = ""
                    Else
                        nuevoTexto += caracter.ToString
                    End If
                Next
            Else
                ' Other layouts: a dollar sign starts an amount, dots inside it are dropped, its
                ' comma becomes a decimal point, and quotes are discarded. Tracing 1,"$1.234,56",x
                ' gives 1,1234.56,x.
                For Each caracter As Char In _Line.ToCharArray
                    If caracter = "," And Not AgregoPunto Then
                        strTexto += (nuevoTexto & ",")
                        nuevoTexto = ""
                        AgregoPunto = False
                    ElseIf caracter = "," And AgregoPunto Then
                        nuevoTexto += "."
                        AgregoPunto = False
                    ElseIf caracter = "." And AgregoPunto Then
                        nuevoTexto = If(nuevoTexto, "")
                    ElseIf caracter = ControlChars.Quote And AgregoPunto = False Then
                    ElseIf caracter = ControlChars.Quote And AgregoPunto Then
                        AgregoPunto = False
                    ElseIf caracter = "$" Then
                        AgregoPunto = True
                    Else
                        nuevoTexto += caracter.ToString
                    End If
                Next
            End If
            strTexto += nuevoTexto
            words = strTexto.Split(separador)
            dr = dt.NewRow()
            ' Fields fill columns by position. When a line has fewer fields than the header, the
            ' remaining cells are left empty.
            For contadorNormal = 0 To words.Length - 1
                dr.Item(contadorNormal) = words(contadorNormal).ToString()
            Next
            dt.Rows.Add(dr)
        Loop
        Finally
            ' The reader is opened before the Try, so it is closed here however parsing ends.
            sr.Close()
        End Try

        Return dt
    End Function
#End Region
End Class
