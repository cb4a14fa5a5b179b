' Collects, checks and saves the data of a Socio entity kept in _entidad, and handles the form
' events that fill it in. ValidarDetalle returns the first error message it finds, or the base
' class result when every local check passes. Aceptar copies control values and some fixed values
' into the entity, then runs the base save while _estaGrabando is set, and closes the form when
' HayError stays false. Activities and family-group members live in the DataTables _actividades
' and _grupoFamiliar, which are bound to dgvDetalle and dgvGrupoFamiliar and attached to the
' entity when it is saved. chbTitular switches between two modes: linking the member to a titular,
' or keeping a family group of its own.
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Reglas
Imports Brivitia.Entidades

Partial Public Class SociosDetalle
    Inherits Brivitia.Win.BaseDetalle

#Region "Campos"

#End Region

#Region "Metodos"

    Protected Overrides Sub Aceptar()
        ' Works on the same Socio object the base form saves, so every assignment below reaches
        ' the save done by MyBase.Aceptar.
        Dim socio = CType(_entidad, Brivitia.SiClub.Entidades.Socio)
        socio.Actividades = _actividades

#Region "Baja Socio"
        ' With no drop date, MinValue and a motive id of -1 are written instead, so an earlier
        ' drop date or motive does not stay on a member who is active again.
        If chbFechaBaja.Checked Then
            socio.FechaBaja = dtpFechaBaja.Value
        Else
            socio.FechaBaja = DateTime.MinValue
            socio.MotivoBaja.IdMotivoBaja = -1
        End If
#End Region

#Region "Categoria Fiscal"
        ' Zone, fiscal category, seller, streets, heights and the second locality are given fixed
        ' values on every save and are not read from any control on this form.
        socio.ZonaGeografica.IdZonaGeografica = "General"
        socio.CategoriaFiscal.IdCategoriaFiscal = 1

#End Region

#Region "Vendedor"
        ' This must come before DadoAltaPor is set further down, because DadoAltaPor copies
        ' whatever Vendedor holds at that point.
        socio.Vendedor = New Empleados().GetUno(1)
#End Region

#Region "Activa/Inactiva"
        ' The member counts as active exactly when no drop date is checked.
        socio.Activo = Not chbFechaBaja.Checked
#End Region


#Region "Sexo"
        ' Any state other than optSexoF checked is saved as "M".
        socio.Sexo = If(optSexoF.Checked, "F", "M")
#End Region

        CType(_entidad, Brivitia.SiClub.Entidades.Socio).VerEnConsultas = True
        CType(_entidad, Brivitia.SiClub.Entidades.Socio).Calle = New Brivitia.Reglas.Calles().GetUna(1)
        CType(_entidad, Brivitia.SiClub.Entidades.Socio).Altura = 0
        CType(_entidad, Brivitia.SiClub.Entidades.Socio).Calle2 = New Brivitia.Reglas.Calles().GetUna(1)
        CType(_entidad, Brivitia.SiClub.Entidades.Socio).Altura2 = 0
        ' Copies the seller that was just loaded from record 1 in the employee rules.
        CType(_entidad, Brivitia.SiClub.Entidades.Socio).DadoAltaPor = CType(_entidad, Brivitia.SiClub.Entidades.Socio).Vendedor
        CType(_entidad, Brivitia.SiClub.Entidades.Socio).HabilitarVisita = False
        CType(_entidad, Brivitia.SiClub.Entidades.Socio).Direccion2 = "."
        CType(_entidad, Brivitia.SiClub.Entidades.Socio).IdLocalidad2 = 2000

#Region "Profesion"
        ' The profession id is written only when the box is checked; when it is unchecked, the
        ' entity's current profession id is left unchanged.
        If chbProfesion.Checked Then
            CType(_entidad, Brivitia.SiClub.Entidades.Socio).Profesion.IdProfesion = Integer.Parse(cboProfesion.SelectedValue.ToString)
        End If
#End Region

#Region "Titular"
        If chbTitular.Checked Then
            ' The titular's id comes from the Tag that CargarDatosTitular fills with the chosen
            ' IdCliente string, so a titular must have been picked through a searcher before
            ' saving.
            CType(_entidad, Brivitia.SiClub.Entidades.Socio).IdClienteCtaCte = Int64.Parse(bscCodigoTitular.Tag.ToString)
        Else
            CType(_entidad, Brivitia.SiClub.Entidades.Socio).IdClienteCtaCte = 0
            ' The family group is attached only when no titular is stored in the Tag, so a member
            ' linked to a titular is not saved with its own dependants.
            If bscCodigoTitular.Tag Is Nothing Then
                socio.GrupoFamiliar = _grupoFamiliar
            End If
        End If
#End Region

        ' While _estaGrabando is set, cboActividad_SelectedIndexChanged does not reload categories
        ' as the grids and combos change during the save. The Finally clears the flag even when
        ' the base save throws.
        _estaGrabando = True
        Try
            MyBase.Aceptar()
        Finally
            _estaGrabando = False
        End Try
        ' The form closes only on a successful save; after an error it stays open with the user's
        ' input.
        If Not HayError Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and each returns at once, so the user sees only the first
    ''' problem, and some checks move focus to the control involved.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String


#Region "DNI/CUIT"

        ' For these two types the text must be exactly 11 characters long before the check-digit
        ' test runs; for example, a 10-character entry gets the message showing a length of 10.
        If cmbTipoDoc.Text = "CUIT" Or cmbTipoDoc.Text = "CUIL" Then
            If txtNroDocCliente.Text.Length <> 11 Then
                Return "El número de " & cmbTipoDoc.Text &
                       " ingresado es inválido, deben ser 11 caracteres y posee " & txtNroDocCliente.Text.Length.ToString & "."
            Else
                If Not Brivitia.Reglas.Publicos.EsCuitValido(txtNroDocCliente.Text) Then
                    Return "El número de " & cmbTipoDoc.Text & " ingresado es inválido."
                End If
            End If
        End If


#End Region


        ' The "0" prefix turns empty document text into 0, so it gets the zero message. The next
        ' branch prefixes "0" as well.
        If Int64.Parse("0" & txtNroDocCliente.Text) = 0 Then
            txtNroDocCliente.Focus()
            Return "El número de documento no puede ser cero."
        ElseIf Int64.Parse("0" & txtNroDocCliente.Text) <> 0 And cmbTipoDoc.SelectedIndex <> -1 AndAlso Int64.Parse(txtNroDocCliente.Text) < 1000000 Then
            Return "Numero de documento no válido"
        ElseIf Int64.Parse(txtCodigoSocio.Text) = 0 Then
            txtCodigoSocio.Focus()
            Return "El código no puede ser cero."
        End If

        ' A checked profession box with nothing selected fails. The validator switches to the data
        ' tab first so the combo can take focus.
        If chbProfesion.Checked And cboProfesion.SelectedIndex = -1 Then
            tbcDetalle.SelectedTab = tbpDatos
            cboProfesion.Focus()
            Return "Activo la Profesión pero NO Seleccionó una."
        End If

        ' Typing in the locality boxes is not enough; one of the two searchers must report a
        ' selection.
        If Not bscCodigoLocalidad.Selecciono And Not bscNombreLocalidad.Selecciono Then
            bscCodigoLocalidad.Focus()
            Return "No selecciono la Localidad."
        End If

#Region "Debito Directo"

        ' The account name, CBU and account class are required only for direct debit, matching the
        ' fields that chbDebitoDirecto_CheckedChanged enables.
        If chbDebitoDirecto.Checked Then
            If txtNombreCuenta.Text = "" Then
                txtNombreCuenta.Focus()
                Return "Debe ingresar el Nombre de la Cuenta."
            End If

            ' A CBU of "0" is treated the same as no CBU.
            If txtCBU.Text = "0" Then
                txtCBU.Focus()
                Return "Debe ingresar el CBU."
            End If

            If cmbClaseCuenta.SelectedIndex = -1 Then
                cmbClaseCuenta.Focus()
                Return "Debe ingresar la Clase de Cuenta."
            End If
        End If

#End Region

        If Not String.IsNullOrEmpty(txtCBU.Text) OrElse chbDebitoDirecto.Checked Then
            ' Length is counted after trimming and enforced only with direct debit on; for
            ' example, 21 digits gives the message with "21".
            If txtCBU.Text.Trim.Length <> 22 AndAlso chbDebitoDirecto.Checked Then
                Return "El CBU es Inválido, debe contener 22 digitos y es de " & _
                            txtCBU.Text.Trim.Length.ToString & "'."
            End If
        End If

        ' Base validation runs only after every check in this form has passed.
        Return MyBase.ValidarDetalle()

    End Function

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Focus goes to the name field when an existing member is edited, and to the code field for a
    ''' new one.
    ''' </summary>
    Private Sub SociosDetalle_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.TryCatched(Sub()
                          If Me.StateForm = StateForm.Update Then
                              txtNombreSocio.Focus()
                          Else
                              txtCodigoSocio.Focus()
                          End If
                      End Sub)
    End Sub

    Private Sub cmbTipoDoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoDoc.SelectedIndexChanged
        Me.TryCatched(Sub()
                          ' Numbering is proposed only for new members and only once a type is
                          ' selected. Whether the type numbers itself is read from the rules on
                          ' every change.
                          If cmbTipoDoc.SelectedIndex >= 0 And StateForm = StateForm.Insert Then
                              Dim tipoDocumento = New Brivitia.Reglas.TiposDocumento().GetUno(cmbTipoDoc.SelectedValue.ToString())
                              If tipoDocumento.EsAutoincremental Then
                                  Dim maxNroDocCliente = New Brivitia.SiClub.Reglas.Socios().GetNroDocumentoMaximo()
                                  ' The next document number is the highest stored document number plus
                                  ' one. For example, a maximum of 1500 puts "1501" in the document
                                  ' number field; the member code stays as proposed.
                                  Dim ProximoNroDocumento As Int64 = maxNroDocCliente + 1
                                  txtNroDocCliente.Text = ProximoNroDocumento.ToString
                              End If
                          End If
                      End Sub)

    End Sub

    ''' <summary>
    ''' Opens a locality form in insert mode. When it returns OK, the new locality's id is placed in
    ''' the code searcher and that searcher's button is pressed.
    ''' </summary>
    Private Sub lnkLocalidad_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkLocalidad.LinkClicked
        Me.TryCatched(Sub()
                          Using deta As New LocalidadesDetalle(New Localidad)
                              deta.StateForm = StateForm.Insert
                              deta.CierraAutomaticamente = True
                              If deta.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                  bscCodigoLocalidad.Text = deta.txtIdLocalidad.Text
                                  bscCodigoLocalidad.PresionarBoton()
                              End If
                          End Using
                      End Sub)
    End Sub

    Private Sub bscCodigoLocalidad_BuscadorClick() Handles bscCodigoLocalidad.BuscadorClick
        Me.TryCatched(Sub()
                          Dim loc = New Brivitia.Reglas.Localidades
                          _publicos.PreparaGrillaLocalidades(bscCodigoLocalidad)
                          ' The "0" prefix makes an empty box search for code 0 instead of failing
                          ' to parse.
                          bscCodigoLocalidad.Datos = loc.GetPorCodigo(Integer.Parse("0" & bscCodigoLocalidad.Text))
                      End Sub)

    End Sub

    Private Sub bscCodigoLocalidad_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoLocalidad.BuscadorSeleccion
        ' Both locality searchers pass the chosen row to CargarLocalidad, which keeps the code
        ' box, the name box and the entity's locality id in step.
        Me.TryCatched(Sub() CargarLocalidad(_publicos.DataGridViewRowFromDataRow(e.Fila)))

    End Sub

    Private Sub bscNombreLocalidad_BuscadorClick() Handles bscNombreLocalidad.BuscadorClick
        Me.TryCatched(Sub()
                          Dim loc = New Brivitia.Reglas.Localidades
                          _publicos.PreparaGrillaLocalidades(bscNombreLocalidad)
                          bscNombreLocalidad.Datos = loc.GetPorNombre(bscNombreLocalidad.Text.Trim)
                      End Sub)
    End Sub

    Private Sub bscNombreLocalidad_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreLocalidad.BuscadorSeleccion
        Me.TryCatched(Sub() CargarLocalidad(_publicos.DataGridViewRowFromDataRow(e.Fila)))

    End Sub

    ''' <summary>
    ''' The profession combo is reloaded before the new id is selected; otherwise the new profession
    ''' would not yet be in its list.
    ''' </summary>
    Private Sub lnkProfesion_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkProfesion.LinkClicked
        Me.TryCatched(Sub()
                          Using deta As New ProfesionesDetalle(New Brivitia.SiClub.Entidades.Profesion)
                              deta.StateForm = StateForm.Insert
                              deta.CierraAutomaticamente = True
                              If deta.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                  _publicos.CargaComboProfesiones(cboProfesion)
                                  cboProfesion.SelectedValue = Integer.Parse(deta.txtIdProfesion.Text)
                              End If
                          End Using
                      End Sub)


    End Sub

    Private Sub btnCopiarDireccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopiarDireccion.Click
        Me.TryCatched(Sub() txtDireccionCobro.Text = txtDireccion.Text)
    End Sub

    Private Sub chbProfesion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbProfesion.CheckedChanged
        Me.TryCatched(Sub()
                          cboProfesion.Enabled = chbProfesion.Checked
                          ' Clearing the selection on uncheck keeps a stale profession from
                          ' passing ValidarDetalle's profession check if the box is checked again
                          ' later.
                          If Not chbProfesion.Checked Then cboProfesion.SelectedIndex = -1
                      End Sub)
    End Sub

    ''' <summary>
    ''' The drop date and motive can be edited only while the drop box is checked. Aceptar reads the
    ''' date only in that same case.
    ''' </summary>
    Private Sub chbFechaBaja_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbFechaBaja.CheckedChanged
        Me.TryCatched(Sub()
                          dtpFechaBaja.Enabled = chbFechaBaja.Checked
                          cboMotivoBaja.Enabled = chbFechaBaja.Checked
                      End Sub)

    End Sub

    Private Sub btnBuscarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarImagen.Click
        Me.TryCatched(Sub()
                          If ofdArchivos.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(ofdArchivos.FileName) Then
                              Dim imagenAnterior = pcbFoto.Image
                              ' The file's bitmap is copied into a new Bitmap and then disposed,
                              ' so the picture box holds an image that does not keep the file
                              ' open. The old image is disposed only after it has been replaced.
                              Using archivo As New System.Drawing.Bitmap(ofdArchivos.FileName)
                                  pcbFoto.Image = New System.Drawing.Bitmap(archivo)
                              End Using
                              If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
                              ' The entity and the picture box share the same Image object, so
                              ' disposing one on a later change affects the other.
                              CType(_entidad, Brivitia.SiClub.Entidades.Socio).Foto = pcbFoto.Image
                          End If
                      End Sub)

    End Sub

    Private Sub btnLimpiarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarImagen.Click
        Me.TryCatched(Sub()
                          ' Clears both the entity's photo and the displayed image, keeping them
                          ' the same.
                          CType(_entidad, Brivitia.SiClub.Entidades.Socio).Foto = Nothing
                          pcbFoto.Image = Nothing
                      End Sub)
    End Sub

    Private Sub chbDebitoDirecto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDebitoDirecto.CheckedChanged
        Me.TryCatched(Sub()
                          txtNombreCuenta.Enabled = chbDebitoDirecto.Checked
                          cmbClaseCuenta.Enabled = chbDebitoDirecto.Checked
                          txtCBU.Enabled = chbDebitoDirecto.Checked
                      End Sub)
    End Sub

#Region "Actividades"

    Private Sub btnLimpiarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarCategoria.Click
        Me.TryCatched(Sub()
                          cboCategoriaActividad.SelectedIndex = -1
                          cboActividad.SelectedIndex = -1
                      End Sub)
    End Sub


    Private Sub btnInsertarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertarCategoria.Click
        Me.TryCatched(Sub()
                          ' Both an activity and a category are required. The same pair cannot be
                          ' added twice, and focus returns to the activity combo either way, ready
                          ' for the next entry.
                          If cboActividad.SelectedIndex <> -1 And cboCategoriaActividad.SelectedIndex <> -1 Then
                              If ExisteCategoriaActividad(Integer.Parse(cboActividad.SelectedValue.ToString), Integer.Parse(cboCategoriaActividad.SelectedValue.ToString)) Then
                                  MessageBox.Show("Ya existe la Categoria/Actividad.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                              Else
                                  AgregarActividad()
                              End If
                              cboActividad.Enabled = True
                              cboActividad.Focus()
                          Else
                              MessageBox.Show("No selecciono la Categoria/Actividad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                          End If
                      End Sub)
    End Sub

    Private Sub btnEliminarCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarCategoria.Click
        Me.TryCatched(Sub()
                          ' Nothing happens without a selected row; the delete runs only after the
                          ' user confirms.
                          If dgvDetalle.SelectedRows.Count > 0 Then
                              If MessageBox.Show("Esta seguro de eliminar la Actividad seleccionada?",
                                                 Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                  cboActividad.Focus()
                                  EliminarLineaActividad()
                              End If
                          End If
                      End Sub)
    End Sub

#End Region

    Private Sub cboActividad_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboActividad.SelectedIndexChanged
        Me.TryCatched(Sub()
                          ' Reloads the category combo for the chosen activity, except while
                          ' _estaCargando or _estaGrabando is set, when the index changes without
                          ' the user choosing.
                          If Not _estaCargando AndAlso Not _estaGrabando Then
                              If cboActividad.SelectedIndex <> -1 Then
                                  _publicos.CargaComboCategoriasActividades(cboCategoriaActividad, Integer.Parse(cboActividad.SelectedValue.ToString))
                              End If
                          End If
                      End Sub)
    End Sub

    Private Sub CargarProximoNumero()
        Dim cls As New Brivitia.Reglas.Clientes
        ' The next code is the highest stored client code plus one: a maximum of 41 gives "42",
        ' and the "####0" format gives "1" when the maximum is 0.
        txtCodigoSocio.Text = (cls.GetCodigoClienteMaximo(Brivitia.Entidades.Cliente.Columnas.CodigoCliente.ToString()) + 1).ToString("####0")
    End Sub

    Private Sub CargarLocalidad(ByVal dr As DataGridViewRow)
        ' The locality id is written straight to the entity, so the save uses the chosen row even
        ' if the text boxes are edited afterwards.
        CType(_entidad, Brivitia.SiClub.Entidades.Socio).Localidad.IdLocalidad = Integer.Parse(dr.Cells("IdLocalidad").Value.ToString)
        bscCodigoLocalidad.Text = dr.Cells("IdLocalidad").Value.ToString
        bscNombreLocalidad.Text = dr.Cells("NombreLocalidad").Value.ToString
    End Sub

    Private Sub AgregarActividad()

        ' Filled row by row using the column names that ChequeaEstructuraCategorias creates, so
        ' the two must keep the same columns. The category's name and amount are read from the
        ' rules, not from the combo.
        Dim drActividad = _actividades.NewRow
        drActividad("IdCliente") = CType(_entidad, Brivitia.SiClub.Entidades.Socio).IdCliente
        drActividad("IdActividad") = cboActividad.SelectedValue
        drActividad("NombreActividad") = cboActividad.Text
        'Guardar el valor de la Categoria de la Actividad
        Dim objCatg As Brivitia.SiClub.Entidades.CategoriaActividad = New Brivitia.SiClub.Reglas.CategoriasActividades().GetUno(
            Integer.Parse(cboCategoriaActividad.SelectedValue.ToString),
            Integer.Parse(cboActividad.SelectedValue.ToString))
        drActividad("IdCategoriaActividad") = cboCategoriaActividad.SelectedValue
        drActividad("NombreCategoriaActividad") = objCatg.NombreCategoriaActividad
        drActividad("ImporteCategoriaActividad") = objCatg.ImporteCategoriaActividad
        _actividades.Rows.Add(drActividad)
        ' Rebinding shows the new row in the grid; _actividades is the same table Aceptar attaches
        ' to the entity.
        dgvDetalle.DataSource = _actividades

    End Sub

    Private Sub AgregarIntegranteFamiliar()
        ' Every row returned for the id stored in the group searcher's Tag is appended, with
        ' client column names mapped onto the group table's Socio column names.
        For Each dr As DataRow In New Brivitia.SiClub.Reglas.Socios().Get1(Int64.Parse(bscCodigoGrupoFamiliar.Tag.ToString)).Rows
            Dim drIntegrante = _grupoFamiliar.NewRow
            drIntegrante("IdSocio") = dr.Field(Of Int64)("IdCliente")
            drIntegrante("CodigoSocio") = dr.Field(Of Int64)("CodigoCliente")
            drIntegrante("TipoDocSocio") = dr.Field(Of String)("TipoDocCliente")
            ' A missing document number is stored as 0.
            drIntegrante("NroDocSocio") = dr.Field(Of Int64?)("NroDocCliente").GetValueOrDefault
            drIntegrante("NombreSocio") = dr.Field(Of String)("NombreCliente")
            _grupoFamiliar.Rows.Add(drIntegrante)
        Next

        dgvGrupoFamiliar.DataSource = _grupoFamiliar
        ' Only the searchers' text is cleared; their Tag still holds the last id.
        bscCodigoGrupoFamiliar.Text = ""
        bscNombreGrupoFamiliar.Text = ""
    End Sub

    Private Sub EliminarLineaActividad()
        '--------------------------------------------------
        'Se asume que la grilla e grillaDetalle
        'siempre viene de un DataTable. y las columnas 
        'que se muestran son las mismas que las de la grilla
        ' Se eliminar la linea seleccionada.
        '--------------------------------------------------
        CType(dgvDetalle.SelectedRows(0).DataBoundItem, DataRowView).Row.Delete()
        dgvDetalle.DataSource = _actividades
        '--------------------------------------------------
        'Si eliminó la última linea habrá que 
        'posiconarse arriba de la última.
        '--------------------------------------------------
        If dgvDetalle.Rows.Count > 0 Then
            dgvDetalle.FirstDisplayedScrollingRowIndex = dgvDetalle.Rows.Count - 1
            dgvDetalle.Rows(dgvDetalle.Rows.Count - 1).Selected = True
        End If

    End Sub

    Private Sub EliminarLineaGrupoFamiliar()
        '--------------------------------------------------
        'Se asume que la grilla e grillaDetalle
        'siempre viene de un DataTable. y las columnas 
        'que se muestran son las mismas que las de la grilla
        ' Se eliminar la linea seleccionada.
        '--------------------------------------------------
        CType(dgvGrupoFamiliar.SelectedRows(0).DataBoundItem, DataRowView).Row.Delete()
        dgvGrupoFamiliar.DataSource = _grupoFamiliar
        '--------------------------------------------------
        'Si eliminó la última linea habrá que 
        'posiconarse arriba de la última.
        '--------------------------------------------------
        If dgvGrupoFamiliar.Rows.Count > 0 Then
            dgvGrupoFamiliar.FirstDisplayedScrollingRowIndex = dgvGrupoFamiliar.Rows.Count - 1
            dgvGrupoFamiliar.Rows(dgvGrupoFamiliar.Rows.Count - 1).Selected = True
        End If

    End Sub

    Public Sub CargarActividades()
        Dim id = (CType(_entidad, Brivitia.SiClub.Entidades.Socio)).IdCliente
        Dim reglas As New Brivitia.SiClub.Reglas.SociosActividades
        ' When the rules return no table, ChequeaEstructuraCategorias builds an empty one, so the
        ' grid and AgregarActividad always have a table to work with.
        _actividades = reglas.GetSociosActividades(id)
        ChequeaEstructuraCategorias()
        dgvDetalle.DataSource = _actividades
    End Sub

    Private Sub ChequeaEstructuraCategorias()
        If _actividades Is Nothing Then
            ' Ids are stored as strings and the amount as Decimal; AgregarActividad and
            ' ExisteCategoriaActividad rely on these names, and the search matches the
            ' "idactividad" cell regardless of case.
            _actividades = New DataTable
            _actividades.Columns.Add("IdCliente", GetType(System.String))
            _actividades.Columns.Add("IdActividad", GetType(System.String))
            _actividades.Columns.Add("NombreActividad", GetType(System.String))
            _actividades.Columns.Add("ImporteCategoriaActividad", GetType(System.Decimal))
            _actividades.Columns.Add("IdCategoriaActividad", GetType(System.String))
            _actividades.Columns.Add("NombreCategoriaActividad", GetType(System.String))
        End If
    End Sub

    Private Function ExisteCategoriaActividad(ByVal idActividad As Integer, ByVal IdCategoriaActividad As Integer) As Boolean
        ' Scans the displayed grid rows, not the table, and parses each cell as an integer; the
        ' activity and category must both match for a row to count.
        For Each dr As DataGridViewRow In dgvDetalle.Rows
            If Integer.Parse(dr.Cells("idactividad").Value.ToString) = idActividad And Integer.Parse(dr.Cells("IdCategoriaActividad").Value.ToString) = IdCategoriaActividad Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Function ExisteIntegranteFamiliar(ByVal CodigoSocio As Integer) As Boolean
        ' Compares the second cell of each row with the given code.
        For Each dr As DataGridViewRow In dgvGrupoFamiliar.Rows
            If Integer.Parse(dr.Cells(1).Value.ToString) = CodigoSocio Then
                Return True
            End If
        Next
        Return False
    End Function

#Region "Titular"

    Private Sub chbTitular_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbTitular.CheckedChanged

        If chbTitular.Checked Then

            ' A member with dependants in its grid cannot become a dependant. Setting Checked back
            ' to False fires this handler again, and the Else branch then clears the titular
            ' fields.
            If dgvGrupoFamiliar.Rows.Count > 0 Then
                Me.ShowMessage("No puede ser Integrante un titular, desasocie integrantes primero !!!")
                chbTitular.Checked = False
                Exit Sub
            End If

        Else

            bscCodigoTitular.Text = String.Empty
            bscNombreTitular.Text = String.Empty
            bscCodigoTitular.Tag = Nothing
            ' A stored dependant's grid holds its titular's group (CargaGrupoFamiliar); once it leaves
            ' that group it has none of its own, so the group is not saved as its dependants.
            If CType(_entidad, Brivitia.SiClub.Entidades.Socio).IdClienteCtaCte <> 0 Then
                _grupoFamiliar.Clear()
                CType(_entidad, Brivitia.SiClub.Entidades.Socio).IdClienteCtaCte = 0
            End If

        End If

        ' The titular panel and the family-group panel are never enabled together, so the user can
        ' fill only one of them.
        pnlTitular.Enabled = chbTitular.Checked
        pnlCargaGrupoFamiliar.Enabled = Not chbTitular.Checked

    End Sub

    Private Sub bscCodigoTitular_BuscadorClick() Handles bscCodigoTitular.BuscadorClick
        Me.TryCatched(AddressOf SociosTitularesBuscar)

    End Sub

    Private Sub bscNombreTitular_BuscadorClick() Handles bscNombreTitular.BuscadorClick
        Me.TryCatched(AddressOf SociosTitularesBuscarNombre)

    End Sub

    ''' <summary>
    ''' The titular searchers list only holders (members who are not part of another's family
    ''' group), by code or by name, as the family-group searchers do.
    ''' </summary>
    Private Sub SociosTitularesBuscar()
        _publicos.PreparaGrillaClientes2(CType(bscCodigoTitular, Brivitia.Controles.Buscador2))
        ' Text that is not numeric searches for code -1 rather than throwing.
        Dim nro = Brivitia.Entidades.Extensiones.StringExtensions.ValorNumericoPorDefecto(bscCodigoTitular.Text, -1L)
        bscCodigoTitular.Datos = (New SiClub.Reglas.Socios).Get1PorCodigo(nro, True, False)
    End Sub

    Private Sub SociosTitularesBuscarNombre()
        _publicos.PreparaGrillaClientes2(CType(bscNombreTitular, Brivitia.Controles.Buscador2))
        bscNombreTitular.Datos = (New SiClub.Reglas.Socios).GetPorNombre(bscNombreTitular.Text.Trim, True, False)
    End Sub

    ''' <summary>
    ''' The code and name titular searchers share this handler, so either one fills both boxes.
    ''' </summary>
    Private Sub bscCodigoTitular_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreTitular.BuscadorSeleccion, bscCodigoTitular.BuscadorSeleccion
        Me.TryCatched(Sub() CargarDatosTitular(_publicos.DataGridViewRowFromDataRow(e.Fila)))

    End Sub

    Private Sub CargarDatosTitular(ByVal dr As DataGridViewRow)
        '------------------------------------------------------------
        'cargar datos del titular no puede ser el propio socio
        '------------------------------------------------------------
        If dr.Cells("CodigoCliente").Value.ToString.Trim <> txtCodigoSocio.Text Then
            bscNombreTitular.Text = dr.Cells("NombreCliente").Value.ToString
            bscCodigoTitular.Text = dr.Cells("CodigoCliente").Value.ToString.Trim
            ' Aceptar parses this Tag into IdClienteCtaCte, so it must hold the IdClient string.
            bscCodigoTitular.Tag = dr.Cells("IdCliente").Value.ToString
            bscNombreTitular.Selecciono = True
            bscCodigoTitular.Selecciono = True
        Else
            Me.ShowMessage("El Titular no puede ser el mismo que el Socio !!!")
            bscCodigoTitular.Select()
        End If
    End Sub

#End Region

    Private Sub CargarDatosIntegrante(ByVal dr As DataGridViewRow)
        bscNombreGrupoFamiliar.Text = dr.Cells("NombreCliente").Value.ToString
        bscCodigoGrupoFamiliar.Text = dr.Cells("CodigoCliente").Value.ToString.Trim
        ' AgregarIntegranteFamiliar reads this Tag to load the member. Focus then moves to the
        ' insert button.
        bscCodigoGrupoFamiliar.Tag = dr.Cells("IdCliente").Value.ToString
        bscNombreGrupoFamiliar.Selecciono = True
        bscCodigoGrupoFamiliar.Selecciono = True
        btnInsertarGrupoFamiliar.Select()
    End Sub

    Private Sub btnLimpiarGrupoFamiliar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpiarGrupoFamiliar.Click
        Me.TryCatched(Sub()
                          ' The searchers' Tag is left as it was.
                          bscCodigoGrupoFamiliar.Text = ""
                          bscNombreGrupoFamiliar.Text = ""
                          bscCodigoGrupoFamiliar.Select()
                      End Sub)

    End Sub

    Private Sub btnBorrarGrupoFamiliar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarGrupoFamiliar.Click
        Me.TryCatched(Sub()
                          If dgvGrupoFamiliar.SelectedRows.Count > 0 Then
                              If MessageBox.Show("Esta seguro de eliminar el Integrante seleccionado?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                  ' Focus moves away from the grid before the selected row is
                                  ' deleted.
                                  bscCodigoTitular.Select()
                                  EliminarLineaGrupoFamiliar()
                              End If
                          End If
                      End Sub)
    End Sub

    Private Sub dgvGrupoFamiliar_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvGrupoFamiliar.CellDoubleClick
        ' Header rows have index -1 and are skipped.
        If e.RowIndex < 0 Then Exit Sub
        Dim fila = CType(dgvGrupoFamiliar.Rows(e.RowIndex).DataBoundItem, DataRowView)
        ' The searcher is loaded from the bound row's CodigoSocio and idSocio, the column names
        ' AgregarIntegranteFamiliar writes, and its button is pressed. The insert and delete
        ' buttons are then enabled.
        bscCodigoGrupoFamiliar.Text = fila("CodigoSocio").ToString
        bscCodigoGrupoFamiliar.Tag = fila("idSocio").ToString
        bscCodigoGrupoFamiliar.PresionarBoton()
        HabilitaGrupoFamiliar(True)

    End Sub


    ''' <summary>
    ''' Enables or disables the insert and delete buttons for the family group together.
    ''' </summary>
    Private Sub HabilitaGrupoFamiliar(ByVal habilita As Boolean)
        btnInsertarGrupoFamiliar.Enabled = habilita
        btnBorrarGrupoFamiliar.Enabled = habilita
    End Sub

#End Region

End Class
