' Records services for a vessel and saves them as one movement with a header and line details. The
' user picks a vessel through any of three searchers (code, name or registration), then picks
' services by code or name, enters quantity and price, and inserts lines into a DataTable bound to
' the UltraGrid, whose footer sums ImporteTotal. Saving reads the header (including that grid sum)
' and one detail per grid row, sends both in a single Insertar call, prints the voucher and resets
' the form. OnLoad must bind the grid before the summary is added, and the form-wide _publicos
' helper must exist before any searcher fires.
Option Strict On
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Entidades
Imports Brivitia.Reglas
Imports System.Drawing.Point
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Shared


Public Class AsignacionDeServicios
    Inherits System.Windows.Forms.Form

#Region "Atributos"
    Private _estado As Estados
    Private Enum Estados
        Insercion
        Modificacion
    End Enum

    ''' <summary>
    ''' Created in OnLoad; each searcher click handler calls one of its PreparaGrilla methods before
    ''' assigning Datos, so it must exist before any lookup runs.
    ''' </summary>
    Private _publicos As Publicos
#End Region

#Region "Eventos"

#Region "Generales"


#End Region

    ''' <summary>
    ''' Binding the table comes before adding the summary because the summary refers to the
    ''' ImporteTotal column that binding creates. On failure, a message is shown and the form stays
    ''' open.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            _publicos = New Publicos

            InicializarGrilla()
            HabilitarColumnasASumar()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' F4 goes through the same save handler as the toolbar button, so it gets the same validation,
    ''' wait cursor and error display.
    ''' </summary>
    Private Sub AsignacionDeServicios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F4 Then
            Me.tsbGrabar_Click(tsbGrabar, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Also reached through PerformClick at the end of a successful save, which clears the form for
    ''' the next entry.
    ''' </summary>
    Private Sub tsbNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbNuevo.Click
        Try
            RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' The Count = 0 guard stops a second call from adding a duplicate summary. The summary key
    ''' "ImporteTotal" is what LeerServicioCabecera reads through SummaryValues, so the two must
    ''' stay in sync.
    ''' </summary>
    Private Sub HabilitarColumnasASumar()
        If Me.ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            Me.ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows Or Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.Bottom
            Dim ImporteTotal As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotal")
            Dim NuevoSumario As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, ImporteTotal)
            NuevoSumario.DisplayFormat = "{0:N2}"
            NuevoSumario.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

#Region "Métodos"
    ''' <summary>
    ''' Re-enables the vessel searchers that CargarEmbarcacion locked, and clears the service
    ''' fields. It empties the rows of the bound table rather than rebinding, so the columns and
    ''' footer summary survive. Saving stays disabled until a line is inserted.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()

        Me.dtpFecha.Value = DateTime.Now
        bscCodigoEmbarcacion.Text = ""
        bscCodigoEmbarcacion.Enabled = True
        bscNombreEmbarcacion.Text = ""
        bscNombreEmbarcacion.Enabled = True
        bscMatriculaEmbarcacion.Text = ""
        bscMatriculaEmbarcacion.Enabled = True
        txtEstado.Text = ""
        txtEstado.Enabled = True

        LimpiarCamposServicios()

        ' DataSource is Nothing only before InicializarGrilla has run.
        If Not Me.ugDetalle.DataSource Is Nothing Then
            DirectCast(Me.ugDetalle.DataSource, DataTable).Rows.Clear()
        End If

        Me.bscCodigoEmbarcacion.Focus()

        Me.tsbGrabar.Enabled = False
    End Sub

    ''' <summary>
    ''' The cursor is restored on both the success and the error path, so a failed save never leaves
    ''' the wait cursor showing.
    ''' </summary>
    Private Sub tsbGrabar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try

            Me.Cursor = Cursors.WaitCursor

            GrabarComprobante()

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
    ''' Locks both service searchers so code and name cannot diverge from the chosen row. Quantity
    ''' defaults to 1.00, but the line total is not recomputed here; that happens when txtCantidad,
    ''' which the selection handlers focus, loses focus.
    ''' </summary>
    Private Sub CargarServicio(ByVal dr As DataGridViewRow)
        bscCodigoServicio.Text = dr.Cells("IdServicioEmbarcacion").Value.ToString.Trim
        bscCodigoServicio.Enabled = False

        bscNombreServicio.Text = dr.Cells("NombreServicioEmbarcacion").Value.ToString
        bscNombreServicio.Enabled = False

        txtCantidad.Text = "1.00"
        txtPrecio.Text = dr.Cells("Precio").Value.ToString

    End Sub

    Private Sub btnLimpiarProducto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarProducto.Click
        LimpiarCamposServicios()
        bscCodigoServicio.Focus()
    End Sub

    Private Sub dgvServiciosEmbarcacion_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Try
            LimpiarCamposServicios()
            EliminarLineaServicio()
            txtPrecio.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A service must have been chosen through either searcher, and the computed line total must be
    ''' positive. For example, quantity 2.00 at price 150.00 gives 300.00, so the line is inserted.
    ''' With the cleared value 0.00, nothing happens.
    ''' </summary>
    Private Sub btnInsertar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsertar.Click
        Try
            If ((Not bscNombreServicio.FilaDevuelta Is Nothing) Or (Not bscCodigoServicio.FilaDevuelta Is Nothing)) And Decimal.Parse(txtTotalProducto.Text) > 0 Then
                InsertarServicio()
                bscCodigoServicio.Focus()
                Me.tsbGrabar.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Only the presence of at least one line is checked. A blank vessel code instead fails in
    ''' LeerServicioCabecera's Long.Parse, and tsbGrabar_Click reports that error.
    ''' </summary>
    Private Function ValidarComprobante() As Boolean


        If Me.ugDetalle.Rows.Count = 0 Then
            MessageBox.Show("Debe cargar como minimo un producto.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            bscCodigoServicio.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' The data is stored before printing. If printing throws, the movement is already saved, but
    ''' the PerformClick reset is skipped and the error surfaces in tsbGrabar_Click.
    ''' </summary>
    Private Sub GrabarComprobante()

        If ValidarComprobante() Then

            ' Lee la cabecera
            Dim objMovimientoServicio As MovimientoServicio = Me.LeerServicioCabecera()

            ' Lee el detalle
            Dim objMovimientosServiciosDetallesList As List(Of MovimientoServicioDetalle) = Me.LeerServicioDetalle()

            ' Attaching the details to the header lets Insertar receive the whole movement in one
            ' call.
            objMovimientoServicio.MovimientosServiciosDetalles = objMovimientosServiciosDetallesList

            Dim reglasAsignacionServicios As New Brivitia.CysaBex.Cliente.MovimientosServicios
            reglasAsignacionServicios.Insertar(objMovimientoServicio)

            MessageBox.Show("Los datos han sido Grabados!!", Me.Name, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Dim impresionAsignacionServicios As New ImpresionServicio(objMovimientoServicio)

            Call impresionAsignacionServicios.ImprimirComprobante(True)

            ' Runs tsbNuevo_Click, which clears the header, service fields and grid rows.
            Me.tsbNuevo.PerformClick()

        End If

    End Sub

    ''' <summary>
    ''' IdEmbarcacion comes from a fresh GetPorCodigo lookup on the code text, using the first
    ''' returned row, so a code with no match throws at Rows(0). The header total is the grid footer
    ''' sum, not a recomputation from the detail list.
    ''' </summary>
    Private Function LeerServicioCabecera() As MovimientoServicio

        Dim objEntidad As MovimientoServicio

        ' Leer la entidad comprobante
        objEntidad = New MovimientoServicio() With { _
            .Fecha = Me.dtpFecha.Value, _
            .Embarcacion = New Embarcacion() With { _
            .IdEmbarcacion = Long.Parse(New Brivitia.CysaBex.Cliente.Embarcaciones().GetPorCodigo(bscCodigoEmbarcacion.Text).Rows(0)("idEmbarcacion").ToString), _
            .CodigoEmbarcacion = Long.Parse(bscCodigoEmbarcacion.Text), _
            .NombreEmbarcacion = bscNombreEmbarcacion.Text, _
            .Matricula = bscMatriculaEmbarcacion.Text}, _
            .ImporteTotal = Decimal.Parse(Me.ugDetalle.Rows.SummaryValues("ImporteTotal").Value.ToString), _
            .Usuario = Usuario.Actual.Nombre}

        Return objEntidad
    End Function

    ''' <summary>
    ''' Produces one detail per grid row in grid order, converting each cell through its text with
    ''' Integer or Decimal Parse.
    ''' </summary>
    Private Function LeerServicioDetalle() As List(Of MovimientoServicioDetalle)

        Dim objMovimientosServiciosDetallesList As New List(Of MovimientoServicioDetalle)
        Dim objDetalle As MovimientoServicioDetalle

        Dim detalleItem As UltraGridRow

        For Each detalleItem In Me.ugDetalle.Rows

            objDetalle = New MovimientoServicioDetalle()

            objDetalle.ServicioEmbarcacion.IdServicioEmbarcacion = Integer.Parse(detalleItem.Cells("idServicioEmbarcacion").Value.ToString)
            objDetalle.ServicioEmbarcacion.NombreServicioEmbarcacion = detalleItem.Cells("NombreServicioEmbarcacion").Value.ToString
            objDetalle.Cantidad = Decimal.Parse(detalleItem.Cells("Cantidad").Value.ToString)
            objDetalle.Precio = Decimal.Parse(detalleItem.Cells("Precio").Value.ToString)
            objDetalle.ImporteTotal = Decimal.Parse(detalleItem.Cells("ImporteTotal").Value.ToString)

            objMovimientosServiciosDetallesList.Add(objDetalle)
        Next

        Return objMovimientosServiciosDetallesList
    End Function

    ''' <summary>
    ''' These column names are the keys used by InsertarServicio, LeerServicioDetalle and the footer
    ''' summary. The Decimal types let the Sum summary add the amounts.
    ''' </summary>
    Private Sub InicializarGrilla()
        Dim dt As New DataTable
        With dt
            .Columns.Add("IdServicioEmbarcacion", GetType(System.Int32))
            .Columns.Add("NombreServicioEmbarcacion", GetType(System.String))
            .Columns.Add("Precio", GetType(System.Decimal))
            .Columns.Add("Cantidad", GetType(System.Decimal))
            .Columns.Add("ImporteTotal", GetType(System.Decimal))
        End With
        Me.ugDetalle.DataSource = dt
    End Sub

    ''' <summary>
    ''' All fields are parsed before Rows.Add, so a non-numeric code or amount throws and no row is
    ''' added; the caller shows the error. For example, code "12", price 10.00, quantity 3.00 and
    ''' total 30.00 add one row, and the footer grows by 30.00.
    ''' </summary>
    Private Sub InsertarServicio()
        Dim dr As DataRow = DirectCast(Me.ugDetalle.DataSource, DataTable).NewRow
        dr("IdServicioEmbarcacion") = Integer.Parse(bscCodigoServicio.Text)
        dr("NombreServicioEmbarcacion") = bscNombreServicio.Text
        dr("Precio") = Decimal.Parse(txtPrecio.Text.Trim)
        dr("Cantidad") = Decimal.Parse(txtCantidad.Text.Trim)
        dr("ImporteTotal") = Decimal.Parse(txtTotalProducto.Text.Trim)
        DirectCast(Me.ugDetalle.DataSource, DataTable).Rows.Add(dr)
        LimpiarCamposServicios()
        bscCodigoServicio.Focus()
        Me.tsbGrabar.Enabled = True
    End Sub

    Private Sub EliminarLineaServicio()

    End Sub

    ''' <summary>
    ''' Prepares the searcher's grid and then loads vessels matching the typed code.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Try

            Dim reglasEmbarcaciones As New Brivitia.CysaBex.Cliente.Embarcaciones
            Dim buscar As New Buscar

            _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
            buscar.Columna = ""
            bscCodigoEmbarcacion.Datos = reglasEmbarcaciones.GetPorCodigo(bscCodigoEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing row leaves the form unchanged. The name and registration searchers use the same
    ''' CargarEmbarcacion path, so any of the three fills all of them.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the code searcher, but filtered by the typed name.
    ''' </summary>
    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Try

            Dim reglasEmbarcaciones As New Brivitia.CysaBex.Cliente.Embarcaciones

            _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
            bscNombreEmbarcacion.Datos = reglasEmbarcaciones.GetFiltradoPorNombre(bscNombreEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow, but matched by registration text.
    ''' </summary>
    Private Sub bscMatriculaEmbarcacion_BuscadorClick() Handles bscMatriculaEmbarcacion.BuscadorClick
        Try

            Dim reglasEmbarcaciones As New Brivitia.CysaBex.Cliente.Embarcaciones

            _publicos.PreparaGrillaEmbarcaciones(bscMatriculaEmbarcacion)
            bscMatriculaEmbarcacion.Datos = reglasEmbarcaciones.GetPorMatricula(bscMatriculaEmbarcacion.Text)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscMatriculaEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscMatriculaEmbarcacion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarEmbarcacion(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control, like Tab.
    ''' </summary>
    Private Sub dtpFecha_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFecha.KeyDown
        PresionarTab(e)
    End Sub

    ''' <summary>
    ''' Fills all three vessel searchers and the status box from one row and then disables them, so
    ''' the header stays tied to that vessel until Nuevo re-enables them. The cell keys must match
    ''' the columns that PreparaGrillaEmbarcaciones sets up.
    ''' </summary>
    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)

        bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString
        bscMatriculaEmbarcacion.Text = dr.Cells("Matricula").Value.ToString
        txtEstado.Text = dr.Cells("Estado").Value.ToString
        bscCodigoEmbarcacion.Enabled = False
        bscNombreEmbarcacion.Enabled = False
        bscMatriculaEmbarcacion.Enabled = False
        txtEstado.Enabled = False
    End Sub

    Private Sub bscCodigoServicio_BuscadorClick() Handles bscCodigoServicio.BuscadorClick
        Try
            ' A service can only be looked up once the code, name or registration vessel searcher
            ' has returned a row.
            If bscCodigoEmbarcacion.FilaDevuelta Is Nothing And bscNombreEmbarcacion.FilaDevuelta Is Nothing And bscMatriculaEmbarcacion.FilaDevuelta Is Nothing Then
                MessageBox.Show("ATENCION: Debe seleccionar una embarcacion antes de cargar un servicio.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                bscCodigoServicio.Text = ""
                bscCodigoServicio.Focus()
                Exit Sub
            End If

            ' The lookup uses the trimmed code text.
            Dim reglasServiciosEmbarcaciones As New Brivitia.CysaBex.Cliente.ServiciosEmbarcaciones
            _publicos.PreparaGrillaServiciosEmbarcaciones(bscCodigoServicio)
            bscCodigoServicio.Datos = reglasServiciosEmbarcaciones.GetPorCodigo(bscCodigoServicio.Text.ToString.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Selecting the quantity text lets typing replace the 1.00 default; leaving the box then
    ''' recomputes the line total.
    ''' </summary>
    Private Sub bscCodigoServicio_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoServicio.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarServicio(e.FilaDevuelta)
                txtCantidad.Focus()
                txtCantidad.SelectAll()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreServicio_BuscadorClick() Handles bscNombreServicio.BuscadorClick
        Try

            If bscCodigoEmbarcacion.FilaDevuelta Is Nothing And bscNombreEmbarcacion.FilaDevuelta Is Nothing And bscMatriculaEmbarcacion.FilaDevuelta Is Nothing Then
                MessageBox.Show("ATENCION: Debe seleccionar una embarcacion antes de cargar un servicio.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                bscNombreServicio.Text = ""
                bscNombreServicio.Focus()
                Exit Sub
            End If

            ' The lookup uses the trimmed name text.
            Dim reglasServiciosEmbarcaciones As New Brivitia.CysaBex.Cliente.ServiciosEmbarcaciones
            _publicos.PreparaGrillaServiciosEmbarcaciones(bscNombreServicio)
            bscNombreServicio.Datos = reglasServiciosEmbarcaciones.GetPorNombre(bscNombreServicio.Text.ToString.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreServicio_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreServicio.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarServicio(e.FilaDevuelta)
                txtCantidad.Focus()
                txtCantidad.SelectAll()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing FilaDevuelta matters because btnInsertar treats a non-Nothing FilaDevuelta as a
    ''' chosen service. Resetting the total to 0.00 keeps its positive-total check failing until a
    ''' new total is computed.
    ''' </summary>
    Private Sub LimpiarCamposServicios()
        bscCodigoServicio.Enabled = True
        bscCodigoServicio.Text = ""
        bscCodigoServicio.FilaDevuelta = Nothing

        bscNombreServicio.Enabled = True
        bscNombreServicio.Text = ""
        bscNombreServicio.FilaDevuelta = Nothing

        txtPrecio.Text = "0.00"
        txtCantidad.Text = "0.00"
        txtTotalProducto.Text = "0.00"
    End Sub

    Private Sub txtCantidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown
        PresionarTab(e)
    End Sub

    ''' <summary>
    ''' A blank quantity becomes 1.00, and a lone "-" in the price becomes 0.00, so the parse in
    ''' CalcularImporteTotal does not throw. For example, a blank quantity with price 25.50 gives a
    ''' total of 25.50.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.LostFocus
        Try
            If txtCantidad.Text.Trim.Length = 0 Then
                txtCantidad.Text = "1.00"
            End If
            If txtPrecio.Text = "-" Then
                txtPrecio.Text = "0.00"
            End If
            CalcularImporteTotal()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtPrecio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrecio.KeyDown
        PresionarTab(e)
    End Sub

    ''' <summary>
    ''' No normalization happens here, so unparsable price text throws, the error is shown, and the
    ''' previous total stays.
    ''' </summary>
    Private Sub txtPrecio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecio.LostFocus
        Try
            CalcularImporteTotal()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Parses with the current culture and formats the result as N2, with group separators. For
    ''' example, 1250 times 2 gives "2,500.00" under comma grouping. InsertarServicio and
    ''' btnInsertar parse this text back.
    ''' </summary>
    Private Sub CalcularImporteTotal()
        Me.txtTotalProducto.Text = (Decimal.Parse(txtPrecio.Text) * Decimal.Parse(txtCantidad.Text)).ToString("N2")
    End Sub

    ''' <summary>
    ''' With single row selection and click-to-select-row, clicking any cell makes that row both
    ''' selected and active, which btnEliminar depends on.
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        Dim ugo As UltraGridOverride = Me.ugDetalle.DisplayLayout.Override

        ugo.SelectTypeRow = SelectType.Single
        ugo.CellClickAction = CellClickAction.RowSelect

    End Sub

    ''' <summary>
    ''' Deletes the active row without the grid's confirmation prompt. Saving is disabled once no
    ''' rows remain, matching ValidarComprobante's minimum of one line.
    ''' </summary>
    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If ugDetalle.Selected.Rows.Count > 0 Then
            Me.ugDetalle.Rows(ugDetalle.ActiveRow.Index).Delete(False)
        End If
        If Me.ugDetalle.Rows.Count = 0 Then
            Me.tsbGrabar.Enabled = False
        End If
    End Sub

#End Region

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only Enter is handled; it moves focus forward in tab order, and other keys pass through
    ''' unchanged.
    ''' </summary>
    Private Sub PresionarTab(ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.ProcessTabKey(True)

        End If
    End Sub


#End Region

End Class
