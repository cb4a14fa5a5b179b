' Builds a pending-balance report of club members up to a due date and lets the user show it in a
' grid, print it or export it as a bank file. The user sets optional member, collector and
' category filters and presses Consultar. CargaGrillaDetalle then loads the matching due items and
' folds them into one row per member, with up to ten period amounts, category subtotals and a
' grand total. That folded table is bound to dgvDetalle, and the print and export handlers read it
' back from the grid. The search boxes for document number and name fill the member filter through
' CargarDatosSocio.
Imports Brivitia.Entidades
Imports Brivitia.Win
Imports Brivitia.SiClub.Reglas
Imports Microsoft.Reporting.WinForms
Imports Brivitia.SiClub.Entidades

Public Class InfPendienteDeSocios
    Inherits BaseForm


    ''' <summary>
    ''' Created in OnLoad and used by the combo loaders and by both member search boxes to set up
    ''' their result grids.
    ''' </summary>
    Private _publicos As Publicos
    ''' <summary>
    ''' Raw rows from the last query, before they are folded; btnConsultar reads its row count to
    ''' decide whether anything matched.
    ''' </summary>
    Private _registros As DataTable

    ''' <summary>
    ''' Calls the base class first and then fills the combos; any load error is shown in a message
    ''' box and the form stays open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos
            ' Builds a string from the current year, the month without padding and the literal day
            ' 11, so for month 3 the text ends in "-3-11" and parses as the 11th of the current
            ' month.
            dtpHasta.Value = DateTime.Parse(Date.Now.Year & "-" & Date.Now.Month & "-11")
            _publicos.CargaComboTipoDocumento(cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.Todos)
            ' The default document type is set only when the loader put items in the combo.
            If cmbTipoDoc.Items.Count > 0 Then cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
            _publicos.CargaComboEmpleados(cmbCobrador, Brivitia.Entidades.Publicos.TiposEmpleados.Cobrador, "", False)
            _publicos.CargaComboCategoriasSocios(cboCategoria)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' F5 runs the same reset as the Refrescar toolbar button.
    ''' </summary>
    Private Sub InfPendienteDeSocios_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then tsbRefrescar_Click(tsbRefrescar, New EventArgs)
    End Sub
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            RefrescarDatosGrilla()
            ' RefrescarDatosGrilla has just cleared the bound table, so this normally reports zero
            ' rows.
            tssRegistros.Text = dgvDetalle.Rows.Count.ToString & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds a readable summary of the active filters, then opens the report viewer on the table
    ''' that is bound to the grid.
    ''' </summary>
    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
        Dim _tablaResultado As DataTable
        Dim reportes As List(Of ReportParameter) = New List(Of ReportParameter)()
        Dim strFiltros As String = String.Empty

        Try
            ' After any successful query the grid holds at least the blank row and the Total
            ' General row, so this exit happens only before a first query or after a refresh has
            ' cleared the rows.
            If dgvDetalle.RowCount = 0 Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            strFiltros = "Vencimiento Hasta: " & dtpHasta.Text

            ' The member text goes in only when both search boxes have text, whatever the state of
            ' the member checkbox.
            If bscNroDoc.Text.Length > 0 And bscSocio.Text.Length > 0 Then
                strFiltros = strFiltros & " - Socio: " & cmbTipoDoc.Text & " " & bscNroDoc.Text & " - " & bscSocio.Text
            End If
            ' Enabled follows the matching checkbox, so the collector and category appear only
            ' when their filters are on.
            If cmbCobrador.Enabled Then
                If strFiltros.Length > 0 Then strFiltros = strFiltros & " - "
                strFiltros = strFiltros & "Cobrador: " & cmbCobrador.Text
            End If
            If cboCategoria.Enabled Then
                If strFiltros.Length > 0 Then strFiltros = strFiltros & " - "
                strFiltros = strFiltros & "Categoria: " & cboCategoria.Text
            End If

            ' strFiltros already starts with the due-date text, so this separator and the one
            ' below are always added, giving e.g. "Vencimiento Hasta: … - Cobrador: X - Estado:
            ' Activos - Ordenado por Categorias".
            If strFiltros.Length > 0 Then strFiltros = strFiltros & " - "
            If chkSoloActivos.Checked Then
                strFiltros = strFiltros & "Estado: Activos"
            Else
                strFiltros = strFiltros & "Estado: Todos"
            End If

            If strFiltros.Length > 0 Then strFiltros = strFiltros & " - "
            If optOrdenCategorias.Checked Then
                strFiltros = strFiltros & "Ordenado por Categorias"
            Else
                strFiltros = strFiltros & "Ordenado por Socios"
            End If

            ' CargaGrillaDetalle bound this DataTable, so the report gets the folded rows,
            ' including the subtotal, blank and total rows.
            _tablaResultado = CType(dgvDetalle.DataSource, DataTable)

            ' Establecemos los parametros
            reportes.Add(New ReportParameter("NombreEmpresa", Brivitia.Reglas.Publicos.NombreEmpresa))
            reportes.Add(New ReportParameter("NombreSucursal", Usuario.Actual.Sucursal.Nombre))
            reportes.Add(New ReportParameter("Filtros", strFiltros))

            ' Creamos la ventana
            Dim visor As New VisorReportes("Brivitia.SiClub.Win.InfPendienteDeSocios.rdlc", "DataSetSocios_InfPendienteDeSocios", _tablaResultado, reportes, True)
            visor.Text = Me.Text
            visor.WindowState = FormWindowState.Maximized
            visor.Show()

            ' The cursor is reset on both the normal path and the error path, because this handler
            ' has no Finally block.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks that each enabled filter has a selection before running the query, then tells the
    ''' user when nothing matched.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            ' Either search box counts as a selection, because both fill the same member through
            ' CargarDatosSocio.
            If chbSocio.Checked And Not bscNroDoc.Selecciono And Not bscSocio.Selecciono Then
                MessageBox.Show("ATENCION: Activo el filtro de Socio, Debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDoc.Focus()
                Exit Sub
            End If
            If chbCobrador.Checked And cmbCobrador.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Activo el filtro de Cobrador, Debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cmbCobrador.Focus()
                Exit Sub
            End If
            If chbCategoria.Checked And cboCategoria.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: Activo el filtro de Categoria, Debe seleccionar uno.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                cboCategoria.Focus()
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            CargaGrillaDetalle()
            ' The query rows are checked here rather than the grid, since the grid always gets the
            ' blank and Total General rows even when no rows match.
            If _registros IsNot Nothing AndAlso _registros.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            ' CargaGrillaDetalle catches its own errors, so this runs only for errors raised
            ' outside it.
            tssRegistros.Text = "0 Registros"
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Turning the member filter off clears both search boxes and restores the default document
    ''' type, which also undoes the locking done by CargarDatosSocio.
    ''' </summary>
    Private Sub chbSocio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSocio.CheckedChanged
        cmbTipoDoc.Enabled = chbSocio.Checked
        bscNroDoc.Enabled = chbSocio.Checked
        bscSocio.Enabled = chbSocio.Checked
        If Not chbSocio.Checked Then
            cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
            bscNroDoc.Text = ""
            bscSocio.Text = ""
        Else
            bscNroDoc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' An empty box searches with -1 as the number. Text that is not a number makes Long.Parse
    ''' throw, and the catch shows the message.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorClick() Handles bscNroDoc.BuscadorClick
        Try
            _publicos.PreparaGrillaSocios(bscNroDoc)
            Dim reglas As New Socios
            Dim prueba As Int64 = -1
            If bscNroDoc.Text.Trim.Length > 0 Then
                prueba = Long.Parse(bscNroDoc.Text.Trim)
            End If
            bscNroDoc.Datos = reglas.GetFiltradoPorTipoYNroDocumento(cmbTipoDoc.Text, prueba, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' FilaDevuelta is Nothing when the search closes without a choice, and then the filter is left
    ''' as it was.
    ''' </summary>
    Private Sub bscNroDoc_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNroDoc.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosSocio(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' Searches by the trimmed name text; results go into the same member grid layout as the
    ''' document search.
    ''' </summary>
    Private Sub bscSocio_BuscadorClick() Handles bscSocio.BuscadorClick
        Try
            _publicos.PreparaGrillaSocios(bscSocio)
            Dim reglas As New Socios
            bscSocio.Datos = reglas.GetPorNombre(bscSocio.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    Private Sub bscSocio_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscSocio.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosSocio(e.FilaDevuelta)
                btnConsultar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Enabled is what CargaGrillaDetalle and the print handler test, so this line is what switches
    ''' the collector filter on and off.
    ''' </summary>
    Private Sub chbCobrador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCobrador.CheckedChanged
        cmbCobrador.Enabled = chbCobrador.Checked
    End Sub
    ''' <summary>
    ''' Same pattern as the collector filter; CargaGrillaDetalle sends -1 as the category when this
    ''' combo is disabled.
    ''' </summary>
    Private Sub chbCategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbCategoria.CheckedChanged
        cboCategoria.Enabled = chbCategoria.Checked
    End Sub
#Region "Metodos Privados"
    ''' <summary>
    ''' The row must have NombreCliente, NroDocCliente and TipoDocCliente cells. The boxes stay locked
    ''' until the member checkbox is toggled.
    ''' </summary>
    Private Sub CargarDatosSocio(ByVal dr As DataGridViewRow)
        bscSocio.Text = dr.Cells("NombreCliente").Value.ToString
        bscNroDoc.Text = dr.Cells("NroDocCliente").Value.ToString
        cmbTipoDoc.Text = dr.Cells("TipoDocCliente").Value.ToString
        bscSocio.Enabled = False
        bscNroDoc.Enabled = False
        cmbTipoDoc.Enabled = False
    End Sub
    ''' <summary>
    ''' Restores the default filters and empties the bound table in place. Unchecking the checkboxes
    ''' fires their handlers, which disable the combos and clear the member boxes. _registros is
    ''' left untouched.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        chbSocio.Checked = False
        dtpHasta.Value = DateTime.Parse(Date.Now.Year & "-" & Date.Now.Month & "-11")
        chbCobrador.Checked = False
        chbCategoria.Checked = False
        chkSoloActivos.Checked = True
        optOrdenCategorias.Checked = True
        If Not dgvDetalle.DataSource Is Nothing Then
            CType(dgvDetalle.DataSource, DataTable).Rows.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Control-break fold over the query rows, which are assumed to be grouped by member and, when
    ''' ordered by category, by category. A new output row starts each time the document type or
    ''' number changes. Up to ten pending amounts fill Periodo1 to Periodo10, and their sum goes
    ''' into Saldo when the next member starts. For example, a member with pending 100, 50 and 25
    ''' gets Periodo1=100, Periodo2=50, Periodo3=25 and Saldo=175.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim reglas As New CuentasCorrientesSocios
        Dim strTipoDocSocio As String = String.Empty
        Dim intNroDocSocio As Long = 0
        ' Left at the default Date value, so only the upper date bound comes from the form.
        Dim dteFechaDesde As Date = Nothing
        Dim dteFechaHasta As Date = Nothing
        Dim strCuota As String = String.Empty
        Dim strSaldo As String = String.Empty
        Dim strSoloVencido As String = String.Empty
        Dim strTodosActivos As String = String.Empty
        Dim strIdCobrador As String = String.Empty
        Dim dr As DataRow = Nothing
        ' Sentinel meaning no member has been started yet; it stops the loop from saving an empty
        ' row on the first member.
        Dim strLastSocio As String = "primero"        'En la primera pasada
        Dim longLastNroSocio As Long = -1
        Dim strLastCategoria As String = String.Empty
        Dim decCategoria As Decimal = 0
        Dim decSubTotalGeneral As Decimal = 0
        Dim decTotalGeneral As Decimal = 0
        Dim intIteraciones As Integer = 0
        Dim strNombreCampo As String
        Dim decPeriodo As Decimal
        Dim _idCategoria As Integer = 0

        Dim dt As DataTable

        Try
            dteFechaHasta = dtpHasta.Value
            ' Long.Parse throws on text that is not a number; the catch below shows the message
            ' and leaves the grid as it was.
            If cmbTipoDoc.SelectedIndex >= 0 And bscNroDoc.Text.Length > 0 Then
                strTipoDocSocio = cmbTipoDoc.Text
                intNroDocSocio = Long.Parse(bscNroDoc.Text)
            End If
            strIdCobrador = ""
            If cmbCobrador.Enabled Then
                ' btnConsultar has already checked that a collector is selected when this filter
                ' is on, so SelectedValue is set here.
                strIdCobrador = cmbCobrador.SelectedValue.ToString
            End If
            If cboCategoria.Enabled Then
                _idCategoria = Integer.Parse(cboCategoria.SelectedValue.ToString)
            Else
                _idCategoria = -1
            End If


            strCuota = "CUOTA"
            strSaldo = "SOLOSALDO"
            strSoloVencido = "SOLOVENCIDOS"
            ' IIf returns Object, hence ToString.
            strTodosActivos = IIf(chkSoloActivos.Checked = False, "TODOS", "SOLOACTIVOS").ToString
            _registros = reglas.GetPorRangoFechas(Usuario.Actual.Sucursal.Id, dteFechaDesde, _
                                                          dteFechaHasta, strTipoDocSocio, intNroDocSocio, strCuota,
                                                          strSaldo, strSoloVencido, strTodosActivos, strIdCobrador,
                                                          optOrdenCategorias.Checked, _idCategoria, False)
            dr = Nothing
            intIteraciones = 0
            'Armamos tabla temporal
            dt = CrearDT()
            ' Primero vemos su categoria del primer registro
            If _registros.Rows.Count > 0 Then
                ' Seeding with the first row's category keeps the first member from emitting a
                ' category subtotal before any rows.
                strLastCategoria = _registros.Rows(0).Item("NombreCategoriaSocio").ToString
            End If
            For Each drDatos As DataRow In _registros.Rows()
                ' A change in either the document type or the number counts as a new member; the
                ' Or operator evaluates both sides every time.
                If strLastSocio <> drDatos("TipoDocSocio").ToString Or longLastNroSocio <> Long.Parse(drDatos("NroDocSocio").ToString) Then
                    ' Tiene que pintar el total de pendiente para el socio en el campo "Saldo"
                    If strLastSocio <> "primero" Then
                        dr("Saldo") = decCategoria
                        dt.Rows.Add(dr)
                    End If
                    ' Debe poner un subtotal de categorias
                    If optOrdenCategorias.Checked AndAlso strLastCategoria <> drDatos("NombreCategoriaSocio").ToString Then
                        dr = dt.NewRow
                        dr("NombreSocio") = "Total " & strLastCategoria
                        dr("Saldo") = decSubTotalGeneral
                        dt.Rows.Add(dr)
                        decSubTotalGeneral = 0

                        ' Linea en blanco separando categorias
                        dr = dt.NewRow
                        dt.Rows.Add(dr)
                        strLastCategoria = drDatos("NombreCategoriaSocio").ToString

                    End If

                    strLastSocio = drDatos("TipoDocSocio").ToString
                    longLastNroSocio = Long.Parse(drDatos("NroDocSocio").ToString)
                    ' Despite its name, this accumulator holds the current member's total, reset
                    ' at each new member.
                    decCategoria = 0
                    intIteraciones = 0 'Inicializamos cuenta de periodos
                    'Creamos registro nuevo
                    dr = dt.NewRow
                    dr("NombreCategoria") = drDatos("NombreCategoriaSocio").ToString
                    dr("TipoDocSocio") = drDatos("TipoDocSocio").ToString
                    dr("NroDocSocio") = Long.Parse(drDatos("NroDocSocio").ToString)
                    dr("NombreSocio") = drDatos("NombreSocio").ToString
                End If

                intIteraciones = intIteraciones + 1
                ' Pendientes por periodos
                If intIteraciones <= 10 Then
                    strNombreCampo = "Periodo" & intIteraciones.ToString
                    dr(strNombreCampo) = Decimal.Parse(drDatos("Pendiente").ToString)
                End If

                decPeriodo = Decimal.Parse(drDatos("Pendiente").ToString)
                ' acumula para saldo
                decCategoria = decCategoria + decPeriodo
                ' subtotal general por categoria
                decSubTotalGeneral = decSubTotalGeneral + decPeriodo
                decTotalGeneral = decTotalGeneral + decPeriodo
            Next
            ' Tiene que pintar el total de pendiente para el ultimo socio, para el ultimo NroDoc
            If strLastSocio <> "primero" Then
                dr("Saldo") = decCategoria
                dt.Rows.Add(dr)
            End If
            ' Debe poner un subtotal de categorias para el ultimo de la lista.
            If optOrdenCategorias.Checked AndAlso decSubTotalGeneral <> 0 Then
                dr = dt.NewRow
                dr("NombreSocio") = "Total " & strLastCategoria
                dr("Saldo") = decSubTotalGeneral
                dt.Rows.Add(dr)
                decSubTotalGeneral = 0

                ' Linea en blanco separando categorias
                dr = dt.NewRow
                dt.Rows.Add(dr)
            End If

            ' The blank row and the Total General row are always added, so the grid has at least
            ' two rows even when no rows matched.
            dr = dt.NewRow
            dt.Rows.Add(dr)
            dr = dt.NewRow
            dr("NombreSocio") = "Total General"
            dr("Saldo") = decTotalGeneral
            dt.Rows.Add(dr)

            dgvDetalle.DataSource = dt
            txtSaldo.Text = decTotalGeneral.ToString("#,##0.00")
            tssRegistros.Text = dgvDetalle.RowCount.ToString("#,##0") & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Columns of the folded table shown in the grid and in the report. Period columns a member
    ''' does not reach stay DBNull. Subtotal, blank and total rows leave NroDocSocio null, and the
    ''' export relies on that to tell them apart from member rows.
    ''' </summary>
    Private Function CrearDT() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("NombreCategoria", Type.GetType("System.String"))
        dt.Columns.Add("TipoDocSocio", Type.GetType("System.String"))
        dt.Columns.Add("NroDocSocio", Type.GetType("System.Int64"))
        dt.Columns.Add("NombreSocio", Type.GetType("System.String"))
        dt.Columns.Add("Periodo1", Type.GetType("System.Decimal"))
        dt.Columns.Add("Periodo2", Type.GetType("System.Decimal"))
        dt.Columns.Add("Periodo3", Type.GetType("System.Decimal"))
        dt.Columns.Add("Periodo4", Type.GetType("System.Decimal"))
        dt.Columns.Add("Periodo5", Type.GetType("System.Decimal"))
        dt.Columns.Add("Periodo6", Type.GetType("System.Decimal"))
        dt.Columns.Add("Periodo7", Type.GetType("System.Decimal"))
        dt.Columns.Add("Periodo8", Type.GetType("System.Decimal"))
        dt.Columns.Add("Periodo9", Type.GetType("System.Decimal"))
        dt.Columns.Add("Periodo10", Type.GetType("System.Decimal"))
        dt.Columns.Add("Saldo", Type.GetType("System.Decimal"))
        Return dt
    End Function

#End Region

    ''' <summary>
    ''' Writes one bank line per member row of the grid to a text file the user picks. The amount is
    ''' the member's Saldo and the due date falls in the month chosen in dtpHasta.
    ''' </summary>
    Private Sub tsbGenerarArchivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbGenerarArchivo.Click
        Dim radPath As String
        Dim savDlgFile As SaveFileDialog
        Dim radBancoSantaFe As BancoSantaFe
        Dim radBancoSantaFeLinea As BancoSantaFeLinea

        Try
            If dgvDetalle.Rows.Count = 0 Then
                MessageBox.Show("No hay registros a generar.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            tssInfo.Text = "Solicitando ubicación..."

            radPath = "C:\test.txt"
            savDlgFile = New SaveFileDialog
            savDlgFile.FileName = Brivitia.Reglas.Publicos.NombreEmpresa.Replace(" ", "_") & "_periodo_" & Date.Now.ToString("yyyyMMdd") & ".txt"
            savDlgFile.Filter = "Archivos de texto (*.txt)|*.txt|Todos los archivos (*.*)|*.*"

            ' Cancel leaves through Exit Sub inside Try, so the Finally block still restores the
            ' cursor and clears the status text.
            If savDlgFile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                If Not String.IsNullOrEmpty(savDlgFile.FileName) Then
                    radPath = savDlgFile.FileName
                End If
            Else
                Exit Sub

            End If


            radBancoSantaFe = New BancoSantaFe()

            tssInfo.Text = "Recorriendo registros..."

            ' This goes through the grid's table, one row per member with the member's total in
            ' Saldo. The blank and total rows have no document number and are skipped.
            For Each dr As DataRow In CType(dgvDetalle.DataSource, DataTable).Rows
                If dr.IsNull("NroDocSocio") Then Continue For
                radBancoSantaFeLinea = New BancoSantaFeLinea()
                radBancoSantaFeLinea.IdentificacionUsuario = Long.Parse(dr("NroDocSocio").ToString)
                radBancoSantaFeLinea.ImportePrimerVencimiento = Decimal.Parse(dr("Saldo").ToString)
                ' The day comes from Publicos.SociosVencimientoCuota and the year and month from
                ' dtpHasta; a day that does not exist in that month makes the Date constructor
                ' throw, and the catch reports it.
                radBancoSantaFeLinea.FechaPrimerVencimiento = New Date(dtpHasta.Value.Year, dtpHasta.Value.Month, Publicos.SociosVencimientoCuota)
                radBancoSantaFe.Lineas.Add(radBancoSantaFeLinea)
            Next

            tssInfo.Text = "Preparando archivo..."

            ' All lines are collected in memory first and written in this single call.
            radBancoSantaFe.GrabarArchivo(radPath)

            tssInfo.Text = "Se generó el archivo exitosamente!"
            MessageBox.Show("Se generó el archivo exitosamente!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            ' Runs after the success message is closed, so the status text disappears right after
            ' the user confirms.
            tssInfo.Text = ""
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
