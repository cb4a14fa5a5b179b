' Edits a single Novedad record in a detail form. On load it fills the area, gate, state and user
' combos, then registers the entity's AreaComun, Porteria and NovedadEstado objects in _liSources
' and binds the controls through the base class. In Alta mode it also presets the dates, the
' current user, the gate for this computer, the SINASIGNAR state and the next id. The combo
' handlers copy selections into the entity only after loading ends, and ValidarDetalle requires a
' user exactly when the chosen state's SolicitaUsuario is set.
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas


Namespace Brivitia.SiCAP.Win
Public Class NovedadesDetalle
    Inherits BaseDetalle

#Region "Campos"
    Private _publicos As Publicos
    ''' <summary>
    ''' Starts True so the SelectedIndexChanged handlers ignore the events raised while combos are
    ''' filled, bound and preset. It is cleared only when OnLoad finishes without an exception.
    ''' </summary>
    Private _estaCargando As Boolean = True
#End Region


#Region "Contructores"

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Novedad)
        MyBase.New()
        InitializeComponent()
        _entidad = entidad
    End Sub

#End Region

#Region "Metodos"

#Region "Metodos Generador - Base Detalle"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            _publicos = New Publicos
            _publicos.CargaComboAreasComunes(cboAreaComun)
            _publicos.CargaComboPorterias(cboPorteria)
            _publicos.CargaComboNovedadesEstados(cboEstado)
            _publicos.CargaComboUsuarios(cboUsuario)


            _liSources.Add("AreaComun", DirectCast(_entidad, Novedad).AreaComun)
            _liSources.Add("Porteria", DirectCast(_entidad, Novedad).Porteria)
            _liSources.Add("NovedadEstado", DirectCast(_entidad, Novedad).NovedadEstado)
    
            Me.BindearControles(_entidad, _liSources)

            ' CargarValoresIniciales runs while _estaCargando is still True, so the combo values
            ' it sets are not copied into the entity by the handlers.
            If Me.StateForm = StateForm.Alta Then
                CargarValoresIniciales()
                txtIdNovedad.Focus()
            End If
            _estaCargando = False
        Catch ex As Exception
            ' Any failure while loading or binding shows the message and closes the form instead
            ' of leaving it half-loaded.
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.Close()
        End Try
    End Sub

    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.Novedades
    End Function

    Protected Overrides Function ValidarDetalle() As String
        Dim message As String = ""

        ' An empty string means valid. If the state requires a user and none is selected, that is
        ' an error. If the state forbids a user and one is selected, the assignment is cleared but
        ' an error is still returned, so that save attempt is blocked.
        If DirectCast(cboEstado.SelectedItem, NovedadEstado).SolicitaUsuario And cboUsuario.SelectedIndex = -1 Then
            cboUsuario.Focus()
            Return "Debe indicar un Usuario para el Estado seleccionado."
        ElseIf Not DirectCast(cboEstado.SelectedItem, NovedadEstado).SolicitaUsuario And cboUsuario.SelectedIndex >= 0 Then
            DirectCast(_entidad, Novedad).UsuarioAsignado = String.Empty
            cboUsuario.SelectedIndex = -1
            cboUsuario.Focus()
            Return "NO Ddbe indicar un Usuario para el Estado seleccionado."
        End If
  
        Return message

    End Function

    Private Sub cboAreaComun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAreaComun.SelectedIndexChanged
        If Not _estaCargando Then
            If cboAreaComun.SelectedIndex <> -1 Then
                DirectCast(_entidad, Novedad).AreaComun.IdAreaComun = cboAreaComun.SelectedValue.ToString
            End If
        End If
    End Sub

    Private Sub cboPorteria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPorteria.SelectedIndexChanged
        If Not _estaCargando Then
            If cboPorteria.SelectedIndex <> -1 Then
                DirectCast(_entidad, Novedad).Porteria.IdPorteria = cboPorteria.SelectedValue.ToString
            End If
        End If
    End Sub
  
    ''' <summary>
    ''' Changing the state stamps FechaEstado. When the new state does not ask for a user, the
    ''' assignment is cleared, and the resulting -1 index is ignored by cboUsuario's handler.
    ''' </summary>
    Private Sub cboEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEstado.SelectedIndexChanged
        If Not _estaCargando Then
            If cboEstado.SelectedIndex <> -1 Then
                DirectCast(_entidad, Novedad).NovedadEstado.IdEstadoNovedad = cboEstado.SelectedValue.ToString
                DirectCast(_entidad, Novedad).FechaEstado = Date.Now
                If Not DirectCast(cboEstado.SelectedItem, NovedadEstado).SolicitaUsuario Then
                    DirectCast(_entidad, Novedad).UsuarioAsignado = String.Empty
                    cboUsuario.SelectedIndex = -1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Assigning a user also counts as a state change, so FechaEstado is refreshed.
    ''' </summary>
    Private Sub cboUsuario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboUsuario.SelectedIndexChanged
        If Not _estaCargando Then
            If cboUsuario.SelectedIndex <> -1 Then
                DirectCast(_entidad, Novedad).UsuarioAsignado = cboUsuario.SelectedValue.ToString
                DirectCast(_entidad, Novedad).FechaEstado = Date.Now
            End If
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' The form closes only when the base class reports no error; otherwise it stays open for
        ' correction.
        If Not HayError Then
            Me.Close()
        End If
        txtIdNovedad.Focus()
        
    End Sub

    Private Sub CargarValoresIniciales()
        dtpFechaNovedad.Value = Date.Now
        DirectCast(_entidad, Novedad).FechaNovedad = dtpFechaNovedad.Value
        DirectCast(_entidad, Novedad).FechaAlta = Date.Now
        DirectCast(_entidad, Novedad).Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
        DirectCast(_entidad, Novedad).FechaEstado = Date.Now

        cboAreaComun.SelectedIndex = -1

        ' The default gate comes from the Pc record looked up by this machine's name.
        Dim Pc As Brivitia.SiCAP.Entidades.Pc = New PCs().GetUna(My.Computer.Name)
        cboPorteria.SelectedValue = Pc.Porteria.IdPorteria

        cboEstado.SelectedValue = "SINASIGNAR"

        cboUsuario.SelectedIndex = -1

        CargarProximoNumero()

    End Sub

    Private Sub CargarProximoNumero()

        ' The proposed id is the highest existing id plus one, e.g. a maximum of 41 shows 42. It
        ' is computed at load time and is not reserved.
        Dim IdMaximo As Long = New Reglas.Novedades().GetIdMaximo + 1
        txtIdNovedad.Text = IdMaximo.ToString()

    End Sub

#End Region

#End Region
End Class
End Namespace
