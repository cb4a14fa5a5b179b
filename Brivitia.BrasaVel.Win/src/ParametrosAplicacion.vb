' Lets the user view and edit application parameters and save them. OnLoad creates the two
' Publicos helpers, fills the movement-type combo, then calls CargasParametros to show current
' values in the controls. The destination folder and payment form are read by key through
' Parametros.GetValorPD; every other control is set from shared Publicos properties. On save,
' Grabar makes sure the destination folder exists, then writes one parameter per control through
' ActualizarParametro, keyed by a control's Tag or by a Parametro.Parametros member name, and then
' asks the user to restart.
Imports Brivitia.Reglas
Imports Brivitia.BrasaVel.Reglas
Imports Brivitia.BrasaVel.Entidades

Public Class ParametrosAplicacion

    ''' <summary>
    ''' Created in OnLoad. CargasParametros needs it to fill the payment-forms combo, so it must be
    ''' set before that call.
    ''' </summary>
    Private _publicos As Publicos
    ''' <summary>
    ''' Fills combos from a lookup source or from an enum. Both uses happen during load.
    ''' </summary>
    Private _publicosBrivitia As Brivitia.Win.Publicos

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        _publicos = New Publicos
        _publicosBrivitia = New Brivitia.Win.Publicos

        ' The combo is filled before CargasParametros runs, because setting SelectedValue on an
        ' empty combo would select nothing.
        _publicosBrivitia.CargaComboTiposMovimientos(cmbRegistracionPagosTipoMovimiento)

        ' Runs last, after both helpers exist and the movement-type combo has its items.
        CargasParametros()
    End Sub
#Region "Eventos"
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try
            Grabar()
            ' Shown only if Grabar finished without throwing. The wording says the new values take
            ' effect only after the user leaves and reopens the application.
            MessageBox.Show("Para que se apliquen estos seteos debe salir y volver a ingresar a la aplicacion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Any exception from Grabar ends up here, including a folder that cannot be created or
            ' a failed write. Writes made before the failure are not undone.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

    Private Sub cmdDestinoArchivosParaMovilesExaminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDestinoArchivosParaMovilesExaminar.Click
        Dim objDlgBuscadorCarpetas As New FolderBrowserDialog
        ' Starts browsing at the desktop. Cancelling the dialog leaves the current text unchanged.
        objDlgBuscadorCarpetas.RootFolder = Environment.SpecialFolder.Desktop
        If objDlgBuscadorCarpetas.ShowDialog() = DialogResult.OK Then
            txtDestinoArchivosParaMoviles.Text = objDlgBuscadorCarpetas.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Each control is filled in the same order Grabar saves them. One try block covers all of
    ''' them, so a failure part way through leaves the later controls at their designer defaults.
    ''' </summary>
    Private Sub CargasParametros()

        Dim objRParametros As New Brivitia.Reglas.Parametros

        Try
            ' The Tag holds the parameter key, and Grabar uses the same Tag to save, so both ends
            ' agree on the key. The text box's current text is passed as the second argument.
            txtDestinoArchivosParaMoviles.Text = objRParametros.GetValorPD(txtDestinoArchivosParaMoviles.Tag.ToString, txtDestinoArchivosParaMoviles.Text)
            _publicos.CargaComboFormasDePago(cboFormasPagoOrgEntregas, "VENTAS", Nothing)
            If cboFormasPagoOrgEntregas.Items.Count > 0 Then
                ' Selection is attempted only when the combo has items. The stored value, or "3"
                ' passed as the fallback argument, must parse as an integer, or Integer.Parse
                ' throws and the catch below stops loading.
                cboFormasPagoOrgEntregas.SelectedValue = Integer.Parse(objRParametros.GetValorPD(cboFormasPagoOrgEntregas.Tag.ToString, "3"))
            End If

            ' From here on, values come from shared Publicos properties instead of being queried
            ' through Parametros.
            chbConsolidadoCargaOrdenIdProducto.Checked = Publicos.ConsolidadoCargaOrdenIdProducto
            chbExportarPreciosConIVA.Checked = Publicos.ExportarPreciosConIVA

            ' The enum is loaded into the combo before its SelectedValue is assigned on the next
            ' line.
            _publicosBrivitia.CargaComboDesdeEnum(cmbFormatoExportacion, GetType(Brivitia.BrasaVel.Entidades.GenerarArchivo.FormatosExportacion), False, True, True)
            cmbFormatoExportacion.SelectedValue = Publicos.LogisticaFormatoExportacionDefault

            chbOrganizarEntregaFiltraFechaEnvio.Checked = Brivitia.BrasaVel.Reglas.Publicos.OrganizarEntregaFiltraFechaEnvio

            chbPreventaV2ImportaDescuentos.Checked = Brivitia.BrasaVel.Reglas.Publicos.PreventaV2ImportaDescuentos
            chbPreventaV2RespetaListaPreciosCliente.Checked = Brivitia.BrasaVel.Reglas.Publicos.PreventaV2RespetaListaPreciosCliente
            chbIncluirEsCambiableEsBonificable.Checked = Brivitia.BrasaVel.Reglas.Publicos.IncluirEsCambiableEsBonificable

            ' Its items were loaded in OnLoad before this method ran.
            cmbRegistracionPagosTipoMovimiento.SelectedValue = Brivitia.BrasaVel.Reglas.Publicos.RegistracionPagosTipoMovimiento

            'Aplicacion Movil
            txtCorreoMovil1.Text = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.CorreoMovil1
            txtCorreoMovil2.Text = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.CorreoMovil2
            txtCorreoMovil3.Text = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.CorreoMovil3
            ' Each enum combo is filled and then immediately given its stored selection.
            _publicosBrivitia.CargaComboDesdeEnum(cmbBusquedaClientes, GetType(Brivitia.BrasaVel.Entidades.GenerarArchivo.BusquedaClientes), False, True, True)
            cmbBusquedaClientes.SelectedValue = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.BusquedaClientes
            _publicosBrivitia.CargaComboDesdeEnum(cmbOrdenarProductos, GetType(Brivitia.BrasaVel.Entidades.GenerarArchivo.OrdenarProductos), False, True, True)
            cmbOrdenarProductos.SelectedValue = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.OrdenarProductos
            chbSolicitaCierrePedidos.Checked = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.SolicitaCierrePedidos
            chbUsarFechaExportacion.Checked = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.UsarFechaExportacion
            chbOcultarVentanasMail.Checked = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.OcultarVentanasPorMail
            chbEnviaMailCliente.Checked = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.EnviaMailCliente
            chbEnviaMailEmpresa.Checked = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.EnviaMailEmpresa
            chbOcultarResumenPromedio.Checked = Brivitia.BrasaVel.Reglas.Publicos.ParametrosSiMovil.OcultarResumenPromedio

        Catch ex As Exception
            ' Loading errors are reported but do not close the form.
            MessageBox.Show("Error cargando Parametros: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a Parametro entity and passes it to Parametros.Actualizar. Every call in Grabar
    ''' passes Nothing as the category and uses the control's caption or label text as the
    ''' description.
    ''' </summary>
    Private Sub ActualizarParametro(ByVal idParametro As String, ByVal valorParametro As String, ByVal categoriaParametro As String, ByVal descripcionParametro As String)

        Dim objEParametro As New Brivitia.Entidades.Parametro
        objEParametro.IdParametro = idParametro
        objEParametro.ValorParametro = valorParametro
        objEParametro.CategoriaParametro = categoriaParametro
        objEParametro.DescripcionParametro = descripcionParametro

        Dim objRParametros As New Brivitia.Reglas.Parametros
        objRParametros.Actualizar(objEParametro)

    End Sub

    ''' <summary>
    ''' Builds the same entity as ActualizarParametro, but sends it to Parametros.Insertar instead
    ''' of Actualizar.
    ''' </summary>
    Private Sub CrearyCargarParametro(ByVal idParametro As String, ByVal valorParametro As String, ByVal categoriaParametro As String, ByVal descripcionParametro As String)

        Dim objEParametro As New Brivitia.Entidades.Parametro
        objEParametro.IdParametro = idParametro
        objEParametro.ValorParametro = valorParametro
        objEParametro.CategoriaParametro = categoriaParametro
        objEParametro.DescripcionParametro = descripcionParametro

        Dim objRParametros As New Brivitia.Reglas.Parametros
        objRParametros.Insertar(objEParametro)

    End Sub

    Private Sub Grabar()

        ' Runs before any parameter is written. If the path cannot be created, the exception stops
        ' the save before anything is stored.
        If Not IO.Directory.Exists(txtDestinoArchivosParaMoviles.Text) Then
            IO.Directory.CreateDirectory(txtDestinoArchivosParaMoviles.Text)
        End If

        ' The key is the text box's Tag, the same key CargasParametros reads.
        ActualizarParametro(txtDestinoArchivosParaMoviles.Tag.ToString, txtDestinoArchivosParaMoviles.Text, Nothing, lblDestinoArchivosParaMoviles.Text)
        ' Skipped when nothing is selected, so the stored payment form keeps its previous value.
        If cboFormasPagoOrgEntregas.SelectedValue IsNot Nothing Then
            ActualizarParametro(cboFormasPagoOrgEntregas.Tag.ToString, cboFormasPagoOrgEntregas.SelectedValue.ToString, Nothing, cboFormasPagoOrgEntregas.LabelAsoc.Text)
        End If

        ' Check boxes are stored as Boolean.ToString, so a ticked box saves "True" and an empty
        ' one saves "False".
        ActualizarParametro(Parametro.Parametros.ConsolidadoCargaOrdenIdProducto.ToString, chbConsolidadoCargaOrdenIdProducto.Checked.ToString, Nothing, chbConsolidadoCargaOrdenIdProducto.Text)

        ActualizarParametro(Parametro.Parametros.ExportarPreciosConIVA.ToString, chbExportarPreciosConIVA.Checked.ToString, Nothing, chbExportarPreciosConIVA.Text)

        ' The enum combos store their SelectedValue as text.
        ActualizarParametro(Parametro.Parametros.LogisticaFormatoExportacionDefault.ToString, cmbFormatoExportacion.SelectedValue.ToString, Nothing, lblFormatoExportacion.Text)
        ActualizarParametro(Parametro.Parametros.OrganizarEntregaFiltraFechaEnvio.ToString, chbOrganizarEntregaFiltraFechaEnvio.Checked.ToString, Nothing, chbOrganizarEntregaFiltraFechaEnvio.Text)

        ActualizarParametro(Parametro.Parametros.PreventaV2ImportaDescuentos.ToString, chbPreventaV2ImportaDescuentos.Checked.ToString, Nothing, chbPreventaV2ImportaDescuentos.Text)
        ActualizarParametro(Parametro.Parametros.PreventaV2RespetaListaPreciosCliente.ToString, chbPreventaV2RespetaListaPreciosCliente.Checked.ToString, Nothing, chbPreventaV2RespetaListaPreciosCliente.Text)
        ActualizarParametro(Parametro.Parametros.IncluirEsCambiableEsBonificable.ToString, chbIncluirEsCambiableEsBonificable.Checked.ToString, Nothing, chbIncluirEsCambiableEsBonificable.Text)


        ' When no movement type is selected, the parameter is saved as an empty string instead of
        ' being skipped.
        Dim valorSeleccionado As String = String.Empty
        If cmbRegistracionPagosTipoMovimiento.SelectedValue IsNot Nothing Then
            valorSeleccionado = cmbRegistracionPagosTipoMovimiento.SelectedValue.ToString()
        End If


        ActualizarParametro(Parametro.Parametros.RegistracionPagosTipoMovimiento.ToString, valorSeleccionado, Nothing, lblRegistracionPagosTipoMovimiento.Text)

        'APLICACION MOVIL

        ActualizarParametro(Parametro.Parametros.CorreoMovil1.ToString, txtCorreoMovil1.Text, Nothing, lblCorreoMovil1.Text)
        ActualizarParametro(Parametro.Parametros.CorreoMovil2.ToString, txtCorreoMovil2.Text, Nothing, lblCorreoMovil2.Text)
        ActualizarParametro(Parametro.Parametros.CorreoMovil3.ToString, txtCorreoMovil3.Text, Nothing, lblCorreoMovil3.Text)

        ActualizarParametro(Parametro.Parametros.BusquedaClientes.ToString, cmbBusquedaClientes.SelectedValue.ToString, Nothing, lblBusquedaClientes.Text)
        ActualizarParametro(Parametro.Parametros.OrdenarProductos.ToString, cmbOrdenarProductos.SelectedValue.ToString, Nothing, lblOrdenarProductos.Text)

        ActualizarParametro(Parametro.Parametros.SolicitaCierrePedidos.ToString, chbSolicitaCierrePedidos.Checked.ToString, Nothing, chbSolicitaCierrePedidos.Text)
        ActualizarParametro(Parametro.Parametros.UsarFechaExportacion.ToString, chbUsarFechaExportacion.Checked.ToString, Nothing, chbUsarFechaExportacion.Text)

        ActualizarParametro(Parametro.Parametros.OcultarVentanasPorMail.ToString, chbOcultarVentanasMail.Checked.ToString, Nothing, chbOcultarVentanasMail.Text)
        ActualizarParametro(Parametro.Parametros.EnviaMailCliente.ToString, chbEnviaMailCliente.Checked.ToString, Nothing, chbEnviaMailCliente.Text)
        ActualizarParametro(Parametro.Parametros.EnviaMailEmpresa.ToString, chbEnviaMailEmpresa.Checked.ToString, Nothing, chbEnviaMailEmpresa.Text)
        ' This is the last write. The restart message appears only once every write above has
        ' succeeded.
        ActualizarParametro(Parametro.Parametros.OcultarResumenPromedio.ToString, chbOcultarResumenPromedio.Checked.ToString, Nothing, chbOcultarResumenPromedio.Text)
    End Sub

End Class
