' Code-behind for the boat detail form: it loads the lookup combos, binds the boat entity and its
' related objects to the controls, then sets up the form differently for a new record than for an
' existing one. It also keeps the insurance quote total in step with its three part fields,
' removes motors and clients from their grids, and enables or disables the registration-in-process
' date according to the registration type. The `_cargandoPantalla` flag links these parts:
' `CargarDatosPantalla` clears it only at its very end, and `CambioTipoMatricula` does nothing
' until then.
Imports Infragistics.Win.UltraWinStatusBar
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Entidades.Extensiones

Partial Public Class EmbarcacionesDetalle
    Inherits BaseDetalle

#Region "Atributos"
#End Region

#Region "Controles"
#End Region

#Region "Cotización del Seguro"
    ''' <summary>
    ''' Non-numeric input is replaced with "0.00" before recalculating, so `Decimal.Parse` in
    ''' `CalcularCotizacionSeguro` gets a number from this field.
    ''' </summary>
    Private Sub txtCotizMotor_Leave(sender As Object, e As EventArgs) Handles txtCotizMotor.Leave
        If Not IsNumeric(Me.txtCotizMotor.Text.ToString()) Then
            Me.txtCotizMotor.Text = "0.00"
        End If
        Me.CalcularCotizacionSeguro()
    End Sub

    Private Sub txtCotizOtros_Leave(sender As Object, e As EventArgs) Handles txtCotizOtros.Leave
        If Not IsNumeric(Me.txtCotizOtros.Text.ToString()) Then
            Me.txtCotizOtros.Text = "0.00"
        End If
        Me.CalcularCotizacionSeguro()
    End Sub

    ''' <summary>
    ''' Requires all three part fields to hold parseable decimals. `txtCotizCasco` is not normalized
    ''' in this file, and any non-numeric text there makes `Decimal.Parse` throw. Example: 1000 +
    ''' 250.5 + 0 gives 1250.5, which `N2` shows with two decimals in the current culture's format.
    ''' </summary>
    Private Sub CalcularCotizacionSeguro()
        Me._Total = Decimal.Parse(Me.txtCotizCasco.Text.ToString()) + Decimal.Parse(Me.txtCotizMotor.Text.ToString()) + Decimal.Parse(Me.txtCotizOtros.Text.ToString())
        Me.txtCotizTotal.Text = Me._Total.ToString("N2")
    End Sub
#End Region

#Region "Inicialización"
    ''' <summary>
    ''' The combos are filled before binding and before the edit branch, which reads
    ''' `cmbMarcasEmbarcaciones.SelectedValue` to load the models.
    ''' </summary>
    Private Sub CargarDatosPantalla()
        _publicos = New Publicos
        _publicosSIGA = New Brivitia.Win.Publicos

        Me._publicos.CargaComboCategoriasEmbarcaciones(Me.cmbCategoriasEmbarcaciones)
        Me._publicos.CargaComboMarcasEmbarcaciones(Me.cmbMarcasEmbarcaciones)
        Me._publicos.CargaComboTipoMatriculas(Me.cmbTipoMatricula)
        Me._publicosSIGA.CargaComboMonedas(Me.cmbImporteAseguradoMoneda)
        Me._publicosSIGA.CargaComboMonedas(Me.cmbCotizSeguroMoneda)
        Me._publicos.CargaComboNaves(Me.cmbNaves, False)

        ' The related entities are registered by name and passed together with `_entidad` to
        ' `BindearControles`.
        Me._liSources.Add("CategoriaEmbarcacion", Me.EntidadEmbarcacion.CategoriaEmbarcacion)
        Me._liSources.Add("MarcaEmbarcacion", Me.EntidadEmbarcacion.MarcaEmbarcacion)
        Me._liSources.Add("ModeloEmbarcacion", Me.EntidadEmbarcacion.ModeloEmbarcacion)

        Me._liSources.Add("Cama", Me.EntidadEmbarcacion.Cama)

        Me.BindearControles(Me._entidad, Me._liSources)

        ' Each tab is selected once so that WinForms creates the controls on every page and their
        ' bindings take effect. The last selection leaves the data tab showing.
        Me.tbcDetalle.SelectedTab = Me.tbpVencimientos
        Me.tbcDetalle.SelectedTab = Me.tbpClientes
        Me.tbcDetalle.SelectedTab = Me.tbpFotos
        Me.tbcDetalle.SelectedTab = Me.tbpOtros
        Me.tbcDetalle.SelectedTab = Me.tbpMotores
        Me.tbcDetalle.SelectedTab = Me.tbpDatos

        ' A new record gets defaults. Reception and withdrawal dates are hidden, the next code is
        ' loaded, and both currency combos are preset.
        If Me.StateForm = Brivitia.Win.StateForm.Alta Then
            chbActivo.Checked = True
            Me.RecuperarClientes(0L)
            Me.dtpFechaAlta.Value = DateTime.Now
            Me.dtpFechaRecepcion.Visible = False
            Me.dtpFechaRetiro.Visible = False
            Me.txtEstado.Text = "ALTA"
            Me.txtSituacion.Text = "ALTA"
            Me.CargarProximoCodigo()
            Me.cmbImporteAseguradoMoneda.SelectedValue = 1
            Me.cmbCotizSeguroMoneda.SelectedValue = 1
        Else
            ' The model id is saved first because refilling `cmbModelosEmbarcaciones` further down
            ' may reset its selection; it is restored right after the refill.
            Dim IdModeloEmbarcacion As Integer = EntidadEmbarcacion.ModeloEmbarcacion.IdModeloEmbarcacion
            ' The photos tab is shown while `ulvFotos` is filled; the data tab is selected again
            ' afterwards.
            Me.tbcDetalle.SelectedTab = Me.tbpFotos
            Try
                For Each ef As EmbarcacionFoto In Me.EntidadEmbarcacion.Fotos
                    Dim item As New Infragistics.Win.UltraWinListView.UltraListViewItem(ef.IdFoto.ToString())
                    item.Value = ef.IdFoto
                    item.Appearance.Image = Brivitia.CysaBex.Entidades.Publicos.GetFotoFromBites(ef.Foto)
                    Me.ulvFotos.Items.Add(item)
                Next
            Catch ex As Exception
                ' Any failure while building photo items is rethrown with context, and the
                ' original exception is kept as the inner one.
                Throw New Exception(String.Format("Error cargando las fotos: {0}", ex.Message), ex)
            End Try
            Me.dgvMotores.DataSource = Me.EntidadEmbarcacion.Motores
            Me.RecuperarClientes(Me.EntidadEmbarcacion.IdEmbarcacion)
            Me.tbcDetalle.SelectedTab = Me.tbpDatos
            Me._publicos.CargaComboModelosEmbarcaciones(Me.cmbModelosEmbarcaciones, Integer.Parse(Me.cmbMarcasEmbarcaciones.SelectedValue.ToString))
            Me.cmbModelosEmbarcaciones.SelectedValue = IdModeloEmbarcacion
            ' Text in `bscCama` means a bed is bound, so it is marked as selected and the ship
            ' combo is synced to that bed's ship.
            If bscCama.Text.Length > 0 Then
                Me.bscCama.Selecciono = True
                Me.cmbNaves.SelectedValue = Me.EntidadEmbarcacion.Cama.IdNave
            End If
            If Not String.IsNullOrEmpty(EntidadEmbarcacion.ValorTotalEnDolares.ToString) Then
                Me.txtValorTotalDolares.Text = EntidadEmbarcacion.ValorTotalEnDolares.ToString
            End If
            ' Period values are read as a number whose first four digits are the year and next two
            ' the month; the day is fixed to 01. A period is only loaded when its percentage is
            ' above zero. `Decimal.Parse` throws if the bound text is not numeric.
            If Decimal.Parse(Me.txtPorcDescExpensa.Text) > 0 Then
                Me.dtpPeriodoDesdeDescExpensas.Value = DateTime.Parse(String.Concat(Me.EntidadEmbarcacion.PeriodoDesdeDescExpensas.ToString.Substring(0, 4), "-", Me.EntidadEmbarcacion.PeriodoDesdeDescExpensas.ToString.Substring(4, 2), "-01"))
                Me.dtpPeriodoHastaDescExpensas.Value = DateTime.Parse(String.Concat(Me.EntidadEmbarcacion.PeriodoHastaDescExpensas.ToString.Substring(0, 4), "-", Me.EntidadEmbarcacion.PeriodoHastaDescExpensas.ToString.Substring(4, 2), "-01"))
            End If
            ' This runs outside the `If`, so the pickers pass through `PrimerDiaMes` even when no
            ' period was loaded.
            Me.dtpPeriodoDesdeDescExpensas.Value = Me.dtpPeriodoDesdeDescExpensas.Value.PrimerDiaMes
            Me.dtpPeriodoHastaDescExpensas.Value = Me.dtpPeriodoHastaDescExpensas.Value.PrimerDiaMes

            If Decimal.Parse(Me.txtPorcDescAlquiler.Text) > 0 Then
                Me.dtpPeriodoDesdeDescAlquiler.Value = DateTime.Parse(String.Concat(Me.EntidadEmbarcacion.PeriodoDesdeDescAlquiler.ToString.Substring(0, 4), "-", Me.EntidadEmbarcacion.PeriodoDesdeDescAlquiler.ToString.Substring(4, 2), "-01"))
                Me.dtpPeriodoHastaDescAlquiler.Value = DateTime.Parse(String.Concat(Me.EntidadEmbarcacion.PeriodoHastaDescAlquiler.ToString.Substring(0, 4), "-", Me.EntidadEmbarcacion.PeriodoHastaDescAlquiler.ToString.Substring(4, 2), "-01"))
            End If
            Me.dtpPeriodoDesdeDescAlquiler.Value = Me.dtpPeriodoDesdeDescAlquiler.Value.PrimerDiaMes
            Me.dtpPeriodoHastaDescAlquiler.Value = Me.dtpPeriodoHastaDescAlquiler.Value.PrimerDiaMes

            ' Unlike the discount blocks, this one is keyed on the rent amount rather than on a
            ' percentage.
            If Decimal.Parse(Me.txtImporteAlquiler.Text) > 0 Then
                Me.dtpPeriodoDesdeImpAlq.Value = DateTime.Parse(String.Concat(Me.EntidadEmbarcacion.PeriodoDesdeImpAlquiler.ToString.Substring(0, 4), "-", Me.EntidadEmbarcacion.PeriodoDesdeImpAlquiler.ToString.Substring(4, 2), "-01"))
                Me.dtpPeriodoHastaImpAlq.Value = DateTime.Parse(String.Concat(Me.EntidadEmbarcacion.PeriodoHastaImpAlquiler.ToString.Substring(0, 4), "-", Me.EntidadEmbarcacion.PeriodoHastaImpAlquiler.ToString.Substring(4, 2), "-01"))
            End If
            Me.dtpPeriodoDesdeImpAlq.Value = Me.dtpPeriodoDesdeImpAlq.Value.PrimerDiaMes
            Me.dtpPeriodoHastaImpAlq.Value = Me.dtpPeriodoHastaImpAlq.Value.PrimerDiaMes

            If Decimal.Parse(Me.txtPorcDescExtra.Text) > 0 Then
                Me.dtpPeriodoDesdeDescExtra.Value = DateTime.Parse(String.Concat(Me.EntidadEmbarcacion.PeriodoDesdeDescExtra.ToString.Substring(0, 4), "-", Me.EntidadEmbarcacion.PeriodoDesdeDescExtra.ToString.Substring(4, 2), "-01"))
                Me.dtpPeriodoHastaDescExtra.Value = DateTime.Parse(String.Concat(Me.EntidadEmbarcacion.PeriodoHastaDescExtra.ToString.Substring(0, 4), "-", Me.EntidadEmbarcacion.PeriodoHastaDescExtra.ToString.Substring(4, 2), "-01"))
            End If
            Me.dtpPeriodoDesdeDescExtra.Value = Me.dtpPeriodoDesdeDescExtra.Value.PrimerDiaMes
            Me.dtpPeriodoHastaDescExtra.Value = Me.dtpPeriodoHastaDescExtra.Value.PrimerDiaMes

            ' `Date.MinValue` marks a missing date, so the picker is hidden instead of showing it.
            If Me.EntidadEmbarcacion.FechaRecepcion = Date.MinValue Then
                Me.dtpFechaRecepcion.Visible = False
            End If
            If Me.EntidadEmbarcacion.FechaRetiro = Date.MinValue Then
                Me.dtpFechaRetiro.Visible = False
            End If
        End If

        ' Runs for both new and existing records.
        Me.CalculoSuperficieVolumen()

        ' The beds tab is removed in every state; the `Contains` check keeps the removal
        ' conditional on the page still being present.
        If Me.tbcDetalle.TabPages.Contains(Me.tbpCamas) Then Me.tbcDetalle.TabPages.Remove(Me.tbpCamas)

        ' The visible-column layout is captured before `DataSource` is replaced and applied again
        ' afterwards.
        Me._titVencimientos = GetColumnasVisiblesGrilla(Me.ugVencimientos)
        ' Due dates are fetched by boat id and wrapped in `ListConBorrados` before binding to
        ' `ugVencimientos`.
        Me.EntidadEmbarcacionConVencimiento.Vencimientos = New Brivitia.Entidades.ListConBorrados(Of EmbarcacionVencimiento)(New EmbarcacionesVencimientos().GetTodos(Me.EntidadEmbarcacion.IdEmbarcacion))
        Me.ugVencimientos.DataSource = Me.EntidadEmbarcacionConVencimiento.Vencimientos
        Me.AjustarColumnasGrilla(Me.ugVencimientos, Me._titVencimientos)

        ' Cleared last so that combo events raised during loading do not run
        ' `CambioTipoMatricula`.
        Me._cargandoPantalla = False
    End Sub
#End Region

#Region "Métodos y Eventos de la Pantalla"
    Private Sub EliminarMotor()
        If Me.dgvMotores.Selected.Rows.Count <= 0 Then
            MessageBox.Show("Debe seleccionar un motor.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The `Principal` flag is read before the delete, because the row is no longer available
        ' afterwards.
        Dim MotorPredetermnadoEliminado As Boolean = DirectCast(Me.dgvMotores.Selected.Rows(0).Cells(EmbarcacionMotor.Columnas.Principal.ToString).Value, Boolean)
        ' `Delete(False)` removes the row without the grid's confirmation prompt.
        Me.dgvMotores.Selected.Rows(0).Delete(False) 'ELIMINADO EN LA COLECCION

        ' If the principal motor was removed and other motors remain, the first row becomes
        ' principal so that one principal is kept.
        If MotorPredetermnadoEliminado AndAlso Me.dgvMotores.Rows.Count > 0 Then 'PASAR EL PREDETERMINADO AL PRIMERO DE LA COLECCION
            Me.dgvMotores.Rows(0).Cells(EmbarcacionMotor.Columnas.Principal.ToString).Value = True
        End If

    End Sub

#Region "CLIENTES"
    ''' <summary>
    ''' Deletion requires a selected row and a Yes answer. The prompt names the row's type and
    ''' client in upper case.
    ''' </summary>
    Private Sub EliminarCliente()
        Dim fila As DataRow = Me.dgvClientes.FilaSeleccionada(Of DataRow)()

        If fila Is Nothing Then
            Me.ShowMessage("Debe seleccionar un cliente.")
            Exit Sub
        End If

        If Me.ShowPregunta(String.Format("¿Desea eliminar el cliente {0} - {1} de la embarcación?", fila.Field(Of String)("NombreTipo").ToUpper, fila.Field(Of String)(Entidades.Cliente.Columnas.NombreCliente.ToString).ToUpper)) = Windows.Forms.DialogResult.Yes Then
            ' The row removed is the grid's `ActiveRow`.
            Me.dgvClientes.ActiveRow.Delete(False)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Ignored during loading and when nothing is selected. When the chosen type has `TieneNumeros`
    ''' set, the in-process date is disabled and its entity value is reset to `Nothing`. Otherwise
    ''' the date is enabled and its value is left as it is.
    ''' </summary>
    Private Sub CambioTipoMatricula()
        If Not Me._cargandoPantalla AndAlso Me.cmbTipoMatricula.SelectedIndex <> -1 Then
            If (New Brivitia.Reglas.TiposMatriculas).GetUno(Integer.Parse(Me.cmbTipoMatricula.SelectedValue.ToString)).TieneNumeros Then
                Me.dtpFechaMatTramite.Enabled = False
                Me.EntidadEmbarcacion.FechaVtoMatricTramite = Nothing
            Else
                Me.dtpFechaMatTramite.Enabled = True
            End If
        End If
    End Sub

#End Region


End Class
