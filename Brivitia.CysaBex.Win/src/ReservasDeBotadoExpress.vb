' Runs a form for a quick launch booking: the user picks a vessel, then a client and a helmsman,
' then a destination, and saves. Picking a vessel checks its debt status. A red status blocks the
' rest of the flow, and any other status enables the client search. Picking a client usually also
' fills in the helmsman. Saving first validates the destination, the helmsman's licence and the
' vessel's bed and restrictions. It then inserts the booking, shows the pending-launches dialog
' and prints the launch ticket, all using the same timestamp. _cargandoPantalla, _idEmbarcacion,
' _idCliente and _idTimonel carry state between these steps.
Imports Brivitia.Controles
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Reglas

Public Class ReservasDeBotadoExpress

  Private _publicos As Publicos

#Region "Atributos"
  ''' <summary>
  ''' Stays True until OnLoad finishes, so cmbDestinos_SelectedIndexChanged ignores the index
  ''' changes made while the form is being set up.
  ''' </summary>
  Private _cargandoPantalla As Boolean = True
  ''' <summary>
  ''' These values are compared with the setting returned by Reglas.Publicos.PermiteVtoCarnetTimonel
  ''' in ValidarReserva. Any other setting lets an expired licence through without a message.
  ''' </summary>
  Private Const CarnetVtoTimonel_NOPERMITIR As String = "NOPERMITIR"
  Private Const CarnetVtoTimonel_AVISARPERMITIR As String = "AVISARPERMITIR"
  Private _cargos As DataTable
  Private _embarcaciones As DataTable
#End Region

#Region "Propiedades"
  Public Property CerrarAutomaticamente As Boolean = False
  ''' <summary>
  ''' The ids below are filled by the search selections and read by GrabarReserva. LimpiarCampos
  ''' does not reset them.
  ''' </summary>
  Private _idCliente As Long = 0
  Private _idEmbarcacion As Long = 0
  Private _idTimonel As Long = 0

  ''' <summary>
  ''' Holds the form's own back colour, so the status label can return to a neutral colour when the
  ''' fields are cleared.
  ''' </summary>
  Private _colorDefault As Color

  Public Property Reserva As Brivitia.CysaBex.Entidades.Reserva
#End Region

#Region "Eventos"
  ''' <summary>
  ''' Setup happens in this order: load the destinations, neutralise the status label, disable and
  ''' clear the client search, clear the fields, and only then lower the loading flag.
  ''' </summary>
  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
    MyBase.OnLoad(e)
    Me.TryCatched(
      Sub()
        _publicos = New Publicos
        _publicos.CargaComboDestinos(Me.cmbDestinos)
        Me.cmbDestinos.SelectedIndex = 0
        _colorDefault = Me.BackColor
        Me.lblSemaforoColorEmb.BackColor = _colorDefault
        Me.lblSemaforoColorEmb.Tag = Nothing
        Me.txtFechaVencimiento.Formato = "dd/MM/yyyy"

        Me.HabilitaBusquedaCliente(False)
        LimpiarCampos()
        Me._cargandoPantalla = False
      End Sub)
  End Sub

  ''' <summary>
  ''' F4 saves only while the save button is visible, so a vessel with red status cannot be saved by
  ''' keyboard either. F5 clears the form. Handled keys return True so they are not passed on.
  ''' </summary>
  Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
    Select Case keyData
      Case Keys.F4 : If btnGrabar.Visible Then btnGrabar.PerformClick()
      Case Keys.F5 : Me.tsbRefrescar.PerformClick()
      Case Else : Return MyBase.ProcessCmdKey(msg, keyData)
    End Select
    Return True
  End Function

  Private Sub ReservasDeBotadoExpress_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
    Me.TryCatched(
      Sub()
        Me.bscNombreEmbarcacion.Focus()
      End Sub)
  End Sub

  ''' <summary>
  ''' Returns the form to its starting state. The client and helmsman searches are disabled again
  ''' and stay so until a vessel passes the debt check.
  ''' </summary>
  Private Sub tsbRefrescar_Click(sender As System.Object, e As System.EventArgs) Handles tsbRefrescar.Click
    Me.TryCatched(
      Sub()
        Me.LimpiarCampos()
        Me.HabilitaBusquedaCliente(False)
        Me.btnGrabar.Visible = False
        tsbCancelar.Enabled = False
      End Sub)
  End Sub

  ''' <summary>
  ''' Both the button and the toolbar item go through ProcesoGrabaReserva. The toolbar path does not
  ''' depend on whether the button is visible.
  ''' </summary>
  Private Sub btnGrabar_Click(sender As System.Object, e As System.EventArgs) Handles btnGrabar.Click
    Me.TryCatched(
      Sub()
        Me.ProcesoGrabaReserva()
      End Sub)
  End Sub

  Private Sub tsbGrabar_Click(sender As System.Object, e As System.EventArgs) Handles tsbGrabar.Click
    Me.TryCatched(
      Sub()
        Me.ProcesoGrabaReserva()
      End Sub)
  End Sub

  Private Sub tsbCancelar_Click(sender As System.Object, e As System.EventArgs) Handles tsbCancelar.Click
    Me.TryCatched(
      Sub()
        Me.CancelarReserva()
      End Sub,
      Sub(owner)
        btnGrabar.Visible = True
      End Sub)
  End Sub

  Private Sub tsbCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCerrar.Click
    Me.TryCatched(
      Sub()
        Me.Close()
      End Sub)
  End Sub
#End Region

#Region "Busqueda de Embarcacion"
  Private Sub bscCodigoEmbarcacion_BuscadorClick() Handles bscCodigoEmbarcacion.BuscadorClick
    Me.TryCatched(
      Sub()
        _publicos.PreparaGrillaEmbarcaciones(bscCodigoEmbarcacion)
        bscCodigoEmbarcacion.Datos = New Reglas.Embarcaciones().GetPorCodigo(bscCodigoEmbarcacion.Text)
      End Sub)
  End Sub

  Private Sub bscNombreEmbarcacion_BuscadorClick() Handles bscNombreEmbarcacion.BuscadorClick
    Me.TryCatched(
      Sub()
        _publicos.PreparaGrillaEmbarcaciones(bscNombreEmbarcacion)
        bscNombreEmbarcacion.Datos = New Reglas.Embarcaciones().GetFiltradoPorNombre(bscNombreEmbarcacion.Text)
      End Sub)
  End Sub

  ''' <summary>
  ''' One handler serves both vessel searches, so picking a vessel by code or by name leads to the
  ''' same load and debt check.
  ''' </summary>
  Private Sub bscCodigoEmbarcacion_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscCodigoEmbarcacion.BuscadorSeleccion, bscNombreEmbarcacion.BuscadorSeleccion
    Me.TryCatched(
      Sub()
        If Not e.FilaDevuelta Is Nothing Then Me.CargarEmbarcacion(e.FilaDevuelta)
      End Sub)
  End Sub
#End Region

#Region "Busqueda de Cliente"
  Private Sub bscCodigoCliente_BuscadorClick() Handles bscCodigoCliente.BuscadorClick
    Me.TryCatched(
      Sub()
        _publicos.PreparaGrillaClientes2(bscCodigoCliente)
        ' Client searches are limited to the selected vessel's _idEmbarcacion. A code that is not
        ' a number is searched as 0.
        bscCodigoCliente.Datos = New Reglas.Clientes().GetFiltradoPorCodigoEmbarcacion(bscCodigoCliente.Text.ValorNumericoPorDefecto(0L), _idEmbarcacion)
      End Sub)
  End Sub

  Private Sub bscNombreCliente_BuscadorClick() Handles bscNombreCliente.BuscadorClick
    Me.TryCatched(
      Sub()
        _publicos.PreparaGrillaClientes2(bscNombreCliente)
        bscNombreCliente.Datos = New Reglas.Clientes().GetFiltradoPorNombreEmbarcacion(bscNombreCliente.Text, _idEmbarcacion)
      End Sub)
  End Sub

  ''' <summary>
  ''' If loading the chosen client fails, the error is shown and the whole form is cleared through
  ''' the refresh button.
  ''' </summary>
  Private Sub bscCodigoCliente_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscCodigoCliente.BuscadorSeleccion, bscNombreCliente.BuscadorSeleccion
    Me.TryCatched(
      Sub()
        If Not e.FilaDevuelta Is Nothing Then Me.CargarDatosCliente(e.FilaDevuelta)
      End Sub,
      Sub(owner, ex)
        ShowError(ex)
        tsbRefrescar.PerformClick()
      End Sub)
  End Sub
#End Region

#Region "Busqueda de Timonel"
  Private Sub bscCodigoTimonel_BuscadorClick() Handles bscCodigoTimonel.BuscadorClick
    Me.TryCatched(
      Sub()
        _publicos.PreparaGrillaClientes2(bscCodigoTimonel)
        ' A code that is not a number becomes -1 here, while the client search uses 0. The second
        ' argument is True in both branches below.
        Dim codigoTim As Long = bscCodigoTimonel.Text.ValorNumericoPorDefecto(-1L)
        ' When the settings allow a helmsman without a licence, any client can be searched.
        ' Otherwise the search uses the helmsman-specific filter.
        If Publicos.ReservaPermiteTimonelSinCarnet Then
          bscCodigoTimonel.Datos = New Reglas.Clientes().GetFiltradoPorCodigo(codigoTim, True)
        Else
          bscCodigoTimonel.Datos = New Reglas.Clientes().GetFiltradoPorCodigoTimonel(codigoTim, True)
        End If
      End Sub)
  End Sub

  Private Sub bscNombreTimonel_BuscadorClick() Handles bscNombreTimonel.BuscadorClick
    Me.TryCatched(
      Sub()
        _publicos.PreparaGrillaClientes2(bscNombreTimonel)
        If Publicos.ReservaPermiteTimonelSinCarnet Then
          bscNombreTimonel.Datos = New Reglas.Clientes().GetFiltradoPorNombre(bscNombreTimonel.Text)
        Else
          bscNombreTimonel.Datos = New Reglas.Clientes().GetFiltradoPorNombreTimonel(bscNombreTimonel.Text)
        End If
      End Sub)
  End Sub

  Private Sub bscCodigoTimonel_BuscadorSeleccion(sender As Object, e As BuscadorEventArgs) Handles bscCodigoTimonel.BuscadorSeleccion, bscNombreTimonel.BuscadorSeleccion
    Me.TryCatched(
      Sub()
        If Not e.FilaDevuelta Is Nothing Then
          Me.CargarDatosTimonel(e.FilaDevuelta)
        End If
      End Sub)
  End Sub
#End Region

  ''' <summary>
  ''' The free-text destination is enabled only when the selected Destino has EsLibre set.
  ''' ValidarReserva then requires that text.
  ''' </summary>
  Private Sub cmbDestinos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDestinos.SelectedIndexChanged
    Me.TryCatched(
      Sub()
        'Habilito el destino libre si el destino elegido es Libre
        If Not _cargandoPantalla Then
          If Me.cmbDestinos.SelectedIndex <> -1 Then
            Me.txtDestinoLibre.Enabled = cmbDestinos.ItemSeleccionado(Of Brivitia.Entidades.Destino)().EsLibre
            Me.txtDestinoLibre.Select()
          Else
            Me.txtDestinoLibre.Enabled = False
          End If
        End If
      End Sub)
  End Sub

#Region "Procesos"

  ''' <summary>
  ''' The client and helmsman search boxes are cleared separately by HabilitaBusquedaCliente, which
  ''' the callers run alongside this method.
  ''' </summary>
  Private Sub LimpiarCampos()
    Me.lblSemaforoColorEmb.BackColor = Me._colorDefault
    Me.lblIdReserva.Visible = False
    Me.txtIdReserva.Visible = False
    Me.txtIdReserva.Text = "0"
    Me.cmbDestinos.SelectedIndex = 0
    Me.txtDestinoLibre.Text = String.Empty
    Me.txtTipoTimonel.Text = String.Empty
    Me.txtNroCarnet.Text = String.Empty
    Me.txtFechaVencimiento.Text = String.Empty
    Me.bscCodigoEmbarcacion.Text = String.Empty
    Me.bscNombreEmbarcacion.Text = String.Empty
    Me.bscNombreEmbarcacion.Focus()
  End Sub

  ''' <summary>
  ''' Takes the chosen grid row, stores the vessel id and runs the debt check. Only a vessel that
  ''' passes the check enables the client search.
  ''' </summary>
  Private Sub CargarEmbarcacion(ByVal dr As DataGridViewRow)
    Me.bscCodigoEmbarcacion.Text = dr.Cells("CodigoEmbarcacion").Value.ToString
    Me.bscNombreEmbarcacion.Text = dr.Cells("NombreEmbarcacion").Value.ToString

    Me._idEmbarcacion = Long.Parse(dr.Cells("IdEmbarcacion").Value.ToString())

    If CargarSemaforoDeDeudaEmbarcacion(Long.Parse(dr.Cells("IdEmbarcacion").Value.ToString())) Then
      Me.HabilitaBusquedaCliente(True)

      ' If exactly one client is linked to this vessel, the client search is run automatically, so
      ' the user does not have to search. Otherwise focus waits in the client code box.
      If New Reglas.Clientes().GetFiltradoPorCodigoEmbarcacion(0, _idEmbarcacion).Rows.Count = 1 Then
        Me.bscCodigoCliente.PresionarBoton()
      Else
        Me.bscCodigoCliente.Focus()
      End If
    End If
  End Sub

  ''' <summary>
  ''' Returns False only when the status ends up red. The label starts green and stays green when
  ''' the id is 0 or less, when the balance query does not return exactly one row, or when that
  ''' balance is not above 0. For example, a single row with Saldo 0 gives green and True.
  ''' </summary>
  Private Function CargarSemaforoDeDeudaEmbarcacion(ByVal idEmbarcacion As Long) As Boolean
    'Cargar Semaforo de Deudas
    Me.lblSemaforoColorEmb.BackColor = Color.Green
    Me.lblSemaforoColorEmb.Tag = Nothing

    If idEmbarcacion > 0 Then
      Dim saldos As DataTable = New Brivitia.Reglas.CuentasCorrientesPagos().GetSaldosCtaCte(Nothing, 0, Nothing, idEmbarcacion)

      If saldos.Rows.Count = 1 Then
        If Decimal.Parse(saldos.Rows(0).Item("Saldo").ToString) > 0 Then
          Dim controlReservas As New Brivitia.CysaBex.Cliente.Reservas
          Me.lblSemaforoColorEmb.Text = String.Empty
          ' The label's Tag keeps the raw status code. A code not matched below shows blue, which
          ' does not block the booking.
          Dim semaforo As String = controlReservas.GetSemaforoPorDeudaEmbarcacion(Usuario.Actual.Sucursal.IdSucursal, _idEmbarcacion)

          Me.lblSemaforoColorEmb.Tag = semaforo
          Select Case semaforo
            Case "RESERVASEMAFOROVERDE" : Me.lblSemaforoColorEmb.BackColor = Color.Green
            Case "RESERVASEMAFOROAMARILLO" : Me.lblSemaforoColorEmb.BackColor = Color.Yellow
            Case "RESERVASEMAFOROAROJO" : Me.lblSemaforoColorEmb.BackColor = Color.Red
            Case Else : Me.lblSemaforoColorEmb.BackColor = Color.Blue
          End Select
        End If
      End If
    End If

    'ACTIVAR GRABAR y BOTADO EXPRESS
    btnGrabar.Visible = Me.lblSemaforoColorEmb.BackColor <> Color.Red

    ' On red, the timonel, save and destination controls are disabled and the user is warned
    ' before False stops CargarEmbarcacion.
    If lblSemaforoColorEmb.BackColor = Color.Red Then
      HabilitarReserva(False)
      MessageBox.Show("La Embarcacion seleccionada tiene deudas que impiden la solicitud. Por favor Contactarse con Administracion.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
      Return False
    Else
      HabilitarReserva(True)
      Return True
    End If
  End Function

  ''' <summary>
  ''' If the row has a helmsman type, or the settings allow a helmsman without a licence, the
  ''' client's own code is put in the helmsman search and that search is run. The client then
  ''' becomes the default helmsman.
  ''' </summary>
  Private Sub CargarDatosCliente(ByVal dr As DataGridViewRow)
    bscCodigoCliente.Text = dr.Cells("CodigoCliente").Value.ToString
    bscNombreCliente.Text = dr.Cells("NombreCliente").Value.ToString
    _idCliente = Long.Parse(dr.Cells("IdCliente").Value.ToString())

    'LLENO DE UNA VEZ LOS DATOS DEL TIMONEL SI TIENE CARNET, POR DEFAULT EL CLIENTE VALIDO A SU TIMONEL
    If Not String.IsNullOrEmpty(dr.Cells("IdTipoTimonel").Value.ToString) Or Publicos.ReservaPermiteTimonelSinCarnet Then
      bscCodigoTimonel.Text = dr.Cells("CodigoCliente").Value.ToString
      bscCodigoTimonel.PresionarBoton()
    Else
      'completa primero al cliente para tomar el mismo como timonel
      bscCodigoTimonel.Focus()
    End If
  End Sub

  ''' <summary>
  ''' Unlike HabilitaBusquedaCliente, this method only toggles the controls and leaves their
  ''' contents alone.
  ''' </summary>
  Private Sub HabilitarReserva(ByVal habilitar As Boolean)
    Me.bscCodigoTimonel.Enabled = habilitar
    Me.bscNombreTimonel.Enabled = habilitar
    Me.btnGrabar.Enabled = habilitar
    Me.cmbDestinos.Enabled = habilitar
  End Sub

  ''' <summary>
  ''' Clears and toggles the client and helmsman searches and the destination together. Any change
  ''' of vessel therefore drops an earlier client or helmsman choice.
  ''' </summary>
  Private Sub HabilitaBusquedaCliente(ByVal habilitar As Boolean)
    Me.bscCodigoCliente.Enabled = habilitar
    Me.bscCodigoCliente.Text = String.Empty
    Me.bscNombreCliente.Enabled = habilitar
    Me.bscNombreCliente.Text = String.Empty

    Me.bscCodigoTimonel.Enabled = habilitar
    Me.bscCodigoTimonel.Text = String.Empty
    Me.bscNombreTimonel.Enabled = habilitar
    Me.bscNombreTimonel.Text = String.Empty

    Me.cmbDestinos.Enabled = habilitar
    Me.cmbDestinos.SelectedIndex = 0
  End Sub

  ''' <summary>
  ''' The licence fields are filled only when the row has a helmsman type. Otherwise they are
  ''' cleared, and the empty expiry date is then treated as expired by ValidarReserva.
  ''' </summary>
  Private Sub CargarDatosTimonel(ByVal dr As DataGridViewRow)
    Me.bscCodigoTimonel.Text = dr.Cells("CodigoCliente").Value.ToString
    Me.bscNombreTimonel.Text = dr.Cells("NombreCliente").Value.ToString
    If Not String.IsNullOrWhiteSpace(dr.Cells("IdTipoTimonel").Value.ToString) Then
      Me.txtTipoTimonel.Text = dr.Cells("NombreTipoTimonel").Value.ToString
      Me.txtNroCarnet.Text = dr.Cells("NumeroCarnetTimonel").Value.ToString
      Me.txtFechaVencimiento.Text = DateValue(dr.Cells("FechaVtoCarnet").Value.ToString)
    Else
      Me.txtTipoTimonel.Text = String.Empty
      Me.txtNroCarnet.Text = String.Empty
      Me.txtFechaVencimiento.Text = String.Empty
    End If

    _idTimonel = Long.Parse(dr.Cells("IdCliente").Value.ToString())
    btnGrabar.Select()
  End Sub

  Private Sub CancelarReserva()
  End Sub

  ''' <summary>
  ''' Any exception from validating, inserting, the dialog or printing is shown as a message. In
  ''' every case the save button is made visible again, even after a successful save's refresh has
  ''' hidden it.
  ''' </summary>
  Private Sub ProcesoGrabaReserva()
    Try
      Me.Cursor = Cursors.WaitCursor
      GrabarReserva()
    Catch ex As Exception
      MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
    Finally
      Me.Cursor = Cursors.Default
      Me.btnGrabar.Visible = True
    End Try
  End Sub

  ''' <summary>
  ''' Does nothing when validation fails. Otherwise the booking is inserted before the dialog and
  ''' the printing, so a later failure leaves the booking already stored.
  ''' </summary>
  Private Sub GrabarReserva()
    If ValidarReserva() Then
      Dim controlReservas As New Brivitia.CysaBex.Cliente.Reservas

      'GENERO LA RESERVA
      Dim r As New Brivitia.CysaBex.Entidades.Reserva
      r.Embarcacion.IdEmbarcacion = _idEmbarcacion
      r.Cliente.IdCliente = _idCliente
      ' A quick booking always departs now, with one passenger, and is saved as effective and
      ' active.
      r.CantidadPasajeros = 1

      Dim ahora As DateTime = Date.Now
      r.FechaHoraSalida = ahora
      ' The return time is the last second of the day ReservaCantidadDiasLlegada days from today.
      ' For example, with 2 days and today the 10th: 10th + 2 = 12th at 00:00, + 1 day = 13th at
      ' 00:00, - 1 second = 12th at 23:59:59.
      r.FechaHoraLlegada = Date.Today.AddDays(Publicos.ReservaCantidadDiasLlegada).AddDays(1).AddSeconds(-1)
      ' SelectedValue has already been checked for Nothing by ValidarReserva, and it has to parse
      ' as a Short.
      r.DestinoENT.IdDestino = Short.Parse(Me.cmbDestinos.SelectedValue.ToString)
      r.DestinoLibre = Me.txtDestinoLibre.Text
      r.EsEfectiva = True
      r.Estado = "ACTIVA"
      r.Activo = True
      r.Timonel.IdCliente = _idTimonel
      r.Usuario = Usuario.Actual.Nombre
      controlReservas.Insertar(r)

      'CARGO BOTADOS PENDIENTES PARA BOTADO EXPRESS
      Dim ctrlEmbarcaciones As New Reglas.Embarcaciones
      Dim ctrlNaves As New Brivitia.Reglas.Naves
      Dim emb = ctrlEmbarcaciones.GetUno(_idEmbarcacion)
      ctrlNaves.GetUno(emb.Cama.IdNave)

      ' The same `ahora` used as the departure time is passed here, so the pending launches shown
      ' match the booking just inserted.
      Using bp = New BotadosPendientes(ahora, emb.Cama.IdNave, emb.IdEmbarcacion)
        bp.Owner = Me
        bp.ShowDialog()
      End Using

      'BOTADO Express
      Dim impresion As New ImpresionBotadoExpress
      impresion.ImprimeBotado(r)

      'permite volver a cargar otra reserva sin cerrar la ventana a menos que se seleccione el check
      Me.tsbRefrescar.PerformClick()

      ' After the refresh the form is ready for another booking. It closes only when
      ' CerrarAutomaticamente is set by the caller.
      If CerrarAutomaticamente Then
        Me.Close()
      End If
    End If

  End Sub

#End Region

#Region "Validaciones"
  ''' <summary>
  ''' Checks run in order and stop at the first failure, which focuses the control involved:
  ''' destination, free-text destination when it is enabled, a helmsman chosen from either search,
  ''' licence expiry, and then vessel rules.
  ''' </summary>
  Private Function ValidarReserva() As Boolean
    Dim sistema = Publicos.GetSistema
    Dim fechaHoyMasDias As Date = Date.Today.AddDays(Publicos.ReservaCantidadDiasLlegada).AddDays(1).AddSeconds(-1)

    If cmbDestinos.SelectedValue Is Nothing Then
      MessageBox.Show("Debe Informar un Destino.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
      Me.cmbDestinos.Focus()
      Return False
    ElseIf Me.txtDestinoLibre.Enabled And String.IsNullOrEmpty(Me.txtDestinoLibre.Text.Trim) Then
      MessageBox.Show("Debe Informar un Destino Libre.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
      Me.txtDestinoLibre.Focus()
      Return False
    ElseIf Me.bscCodigoTimonel.Selecciono = False And Me.bscNombreTimonel.Selecciono = False Then
      MessageBox.Show("Debe Ingresar un Timonel.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
      Me.bscCodigoTimonel.Focus()
      Return False
    Else

      Dim vtoCarnetTimonel As Date
      ' Without a valid date the expiry stays at the default Date value. Today is always later
      ' than that, so a helmsman with no licence date is handled like an expired licence.
      If Not IsDate(Me.txtFechaVencimiento.Text) Then
        vtoCarnetTimonel = Nothing
      Else
        vtoCarnetTimonel = DateValue(Me.txtFechaVencimiento.Text)
      End If

      'Verificar que el Timonel posea el Carnet Vigente
      If Today > vtoCarnetTimonel Then
        'Si tiene el Carnet Vencido
        Select Case Reglas.Publicos.PermiteVtoCarnetTimonel()
          Case CarnetVtoTimonel_NOPERMITIR 'Lanza mensaje y no deja Reservar
            ShowMessage("El Cliente posee Carnet de Timonel Vencido.  Por favor Contactarse con Administracion.")
            Me.bscCodigoTimonel.Focus()
            Return False
          Case CarnetVtoTimonel_AVISARPERMITIR 'Avisa y Permite reservar con el Carnet Vencido
            ShowMessage("ATENCION: El Cliente posee Carnet de Timonel Vencido.")
        End Select
      End If

      Dim emb = New Reglas.Embarcaciones().GetUno(_idEmbarcacion)
      ' An IdCama of 0 means the vessel has no bed assigned, and the booking is rejected.
      If emb.Cama.IdCama = 0 Then
        MessageBox.Show("La embarcacion no posee Cama asignada.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Return False

      ElseIf emb.BotadoRestringidoPrefectura AndAlso
             ShowPregunta(String.Format("La embarcacion seleccionada tiene restringido el botado por Prefectura.{0}{0}" &
                                        "¿Desea botar la misma de todas maneras?.", Environment.NewLine)) = DialogResult.No Then
        Return False

      ElseIf emb.TieneObservacionesTurno Then
        Dim mensaje As New System.Text.StringBuilder("La embarcación seleccionada tiene las siguientes observaciones")
        mensaje.AppendLine().AppendLine()
        mensaje.AppendFormatLine("   {0}", emb.ObservacionesTurno)
        If emb.BloqueaTurno Then
          ShowMessage(mensaje.ToString())
          Return False
        Else
          mensaje.AppendLine()
          mensaje.AppendFormatLine("¿Desea botar la misma de todas maneras?")
          If ShowPregunta(mensaje.ToString()) = DialogResult.No Then
            Return False
          End If
        End If

      End If

      Return True
    End If
  End Function
#End Region

End Class
