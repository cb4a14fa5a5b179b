' Loads per-company settings into the form's controls and writes them back when the user saves.
' Each control's Tag holds the key of the parameter it edits. CargasParametros reads each value
' through Brivitia.Reglas.Parametros.GetValorPD using that key. Grabar sends each value back
' through ActualizarParametro under the same key, with a label or control text as the description.
' The fingerprint mode is the exception: it is read from Publicos and saved under an enum-based
' key instead of a Tag.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.Entidades

Namespace Brivitia.SiCAP.Win
Public Class ParametrosDelUsuario
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Created in OnLoad; used only there to fill the two combos.
    ''' </summary>
    Dim _publicos As Publicos
    Dim _publicosBrivitia As Brivitia.Win.Publicos
    ''' <summary>
    ''' The combos must be filled before CargasParametros runs. Otherwise setting
    ''' cmbAreasComunes.Text and cmbHuellasModo.SelectedValue would have no items to match, and the
    ''' stored values would not select anything.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos
        _publicosBrivitia = New Brivitia.Win.Publicos
        _publicos.CargaComboAreasComunes(Me.cmbAreasComunes)
        ' Items come from the Publicos.ModoHuellas enum, so the selectable modes are exactly that
        ' enum's members.
        _publicosBrivitia.CargaComboDesdeEnum(Me.cmbHuellasModo, GetType(Publicos.ModoHuellas), False, False, True, "")

        CargasParametros()
    End Sub

    Private Sub ParametrosDelUsuario_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' F4 is a keyboard shortcut for saving. It goes through the same handler as the button and
        ' only fires while the button is enabled, so it cannot save when the toolbar would not
        ' allow it.
        Select Case e.KeyCode
            Case Keys.F4
                If Me.tsbGrabar.Enabled Then
                    tsbGrabar_Click(Me.tsbGrabar, New System.EventArgs)
                End If
        End Select
    End Sub
    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try
            ' Grabar updates the parameters one at a time. If one call throws, the parameters
            ' after it are not sent, and the exception message is shown instead of the success
            ' notice.
            Grabar()
            ' Saved values are not re-applied to the running session, so the user is told to log
            ' out and back in.
            MessageBox.Show("Para que se apliquen estos seteos debe salir y volver a ingresar a la aplicacion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Every key comes from the control's Tag, so a control with no Tag makes ToString throw.
    ''' Missing text values default to an empty string and missing checkbox values default to
    ''' "False". Boolean.Parse throws on anything but "True"/"False" (case-insensitive, surrounding
    ''' spaces allowed). The first exception from either source stops loading, leaves later controls
    ''' at their designer state, and shows the error.
    ''' </summary>
    Private Sub CargasParametros()
        Dim reglas As New Brivitia.Reglas.Parametros
        Try
            Me.txtDiasVencSeguroVehic.Text = reglas.GetValorPD(Me.txtDiasVencSeguroVehic.Tag.ToString, String.Empty)
            Me.txtAccesosMesesDeConsulta.Text = reglas.GetValorPD(Me.txtAccesosMesesDeConsulta.Tag.ToString, String.Empty)
            Me.chbModificaFechaHoraIngreso.Checked = Boolean.Parse(reglas.GetValorPD(Me.chbModificaFechaHoraIngreso.Tag.ToString, Boolean.FalseString))
            Me.cmbAreasComunes.Text = reglas.GetValorPD(Me.cmbAreasComunes.Tag.ToString, String.Empty)

            Me.chkProveedorRequiereFechaHigSeg.Checked = Boolean.Parse(reglas.GetValorPD(Me.chkProveedorRequiereFechaHigSeg.Tag.ToString, Boolean.FalseString))
            Me.chkProveedorRequiereFechaRes559.Checked = Boolean.Parse(reglas.GetValorPD(Me.chkProveedorRequiereFechaRes559.Tag.ToString, Boolean.FalseString))
            Me.chkProveedorRequiereFechaIndiceInc.Checked = Boolean.Parse(reglas.GetValorPD(Me.chkProveedorRequiereFechaIndiceInc.Tag.ToString, Boolean.FalseString))
            Me.chkProveedorRequiereFechaIndemnidad.Checked = Boolean.Parse(reglas.GetValorPD(Me.chkProveedorRequiereFechaIndemnidad.Tag.ToString, Boolean.FalseString))
            Me.chbMostrarNombreFantasiaComprobantes.Checked = Boolean.Parse(reglas.GetValorPD(Me.chbMostrarNombreFantasiaComprobantes.Tag.ToString, Boolean.FalseString))

            Me.txtIndiceExpensas.Text = reglas.GetValorPD(Me.txtIndiceExpensas.Tag.ToString, String.Empty)
            Me.chbReciboSolicitaFecha.Checked = Boolean.Parse(reglas.GetValorPD(Me.chbReciboSolicitaFecha.Tag.ToString, Boolean.FalseString))
            Me.txtAlertaPropietariosSaldoCtaCte.Text = reglas.GetValorPD(Me.txtAlertaPropietariosSaldoCtaCte.Tag.ToString, String.Empty)

            ' Unlike the other checkboxes, this one uses an empty default. When no value is
            ' stored, its designer-set Checked state is kept instead of being forced to False.
            Dim valor As String = reglas.GetValorPD(Me.chbVisualizaRecibosAntesImprimir.Tag.ToString, "")
            If Not String.IsNullOrEmpty(valor) Then Me.chbVisualizaRecibosAntesImprimir.Checked = Boolean.Parse(valor)

            Me.chbLevantaNovedades.Checked = Boolean.Parse(reglas.GetValorPD(Me.chbLevantaNovedades.Tag.ToString, Boolean.FalseString))
            Me.chbLevantaTareas.Checked = Boolean.Parse(reglas.GetValorPD(Me.chbLevantaTareas.Tag.ToString, Boolean.FalseString))
            Me.chbPoliticasSeguridadClaves.Checked = Boolean.Parse(reglas.GetValorPD(Me.chbPoliticasSeguridadClaves.Tag.ToString, Boolean.FalseString))
            Me.txtSemaforoRojo.Text = reglas.GetValorPD(Me.txtSemaforoRojo.Tag.ToString, String.Empty)
            Me.txtSemaforoAmarillo.Text = reglas.GetValorPD(Me.txtSemaforoAmarillo.Tag.ToString, String.Empty)

            Me.txtSemaforoRojoFechaVtoInduccSeg.Text = reglas.GetValorPD(Me.txtSemaforoRojoFechaVtoInduccSeg.Tag.ToString, String.Empty)
            Me.txtSemaforoAmarilloFechaVtoInduccSeg.Text = reglas.GetValorPD(Me.txtSemaforoAmarilloFechaVtoInduccSeg.Tag.ToString, String.Empty)

            Me.txtHuellasIPAddress.Text = reglas.GetValorPD(Me.txtHuellasIPAddress.Tag.ToString, String.Empty)
            Me.txtHuellasPort.Text = reglas.GetValorPD(Me.txtHuellasPort.Tag.ToString, String.Empty)
            Me.txtHuellasTimeZone.Text = reglas.GetValorPD(Me.txtHuellasTimeZone.Tag.ToString, String.Empty)
            Me.txtHuellasGrupo.Text = reglas.GetValorPD(Me.txtHuellasGrupo.Tag.ToString, String.Empty)
            Me.chbUtilizaLectorHuellasDigitales.Checked = Boolean.Parse(reglas.GetValorPD(Me.chbUtilizaLectorHuellasDigitales.Tag.ToString, Boolean.FalseString))

            ' The mode is taken from Publicos.HuellasModo rather than from GetValorPD. The combo
            ' therefore shows whatever value Publicos holds at load time, matched against the
            ' enum-based items.
            Me.cmbHuellasModo.SelectedValue = Publicos.HuellasModo

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a parameter for the current company and updates the existing record through
    ''' Brivitia.Reglas.Parametros.
    ''' </summary>
    Private Sub ActualizarParametro(ByVal idParametro As String, ByVal valorParametro As String, _
        ByVal categoriaParametro As String, ByVal descripcionParametro As String)
        ' IdEmpresa comes from the logged-in user's branch, so each company keeps its own set of
        ' parameter values. Callers in Grabar always pass Nothing as the category.
        Dim entidad As New Brivitia.Entidades.Parametro
        entidad.IdEmpresa = Brivitia.Entidades.Usuario.Actual.Sucursal.IdEmpresa
        entidad.IdParametro = idParametro
        entidad.ValorParametro = valorParametro
        entidad.CategoriaParametro = categoriaParametro
        entidad.DescripcionParametro = descripcionParametro

        Dim reglas As New Brivitia.Reglas.Parametros
        reglas.Actualizar(entidad)
    End Sub
    ''' <summary>
    ''' Builds the Brivitia.SiCAP.Entidades.Parametro type rather than the Brivitia.Entidades one
    ''' and sets no company. It then calls Insertar to add a record instead of updating one.
    ''' </summary>
    Private Sub CrearyCargarParametro(ByVal idParametro As String, ByVal valorParametro As String, _
         ByVal categoriaParametro As String, ByVal descripcionParametro As String)
        Dim entidad As New Brivitia.SiCAP.Entidades.Parametro
        entidad.IdParametro = idParametro
        entidad.ValorParametro = valorParametro
        entidad.CategoriaParametro = categoriaParametro
        entidad.DescripcionParametro = descripcionParametro

        Dim reglas As New Brivitia.Reglas.Parametros
        reglas.Insertar(entidad)
    End Sub

    ''' <summary>
    ''' Writes the values in the same order CargasParametros reads them. Checkbox states are stored
    ''' as Checked.ToString, giving "True" or "False", which is exactly what Boolean.Parse accepts
    ''' on the next load. Text boxes are stored as typed, with no range or format check here. An
    ''' empty box therefore stores an empty string, and the next load shows it back empty.
    ''' </summary>
    Private Sub Grabar()
        ActualizarParametro(Me.txtDiasVencSeguroVehic.Tag.ToString, Me.txtDiasVencSeguroVehic.Text, Nothing, Me.lblDiasVencSeguroVehic.Text)
        ActualizarParametro(Me.txtAccesosMesesDeConsulta.Tag.ToString, Me.txtAccesosMesesDeConsulta.Text, Nothing, Me.lblMesesDeConsulta.Text)
        ActualizarParametro(Me.chbModificaFechaHoraIngreso.Tag.ToString, Me.chbModificaFechaHoraIngreso.Checked.ToString, Nothing, Me.chbModificaFechaHoraIngreso.Text)
        ActualizarParametro(Me.cmbAreasComunes.Tag.ToString, Me.cmbAreasComunes.Text, Nothing, Me.lblAreaComun.Text)

        ActualizarParametro(Me.chkProveedorRequiereFechaHigSeg.Tag.ToString, Me.chkProveedorRequiereFechaHigSeg.Checked.ToString, Nothing, Me.chkProveedorRequiereFechaHigSeg.Text)
        ActualizarParametro(Me.chkProveedorRequiereFechaRes559.Tag.ToString, Me.chkProveedorRequiereFechaRes559.Checked.ToString, Nothing, Me.chkProveedorRequiereFechaRes559.Text)
        ActualizarParametro(Me.chkProveedorRequiereFechaIndiceInc.Tag.ToString, Me.chkProveedorRequiereFechaIndiceInc.Checked.ToString, Nothing, Me.chkProveedorRequiereFechaIndiceInc.Text)
        ActualizarParametro(Me.chkProveedorRequiereFechaIndemnidad.Tag.ToString, Me.chkProveedorRequiereFechaIndemnidad.Checked.ToString, Nothing, Me.chkProveedorRequiereFechaIndemnidad.Text)
        ActualizarParametro(Me.chbMostrarNombreFantasiaComprobantes.Tag.ToString, Me.chbMostrarNombreFantasiaComprobantes.Checked.ToString, Nothing, Me.chbMostrarNombreFantasiaComprobantes.Text)

        ' This checkbox is always written, even if it was left at its designer default because no
        ' value was stored. After the first save it has a stored value like the rest.
        ActualizarParametro(Me.chbVisualizaRecibosAntesImprimir.Tag.ToString, Me.chbVisualizaRecibosAntesImprimir.Checked.ToString, Nothing, Me.chbVisualizaRecibosAntesImprimir.Text)
        ActualizarParametro(Me.txtIndiceExpensas.Tag.ToString, Me.txtIndiceExpensas.Text, Nothing, Me.txtIndiceExpensas.Text)
        ActualizarParametro(Me.chbReciboSolicitaFecha.Tag.ToString, Me.chbReciboSolicitaFecha.Checked.ToString, Nothing, Me.chbReciboSolicitaFecha.Text)
        ActualizarParametro(Me.txtAlertaPropietariosSaldoCtaCte.Tag.ToString, Me.txtAlertaPropietariosSaldoCtaCte.Text, Nothing, Me.txtAlertaPropietariosSaldoCtaCte.Text)

        ActualizarParametro(Me.chbLevantaNovedades.Tag.ToString, Me.chbLevantaNovedades.Checked.ToString, Nothing, Me.chbLevantaNovedades.Text)
        ActualizarParametro(Me.chbLevantaTareas.Tag.ToString, Me.chbLevantaTareas.Checked.ToString, Nothing, Me.chbLevantaTareas.Text)
        ActualizarParametro(Me.chbPoliticasSeguridadClaves.Tag.ToString, Me.chbPoliticasSeguridadClaves.Checked.ToString, Nothing, Me.chbPoliticasSeguridadClaves.Text)
        ActualizarParametro(Me.txtSemaforoRojo.Tag.ToString, Me.txtSemaforoRojo.Text, Nothing, Me.lblSemaforoRojo.Text)
        ActualizarParametro(Me.txtSemaforoAmarillo.Tag.ToString, Me.txtSemaforoAmarillo.Text, Nothing, Me.lblSemaforoAmarillo.Text)

        ActualizarParametro(Me.txtSemaforoRojoFechaVtoInduccSeg.Tag.ToString, Me.txtSemaforoRojoFechaVtoInduccSeg.Text, Nothing, Me.lblSemaforoRojo.Text)
        ActualizarParametro(Me.txtSemaforoAmarilloFechaVtoInduccSeg.Tag.ToString, Me.txtSemaforoAmarilloFechaVtoInduccSeg.Text, Nothing, Me.lblSemaforoAmarillo.Text)

        ActualizarParametro(Me.txtHuellasIPAddress.Tag.ToString, Me.txtHuellasIPAddress.Text, Nothing, Me.lblHuellasIP.Text)
        ActualizarParametro(Me.txtHuellasPort.Tag.ToString, Me.txtHuellasPort.Text, Nothing, Me.lblHuellasPuerto.Text)
        ActualizarParametro(Me.txtHuellasTimeZone.Tag.ToString, Me.txtHuellasTimeZone.Text, Nothing, Me.lblHuellasTimeZone.Text)
        ActualizarParametro(Me.txtHuellasGrupo.Tag.ToString, Me.txtHuellasGrupo.Text, Nothing, Me.lblHuellasGrupo.Text)
        ActualizarParametro(Me.chbUtilizaLectorHuellasDigitales.Tag.ToString, Me.chbUtilizaLectorHuellasDigitales.Checked.ToString, Nothing, Me.chbUtilizaLectorHuellasDigitales.Text)

        ' SelectedIndex is -1 when nothing is selected, for example when the value from Publicos
        ' matched no item. In that case the enum name of ModoHuellas.Modo1, "Modo1", is stored, so
        ' the parameter never stays unset after a save.
        If Me.cmbHuellasModo.SelectedIndex > -1 Then
            ' The key is the name of the PublicosHuellasModo enum member, not a Tag. Any code that
            ' reads this setting must use that same name.
            ActualizarParametro(Brivitia.SiCAP.Entidades.Parametro.Parametros.PublicosHuellasModo.ToString, Me.cmbHuellasModo.SelectedValue.ToString, Nothing, Me.lblHuellasModo.Text)
        Else
            ActualizarParametro(Brivitia.SiCAP.Entidades.Parametro.Parametros.PublicosHuellasModo.ToString, Publicos.ModoHuellas.Modo1.ToString, Nothing, Me.lblHuellasModo.Text)
        End If

    End Sub

End Class
End Namespace
