' A detail form for creating, editing or voiding a VisitaTrabajo held in the inherited _entidad.
' OnLoad fills the combos through Publicos and binds the controls. When not inserting, it also
' shows the employee group if the selected entry reason asks for an employee. The search boxes
' query SiCAP.Reglas.Personas. A chosen visitor is only copied into the visitor fields until the
' insert button appends it to the entity's Personas list and rebinds the grid. A chosen employee
' is written straight onto the entity. ValidarDetalle and the date Validating handlers check
' required data, and btnAceptar closes with OK only when HayError is False.
Imports System.ComponentModel
Imports Brivitia.SiCAP.Entidades
Namespace Brivitia.SiCAP.Win
Public Class AdministrarVisitasTrabajos
    Inherits BaseDetalle

    ''' <summary>
    ''' Created in OnLoad; every search handler calls PreparaGrillaPersonas2 on it, so searches
    ''' depend on OnLoad having run first.
    ''' </summary>
    Dim _publicos As Publicos

    Private _estaCargando As Boolean = True

    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Keeps the given visit in the inherited _entidad; OnLoad and most handlers cast _entidad to
    ''' VisitaTrabajo, so whatever is stored there must be one before the form loads.
    ''' </summary>
    Public Sub New(entidad As VisitaTrabajo)

        InitializeComponent()

        _entidad = entidad

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' All setup runs in one Try, so a failure at any step shows its message and skips every
        ' later step, including binding and the mode-specific setup.
        Try
            'Cargo los tipos de Documentos
            _publicos = New Publicos()
            _publicos.CargaComboTipoDocumento(cmbTipoDocPersona)
            _publicos.CargaComboTipoDocumento(cmbTipoDocEmpleado)
            _publicos.CargaComboMotivosIngreso(cmbMotivoIngreso)


            ' The entity's document-type object is registered under the key "TipoDocPersona"
            ' before BindearControles receives _liSources.
            _liSources.Add("TipoDocPersona", CType(_entidad, VisitaTrabajo).TipoDocPersona)
            BindearControles(_entidad, _liSources)

            grbEmpleado.Visible = False
            ' The current user's name is stamped onto the entity on every load, including when an
            ' existing visit is opened.
            CType(_entidad, VisitaTrabajo).IdUsuario = Brivitia.Entidades.Usuario.Actual.Nombre

            ' In insert mode the void button is hidden and the employee document type starts
            ' preset to Publicos.TipoDocumentoPersona.
            If Me.StateForm = StateForm.Insertar Then
                tsbEliminarVisitaTrabajo.Visible = False
                cmbTipoDocEmpleado.Text = Publicos.TipoDocumentoPersona
            Else
                Dim oMotivosIngresos As SiCAP.Reglas.MotivosIngreso = New SiCAP.Reglas.MotivosIngreso
                ' This relies on binding having already selected the visit's motive, since the
                ' lookup uses the combo's SelectedValue.
                If oMotivosIngresos.GetUna(CInt(cmbMotivoIngreso.SelectedValue)).SolicitaEmpleado Then
                    grbEmpleado.Visible = True
                    cmbTipoDocEmpleado.Enabled = True
                    bscNroDocEmpleado.Enabled = True
                    bscEmpleadoNombre.Enabled = True
                Else
                    grbEmpleado.Visible = False
                End If
                ' Ingress is set before egress on purpose: setting dtpIngreso can fire
                ' dtpIngreso_ValueChanged, which may copy it into dtpEgreso, and the following
                ' line then restores the stored egress.
                dtpIngreso.Value = CType(_entidad, VisitaTrabajo).FechaIngreso
                dtpEgreso.Value = CType(_entidad, VisitaTrabajo).FechaEgreso
                ' The grid shows an array snapshot, not the list itself, so it is reassigned after
                ' every change to Personas.
                dgvVisitantes.DataSource = CType(_entidad, VisitaTrabajo).Personas.ToArray

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Function GetReglas() As SiCAP.Reglas.Base
        Return New SiCAP.Reglas.VisitasTrabajos
    End Function

    ''' <summary>
    ''' Returns an empty string when everything passes; otherwise it focuses the first failing
    ''' control and returns only that message, checking motive, then comment, then employee.
    ''' </summary>
    Protected Overrides Function ValidarDetalle() As String
        Dim msg As String = ""
        If cmbMotivoIngreso.SelectedIndex = -1 Then
            cmbMotivoIngreso.Focus()
            msg = "Debe elegir un Motivo de Ingreso."
        ElseIf String.IsNullOrEmpty(txtObservacion.Text) Then
            txtObservacion.Focus()
            msg = "Debe ingresar un comentario."
        ElseIf grbEmpleado.Visible = True And (bscEmpleadoNombre.Text = "") Then
            bscEmpleadoNombre.Focus()
            msg = "Debe elegir un Empleado."
        End If

        Return msg

    End Function

#Region "Buscador"

    ''' <summary>
    ''' An empty number box searches with -1; non-numeric text makes Long.Parse throw and the
    ''' message is shown. If no document type is selected, reading SelectedValue.ToString fails and
    ''' is reported the same way.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorClick() Handles bscNroDocPersona.BuscadorClick
        Try
            Dim nroDoc As Long = -1
            Dim oPersonas As SiCAP.Reglas.Personas = New SiCAP.Reglas.Personas
            _publicos.PreparaGrillaPersonas2(bscNroDocPersona)
            If bscNroDocPersona.Text.Trim.Length > 0 Then
                nroDoc = Long.Parse(bscNroDocPersona.Text.Trim)
            End If

            bscNroDocPersona.Datos = oPersonas.GetFiltradoPorTipoYNroDocumento(cmbTipoDocPersona.SelectedValue.ToString, nroDoc, True)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Both visitor search boxes feed CargarDatosPersona, so picking a row in either one fills
    ''' type, number and name together.
    ''' </summary>
    Private Sub bscNroDocPersona_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscNroDocPersona.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorClick() Handles bscPersonaNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas2(bscPersonaNombre)
            Dim oPersonas As SiCAP.Reglas.Personas = New SiCAP.Reglas.Personas
            bscPersonaNombre.Datos = oPersonas.GetPorNombre(bscPersonaNombre.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscPersonaNombre_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscPersonaNombre.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosPersona(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Except in Actualizar state, egress follows ingress; e.g. choosing a new ingress date sets
    ''' egress to that same value until the user changes it.
    ''' </summary>
    Private Sub dtpIngreso_ValueChanged(sender As Object, e As EventArgs) Handles dtpIngreso.ValueChanged
        Try
            If Me.StateForm <> StateForm.Actualizar Then
                dtpEgreso.Value = dtpIngreso.Value
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Closing with OK only when HayError is False lets the caller act only on a dialog that passed
    ''' validation.
    ''' </summary>
    Private Sub btnAceptar_Click(sender As Object, e As EventArgs) Handles btnAceptar.Click
        If Not Me.HayError Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnInsertarPersona_Click(sender As Object, e As EventArgs) Handles btnInsertarPersona.Click
        Try
            CargarPersonaAGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Asks first with No as the default button; only after Yes is the visit passed to Borrar and
    ''' the form closed.
    ''' </summary>
    Private Sub tsbEliminarVisitaTrabajo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminarVisitaTrabajo.Click
        Dim Operaciones As SiCAP.Reglas.VisitasTrabajos = New SiCAP.Reglas.VisitasTrabajos
        Dim VisitasTrabajos As New SiCAP.Entidades.VisitaTrabajo
        Dim rta As DialogResult
        rta = MessageBox.Show("¿ Está Seguro de Anular la Visita/Trabajo seleccionada? ", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If rta = Windows.Forms.DialogResult.Yes Then
            Operaciones.Borrar(CType(_entidad, SiCAP.Entidades.VisitaTrabajo))
            MessageBox.Show("Se Eliminó la Visita/Trabajo ", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

#Region "Empleados"

    ''' <summary>
    ''' Same -1 convention as the visitor number search, but it uses the employee-specific query and
    ''' the employee document type.
    ''' </summary>
    Private Sub bscNroDocEmpleado_BuscadorClick() Handles bscNroDocEmpleado.BuscadorClick
        Dim nroDoc As Long = -1
        Try
            Dim oPersonas As SiCAP.Reglas.Personas = New SiCAP.Reglas.Personas
            _publicos.PreparaGrillaPersonas2(bscNroDocEmpleado)
            If bscNroDocEmpleado.Text.Trim.Length > 0 Then
                nroDoc = Long.Parse(bscNroDocEmpleado.Text.Trim)
            End If
            bscNroDocEmpleado.Datos = oPersonas.GetFiltradoPorTipoYNroDocumentoEmpleado(cmbTipoDocEmpleado.SelectedValue.ToString, nroDoc, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike visitor selection, employee selection writes straight into the entity via
    ''' CargarDatosEmpleado.
    ''' </summary>
    Private Sub bscNroDocEmpleado_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscNroDocEmpleado.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosEmpleado(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscEmpleadoNombre_BuscadorClick() Handles bscEmpleadoNombre.BuscadorClick
        Try
            _publicos.PreparaGrillaPersonas2(bscEmpleadoNombre)
            Dim oPersonas As SiCAP.Reglas.Personas = New SiCAP.Reglas.Personas
            bscEmpleadoNombre.Datos = oPersonas.GetPorNombreEmpleado(bscEmpleadoNombre.Text.Trim)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscEmpleadoNombre_BuscadorSeleccion(sender As Object, e As Controles.BuscadorEventArgs) Handles bscEmpleadoNombre.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosEmpleado(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    Private Sub tsbSalir_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub btnEliminarPersona_Click(sender As Object, e As EventArgs) Handles btnEliminarPersona.Click
        Try
            EliminarPersonaDeGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling the validation keeps focus on the egress picker until its value is not earlier
    ''' than ingress; full date-time values are compared.
    ''' </summary>
    Private Sub dtpEgreso_Validating(sender As Object, e As CancelEventArgs) Handles dtpEgreso.Validating
        If dtpEgreso.Value < dtpIngreso.Value Then
            MessageBox.Show("No puede seleccionar una fecha menor a la fecha de Ingreso", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Date.Today is midnight, so any time today passes; only earlier days are rejected, e.g.
    ''' yesterday at 23:00 fails.
    ''' </summary>
    Private Sub dtpIngreso_Validating(sender As Object, e As CancelEventArgs) Handles dtpIngreso.Validating
        If dtpIngreso.Value < Date.Today Then
            MessageBox.Show("No puede seleccionar una fecha menor a la fecha actual", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Showing the group clears the employee number box. Any exception here is swallowed without a
    ''' message, e.g. while the combo is still being filled. Hiding the group leaves the employee
    ''' data already on the entity unchanged.
    ''' </summary>
    Private Sub cmbMotivoIngreso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMotivoIngreso.SelectedIndexChanged
        Try
            Dim oMotivosIngresos As SiCAP.Reglas.MotivosIngreso = New SiCAP.Reglas.MotivosIngreso
            If oMotivosIngresos.GetUna(CInt(cmbMotivoIngreso.SelectedValue)).SolicitaEmpleado Then
                grbEmpleado.Visible = True
                bscNroDocEmpleado.Text = ""
            Else
                grbEmpleado.Visible = False
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Cargar"

    ''' <summary>
    ''' Only fills the visitor input fields; nothing reaches the entity until CargarPersonaAGrilla
    ''' runs.
    ''' </summary>
    Private Sub CargarDatosPersona(dr As DataGridViewRow)
        cmbTipoDocPersona.Text = dr.Cells("TipoDocPersona").Value.ToString
        bscNroDocPersona.Text = dr.Cells("NroDocPersona").Value.ToString
        bscPersonaNombre.Text = dr.Cells("NombrePersona").Value.ToString
    End Sub

    ''' <summary>
    ''' Reads the TipoDocPersona, NroDocPersona and NombrePersona cells and copies each into both
    ''' its control and the entity's fields; a number that does not parse as Long throws to the
    ''' caller's Catch.
    ''' </summary>
    Private Sub CargarDatosEmpleado(dr As DataGridViewRow)
        cmbTipoDocEmpleado.Text = dr.Cells("TipoDocPersona").Value.ToString
        CType(_entidad, VisitaTrabajo).TipoDocPersona.TipoDocumento = dr.Cells("TipoDocPersona").Value.ToString
        bscNroDocEmpleado.Text = dr.Cells("NroDocPersona").Value.ToString
        CType(_entidad, VisitaTrabajo).NroDocPersona = Long.Parse(dr.Cells("NroDocPersona").Value.ToString)
        bscEmpleadoNombre.Text = dr.Cells("NombrePersona").Value.ToString
        CType(_entidad, VisitaTrabajo).NombrePersona = dr.Cells("NombrePersona").Value.ToString
    End Sub



#End Region

#Region "Grillado"


    ''' <summary>
    ''' Runs only when both number and name are filled. It builds a Persona from the inputs and
    ''' rejects duplicates, clearing the inputs. It then completes phone, mobile and access type
    ''' from the stored person, appends it, rebinds the grid and resets the inputs.
    ''' </summary>
    Private Sub CargarPersonaAGrilla()
        If Not (String.IsNullOrEmpty(bscNroDocPersona.Text) Or String.IsNullOrEmpty(bscPersonaNombre.Text)) Then
            Dim prsn As SiCAP.Entidades.Persona = New SiCAP.Entidades.Persona

            prsn.TipoDocPersona.TipoDocumento = cmbTipoDocPersona.Text
            prsn.NroDocPersona = Long.Parse(bscNroDocPersona.Text)
            prsn.NombrePersona = bscPersonaNombre.Text

            ' Duplicates are judged by document type plus number, so the same number under a
            ' different type is accepted as a new person.
            If ExistePersona(prsn) Then
                MessageBox.Show("La persona ya fue ingresado.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                bscNroDocPersona.Text = String.Empty
                bscPersonaNombre.Text = String.Empty
                bscNroDocPersona.Focus()
                Return
            End If

            Dim perso As Persona = New SiCAP.Reglas.Personas().GetUno(cmbTipoDocPersona.Text, Long.Parse(bscNroDocPersona.Text))
            prsn.Celular = perso.Celular
            prsn.Telefono = perso.Telefono
            prsn.IdTipoAcceso = perso.IdTipoAcceso

            CType(_entidad, VisitaTrabajo).Personas.Add(prsn)
            dgvVisitantes.DataSource = CType(_entidad, VisitaTrabajo).Personas.ToArray
            cmbTipoDocPersona.SelectedIndex = -1
            bscNroDocPersona.Text = String.Empty
            bscPersonaNombre.Text = String.Empty
            cmbTipoDocPersona.Focus()
        End If

    End Sub

    ''' <summary>
    ''' True as soon as one entry matches on type text and number; an empty Personas list gives
    ''' False.
    ''' </summary>
    Private Function ExistePersona(pers As SiCAP.Entidades.Persona) As Boolean
        Dim Rta As Boolean
        Dim qry = From per In CType(_entidad, VisitaTrabajo).Personas Where per.TipoDocPersona.TipoDocumento.ToString = pers.TipoDocPersona.TipoDocumento.ToString And _
                  per.NroDocPersona = pers.NroDocPersona

        For Each o In qry
            Rta = True
            Exit For
        Next

        Return Rta

    End Function

    ''' <summary>
    ''' Removes the first entity entry whose type and number match the grid's current row, then
    ''' rebinds the grid snapshot; nothing happens when no row is current.
    ''' </summary>
    Private Sub EliminarPersonaDeGrilla()
        If dgvVisitantes.CurrentRow IsNot Nothing Then
            Dim prsn As Persona = CType(dgvVisitantes.CurrentRow.DataBoundItem, Persona)
            Dim personaActual As Persona
            For Each personaActual In CType(_entidad, VisitaTrabajo).Personas
                If personaActual.TipoDocPersona.TipoDocumento.ToString = prsn.TipoDocPersona.TipoDocumento.ToString And personaActual.NroDocPersona = prsn.NroDocPersona Then
                    CType(_entidad, VisitaTrabajo).Personas.Remove(personaActual)
                    ' Leaving right after Remove stops the loop from going on over the collection
                    ' it just changed.
                    Exit For
                End If
            Next

            dgvVisitantes.DataSource = CType(_entidad, VisitaTrabajo).Personas.ToArray
        End If

    End Sub

#End Region

End Class
End Namespace
