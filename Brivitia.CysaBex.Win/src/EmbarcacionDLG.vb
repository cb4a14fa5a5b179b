' Lets the user link a vessel to a client record. Three search boxes (code, name, registration)
' fill a results grid. Picking a row loads the vessel's data and first photo. The type combo
' decides whether the charges and active checkboxes can be edited. The caller sets StateForm and,
' when editing (Actualizar), supplies EmbarcacionCliente before the form loads; otherwise OnLoad
' creates a new one. Accept validates the choices, copies the form values into that object and
' closes with OK, so the caller reads the result through the EmbarcacionCliente property.
Imports Brivitia.Controles
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones

Public Class EmbarcacionDLG

    Private _publicos As Publicos
    Public StateForm As StateForm
    ''' <summary>
    ''' Receives the chosen grid row in CargarEmbarcacion; the accept check treats an IdEmbarcacion
    ''' of zero or less as no vessel chosen.
    ''' </summary>
    Private oEmbarcacion As New Entidades.Embarcacion
    ''' <summary>
    ''' Computed once in OnLoad and read by the type combo handler to decide whether the charges
    ''' checkbox may be enabled.
    ''' </summary>
    Private _SolicitaResponsableCargos As Boolean = False
    Private Property Categoria As Entidades.Categoria

    ''' <summary>
    ''' Private so the form can only be built through the overload that supplies the category read
    ''' in OnLoad.
    ''' </summary>
    Private Sub New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(categoria As Entidades.Categoria)
        Me.New()
        Me.Categoria = categoria
    End Sub

    Private _embarcacionCliente As Entidades.EmbarcacionCliente

    Public Property EmbarcacionCliente() As Entidades.EmbarcacionCliente
        Get
            Return _embarcacionCliente
        End Get
        Set(ByVal value As Entidades.EmbarcacionCliente)
            _embarcacionCliente = value
        End Set
    End Property

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)

        ' The lookup helper is created here, not in the constructor, and every search handler
        ' depends on it.
        Me.TryCatched(
            Sub()
                _publicos = New Publicos
                _publicos.CargaComboTipoClienteEmbarcacion(Me.cmbTipo)

                If Me.StateForm <> StateForm.Actualizar Then
                    Me._embarcacionCliente = New Entidades.EmbarcacionCliente
                End If
                ' Or evaluates both operands, so both categories are always read. This runs after
                ' the branch above because it reads EmbarcacionCliente, which the caller supplies
                ' for Actualizar, and before the refresh, whose type selection reads the flag.
                Me._SolicitaResponsableCargos = Me.Categoria.PagaExpensas Or Me.EmbarcacionCliente.Cliente.Categoria.PagaAlquiler
                ' Only when editing are the stored values pushed into the controls; a new link
                ' starts with empty controls.
                If Me.StateForm = StateForm.Actualizar Then
                    Me.RefrescarPantalla()
                End If

            End Sub)
    End Sub

    Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
        Me.TryCatched(
            Sub()
                ' Each search first prepares the shared grid layout, then binds the rows that
                ' match the typed text.
                _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
                bscCodigoEmbarcacion.Datos = New Reglas.Embarcaciones().GetPorCodigo(Me.bscCodigoEmbarcacion.Text, True)
            End Sub)
    End Sub

    Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
        Me.TryCatched(
            Sub()
                _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
                bscNombreEmbarcacion.Datos = New Reglas.Embarcaciones().GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
            End Sub)
    End Sub

    Private Sub bscMatriculaEmbarcacion_BuscadorClick() Handles bscMatriculaEmbarcacion.BuscadorClick
        Me.TryCatched(
           Sub()
               _publicos.PreparaGrillaEmbarcaciones(bscMatriculaEmbarcacion)
               bscMatriculaEmbarcacion.Datos = New Reglas.Embarcaciones().GetPorMatricula(Me.bscMatriculaEmbarcacion.Text)
           End Sub)
    End Sub

    ''' <summary>
    ''' One handler serves all three search boxes, so a row picked from any of them loads the vessel
    ''' the same way.
    ''' </summary>
    Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion, bscMatriculaEmbarcacion.BuscadorSeleccion, bscNombreEmbarcacion.BuscadorSeleccion
        Me.TryCatched(
            Sub()
                If e.FilaDevuelta IsNot Nothing Then
                    Me.CargarEmbarcacion(e.FilaDevuelta)
                End If
            End Sub)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAceptar.Click
        Me.TryCatched(Sub()
                          ' Checks run in order and the first failure returns with focus on the
                          ' offending control, so nothing is written to the link until all checks
                          ' pass.
                          If oEmbarcacion.IdEmbarcacion <= 0 Then
                              Me.ShowMessage("Debe seleccionar una Embarcacion.")
                              Me.bscCodigoEmbarcacion.Select()
                              Exit Sub
                          End If
                          If Me.cmbTipo.SelectedValue Is Nothing Then
                              Me.ShowMessage("Debe elegir el Tipo.")
                              Me.cmbTipo.Select()
                              Exit Sub
                          End If
                          ' A selected value whose text is empty is rejected like a missing one.
                          If Me.cmbTipo.SelectedValue.ToString = "" Then
                              Me.ShowMessage("Debe elegir el Tipo.")
                              Me.cmbTipo.Select()
                              Exit Sub
                          End If
                          Me._embarcacionCliente.Tipo = Me.cmbTipo.SelectedValue.ToString
                          ' Stores a reference to the loaded vessel entity itself.
                          Me._embarcacionCliente.Embarcacion = oEmbarcacion
                          Me._embarcacionCliente.ResponsableCargos = Me.chbResponsableCargos.Checked
                          Me._embarcacionCliente.Activo = Me.chbActivo.Checked
                          Me._embarcacionCliente.Observacion = Me.txtObservacion.Text
                          Me.DialogResult = System.Windows.Forms.DialogResult.OK
                          Me.Close()
                      End Sub)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelar.Click
        Me.TryCatched(Sub()
                          Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                          Me.Close()
                      End Sub)
    End Sub

    Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
        ' Writes straight into the link object, which in Actualizar mode belongs to the caller, so
        ' the id changes as soon as a row is picked, even if the dialog is later cancelled. Parse
        ' throws on a non-numeric cell, and the selection handler's TryCatched catches it.
        _embarcacionCliente.IdEmbarcacion = Int32.Parse(dr.Cells("IdEmbarcacion").Value.ToString)
        oEmbarcacion.IdEmbarcacion = _embarcacionCliente.IdEmbarcacion
        oEmbarcacion.CodigoEmbarcacion = Long.Parse(dr.Cells(Entidades.Embarcacion.Columnas.CodigoEmbarcacion.ToString).Value.ToString)
        oEmbarcacion.NombreEmbarcacion = dr.Cells(Entidades.Embarcacion.Columnas.NombreEmbarcacion.ToString).Value.ToString
        oEmbarcacion.Matricula = dr.Cells(Entidades.Embarcacion.Columnas.Matricula.ToString).Value.ToString
        oEmbarcacion.UtilizaCamaDeCortesia = Boolean.Parse(dr.Cells(Entidades.Embarcacion.Columnas.UtilizaCamaDeCortesia.ToString).Value.ToString)
        oEmbarcacion.Estado = dr.Cells(Entidades.Embarcacion.Columnas.Estado.ToString).Value.ToString
        oEmbarcacion.Situacion = dr.Cells(Entidades.Embarcacion.Columnas.Situacion.ToString).Value.ToString

        ' All three search boxes get the row's values, so they agree whichever box was used to
        ' search.
        bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
        bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString
        bscMatriculaEmbarcacion.Text = dr.Cells("Matricula").Value.ToString
        txtEstado.Text = oEmbarcacion.Estado
        txtSituacion.Text = oEmbarcacion.Situacion
        Me.CargarFotoEmbarcacion(_embarcacionCliente.IdEmbarcacion)

        ' Focus moves to the type combo, the next required choice.
        cmbTipo.Select()
    End Sub

    Private Sub CargarFotoEmbarcacion(ByVal IdEmbarcacion As Int64)
        Dim eEmbarcacion = New Brivitia.CysaBex.Cliente.Embarcaciones().GetUno(IdEmbarcacion)

        ' Shows only the first stored photo; a vessel with no photos clears the picture instead of
        ' keeping the previous vessel's.
        If eEmbarcacion.Fotos.Count > 0 Then
            pcbFoto.Image = Entidades.Publicos.GetFotoFromBites(eEmbarcacion.Fotos(0).Foto)
        Else
            pcbFoto.Image = Nothing
        End If
    End Sub

    Private Sub LimpiarEmbarcacion()
        ' Nothing on the numeric id sets it to zero, which the accept check reads as no vessel
        ' chosen.
        _embarcacionCliente.IdEmbarcacion = Nothing
        bscCodigoEmbarcacion.Text = String.Empty
        bscNombreEmbarcacion.Text = String.Empty
        bscMatriculaEmbarcacion.Text = String.Empty
        txtEstado.Text = oEmbarcacion.Estado
        txtSituacion.Text = oEmbarcacion.Situacion
        pcbFoto.Image = Nothing
        ' The reset state counts as active, matching the default for a new link.
        chbActivo.Checked = True
        txtObservacion.Clear()
    End Sub

    Private Sub cmbTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTipo.SelectedIndexChanged
        Me.TryCatched(
            Sub()
                If Not IsNothing(Me.cmbTipo.SelectedValue) Then
                    ' The charges checkbox is editable only when the flag is set and type T is
                    ' chosen. For example, with the flag True, choosing T enables it, while any
                    ' other type clears and disables it.
                    If _SolicitaResponsableCargos Then 'Si elige propietario y paga expensas activo el responsable de cargos
                        If Me.cmbTipo.SelectedValue.ToString = Entidades.EmbarcacionCliente.TipoCliente.T.ToString Then
                            Me.chbResponsableCargos.Enabled = True
                        Else
                            Me.chbResponsableCargos.Checked = False
                            Me.chbResponsableCargos.Enabled = False
                        End If
                    Else
                        Me.chbResponsableCargos.Checked = False
                        Me.chbResponsableCargos.Enabled = False
                    End If

                    ' Type T forces the link to be active and locks that choice; other types let
                    ' the user change it.
                    If Me.cmbTipo.SelectedValue.ToString = Entidades.EmbarcacionCliente.TipoCliente.T.ToString Then
                        Me.chbActivo.Enabled = False
                        Me.chbActivo.Checked = True
                    Else
                        Me.chbActivo.Enabled = True
                    End If
                End If
            End Sub)
    End Sub

    Private Sub RefrescarPantalla()
        ' Puts the stored vessel's code into the code box, which is the text the code search
        ' passes to GetPorCodigo.
        bscCodigoEmbarcacion.Text = New Brivitia.CysaBex.Cliente.Embarcaciones().GetUno(_embarcacionCliente.IdEmbarcacion).CodigoEmbarcacion.ToString()
        bscCodigoEmbarcacion.PresionarBoton()

        ' Setting the type can raise SelectedIndexChanged, which may uncheck or lock the
        ' checkboxes. So the stored charges and active values are assigned after this line and are
        ' not lost.
        Me.cmbTipo.SelectedValue = _embarcacionCliente.Tipo
        Me.chbResponsableCargos.Checked = _embarcacionCliente.ResponsableCargos

        Me.chbActivo.Checked = _embarcacionCliente.Activo
        Me.txtObservacion.Text = _embarcacionCliente.Observacion
    End Sub

End Class
