' Shows a filterable report of embarcaciones with their motors and clients, read into a DataSet
' through Reglas.Embarcaciones and shown in ugDetalle. OnLoad creates the shared Publicos helper,
' resets every filter and then applies a saved grid layout. The client and embarcación lookups
' store the chosen record's Id in the code control's Tag. btnConsultar checks those Tags and then
' calls CargaGrillaDetalle, which builds the filter object, binds the result, formats both bands
' and expands the rows. Printing and the Excel and PDF exports all use CargarFiltrosImpresion to
' describe the active filters.
Imports Brivitia.CysaBex.Entidades.Filtros
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones

Public Class InfEmbarcacionesEnGuarderia
    Inherits Brivitia.Win.BaseForm

    ''' <summary>
    ''' Created in OnLoad and used by the lookup click handlers to set up their result grids, so
    ''' those handlers depend on OnLoad having run first.
    ''' </summary>
    Private _publicos As Publicos

#Region "Overrides"

    ''' <summary>
    ''' The base load runs first. Filters are reset before the saved layout is read, and any error
    ''' is shown without closing the form; LeerPreferencias catches its own errors, so a bad layout
    ''' file does not reach this Catch.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            _publicos = New Publicos
            RefrescarDatosGrilla()
            LeerPreferencias()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F5 goes through PerformClick so the same refresh handler runs, and returning True marks the
    ''' key as handled so the base class does not process it again.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F5 Then
            Me.tsbRefrescar.PerformClick()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region "Botones del Toolbar"

    ''' <summary>
    ''' Refresh runs no query: it resets the filters and empties the bound DataSet, and the status
    ''' bar then shows the grid's row count after that reset.
    ''' </summary>
    Private Sub tsbRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles tsbRefrescar.Click
        Me.TryCatched(Sub()
                          RefrescarDatosGrilla()
                          Me.tssRegistros.Text = Me.ugDetalle.Rows.Count.ToString & " Registros"
                      End Sub)
    End Sub

    ''' <summary>
    ''' An empty grid prints nothing.
    ''' </summary>
    Private Sub tsbImprimir_Click(sender As System.Object, e As System.EventArgs) Handles tsbImprimir.Click
        Try
            If Me.ugDetalle.Rows.Count = 0 Then Exit Sub

            ' Index 0 is the line break, so the title is company name, blank line, form caption,
            ' blank line, filter summary; with no active filter the last part is an empty string.
            Dim strTitulo = String.Format("{1}{0}{0}{2}{0}{0}{3}", Environment.NewLine, Publicos.NombreEmpresa, Me.Text, Me.CargarFiltrosImpresion)

            Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
            Me.UltraGridPrintDocument1.Header.TextCenter = strTitulo
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 12
            ' Margins use hundredths of an inch, so the sides and top are 0.2 inch and the bottom
            ' 0.4 inch.
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Left = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Right = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Top = 20
            Me.UltraGridPrintDocument1.DefaultPageSettings.Margins.Bottom = 40
            Me.UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
            ' Only the centre of the footer is fixed here; the page number on the right is written
            ' page by page in the PagePrinting handler.
            Me.UltraGridPrintDocument1.Footer.TextCenter = "Impreso: " & DateTime.Today.ToString("dd/MM/yyyy")
            Me.UltraPrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub tsmiAExcel_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAExcel.Click
        Me.TryCatched(Sub()
                          ' The file is named after the form's Name, so a form named
                          ' InfEmbarcacionesEnGuarderia exports to
                          ' InfEmbarcacionesEnGuarderia.xls, with the same filter summary that
                          ' printing uses.
                          Me.ugDetalle.Exportar($"{Me.Name}.xls", Me.Text, Me.UltraGridExcelExporter1, Me.CargarFiltrosImpresion)
                      End Sub)
    End Sub

    Private Sub tsmiAPDF_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAPDF.Click
        Me.TryCatched(Sub()
                          ' Same export path as Excel, but with the document exporter and a .pdf
                          ' name.
                          Me.ugDetalle.Exportar($"{Me.Name}.pdf", Me.Text, Me.UltraGridDocumentExporter1, Me.CargarFiltrosImpresion)
                      End Sub)
    End Sub

    Private Sub tsbSalir_Click(sender As System.Object, e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

#End Region

#Region "Filtros"

    ''' <summary>
    ''' The month option and both date pickers can be used only while the date filter is on; their
    ''' values are kept when it is turned off, and CargaGrillaDetalle ignores them then.
    ''' </summary>
    Private Sub chbFecha_CheckedChanged(sender As Object, e As EventArgs) Handles chbFecha.CheckedChanged
        Me.TryCatched(Sub()
                          Me.chbMesCompleto.Enabled = Me.chbFecha.Checked
                          Me.dtpDesde.Enabled = Me.chbFecha.Checked
                          Me.dtpHasta.Enabled = Me.chbFecha.Checked
                      End Sub)
    End Sub

    Private Sub chbMesCompleto_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbMesCompleto.CheckedChanged
        Me.TryCatched(Sub()
                          Me.chbMesCompleto.FiltroCheckedChangedMesCompleto(Me.dtpDesde, Me.dtpHasta)
                      End Sub)
    End Sub

    ''' <summary>
    ''' Tag is cleared first so an Id from an earlier selection cannot be kept after the filter is
    ''' toggled; btnConsultar then refuses to run until a client is chosen again.
    ''' </summary>
    Private Sub chbCliente_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbCliente.CheckedChanged
        Me.TryCatched(Sub()
                          Me.bscCodigoCliente.Tag = Nothing
                          Me.chbCliente.FiltroCheckedChanged(Me.bscCodigoCliente, Me.bscNombreCliente)
                      End Sub)
    End Sub

    ''' <summary>
    ''' The typed code is turned into a Long, with 0 when it is not numeric, before the search; the
    ''' rows assigned to Datos fill the lookup, and picking one raises BuscadorSeleccion.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
        Me.TryCatched(Sub()
                          _publicos.PreparaGrillaClientes(Me.bscCodigoCliente)
                          Me.bscCodigoCliente.Datos = New Brivitia.CysaBex.Cliente.Clientes().GetFiltradoPorCodigo(Me.bscCodigoCliente.Text.ValorNumericoPorDefecto(0L), True)
                      End Sub)
    End Sub

    ''' <summary>
    ''' Both the code lookup and the name lookup go through CargarCliente, so either path leaves the
    ''' same Text and Tag state.
    ''' </summary>
    Private Sub bscCodigoCliente_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion
        Me.TryCatched(Sub() CargarCliente(e.FilaDevuelta))
    End Sub

    Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
        Me.TryCatched(Sub()
                          _publicos.PreparaGrillaClientes(Me.bscNombreCliente)
                          Me.bscNombreCliente.Datos = New Brivitia.CysaBex.Cliente.Clientes().GetFiltradoPorNombre(Me.bscNombreCliente.Text)
                      End Sub)
    End Sub

    Private Sub bscNombreCliente_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreCliente.BuscadorSeleccion
        Me.TryCatched(Sub() CargarCliente(e.FilaDevuelta))
    End Sub

    Private Sub chbEmbarcacion_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbEmbarcacion.CheckedChanged
        Me.TryCatched(Sub()
                          Me.bscCodigoEmbarcacion.Tag = Nothing
                          Me.chbEmbarcacion.FiltroCheckedChanged(Me.bscCodigoEmbarcacion, Me.bscNombreEmbarcacion)
                      End Sub)
    End Sub

    ''' <summary>
    ''' Unlike the client code search, the embarcación code is passed on as raw text with no numeric
    ''' conversion.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Me.TryCatched(Sub()
                          _publicos.PreparaGrillaEmbarcaciones(Me.bscCodigoEmbarcacion)
                          Me.bscCodigoEmbarcacion.Datos = New Brivitia.CysaBex.Cliente.Embarcaciones().GetPorCodigo(Me.bscCodigoEmbarcacion.Text)
                      End Sub)
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion
        Me.TryCatched(Sub() CargarEmbarcacion(e.FilaDevuelta))
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Me.TryCatched(Sub()
                          _publicos.PreparaGrillaEmbarcaciones(Me.bscNombreEmbarcacion)
                          Me.bscNombreEmbarcacion.Datos = New Brivitia.CysaBex.Cliente.Embarcaciones().GetFiltradoPorNombre(Me.bscNombreEmbarcacion.Text)
                      End Sub)
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorSeleccion(sender As Object, e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreEmbarcacion.BuscadorSeleccion
        Me.TryCatched(Sub() CargarEmbarcacion(e.FilaDevuelta))
    End Sub

#End Region

#Region "Metodos"
    Public Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Try
            ' Finally restores the cursor on every path, including the Exit Sub returns after a
            ' validation message.
            Me.Cursor = Cursors.WaitCursor
            ' Both the code text and the Id in Tag are checked here, since the query reads the Id
            ' from Tag, which only CargarCliente sets.
            If Me.chbCliente.Checked And (Me.bscCodigoCliente.Text.Length = 0 OrElse Me.bscCodigoCliente.Tag Is Nothing) Then
                ShowMessage("ATENCION: NO seleccionó un Cliente aunque activó ese Filtro")
                Me.bscCodigoCliente.Focus()
                Exit Sub
            ElseIf Me.chbEmbarcacion.Checked And (Me.bscCodigoEmbarcacion.Text.Length = 0 OrElse Me.bscCodigoEmbarcacion.Tag Is Nothing) Then
                ShowMessage("ATENCION: NO seleccionó una Embarcación aunque activó ese Filtro")
                Me.bscCodigoEmbarcacion.Focus()
                Exit Sub
            End If

            ' CargaGrillaDetalle clears its data and rethrows on failure, and the Catch below then
            ' shows "0 Registros".
            Me.CargaGrillaDetalle()

            If Me.ugDetalle.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
                ' The cursor is reset before the message box so the wait cursor is not shown while
                ' the user reads it.
                Me.Cursor = Cursors.Default
                ShowMessage("ATENCION: NO hay registros que cumplan con la seleccion !!!")
            End If

        Catch ex As Exception
            Me.tssRegistros.Text = "0 Registros"
            ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' True makes expand and collapse apply to child rows as well, so both bands open or close
    ''' together.
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkExpandAll.CheckedChanged
        Me.TryCatched(Sub()
                          If Me.chkExpandAll.Checked Then
                              Me.ugDetalle.Rows.ExpandAll(True)
                          Else
                              Me.ugDetalle.Rows.CollapseAll(True)
                          End If
                      End Sub)
    End Sub

    Private Sub UltraGridPrintDocument1_PagePrinting(ByVal sender As Object, ByVal e As Infragistics.Win.Printing.PagePrintingEventArgs) Handles UltraGridPrintDocument1.PagePrinting
        ' The page counter is read as each page prints, so every page gets its own number on the
        ' right of the footer.
        Me.UltraGridPrintDocument1.Footer.TextRight = $"Página: {Me.UltraGridPrintDocument1.PageNumber.ToString}"
    End Sub

    Private Sub CargarEmbarcacion(dr As DataGridViewRow)
        ' A Nothing row, when the lookup returns no selection, leaves the current selection as it
        ' is.
        If dr Is Nothing Then Exit Sub

        Me.bscCodigoEmbarcacion.Text = dr.Cells(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.CodigoEmbarcacion.ToString).Value.ToString
        Me.bscNombreEmbarcacion.Text = dr.Cells(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString).Value.ToString
        ' The Id is stored in Tag as a string, and CargaGrillaDetalle turns it back into a Long
        ' with 0 as the default.
        Me.bscCodigoEmbarcacion.Tag = dr.Cells(Brivitia.CysaBex.Entidades.Embarcacion.Columnas.IdEmbarcacion.ToString).Value.ToString
        ' Both lookups are disabled so the shown code and the Id in Tag stay paired; toggling the
        ' filter checkbox clears Tag.
        Me.bscCodigoEmbarcacion.Enabled = False
        Me.bscNombreEmbarcacion.Enabled = False
        Me.btnConsultar.Focus()
    End Sub

    Private Sub CargarCliente(dr As DataGridViewRow)
        If dr Is Nothing Then Exit Sub

        Me.bscCodigoCliente.Text = dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.CodigoCliente.ToString).Value.ToString
        Me.bscNombreCliente.Text = dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.NombreCliente.ToString).Value.ToString
        ' Same pairing as for embarcaciones: the Id in Tag is what the query uses, while the code
        ' and name are only for display and printing.
        Me.bscCodigoCliente.Tag = dr.Cells(Brivitia.CysaBex.Entidades.Cliente.Columnas.IdCliente.ToString).Value.ToString
        Me.bscCodigoCliente.Enabled = False
        Me.bscNombreCliente.Enabled = False
        Me.btnConsultar.Focus()
    End Sub

#End Region

#Region "Metodos Privados"

    Private Sub RefrescarDatosGrilla()

        ' dtpDesde starts at today's midnight and dtpHasta at the value UltimoSegundoDelDia gives
        ' for today, so a date filter turned on without changes covers today.
        Me.chbFecha.Checked = False
        Me.chbMesCompleto.Checked = False
        Me.dtpDesde.Value = DateTime.Today
        Me.dtpHasta.Value = DateTime.Today.UltimoSegundoDelDia

        Me.chbCliente.Checked = False
        Me.chbEmbarcacion.Checked = False

        ' Before the first query DataSource is Nothing, so the check skips it; DataSet.Clear
        ' removes the rows but keeps the tables and relations, so the grid bands stay.
        If Me.ugDetalle.DataSource IsNot Nothing AndAlso TypeOf (Me.ugDetalle.DataSource) Is DataSet Then
            DirectCast(Me.ugDetalle.DataSource, DataSet).Clear()
        End If
    End Sub

    Private Sub CargaGrillaDetalle()
        Try
            ' Any filter property left unset while its checkbox is off keeps its default value,
            ' and the rules layer decides what that default means.
            Dim filtro As New FiltroGetGetInfEmbarcacionesEnGuarderia
            Dim data As DataSet

            If Me.chbCliente.Checked Then
                ' A Tag that is Nothing or not numeric becomes 0L; btnConsultar has already
                ' refused a missing Tag while this filter is on.
                filtro.IdCliente = Brivitia.Entidades.Extensiones.ObjectExtensions.ValorNumericoPorDefecto(Me.bscCodigoCliente.Tag, 0L)
            End If

            If Me.chbEmbarcacion.Checked Then
                filtro.IdEmbarcacion = Brivitia.Entidades.Extensiones.ObjectExtensions.ValorNumericoPorDefecto(Me.bscCodigoEmbarcacion.Tag, 0L)
            End If

            If Me.chbFecha.Checked Then
                ' The picker values are passed with their time parts, such as the end-of-day time
                ' set on dtpHasta.
                filtro.FechaRecepcionDesde = Me.dtpDesde.Value
                filtro.FechaRecepcionHasta = Me.dtpHasta.Value
            End If

            If Me.chbResponsableCargos.Checked Then
                filtro.SoloResponsableCargos = True
            End If

            data = New Brivitia.CysaBex.Reglas.Embarcaciones().GetInfEmbarcacionesEnGuarderia(filtro)

            Me.ugDetalle.DataSource = data
            Me.tssRegistros.Text = Me.ugDetalle.CantidadRegistrosParaStatusbar()
            ' Formatting runs after binding because the bands it looks up by name come from the
            ' new DataSet's tables and relations.
            FormatearGrilla()
            ' CheckedChanged fires only on a change, so setting False then True always runs the
            ' expand handler, even if the box was already checked, and every new result opens
            ' fully.
            Me.chkExpandAll.Checked = False
            Me.chkExpandAll.Checked = True
        Catch ex As Exception
            ' Old rows are cleared so a failed query does not leave the last result on screen, and
            ' Throw without an argument sends the same exception on to btnConsultar.
            If TypeOf (Me.ugDetalle.DataSource) Is DataSet Then DirectCast(Me.ugDetalle.DataSource, DataSet).Clear()
            Throw
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' In each band every column is hidden first, so only the columns passed to FormatearColumna
    ''' appear, and any new column from the query stays hidden; i starts at 0 per band and is passed
    ''' to each helper call in display order.
    ''' </summary>
    Private Sub FormatearGrilla()
        With Me.ugDetalle.DisplayLayout.Bands("Embarcaciones_Motores")
            For Each col In .Columns
                col.Hidden = True
            Next
            Dim i = 0

            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns("IdEmbarcacion"), True, i)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("CodigoEmbarcacion"), "Código", i, 50, Infragistics.Win.HAlign.Right, True, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("NombreEmbarcacion"), "Embarcación", i, 50, Infragistics.Win.HAlign.Default, True, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns("IdMarcaMotor"), True, i)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("NombreMarcaMotor"), "Marca", i, 120, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns("IdModeloMotor"), True, i)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("NombreModeloMotor"), "Modelo", i, 120, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("PotenciaMotor"), "Potencia", i, 70, Infragistics.Win.HAlign.Right, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns("IdTipoCombustible"), True, i)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("DescripcionTipoCombustible"), "Tipo de Combustible", i, 120, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("NumeroSerieMotor"), "Nro Serie Motor", i, 200, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("Anio"), "Año", i, 50, Infragistics.Win.HAlign.Right, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")

        End With

        ' The client band follows the same pattern: hide all, then show and place the listed
        ' columns.
        With Me.ugDetalle.DisplayLayout.Bands("Embarcaciones_Clientes")
            For Each col In .Columns
                col.Hidden = True
            Next
            Dim i = 0

            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns("IdEmbarcacion"), True, i)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("CodigoEmbarcacion"), "Código", i, 50, Infragistics.Win.HAlign.Right, True, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("NombreEmbarcacion"), "Embarcación", i, 50, Infragistics.Win.HAlign.Default, True, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns("IdCliente"), True, i)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("CodigoCliente"), "Código", i, 50, Infragistics.Win.HAlign.Right, True, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("NombreCliente"), "Cliente", i, 180, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("CUIT"), "Cuit", i, 80, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns("Tipo"), True, i)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("Direccion"), "Dirección", i, 180, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("NombreLocalidad"), "Localidad", i, 80, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("IdLocalidad"), "C.P.", i, 50, Infragistics.Win.HAlign.Right, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.OcultoPosicion(.Columns("NombreProvincia"), True, i)
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("CorreoElectronico"), "Correo Electrónico", i, 180, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("Telefono"), "Teléfono", i, 100, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
            Brivitia.Win.Ayudante.Grilla.FormatearColumna(.Columns("Celular"), "Celular", i, 100, Infragistics.Win.HAlign.Default, False, "", "", Infragistics.Win.UltraWinGrid.Activation.ActivateOnly, " ")
        End With
    End Sub

    ''' <summary>
    ''' Each active filter adds a segment ending in " - ", and the two Trims remove the outer spaces
    ''' and then any leading or trailing dash characters.
    ''' </summary>
    Private Function CargarFiltrosImpresion() As String
        Dim str As New System.Text.StringBuilder

        With str
            If Me.chbFecha.Checked Then
                .AppendFormat("Fecha Recepción: Desde {0} Hasta {1} - ", Me.dtpDesde.Text, Me.dtpHasta.Text)
            End If

            If Me.chbCliente.Checked Then
                .AppendFormat(" Cliente: {0} - {1} - ", Me.bscCodigoCliente.Text, Me.bscNombreCliente.Text)
            End If

            If Me.chbEmbarcacion.Checked Then
                .AppendFormat(" Embarcación: {0} - {1} - ", Me.bscCodigoEmbarcacion.Text, Me.bscNombreEmbarcacion.Text)
            End If
        End With

        ' With only a client filter, code 12 and name ABC, the builder holds " Cliente: 12 - ABC -
        ' ", which becomes "Cliente: 12 - ABC -" and then "Cliente: 12 - ABC " with one trailing
        ' space; with no filters the result is empty.
        Return str.ToString().Trim.Trim("-"c)
    End Function

    Private Sub tsbPreferencias_Click(sender As System.Object, e As System.EventArgs) Handles tsbPreferencias.Click
        Try
            ' The dialog gets the grid itself, and Using disposes it after it closes.
            Using frm As New Preferencias(Me.ugDetalle, True)
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            ' Errors here are shown as an information message, not through ShowError, and the form
            ' stays open.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overridable Sub LeerPreferencias()
        Try

            ' The relative name is resolved against the process's current directory; a form named
            ' InfEmbarcacionesEnGuarderia reads InfEmbarcacionesEnGuarderiaGrid.xml.
            Dim strArchivo = $"{Me.ugDetalle.FindForm().Name}Grid.xml"
            ' When no saved file exists the designer layout stays in place; a file that fails to
            ' load is reported here and not passed back to OnLoad.
            If IO.File.Exists(strArchivo) = True Then
                Me.ugDetalle.DisplayLayout.LoadFromXml(strArchivo)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


#End Region
End Class
