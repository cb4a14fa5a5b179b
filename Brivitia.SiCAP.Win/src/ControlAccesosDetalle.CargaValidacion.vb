' Loads, validates and handles shortcuts for the detail form of an access record, as a partial
' class on BaseDetalle. Construction marks the form as loading. OnLoad fills the lookup combos,
' registers nested parts of the Acceso entity as binding sources and binds the controls. It then
' sets up one of two modes based on StateForm, and clears the loading flag last. ValidarDetalle
' checks fields in a fixed order and stops at the first failure, GetReglas supplies the Accesos
' rules object, and ProcessCmdKey maps F4 to whichever action button is enabled.
Imports System.Windows.Forms
Imports Brivitia.Entidades
Imports System.Linq

Namespace Brivitia.SiCAP.Win
Partial Public Class ControlAccesosDetalle
    Inherits BaseDetalle

    Public Sub New()
        ' The flag is raised before InitializeComponent, so it is already true while the designer
        ' code runs, and it stays true until OnLoad finishes.
        _estaCargando = True

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub
    Public Sub New(ByVal entidad As Brivitia.SiCAP.Entidades.Acceso)
        _estaCargando = True

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try

            _publicos = New Publicos
            _PublicosBrivitia = New Brivitia.Win.Publicos

            'Combos
            _publicos.CargaComboPorterias(cmbPorteria)
            _publicos.CargaComboTiposAccesos(cmbTipoAcceso)
            _publicos.CargaComboTipoDocumento(cmbPropietarioTipoDoc)
            _publicos.CargaComboTipoDocumento(cmbTipoDocVisita)
            _publicos.CargaComboTipoDocumento(cmbTipoDocEntrevistante)

            ' Keys are property paths of the entity, and each value is the nested object that
            ' BindearControles uses as the source for that path.
            _liSources.Add("PorteriaIngreso", DirectCast(_entidad, Brivitia.SiCAP.Entidades.Acceso).PorteriaIngreso)
            _liSources.Add("TipoAcceso", DirectCast(_entidad, Brivitia.SiCAP.Entidades.Acceso).TipoAcceso)
            _liSources.Add("PropietarioAutorizante", DirectCast(_entidad, Brivitia.SiCAP.Entidades.Acceso).PropietarioAutorizante)
            _liSources.Add("VisitanteEntrevistante.TipoDocVisitante", DirectCast(_entidad, Brivitia.SiCAP.Entidades.Acceso).VisitanteEntrevistante.TipoDocVisitante)
            _liSources.Add("VisitanteEntrevistante", DirectCast(_entidad, Brivitia.SiCAP.Entidades.Acceso).VisitanteEntrevistante)


            'Bindeo de controles
            BindearControles(_entidad, _liSources)

            If StateForm = StateForm.READ_ONLY Then 'Es Alta
                btnAceptar.Enabled = True
                tsbRegistrarSalida.Enabled = False
                ' In this mode the entry time is stamped with the current clock, the common area
                ' is fixed to "CASA", and the gatehouse is taken from the PCs record found by this
                ' machine's name.
                DirectCast(_entidad, Brivitia.SiCAP.Entidades.Acceso).FechaIngreso = DateTime.Now
                DirectCast(_entidad, Brivitia.SiCAP.Entidades.Acceso).IdAreaComun = "CASA"
                cmbPorteria.SelectedValue = New Reglas.PCs().GetUna(My.Computer.Name).Porteria.IdPorteria
            Else 'Es modificacion
                btnAceptar.Enabled = False
                tsbRegistrarSalida.Enabled = True
                ' The client's code is looked up from IdCliente and written into the search box,
                ' and PresionarBoton then runs that control's search as if the user had pressed
                ' its button.
                bscPropietarioCodigo.Text = New Brivitia.Reglas.Clientes().GetUno(DirectCast(_entidad, Brivitia.SiCAP.Entidades.Acceso).IdCliente).CodigoCliente.ToString
                bscPropietarioCodigo.PresionarBoton()
                ColorSeguro(dtpFechaVencimientoSeguro.Value)
                ' The grid shows an array copy of the visitor list, and adding or removing
                ' visitors is turned off in this mode.
                dgvVisitantes.DataSource = DirectCast(_entidad, Brivitia.SiCAP.Entidades.Acceso).Visitantes.ToArray
                btnInsertarVisitante.Enabled = False
                btnEliminarVisitante.Enabled = False
            End If
            _estaCargando = False   'Siempre tiene que ser la ultima instruccion del Load
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' ****************************************************************
    '   Reglas
    ' ****************************************************************
    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.Accesos
    End Function
    ' ****************************************************************
    '  ValidarDetalle
    '
    '   Valida los datos obligatorios o el formato correcto de los 
    '   datos de un item de detalle. 
    ' ****************************************************************
    Protected Overrides Function ValidarDetalle() As String
        ' msgError is never changed, so the result is just msg. When every check passes, msg is
        ' never assigned, and "" & Nothing yields "", meaning no error.
        Dim msgError As String = ""
        Dim msg As String

        'Patente obligatoria
        If bscPatente.Selecciono = False Then
            bscPatente.Focus()
            msg = "Debe ingresar una Patente."
        ElseIf cmbPorteria.SelectedIndex = -1 Then
            cmbPorteria.Focus()
            msg = "Debe elegir una Porteria."
        ElseIf cmbTipoAcceso.SelectedIndex = -1 Then
            cmbTipoAcceso.Focus()
            msg = "Debe elegir un Tipo de Acceso."
        ElseIf (cmbTipoAcceso.SelectedValue.ToString() <> "PROPIETARIO" AndAlso dgvVisitantes.Rows.Count = 0) Then
            bscVisitaNombre.Focus()
            msg = "Debe elegir al menos un Visitante."
        ElseIf bscPropietarioCodigo.Selecciono = False And bscPropietarioCliente.Selecciono = False And bscPropietarioNroDoc.Selecciono = False Then
            bscPropietarioCliente.Focus()
            msg = "Debe elegir el Propietario."
        ElseIf Long.Parse("0" & bscPropietarioCodigo.Text) = 0 Then
            bscPropietarioCodigo.Focus()
            msg = "Debe elegir el Propietario."
        ElseIf String.IsNullOrEmpty(txtCantidad.Text) Then
            txtCantidad.Focus()
            msg = "Debe ingresar una cantidad."
        ElseIf grbEntrevistado.Enabled = True AndAlso (cmbTipoDocEntrevistante.SelectedIndex = -1 Or bscNroDocEntrevistante.Selecciono = False And bscNombreEntrevistante.Selecciono = False) Then
            bscNroDocEntrevistante.Focus()
            msg = "Debe ingresar un Entrevistante."
        ElseIf grbAutorizado.Enabled = True AndAlso (bscCodigoAutorizante.Selecciono = False And bscNombreAutorizante.Selecciono = False) Then
            bscCodigoAutorizante.Focus()
            msg = "Debe ingresar un Autorizante."
        Else
            ' Cargo data is checked only when its group is enabled: the remito must be a positive
            ' whole number, the load text must be non-blank, and the kilos must be a positive
            ' decimal, so "0" fails either number.
            If grbSolicitaDatosCarga.Enabled Then
                Dim nroRemito As Long
                Dim kilos As Decimal

                If Not Long.TryParse(txtNroRemito.Text.Trim, nroRemito) OrElse nroRemito <= 0 Then
                    txtNroRemito.Focus()
                    msg = "Debe ingresar un Numero de Remito."
                    GoTo Resultado
                ElseIf txtCarga.Text.Trim = "" Then
                    txtCarga.Focus()
                    msg = "Debe ingresar el detalle de la Carga."
                    GoTo Resultado
                ElseIf Not Decimal.TryParse(txtKilos.Text.Trim, kilos) OrElse kilos <= 0 Then
                    txtKilos.Focus()
                    msg = "Debe ingresar Kilos de la Carga."
                    GoTo Resultado
                End If

            End If


            ' The expected head count is the visitor count, plus one for the owner under
            ' PROPIETARIO. For example, an owner with 2 visitors expects 3. A mismatch asks the
            ' user with No as the default: No returns the message, and Yes lets validation pass.
            If cmbTipoAcceso.SelectedValue.ToString() <> "PROPIETARIO" Then

                If Int32.Parse(Me.txtCantidad.Text) <> _
                DirectCast(Me._entidad, Brivitia.SiCAP.Entidades.Acceso).Visitantes.Count Then
                    If MessageBox.Show("La cantidad de personas difiere de la suma de visitantes. Desea grabar igualmente?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        msg = "La cantidad de personas difiere de la suma de visitantes."
                        GoTo Resultado
                    End If
                End If
            Else
                If Int32.Parse(Me.txtCantidad.Text) <> _
                (DirectCast(Me._entidad, Brivitia.SiCAP.Entidades.Acceso).Visitantes.Count + 1) Then
                    If MessageBox.Show("La cantidad de personas difiere de la suma de visitantes mas el propietario. Desea grabar igualmente?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        msg = "La cantidad de personas difiere de la suma de visitantes mas el propietario."
                        GoTo Resultado
                    End If
                End If
            End If

        End If
Resultado:

        Return msgError & msg
    End Function
    ' ****************************************************************
    '  ProcessCmdKey
    '
    '   Escucha los key-shortchuts.
    ' ****************************************************************
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
                                               ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' F4 clicks Aceptar if it is enabled, otherwise Registrar salida. True is returned in
        ' every case, so F4 never reaches the base handler, even when neither button is enabled.
        If keyData = Keys.F4 Then
            If Me.btnAceptar.Enabled = True Then
                Me.btnAceptar.PerformClick()
            ElseIf Me.tsbRegistrarSalida.Enabled = True Then
                Me.tsbRegistrarSalida.PerformClick
            End If
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

End Class
End Namespace
