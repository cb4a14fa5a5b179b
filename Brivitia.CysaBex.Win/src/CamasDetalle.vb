' Edits one Entidades.Cama in a detail form. OnLoad fills the combos through Publicos, binds the
' record, loads its client rows into the grid and, for an existing record, its assigned boat.
' ValidarDetalle returns the first failed check as a message, and Aceptar writes the grid rows,
' state, possession date, rent periods and group back into EntidadCama before calling the base
' class. The add and delete buttons edit the grid's DataTable directly. The group combo's
' condition (GrupoCama mode plus the "se utiliza en cargos" check) is repeated in load,
' validation, save and the checkbox handler, so a change to it must be made in all four.
Imports Brivitia.Win.Extensiones
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Cliente
Imports Infragistics.Win

Public Class CamasDetalle

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        ''Este llamado es exigido por el Diseñador de Windows Forms.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The passed Cama becomes _entidad, the record that EntidadCama, OnLoad, ValidarDetalle and
    ''' Aceptar all read and write.
    ''' </summary>
    Public Sub New(ByVal entidad As Entidades.Cama)
        MyBase.New()

        ''Este llamado es exigido por el Diseñador de Windows Forms.
        InitializeComponent()

        ''Agregue cualquier inicialización después del llamado a InitializeComponent()
        _entidad = entidad

    End Sub

#End Region

    Private ReadOnly Property EntidadCama() As Entidades.Cama
        Get
            Return CType(_entidad, Entidades.Cama)
        End Get
    End Property

    Private _publicos As Publicos
    ''' <summary>
    ''' Starts True and is replaced from Publicos at the start of OnLoad. It decides whether the
    ''' state is edited through cmbEstado or only shown in txtEstado, and it also gates whether
    ''' Aceptar reads the combo.
    ''' </summary>
    Private _permiteCambiarEstadoCama As Boolean = True

#Region "Overrides"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' The setting and the new-record title are assigned before MyBase.OnLoad runs; everything
        ' after the base load runs inside TryCatched.
        _permiteCambiarEstadoCama = Publicos.PermiteCambiarEstadoCama

        _tituloNuevo = "Nueva"

        MyBase.OnLoad(e)

        Me.TryCatched(Sub()
                          _publicos = New Publicos()

                          Dim restringido = False
                          _publicos.CargaComboNaves(cmbNaves, restringido)
                          _publicos.CargaComboCategoriaCama(cmbCategoriaCama)
                          _publicos.CargaComboEstadoCama(cmbEstado)
                          _publicos.CargaComboGrupoCama(cmbGrupoCama)


                          ' Exactly one of the two state controls is shown: the combo when the
                          ' state may be changed, the read-only text otherwise.
                          cmbEstado.Visible = _permiteCambiarEstadoCama
                          txtEstado.Visible = Not _permiteCambiarEstadoCama


                          ' CategoriaCama is registered in _liSources before BindearControles, and
                          ' binding runs only after every combo is filled, so bound values can
                          ' match loaded items.
                          _liSources.Add("CategoriaCama", EntidadCama.CategoriaCama)

                          Me.BindearControles(_entidad, _liSources)

                          ' A new record shows ALTA as its state, preselects the nave or category
                          ' when only one choice exists, and loads the client grid with id 0, so
                          ' the grid still gets the DataSource that the add-client button casts to
                          ' DataTable.
                          If Me.StateForm = Brivitia.Win.StateForm.Alta Then
                              txtEstado.Text = Entidades.Cama.Estados.ALTA.ToString

                              If cmbNaves.Items.Count = 1 Then
                                  cmbNaves.SelectedIndex = 0
                              End If

                              If cmbCategoriaCama.Items.Count = 1 Then
                                  cmbCategoriaCama.SelectedIndex = 0
                              End If

                              RecuperarClientes(0)
                          Else
                              RecuperarClientes(EntidadCama.IdCama)
                              RecuperarEmbarcacion(EntidadCama.IdCama)
                          End If

                          ' Toggling first makes the next assignment a real change, so
                          ' CheckedChanged always fires and the rent controls' Enabled state
                          ' matches the box even when Checked already equalled HasValue.
                          chkImporteAlquiler.Checked = Not chkImporteAlquiler.Checked
                          chkImporteAlquiler.Checked = EntidadCama.ImporteAlquiler.HasValue

                          ' Both pickers default to today and are overwritten below only when a
                          ' rent amount and the matching period are stored.
                          dtpPeriodoDesdeImpAlq.Value = Today()
                          dtpPeriodoHastaImpAlq.Value = Today()

                          If chkImporteAlquiler.Checked Then
                              If EntidadCama.PeriodoDesdeImpAlquiler.HasValue Then
                                  Dim periodo As Integer = EntidadCama.PeriodoDesdeImpAlquiler.Value
                                  ' The period is stored as year*100 + month, the same yyyyMM form
                                  ' Aceptar writes: integer division by 100 gives the year, the
                                  ' remainder gives the month, and the day is fixed to 1. For
                                  ' example, a value ending in 07 gives month 7.
                                  dtpPeriodoDesdeImpAlq.Value = New DateTime(periodo \ 100, CInt(periodo - Math.Truncate(periodo / 100) * 100), 1)
                              End If
                              If EntidadCama.PeriodoHastaImpAlquiler.HasValue Then
                                  Dim periodo As Integer = EntidadCama.PeriodoHastaImpAlquiler.Value
                                  dtpPeriodoHastaImpAlq.Value = New DateTime(periodo \ 100, CInt(periodo - Math.Truncate(periodo / 100) * 100), 1)
                              End If
                          End If

                          'Visibilidad del GrupoCama
                          cmbGrupoCama.Visible = chbSeUtilizaEnCargos.Checked _
                                                 And Publicos.ExpensasRegistraComprasPor = Publicos.ExpensasRegistraComprasPorEnum.GrupoCama.ToString()
                          cmbGrupoCama.LabelAsoc.Visible = chbSeUtilizaEnCargos.Checked _
                                                           And Publicos.ExpensasRegistraComprasPor = Publicos.ExpensasRegistraComprasPorEnum.GrupoCama.ToString()

                          ' The stored group is selected only under the same condition that makes
                          ' the combo visible.
                          If chbSeUtilizaEnCargos.Checked _
                              And Publicos.ExpensasRegistraComprasPor = Publicos.ExpensasRegistraComprasPorEnum.GrupoCama.ToString() Then
                              cmbGrupoCama.SelectedValue = EntidadCama.GrupoCama.IdGrupoCama
                          End If

                          If _permiteCambiarEstadoCama Then
                              ' When the state can't be changed, cmbEstado keeps no selection from
                              ' here and txtEstado shows whatever the binding gave it.
                              cmbEstado.SelectedValue = EntidadCama.Estado
                          End If

                          ' In ACCION mode the clients tab is removed. ValidarDetalle checks for a
                          ' charges responsible only in CAMA mode.
                          If Publicos.CargosCalcularPor = "ACCION" Then
                              tbcDetalle.TabPages.Remove(tbpClientes)
                          End If
                      End Sub)
    End Sub

    ''' <summary>
    ''' Returns the Camas client that the base form uses as the business-rules object for this
    ''' detail.
    ''' </summary>
    Protected Overrides Function GetReglas() As Brivitia.CysaBex.Cliente.BaseCliente
        Return New Cliente.Camas()
    End Function

    ''' <summary>
    ''' Checks run in a fixed order (volume, nave, category, boat weight, charges responsible,
    ''' group), and the first failure's message is returned. The base validation runs only when all
    ''' of them pass.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String
        ' Zero is the database default, so zero (or an empty box) means the volume was not entered.
        If txtm3.Text.ValorNumericoPorDefecto(Of Long)(0L) = 0 Then 'DefaultValue =0 en Base de datos
            txtm3.Focus()
            Return "Debe Ingresar los M3."
        End If

        If cmbNaves.SelectedIndex = -1 Then
            Return "Debe Elegir una Nave."
        End If

        If cmbCategoriaCama.SelectedIndex = -1 Then
            Return "Debe Elegir una Categoría."
        End If

        'Se valida que el limite de kilos para la nave seleccionada no sea superado por el peso de la Embarcacion
        'asignada a la cama
        Dim idNaveSeleccionada As Integer = Integer.Parse(cmbNaves.SelectedValue.ToString)
        ' The limit comes from the nave selected in the combo, and the weight comes from the boat
        ' assigned to this cama's id. With a limit of 500 and a boat of 600 kilos the save is
        ' refused; a boat of exactly 500 passes.
        Dim limiteDeKilos As Integer = New Brivitia.Reglas.Naves().GetUno(idNaveSeleccionada).LimiteDeKilos
        Dim pesoEmbarcacion As Integer = New Reglas.Camas().GetPesoEmbarcacionAsignada(CType(_entidad, Entidades.Cama).IdCama.ToString)
        If pesoEmbarcacion > limiteDeKilos Then
            Return "No se ha podido asignar la Nave " & cmbNaves.Text & " a la cama '" & txtCodigoCama.Text & "'." & vbLf & vbCr &
                   "La Nave " & cmbNaves.Text & " soporta un maximo de " & limiteDeKilos.ToString() & " kilos y la Cama '" & txtCodigoCama.Text & "' tiene asignada una Embarcacion de " & pesoEmbarcacion.ToString() & " Kilos. " & vbLf & vbCr & vbLf & vbCr &
                   "Modifique alguna de las condiciones para realizar la asignacion."
        End If

        If Publicos.CargosCalcularPor = "CAMA" Then
            ' The state defaults to the read-only text and is replaced by the combo's value when
            ' the state is editable and a value is selected.
            Dim estadoActual As String = txtEstado.Text
            If Publicos.PermiteCambiarEstadoCama Then
                If cmbEstado.SelectedValue IsNot Nothing Then
                    estadoActual = cmbEstado.SelectedValue.ToString()
                End If
            End If
            ' The check is skipped only for ALTA without a possession date. Any other state, or
            ' ALTA with the date checked, needs exactly one client flagged for charges.
            If estadoActual <> Entidades.Cama.Estados.ALTA.ToString() Or dtpFechaPosesion.Checked Then 'Alta sin fecha posesión es cartera
                Dim alMenosUnoPorCargos As Boolean = False
                ' Reads the entity's Clientes list, not the grid. A second flagged client returns
                ' at once, and no flagged client fails after the loop.
                For Each camaCliente As Entidades.CamaCliente In CType(_entidad, Entidades.Cama).Clientes
                    If camaCliente.Cargos Then
                        If alMenosUnoPorCargos Then
                            Return "Se han seleccionado más de un responsable de cargos. Solo un cliente puede ser responsable de cargos"
                        End If
                        alMenosUnoPorCargos = True
                    End If
                Next
                If Not alMenosUnoPorCargos Then
                    Return "No se ha seleccionado un responsable de cargos. Se debe seleccionar un cliente que será responsable de cargos"
                End If
            End If
        End If

        ' Mirrors the visibility condition of cmbGrupoCama, so a group is demanded only when the
        ' combo is visible.
        If Publicos.ExpensasRegistraComprasPor = Publicos.ExpensasRegistraComprasPorEnum.GrupoCama.ToString() _
            And chbSeUtilizaEnCargos.Checked _
            And cmbGrupoCama.SelectedItem Is Nothing Then
            cmbGrupoCama.Focus()
            Return "Se ha seleccionado que Se Utiliza en Cargos, pero no ha seleccionado un Grupo de Cama."
        End If

        Return MyBase.ValidarDetalle()
    End Function

    ''' <summary>
    ''' Rebuilds EntidadCama.Clientes from the grid rows before the base save, so the grid is the
    ''' source of the saved client list.
    ''' </summary>
    Protected Overrides Sub Aceptar()
        'Clientes
        Dim camasClientes As New Generic.List(Of Entidades.CamaCliente)
        Dim dr As UltraWinGrid.UltraGridRow
        For Each dr In dgvClientes.Rows
            Dim camaCliente As New Entidades.CamaCliente
            camaCliente.Cama = EntidadCama
            camaCliente.Cliente = New Entidades.Cliente
            ' Each row needs a parseable IdCliente and real Boolean values in Cargos and
            ' UsuarioEmbarcacion; DirectCast throws if one of those cells holds DBNull.
            camaCliente.Cliente.IdCliente = Long.Parse(dr.Cells(Entidades.CamaCliente.Columnas.IdCliente.ToString).Value.ToString())
            camaCliente.Tipo = dr.Cells(Entidades.CamaCliente.Columnas.Tipo.ToString).Value.ToString()
            camaCliente.Cargos = DirectCast(dr.Cells(Entidades.CamaCliente.Columnas.Cargos.ToString).Value, Boolean)
            camaCliente.UsuarioEmbarcacion = DirectCast(dr.Cells(Entidades.CamaCliente.Columnas.UsuarioEmbarcacion.ToString).Value, Boolean)
            camasClientes.Add(camaCliente)
        Next
        EntidadCama.Clientes = camasClientes

        ' When the state cannot be changed, or the combo has no selection (as ValidarDetalle reads it),
        ' Estado is left as bound from the read-only text.
        If _permiteCambiarEstadoCama AndAlso cmbEstado.SelectedValue IsNot Nothing Then
            EntidadCama.Estado = cmbEstado.SelectedValue.ToString
        End If

        ' An unchecked possession date is saved as no date, whatever the picker shows.
        If Not dtpFechaPosesion.Checked Then
            EntidadCama.FechaPosesion = Nothing
        End If


        ' Without rent, the amount and both periods are cleared together. With rent, only the
        ' periods are set here, as yyyyMM integers; the amount keeps its bound value.
        If Not chkImporteAlquiler.Checked Then
            EntidadCama.ImporteAlquiler = Nothing
            EntidadCama.PeriodoDesdeImpAlquiler = Nothing
            EntidadCama.PeriodoHastaImpAlquiler = Nothing
        Else
            EntidadCama.PeriodoDesdeImpAlquiler = CInt(dtpPeriodoDesdeImpAlq.Value.ToString("yyyyMM"))
            EntidadCama.PeriodoHastaImpAlquiler = CInt(dtpPeriodoHastaImpAlq.Value.ToString("yyyyMM"))
        End If

        ' The group is kept only under the same conditions that make its combo visible. Otherwise
        ' it is cleared to an empty group (id 0, no group, as a loaded rack has), so a hidden
        ' selection is never saved.
        If Publicos.ExpensasRegistraComprasPor = Publicos.ExpensasRegistraComprasPorEnum.GrupoCama.ToString() _
            And chbSeUtilizaEnCargos.Checked _
            And cmbGrupoCama.SelectedItem IsNot Nothing Then
            EntidadCama.GrupoCama = DirectCast(cmbGrupoCama.SelectedItem, Brivitia.Entidades.GrupoCama)
        Else
            EntidadCama.GrupoCama = New Brivitia.Entidades.GrupoCama
        End If

        ' The base save runs only after the entity has been fully filled from the form.
        MyBase.Aceptar()
    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' The code, side, row and column fields are uppercased when they lose focus, so saved values
    ''' don't depend on how they were typed.
    ''' </summary>
    Private Sub txtCodigoCama_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoCama.LostFocus
        txtCodigoCama.Text = txtCodigoCama.Text.ToUpper()
    End Sub

    Private Sub txtLado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLado.LostFocus
        txtLado.Text = txtLado.Text.ToUpper()
    End Sub

    Private Sub txtFila_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFila.LostFocus
        txtFila.Text = txtFila.Text.ToUpper()
    End Sub

    Private Sub txtColumna_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtColumna.LostFocus
        txtColumna.Text = txtColumna.Text.ToUpper()
    End Sub
#End Region

#Region "Click"

    ''' <summary>
    ''' The dialog receives the grid's DataTable. A client already in the grid is rejected by
    ''' IdCliente before any row is created.
    ''' </summary>
    Private Sub tsbAgregarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAgregarCliente.Click
        Using dlg = New ClientesCamasDLG(CType(dgvClientes.DataSource, DataTable))
            If dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

                'Verificar si ya está asociado
                Dim ultrarow As UltraWinGrid.UltraGridRow
                For Each ultrarow In dgvClientes.Rows
                    If Long.Parse(ultrarow.Cells("IdCliente").Value.ToString) = dlg.CamaCliente.IdCliente Then
                        MessageBox.Show("El Cliente ya está Asociado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Next

                Dim dr As DataRow = CType(dgvClientes.DataSource, DataTable).NewRow

                dr(Entidades.CamaCliente.Columnas.IdCama.ToString) = EntidadCama.IdCama
                dr(Entidades.CamaCliente.Columnas.IdCliente.ToString) = dlg.CamaCliente.IdCliente
                dr(Entidades.Cliente.Columnas.CodigoCliente.ToString) = dlg.CamaCliente.Cliente.CodigoCliente
                dr(Entidades.Cliente.Columnas.NombreCliente.ToString) = dlg.CamaCliente.Cliente.NombreCliente
                dr(Entidades.CamaCliente.Columnas.Tipo.ToString) = dlg.CamaCliente.Tipo
                dr(Entidades.CamaCliente.Columnas.Cargos.ToString) = dlg.CamaCliente.Cargos
                dr(Entidades.CamaCliente.Columnas.UsuarioEmbarcacion.ToString) = dlg.CamaCliente.UsuarioEmbarcacion

                ' Charges and boat user are exclusive flags: if the new client has one, it is
                ' cleared on every existing row first. The new row is added last, so it keeps its
                ' flag.
                If dlg.CamaCliente.Cargos Then
                    For Each row As DataRow In CType(dgvClientes.DataSource, DataTable).Rows
                        ' Deleted rows are skipped because reading or writing a Deleted DataRow's
                        ' fields throws.
                        If Not row.RowState = DataRowState.Deleted Then
                            row.Item(Entidades.CamaCliente.Columnas.Cargos.ToString) = False
                        End If
                    Next
                End If
                If dlg.CamaCliente.UsuarioEmbarcacion Then
                    For Each row As DataRow In CType(dgvClientes.DataSource, DataTable).Rows
                        If Not row.RowState = DataRowState.Deleted Then
                            row.Item(Entidades.CamaCliente.Columnas.UsuarioEmbarcacion.ToString) = False
                        End If
                    Next
                End If

                CType(dgvClientes.DataSource, DataTable).Rows.Add(dr)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Removes the active grid row without a confirmation prompt, and any failure is shown as a
    ''' message instead of being raised.
    ''' </summary>
    Private Sub tsbEliminarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminarCliente.Click
        Try
            If dgvClientes.ActiveRow Is Nothing Then
                MessageBox.Show("Debe seleccionar un Cliente.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            dgvClientes.ActiveRow.Delete(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
    ''' <summary>
    ''' The form closes only when the base reports no error. Focus then returns to the code field.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not HayError Then
            Me.Close()
        End If
        txtCodigoCama.Focus()
    End Sub

#End Region
    ''' <summary>
    ''' The grid's DataSource is replaced completely, and FormatearGrilla must run after it because
    ''' the grid columns only exist once the new source is set.
    ''' </summary>
    Private Sub RecuperarClientes(ByVal idCama As Long)
        Dim camasClientes As Reglas.CamasClientes = New Reglas.CamasClientes
        dgvClientes.DataSource = camasClientes.GetPorCama(idCama)

        FormatearGrilla()
    End Sub

    ''' <summary>
    ''' With the Nulo action a missing boat comes back as Nothing, which hides the boat group and
    ''' leaves its text boxes untouched.
    ''' </summary>
    Private Sub RecuperarEmbarcacion(ByVal idCama As Long)
        Dim embarcacion As Entidades.EmbarcacionLiviana = New Reglas.Embarcaciones().GetPorCama(idCama, Reglas.Base.AccionesSiNoExisteRegistro.Nulo)

        grpEmbarcacion.Visible = (embarcacion IsNot Nothing)
        If embarcacion IsNot Nothing Then
            txtCodigoEmbarcacion.Text = embarcacion.CodigoEmbarcacion.ToString
            txtNombreEmbarcacion.Text = embarcacion.NombreEmbarcacion
        End If
    End Sub

    ''' <summary>
    ''' Every column is made read-only, so clients are changed only through the add and delete
    ''' buttons. Each named column must exist in the loaded table, or Item throws.
    ''' </summary>
    Private Sub FormatearGrilla()
        dgvClientes.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        Dim ultraBand As Infragistics.Win.UltraWinGrid.UltraGridBand =
            dgvClientes.DisplayLayout.Bands(0)
        Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
        For Each col In ultraBand.Columns
            col.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Next

        ''focusing on the column collection
        With ultraBand.Columns
            .Item("IdCama").Hidden = True
            .Item("IdNave").Hidden = True
            .Item("NombreNave").Hidden = True
            .Item("Estado").Hidden = True
            .Item("IdCategoriaCama").Hidden = True
            .Item("IdCliente").Hidden = True
            .Item("TipoDocCliente").Hidden = True
            .Item("NroDocCliente").Hidden = True

            .Item("CodigoCliente").Header.Caption = "Código"
            .Item("NombreCliente").Header.Caption = "Nombre"
            .Item("NombreCliente").Width = 300
            .Item(Entidades.CamaCliente.Columnas.UsuarioEmbarcacion.ToString).Header.Caption = "Usuario"
        End With
    End Sub

    ''' <summary>
    ''' The rent amount and both period pickers are enabled only while the rent box is checked.
    ''' </summary>
    Private Sub chkImporteAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkImporteAlquiler.CheckedChanged
        txtImporteAlquiler.Enabled = chkImporteAlquiler.Checked
        dtpPeriodoDesdeImpAlq.Enabled = chkImporteAlquiler.Checked
        dtpPeriodoHastaImpAlq.Enabled = chkImporteAlquiler.Checked
    End Sub

    ''' <summary>
    ''' Recomputes only the combo's visibility. Its label, which OnLoad also sets, is not changed
    ''' here.
    ''' </summary>
    Private Sub chbSeUtilizaEnCargos_CheckedChanged(sender As Object, e As EventArgs) Handles chbSeUtilizaEnCargos.CheckedChanged
        Try
            cmbGrupoCama.Visible = chbSeUtilizaEnCargos.Checked _
                And Publicos.ExpensasRegistraComprasPor = Publicos.ExpensasRegistraComprasPorEnum.GrupoCama.ToString()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
End Class
