' Validates the client detail form and handles its control events. ValidarDetalle runs its checks
' in a fixed order: responsible parties for each vessel, card number, locality, document and CUIT
' by taxpayer type, helmsman, spouse, billing and gross income, shares, CBU, provincial
' activities, authorization level, and finally the base class check. It returns the first message
' found, or an empty string when everything passes. The searcher handlers work in pairs:
' BuscadorClick loads candidate rows into the control's Datos, and BuscadorSeleccion copies the
' chosen row into the form. Several handlers and the validation itself write straight into
' Me.Cliente, so the entity changes before saving.
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Entidades

Partial Public Class ClientesDetalle
    Inherits BaseDetalle

#Region "Metodos Privados"
    ''' <summary>
    ''' Realiza validaciones específicas del formulario actual.
    ''' </summary>
    ''' <returns>
    ''' Mensaje de error. Si el mensaje está vacío indica que no hay error.
    ''' </returns>
    Protected Overrides Function ValidarDetalle() As String
        ' Every early Return hands back its own message; otherwise this value stays empty or
        ' receives the result of one of the final branches and is returned at the end.
        Dim retorno As String = ""
        Dim idEmbarcacion As Int64
        Dim nombreEmbarcacion As String = ""
        ' A single query object is reused for every vessel row in the loop below.
        Dim embarcacionesResponsablesCargos As New Brivitia.CysaBex.Cliente.EmbarcacionesClientes
        Dim responsableCargos As Boolean
        Dim drResponsables As DataTable
        ' Vessel errors go into two separate strings instead of causing an early return, so one
        ' pass reports every offending vessel at once.
        Dim errFaltaResponsableCargos As String = ""
        Dim errHayMasDeUnResponsableCargos As String = ""


        ' When the flag is off, both strings stay empty and the chain further down goes straight
        ' to the locality check.
        If Me._SolicitaResponsableCargos Then   ' _SolicitaResponsableCargos indica si se requiere o no
            If dgvEmbarcaciones.Rows.Count > 0 Then
                For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In dgvEmbarcaciones.Rows

                    ' Each cell is turned into text and parsed, so a cell whose text is not a
                    ' valid Int64 or Boolean throws here and the exception leaves this method.
                    idEmbarcacion = Int64.Parse(r.Cells("idEmbarcacion").Value.ToString())
                    nombreEmbarcacion = r.Cells("NombreEmbarcacion").Value.ToString()
                    responsableCargos = Boolean.Parse(r.Cells("ResponsableCargos").Value.ToString())

                    ' The returned rows are the clients already stored as responsible for the
                    ' charges of this vessel.
                    drResponsables = embarcacionesResponsablesCargos.GetResponsablesDeCargos(idEmbarcacion)
                    If drResponsables.Rows.Count > 0 Then
                        ' With two or more stored responsibles the vessel is reported no matter
                        ' how this client's own checkbox is set.
                        If drResponsables.Rows.Count > 1 Then
                            errHayMasDeUnResponsableCargos &= "La embarcacion " & nombreEmbarcacion & " tiene asignado mas de un titular responsable de los cargos. "
                        Else
                            ' With exactly one stored responsible, a conflict exists only when
                            ' this client also claims responsibility and the stored IdCliente is a
                            ' different client; for example, stored 15 against current 15 passes,
                            ' and stored 20 against current 15 is reported.
                            If responsableCargos Then
                                If Long.Parse(drResponsables.Rows(0)("IdCliente").ToString()) <> Me.Cliente.IdCliente Then
                                    errHayMasDeUnResponsableCargos &= "La embarcacion " & nombreEmbarcacion & " tiene asignado mas de un titular responsable de los cargos. "
                                End If
                            End If
                        End If
                    Else
                        ' No hay responsables (titular o adherente) cargados para esta embarcacion
                        If Not responsableCargos Then
                            ' When no responsible is stored, the client can cover the vessel by
                            ' marking it in the grid; the vessel is reported only if the box is
                            ' unchecked.
                            errFaltaResponsableCargos &= "La embarcacion " & nombreEmbarcacion & " no tiene asignado un titular responsable de los cargos. "
                        End If
                    End If
                Next
            End If
        End If

        ' validación del nro de tarjeta y asignación de IdTarjeta (id del tipo de tarjeta)
        If cmbTarTarjeta.SelectedIndex <> -1 AndAlso Not String.IsNullOrEmpty(txtNroTarjeta.Text) Then
            ' The literal "0" counts as no card number. Any other text goes on to Convert.ToInt64,
            ' which throws if it is not numeric.
            If txtNroTarjeta.Text = "0" Then
                Me.cmbTarTarjeta.Focus()
                retorno = "Debe ingresar un Nro. Tarjeta para el cobrador seleccionado"
                Return retorno
            End If
            ' These assignments happen before the vessel errors are reported and before the
            ' remaining checks, so Cliente keeps the card values even when validation later fails.
            Me.Cliente.IdTarjeta = CInt(Me.cmbTarTarjeta.SelectedValue)
            Me.Cliente.NroTarjeta = Convert.ToInt64(Me.txtNroTarjeta.Text)
        End If

        ' When both kinds of vessel error exist, the missing-responsible messages come first,
        ' followed by the duplicates. Any vessel error skips every remaining check, including the
        ' base class one.
        If errFaltaResponsableCargos.Length > 0 Then
            retorno = errFaltaResponsableCargos & errHayMasDeUnResponsableCargos
        ElseIf errHayMasDeUnResponsableCargos.Length > 0 Then
            retorno = errHayMasDeUnResponsableCargos
        Else
            ' Locality is missing only when neither the code searcher nor the name searcher
            ' reports a selection. The tab switch brings the focused control into view, and the
            ' same pattern is used by the later checks.
            If Not Me.bscCodigoLocalidad.Selecciono And Not Me.bscNombreLocalidad.Selecciono Then
                Me.tbcDetalle.SelectedTab = Me.tbpUbicacion
                Me.bscCodigoLocalidad.Focus()
                retorno = "No selecciono la Localidad."
                Return retorno
            End If

            ' A natural person is validated through the Fisica tab. Every other case is treated as
            ' a legal entity.
            If Me.optTPFisica.Checked Then
                If Me.cmbTipoDoc.Text = "CUIL" Or Me.cmbTipoDoc.Text = "CUIT" Then
                    Me.tbcDetalle.SelectedTab = Me.tbpDatos
                    Me.cmbTipoDoc.Focus()
                    retorno = "Para la Categoria Fiscal elegida debe seleccionar el Tipo de documento distinto de CUIT ó CUIL."
                    Return retorno
                End If
                ' Prefixing "0" lets an empty box parse as 0, while "123" becomes "0123", which is
                ' 123. Text that is not a number throws instead of returning a message.
                If Int64.Parse("0" + Me.txtNroDoc.Text) = 0 Then
                    Me.tbcDetalle.SelectedTab = Me.tbpDatos
                    Me.txtNroDoc.Focus()
                    retorno = "Debe ingresar un Numero de Documento."
                    Return retorno
                End If
                ' A CUIT with no digit other than 0 (an empty box or 0) means none was given, so its
                ' check digits are validated only when it has one.
                If System.Text.RegularExpressions.Regex.IsMatch(Me.txtCuitTPFisica.Text, "[1-9]") AndAlso Not Brivitia.CysaBex.Reglas.Publicos.EsCuitValido(Me.txtCuitTPFisica.Text.Trim()) Then
                    Me.tbcDetalle.SelectedTab = Me.tbpTPFisica
                    Me.txtCuitTPFisica.Focus()
                    retorno = "El CUIT es invalido."
                    Return retorno
                End If
            Else
                ' Unlike the natural-person branch, a legal entity must always have a CUIT that
                ' passes the check, even when the box is empty.
                If Not Brivitia.CysaBex.Reglas.Publicos.EsCuitValido(Me.txtCuitTPJuridica.Text.Trim()) Then
                    Me.tbcDetalle.SelectedTab = Me.tbpTPJuridica
                    Me.txtCuitTPJuridica.Focus()
                    retorno = "El CUIT es invalido."
                    Return retorno
                End If
                If Me.cmbTipoSociedad.SelectedIndex = -1 Then
                    Me.tbcDetalle.SelectedTab = Me.tbpTPJuridica
                    Me.cmbTipoSociedad.Focus()
                    retorno = "Debe ingresar el Tipo de Sociedad."
                    Return retorno
                End If
            End If

            ' The type and the card number are both required once the helmsman box is checked. The
            ' card expiry date is not checked here.
            If Me.chbTimonel.Checked Then
                If Me.cmbTipoTimonel.SelectedIndex = -1 Then
                    Me.tbcDetalle.SelectedTab = Me.tbpOtros
                    Me.cmbTipoTimonel.Focus()
                    retorno = "Indicó que es Timonel pero No eligió el Tipo."
                    Return retorno
                End If
                If Me.txtNumeroCarnet.Text.Trim.Length = 0 Then
                    Me.tbcDetalle.SelectedTab = Me.tbpOtros
                    Me.txtNumeroCarnet.Focus()
                    retorno = "Indicó que es Timonel pero No Ingresó el Numero de Carnet."
                    Return retorno
                End If
            End If

            If Me.chbClienteConyuge.Checked Then
                ' The code and name boxes are checked separately because each searcher can be
                ' filled on its own.
                If Me.bscCodigoClienteConyuge.Text.Trim.Length = 0 Then
                    Me.tbcDetalle.SelectedTab = Me.tbpTPFisica
                    Me.bscCodigoClienteConyuge.Focus()
                    retorno = "Indicó que tiene Cónyugue pero No Ingreso el Código."
                    Return retorno
                End If
                If Me.bscNombreClienteConyuge.Text.Trim.Length = 0 Then
                    Me.tbcDetalle.SelectedTab = Me.tbpTPFisica
                    Me.bscNombreClienteConyuge.Focus()
                    retorno = "Indicó que tiene Cónyugue pero No Ingreso el Nombre y Apellido."
                    Return retorno
                End If
                ' Both boxes are parsed as Int64, so non-numeric text in either one throws. Equal
                ' codes mean the client was chosen as their own spouse.
                If Int64.Parse(Me.txtCodigoCliente.Text) = Int64.Parse(Me.bscCodigoClienteConyuge.Text) Then
                    Me.tbcDetalle.SelectedTab = Me.tbpTPFisica
                    Me.bscCodigoClienteConyuge.Focus()
                    retorno = "El Cliente y Cónyugue coinciden."
                    Return retorno
                End If
            End If

            ' These three branches set a message without returning, and the code reaches the final
            ' Return without running the checks in the Else branch. Because of "And", both
            ' operands are evaluated in each condition.
            If Me.chbComprobanteFacturacion.Checked And Me.cmbTiposComprobantes.SelectedIndex = -1 Then
                Me.cmbTiposComprobantes.Focus()
                retorno = "ATENCION: Activo el Comprobante de Facturación por Defecto. Debe elegir uno."
            ElseIf chbInscriptoIB.Checked AndAlso Not rbtLocal.Checked And Not rbtConvMultilateral.Checked Then
                retorno = "Activó Inscripto Ingresos Brutos, debe seleccionar una opción."
            ElseIf Me.chbInscriptoIB.Checked And Me.dgvDetalle.RowCount = 0 Then
                retorno = "Activó Inscripto Ingresos Brutos, debe cargar la Actividad"
            Else
                ' With no category loaded, the client is treated as not acquiring shares, so the
                ' share-count checks are skipped.
                Dim _adquiereAcciones As Boolean = If(_categoriaCliente Is Nothing, False, _categoriaCliente.AdquiereAcciones = "S")

                If _adquiereAcciones Then
                    ' Integer.Parse throws on an empty or non-numeric box. It does not return an
                    ' error message.
                    If Integer.Parse(Me.txtAccionesAdquiridas.Text) <= 0 Then
                        retorno = "El Cliente debe tener asignada al menos una accion para ser guardado."
                        Return retorno
                    End If

                    ' A positive share balance makes the gross income number and both tax
                    ' conditions mandatory.
                    If Integer.Parse(Me.txtSaldoAcciones.Text) > 0 Then
                        If String.IsNullOrEmpty(Me.txtIngresosBrutos.Text) Then
                            retorno = "Debe Informar el Numero de Ingresos Brutos."
                            Return retorno
                        End If
                        If Me.cmbCondicionIngresosBrutos.SelectedIndex = -1 Then
                            retorno = "Debe Informar la Condición de Ingresos Brutos."
                            Return retorno
                        End If
                        If Me.cmbCondicionGanancias.SelectedIndex = -1 Then
                            retorno = "Debe Informar la Condición de Ganancias."
                            Return retorno
                        End If
                    End If
                End If

                ' Each share row is compared against its stored holder. A share whose holder is a
                ' different client is rejected when this row has type T. A share with no stored
                ' holder is rejected when this row does not have type T. For example, a share held
                ' by client 20 and entered here as T for client 15 fails, and an unheld share
                ' entered as T passes.
                If dgvAcciones.Rows.Count > 0 Then
                    Dim drAcc As DataTable
                    Dim idAccion As Int64
                    Dim codigoAccion As String
                    Dim accTit As New Brivitia.CysaBex.Reglas.AccionesClientes
                    For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In dgvAcciones.Rows
                        idAccion = Int64.Parse(r.Cells("IdAccion").Value.ToString())
                        codigoAccion = r.Cells("CodigoAccion").Value.ToString()
                        drAcc = accTit.BuscaTitular(idAccion, 0)
                        If drAcc.Rows.Count > 0 Then
                            ' "And" with a line continuation evaluates both comparisons. The first
                            ' compares the stored holder with this client, and the second compares
                            ' the row's type with the T member of TipoCliente as text.
                            If Long.Parse(drAcc.Rows(0)("IdCliente").ToString()) <> Me.Cliente.IdCliente And _
                            r.Cells("Tipo").Value.ToString = Brivitia.CysaBex.Entidades.AccionCliente.TipoCliente.T.ToString Then
                                retorno = "La Accion " & codigoAccion & " ya tiene asignado un Titular, es '" & drAcc.Rows(0)("NombreCliente").ToString & "'."
                                Return retorno
                            End If
                        Else
                            If r.Cells("Tipo").Value.ToString <> Brivitia.CysaBex.Entidades.AccionCliente.TipoCliente.T.ToString Then
                                retorno = "La Accion " & codigoAccion & " no tiene asignado un Titular."
                                Return retorno
                            End If
                        End If
                    Next
                End If

                ' The length check uses the trimmed text, but the emptiness test does not. A box
                ' holding only spaces therefore trims to length 0 and is reported as an invalid
                ' CBU.
                If Not String.IsNullOrEmpty(Me.txtCBU.Text) AndAlso Me.txtCBU.Text.Trim.Length <> 22 Then
                    retorno = "El CBU es Inválido, debe contener 22 digitos y es de " & Me.txtCBU.Text.Trim.Length.ToString & "'."
                ElseIf Not String.IsNullOrEmpty(Me.txtCBU.Text) AndAlso Me.cmbBanco.SelectedIndex = -1 Then
                    retorno = "Cargo un CBU Pero no indico el Banco."
                ElseIf chbClienteCtaCte.Checked And bscNombreClienteCtaCte.Text = "" Then
                    Me.bscNombreClienteCtaCte.Focus()
                    retorno = "ATENCION: Activo el Cliente de Cta. Cte. Debe ingresar uno."
                Else
                    ' A particular address counts as given only when it has text other than
                    ' whitespace. In that case its locality code must parse as an Integer.
                    If Not String.IsNullOrWhiteSpace(Me.txtDireccion0.Text) Then
                        Dim idLocalidad As Integer = 0

                        If Not Integer.TryParse(Me.bscCodigoLocalidad0.Text, idLocalidad) Then
                            Me.txtDireccion0.Focus()
                            retorno = "Debe seleccionar la localidad del domicilio particular."
                            Return retorno
                        End If

                    End If

                    ' AndAlso short-circuits, so the category is cast only after its null check.
                    ' The activity rules apply only when all four conditions hold.
                    If Me.cmbCategoriaFiscal.SelectedItem IsNot Nothing AndAlso Brivitia.CysaBex.Reglas.Publicos.RetieneIIBB AndAlso CType(Me.cmbCategoriaFiscal.SelectedItem, Brivitia.Entidades.CategoriaFiscal).EsPasiblePercIIBB AndAlso _soloProvinciasClienteEmpresa Then

                        'obtengo control de actividades requeridas por las provincias del clientes y la sucursal actual
                        Dim dt = New Brivitia.Reglas.ClientesActividades().GetClientesActividades(Me.Cliente.IdCliente, _idProvinciaCliente, DirectCast(cmbCategoriaFiscal.SelectedItem, Brivitia.Entidades.CategoriaFiscal).IdCategoriaFiscal)
                        ' The rows returned for the client's province show that this province
                        ' requires an activity, and _actividades must then contain one for it.
                        Dim drs = dt.Select(String.Format("IdProvincia = '{0}'", _idProvinciaCliente))
                        If drs.Length > 0 Then
                            'verifico que se haya indicado una actividad de provincía para la provincia del cliente
                            If _actividades.Select(String.Format("IdProvincia = '{0}'", _idProvinciaCliente)).Length = 0 Then
                                Me.tbcDetalle.SelectedTab = Me.tbpImpuestos
                                retorno = String.Format("ATENCION: Debe indicar una actividad para la provincia del cliente ({0} - {1}).", _idProvinciaCliente, drs(0)("NombreProvincia"))
                                Return retorno
                            End If
                        End If

                        ' The same lookup is repeated for the branch's province, reusing drs.
                        drs = dt.Select(String.Format("IdProvincia = '{0}'", _idProvinciaSucursal))

                        If drs.Length > 0 Then
                            'verifico que se haya indicado una actividad de provincía para la provincia de la sucursal
                            If _actividades.Select(String.Format("IdProvincia = '{0}'", _idProvinciaSucursal)).Length = 0 Then
                                Me.tbcDetalle.SelectedTab = Me.tbpImpuestos
                                retorno = String.Format("ATENCION: Debe indicar una actividad para la provincia de la sucursal ({0} - {1}).", _idProvinciaSucursal, drs(0)("NombreProvincia"))
                                Return retorno
                            End If
                        End If

                        'verifico que no se haya indicado una actividad de una provincia distinta a la del cliente y a la provincia de la sucursal
                        _actividades.AcceptChanges()
                        ' The AcceptChanges call just above commits pending edits on _actividades
                        ' and drops rows marked as deleted, so this loop sees only the activities
                        ' still in the table. Any row whose province matches neither the client's
                        ' nor the branch's province is rejected.
                        For Each r As DataRow In _actividades.Rows
                            If Not r("IdProvincia").ToString().Equals(_idProvinciaCliente) AndAlso Not r("IdProvincia").ToString().Equals(_idProvinciaSucursal) Then
                                Me.tbcDetalle.SelectedTab = Me.tbpImpuestos
                                retorno = String.Format("ATENCION: No debe indicar una actividad para la provincia {0} - {1} ya que no es del cliente ni de la sucursal.", r("IdProvincia"), r("NombreProvincia"))
                                Return retorno
                            End If
                        Next

                    End If

                    ' Text that is not a whole number a Short can hold is replaced by "1" in the box
                    ' itself before the comparison.
                    ' This keeps a user from granting a level above their own.
                    If Me.txtNivelAutorizacion.Visible Then
                        Dim nivel As Short
                        If Not Short.TryParse(Me.txtNivelAutorizacion.Text, nivel) Then
                            Me.txtNivelAutorizacion.Text = "1"
                        End If
                        ' The text now always holds a valid Short, so Short.Parse succeeds.
                        If Short.Parse(Me.txtNivelAutorizacion.Text) > Brivitia.Entidades.Usuario.Actual.NivelAutorizacion Then
                            Me.tbcDetalle.SelectedTab = Me.tbpDatos
                            Me.txtNivelAutorizacion.Focus()
                            retorno = "ATENCION: El nivel de autorización ingresado es superior al suyo."
                            Return retorno
                        End If
                    End If

                    ' Reached only when every check in this method has passed, so the base
                    ' validation result becomes the final answer.
                    retorno = MyBase.ValidarDetalle()
                End If
            End If
        End If

        ' The message from the card, vessel, billing, CBU or current account branches, or the base
        ' result, leaves the method here.
        Return retorno
    End Function
#End Region

#Region "Manejo de Eventos"

    ''' <summary>
    ''' Focus goes to the name in update mode and to the client code otherwise.
    ''' </summary>
    Private Sub ClientesDetalle_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Me.StateForm = StateForm.Actualizar Then
            Me.txtNombre.Focus()
        Else
            Me.txtCodigoCliente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' _cargandoPantalla keeps category changes made while the form is loading from recomputing
    ''' visibility and tabs.
    ''' </summary>
    Private Sub cmbCategorias_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCategorias.SelectedIndexChanged
        If Not Me._cargandoPantalla Then
            Me.EstablecerVisibilidadPorCategorias()
            Me.AdministrarSolapasTP()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Both taxpayer type option buttons call the same routine, which arranges the tabs for the
    ''' current choice.
    ''' </summary>
    Private Sub optTPFisica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTPFisica.CheckedChanged
        Me.AdministrarSolapasTP()
    End Sub

    Private Sub optTPJuridica_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optTPJuridica.CheckedChanged
        Me.AdministrarSolapasTP()
    End Sub

    ''' <summary>
    ''' The helmsman controls are enabled only while the box is checked.
    ''' </summary>
    Private Sub chbTimonel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTimonel.CheckedChanged
        Me.cmbTipoTimonel.Enabled = Me.chbTimonel.Checked
        Me.txtNumeroCarnet.Enabled = Me.chbTimonel.Checked
        Me.dtpFechaVtoCarnet.Enabled = Me.chbTimonel.Checked

        ' Unchecking the box clears the type and card number and resets the client's helmsman type
        ' id to 0, which keeps the validation above from seeing stale values. The expiry date is
        ' left as it is.
        If Not Me.chbTimonel.Checked Then
            Me.cmbTipoTimonel.SelectedIndex = -1
            Me.txtNumeroCarnet.Text = ""
            Me.Cliente.TipoTimonel.IdTipoTimonel = 0
        End If
    End Sub

    ''' <summary>
    ''' Unchecking the box clears both searchers, the code's Tag and the client's spouse id, so no
    ''' previously chosen spouse survives.
    ''' </summary>
    Private Sub chbClienteConyuge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbClienteConyuge.CheckedChanged
        Me.bscCodigoClienteConyuge.Enabled = Me.chbClienteConyuge.Checked
        Me.bscNombreClienteConyuge.Enabled = Me.chbClienteConyuge.Checked
        If Me.chbClienteConyuge.Checked Then
            Me.bscCodigoClienteConyuge.Focus()
        Else
            Me.bscCodigoClienteConyuge.Text = ""
            Me.bscCodigoClienteConyuge.Tag = Nothing
            Me.bscNombreClienteConyuge.Text = ""
            Me.Cliente.IdClienteConyuge = 0
        End If
    End Sub

    Private Sub bscCodigoClienteConyuge_BuscadorClick() Handles bscCodigoClienteConyuge.BuscadorClick
        ' -1 is passed to the search when the code box is empty. Non-numeric text makes
        ' Int64.Parse throw, and the exception is shown in the message box.
        Dim idCliente As Int64 = -1

        Try
            _publicos.PreparaGrillaClientes(Me.bscCodigoClienteConyuge)
            Dim r As New Brivitia.CysaBex.Reglas.Clientes
            With Me.bscCodigoClienteConyuge
                If .Text.Trim.Length > 0 Then
                    idCliente = Int64.Parse(.Text.Trim)
                End If

                ' Assigning Datos gives the searcher the candidate rows it offers to the user.
                .Datos = r.GetFiltradoPorCodigo(idCliente, True)
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoClienteConyuge_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoClienteConyuge.BuscadorSeleccion
        Try
            ' A selection event with no returned row leaves the form unchanged.
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosClienteConyuge(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreClienteConyuge_BuscadorClick() Handles bscNombreClienteConyuge.BuscadorClick
        Try
            _publicos.PreparaGrillaClientes(Me.bscNombreClienteConyuge)
            Dim r As New Brivitia.CysaBex.Reglas.Clientes
            With Me.bscNombreClienteConyuge
                ' The search filters by the trimmed name text.
                .Datos = r.GetFiltradoPorNombre(.Text.Trim)
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreClienteConyuge_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreClienteConyuge.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarDatosClienteConyuge(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' A new locality is created in a modal detail form. On OK its id is copied into the code
    ''' searcher, and PresionarBoton runs the code search so the locality is selected as if the user
    ''' had searched for it.
    ''' </summary>
    Private Sub lnkLocalidad_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLocalidad.LinkClicked
        Try
            Dim detalleLocalidad As New Brivitia.Win.LocalidadesDetalle(New Brivitia.Entidades.Localidad)
            detalleLocalidad.StateForm = Brivitia.Win.StateForm.Insertar
            detalleLocalidad.CierraAutomaticamente = True
            If detalleLocalidad.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.bscCodigoLocalidad.Text = detalleLocalidad.txtIdLocalidad.Text
                Me.bscCodigoLocalidad.PresionarBoton()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoLocalidad_BuscadorClick() Handles bscCodigoLocalidad.BuscadorClick
        Try
            Dim r As New Brivitia.Reglas.Localidades
            _publicos.PreparaGrillaLocalidades(Me.bscCodigoLocalidad)
            With Me.bscCodigoLocalidad
                ' Prefixing "0" turns an empty box into code 0, but non-numeric text throws and is
                ' shown in the message box.
                .Datos = r.GetPorCodigo(Int32.Parse("0" & .Text))
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoLocalidad_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoLocalidad.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                ' After the locality is loaded, focus moves on to the phone box.
                Me.CargarLocalidad(e.FilaDevuelta)
                Me.txtTelefono.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreLocalidad_BuscadorClick() Handles bscNombreLocalidad.BuscadorClick
        Try
            Dim r As New Brivitia.Reglas.Localidades
            _publicos.PreparaGrillaLocalidades(Me.bscNombreLocalidad)
            With Me.bscNombreLocalidad
                ' Locality candidates are filtered by the trimmed name text.
                .Datos = r.GetPorNombre(.Text.Trim)
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreLocalidad_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreLocalidad.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                Me.CargarLocalidad(e.FilaDevuelta)
                Me.txtTelefono.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            ' When there is no error, the form either stays open and reloads its temporary data or
            ' closes. Focus then returns to the client code in every case.
            If Not Me.HayError Then
                If Me.chkMantenerAbierta.Checked Then
                    Me.RecuperarDatosTemporales()
                Else
                    Me.Close()
                End If
            End If
            Me.txtCodigoCliente.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnLimpiarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarImagen.Click
        Try
            Me.Cliente.Foto = Nothing
            Me.pcbFoto.Image = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnBuscarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarImagen.Click
        Try
            If Me.ofdArchivos.ShowDialog = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(Me.ofdArchivos.FileName) Then
                Dim imagen As Byte() = IO.File.ReadAllBytes(Me.ofdArchivos.FileName)
                ' Files larger than MaximoTamanioFoto bytes are rejected. The limit is shown
                ' divided by 1024, so a limit of 204800 bytes is shown as 200KB.
                If imagen.Length > Publicos.MaximoTamanioFoto Then
                    MessageBox.Show("El tamaño de la imagen no puede ser mayor a " & (Publicos.MaximoTamanioFoto / 1024).ToString & "KB", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' The image is built from the bytes already read, so the file is not kept open.
                    Dim anterior As Image = Me.pcbFoto.Image
                    Me.pcbFoto.Image = New Bitmap(New IO.MemoryStream(imagen))
                    ' The previous image is disposed only after the picture box holds the new one,
                    ' so the control never displays a disposed image.
                    If anterior IsNot Nothing Then anterior.Dispose()
                    ' The stored photo is rebuilt from the displayed image plus the file's
                    ' extension, not taken from the raw bytes that were read.
                    Me.Cliente.Foto = Brivitia.CysaBex.Entidades.Publicos.GetFotoFromImage(Me.pcbFoto.Image, IO.Path.GetExtension(Me.ofdArchivos.FileName))
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub pcbFoto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pcbFoto.DoubleClick
        ' Double-clicking an empty picture box shows a notice instead of opening the viewer.
        If Me.pcbFoto.Image Is Nothing Then
            MessageBox.Show("No hay foto para mostrar", Me.Text, MessageBoxButtons.OK)
        Else
            ' The viewer is shown modally over this form, and Using disposes it once the dialog
            ' closes.
            Using f As New VisorFotos
                f.Foto = Me.pcbFoto.Image
                f.ShowDialog(Me)
            End Using
        End If
    End Sub
#End Region

End Class
