' Prepares a client entity on the client detail form just before it is saved. On load it runs
' CargarPantalla through TryCatched, passing a callback that refreshes the observation character
' counter. Aceptar copies dates, helmsman data, grid rows for vessels, actions and beds, the first
' address row and the accounting account onto the entity in _entidad, and then calls the base
' Aceptar. If the duplicate document check is on and the user declines its warning, Aceptar sets
' HayError and returns before any copying or the base call.
Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones
Imports System.Text

Partial Public Class ClientesDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle

    Protected WithEvents txtNivelAutorizacion As Brivitia.Controles.TextBox


    ''' <summary>
    ''' Me.New() runs the parameterless constructor first, so the entity is stored on a form that is
    ''' already initialized.
    ''' </summary>
    Sub New(ByVal entidad As Entidades.Cliente)
        Me.New()

        _entidad = entidad

    End Sub


    Dim _cargandoPantalla As Boolean = True

    Private _datosTemporales(0 To 4) As String
    ''' <summary>
    ''' _SolicitaResponsableCargos starts False, which makes Aceptar write False to
    ''' ResponsableCargos instead of reading the vessel grid cell.
    ''' </summary>
    Dim _SolicitaResponsableCargos As Boolean = False, _soloProvinciasClienteEmpresa As Boolean = True

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.TryCatched(AddressOf CargarPantalla,
                      Sub(f As Form)
                          MuestraCantidadCaracteres()
                      End Sub)
    End Sub

    Private Sub MuestraCantidadCaracteres()
        ' _cuentaCaracteres takes the current length as {0} and the limit as {1}, for example 25
        ' and 500.
        lblCuentaCaracteres.Text = String.Format(_cuentaCaracteres, txtObservacion.Text.Length, txtObservacion.MaxLength)
    End Sub


    ''' <summary>
    ''' Supplies the Clientes rules object that the base detail form works with.
    ''' </summary>
    Protected Overrides Function GetReglas() As CysaBex.Cliente.BaseCliente
        Return New CysaBex.Cliente.Clientes
    End Function

    Protected Overrides Sub Aceptar()

        ' Temporary data is saved first, while the controls still hold what the user typed.
        If chkMantenerAbierta.Checked Then guardarDatosTemporales()

        ' Only clears the date when the picker is unchecked; a checked picker's value is not
        ' copied here.
        If Not dtpFechaFirmaMandato.Checked Then
            Cliente.FechaFirmaMandato = Nothing
        End If

        If chbFechaVtoCredencial.Checked Then
            Cliente.FechaVtoCredencial = dtpFechaVtoCredencial.Value
        Else
            Cliente.FechaVtoCredencial = Nothing
        End If

        ' Helmsman type, card number and expiry are written only when the box is checked and a
        ' type is selected; otherwise the entity keeps its previous values.
        If Me.chbTimonel.Checked = True AndAlso cmbTipoTimonel.SelectedIndex >= 0 Then
            Me.Cliente.TipoTimonel.IdTipoTimonel = Integer.Parse(Me.cmbTipoTimonel.SelectedValue.ToString)
            Me.Cliente.NumeroCarnetTimonel = txtNumeroCarnet.Text.ToString
            Me.Cliente.FechaVtoCarnet = dtpFechaVtoCarnet.Value
        End If

        ' The check is skipped when the rule is off or the document number yields 0.
        If Reglas.Publicos.ClienteControlaDNIyCategoria AndAlso txtNroDoc.Text.ValorNumericoPorDefecto(Of Long)(0L) <> 0 Then
            With New Brivitia.Reglas.Clientes().GetClientesLiviando(cmbTipoDoc.ValorSeleccionado(Of String),
                                                                 txtNroDoc.Text.ValorNumericoPorDefecto(Of Long)(0L))

                ' On a new client the id is 0, so every match counts as another client; when
                ' editing, the client's own record is excluded.
                Dim idClienteActual = If(StateForm = Brivitia.Win.StateForm.Alta, 0, Me.Cliente.IdCliente)
                Dim idCategoriaCliente = cmbCategorias.ValorSeleccionado(Of Integer)()

                'si existe otro cliente (idcliente distinto) con el mismo documento y categoria, se advierte.
                If .Exists(Function(p) p.IdCliente <> idClienteActual AndAlso p.IdClienteCategoria = idCategoriaCliente) Then
                    Dim msg As New StringBuilder
                    msg.AppendFormatLine("Los siguientes clientes ya están cargados con {0} {1} y categoría {2}", cmbTipoDoc.ValorSeleccionado(Of String), txtNroDoc.Text.ValorNumericoPorDefecto(Of Long)(0L), cmbCategorias.Text) _
                       .AppendLine()
                    ' Uses the same filter as the Exists test, so the message lists exactly the
                    ' clients that triggered it, one per line.
                    .Where(Function(p) p.IdCliente <> idClienteActual AndAlso p.IdClienteCategoria = idCategoriaCliente).ToList() _
                        .ForEach(Sub(p)
                                     msg.AppendFormatLine(p.ToString())
                                 End Sub)
                    msg.AppendLine().AppendFormat("¿Desea continuar?")
                    ' Answering No stops the save, so the entity is left as it was before this
                    ' method ran.
                    If ShowPregunta(msg.ToString()) = Windows.Forms.DialogResult.No Then
                        Me.txtNroDoc.Focus()
                        Me.HayError = True
                        Return
                    End If

                End If
            End With

        End If


        Dim embCliEntidades As New List(Of EmbarcacionCliente)
        ' Every grid row becomes a new EmbarcacionCliente, and the resulting list replaces the
        ' entity's Embarcaciones.
        For Each fila As UltraGridRow In dgvEmbarcaciones.Rows
            With dgvEmbarcaciones.FilaSeleccionada(Of DataRow)(fila)
                Dim embCli As New EmbarcacionCliente
                embCli.IdEmbarcacion = .Field(Of Long)(EmbarcacionCliente.Columnas.IdEmbarcacion.ToString)
                embCli.IdCliente = DirectCast(_entidad, Entidades.Cliente).IdCliente
                embCli.Tipo = .Field(Of String)(EmbarcacionCliente.Columnas.Tipo.ToString)

                If _SolicitaResponsableCargos Then
                    embCli.ResponsableCargos = .Field(Of Boolean)(EmbarcacionCliente.Columnas.ResponsableCargos.ToString)
                Else
                    embCli.ResponsableCargos = False
                End If
                embCli.Activo = .Field(Of Boolean)(EmbarcacionCliente.Columnas.Activo.ToString)
                embCli.Observacion = .Field(Of String)(EmbarcacionCliente.Columnas.Observacion.ToString)
                embCliEntidades.Add(embCli)
            End With
        Next

        DirectCast(Me._entidad, Entidades.Cliente).Actividades = _actividades
        DirectCast(Me._entidad, Entidades.Cliente).Embarcaciones = embCliEntidades

        Dim acciones As New List(Of AccionCliente)
        For Each fila As UltraGridRow In dgvAcciones.Rows
            Dim dr As New AccionCliente
            ' Long.Parse throws if the cell is empty or not numeric.
            dr.IdAccion = Long.Parse(fila.Cells(AccionCliente.Columnas.IdAccion.ToString).Value.ToString())
            dr.IdCliente = DirectCast(_entidad, Entidades.Cliente).IdCliente
            dr.Tipo = fila.Cells(AccionCliente.Columnas.Tipo.ToString).Value.ToString()
            acciones.Add(dr)

        Next
        DirectCast(Me._entidad, Entidades.Cliente).Acciones = acciones

        Dim camasCli As New List(Of CamaCliente)
        For Each fila As UltraGridRow In dgvCamas.Rows

            Dim nCama As New CamaCliente
            nCama.Cama = New Cama()
            nCama.Cama.IdCama = Integer.Parse(fila.Cells(CamaCliente.Columnas.IdCama.ToString()).Value.ToString())
            ' A bed references the whole entity, while vessels and actions store only IdCliente.
            nCama.Cliente = _entidad
            nCama.Tipo = fila.Cells(CamaCliente.Columnas.Tipo.ToString).Value.ToString()
            ' DirectCast requires the cell to hold a boxed Boolean; other cell types throw.
            nCama.Cargos = DirectCast(fila.Cells(CamaCliente.Columnas.Cargos.ToString).Value, Boolean)
            nCama.UsuarioEmbarcacion = DirectCast(fila.Cells(CamaCliente.Columnas.UsuarioEmbarcacion.ToString).Value, Boolean)
            camasCli.Add(nCama)
        Next
        DirectCast(Me._entidad, Entidades.Cliente).Camas = camasCli

        If DirectCast(Me._entidad, Entidades.Cliente).Direcciones IsNot Nothing Then
            ' An empty address table gets a new row so that Rows(0) below exists.
            If DirectCast(Me._entidad, Entidades.Cliente).Direcciones.Rows.Count = 0 Then DirectCast(Me._entidad, Entidades.Cliente).Direcciones.Rows.Add(DirectCast(Me._entidad, Entidades.Cliente).Direcciones.NewRow())
            With DirectCast(Me._entidad, Entidades.Cliente).Direcciones.Rows(0)
                ' ACA HAY QUE PISAR LOS DATOS NUEVAMENTE POR SI SE MODIFICARON
                .Item(ClienteDireccion.Columnas.Calle.ToString()) = txtDireccion0.Text
                Dim i As Integer = 0
                ' A locality code that does not parse, such as "12a", is stored as DBNull.
                If Integer.TryParse(bscCodigoLocalidad0.Text, i) Then
                    .Item(ClienteDireccion.Columnas.IdLocalidad.ToString()) = i
                Else
                    .Item(ClienteDireccion.Columnas.IdLocalidad.ToString()) = DBNull.Value
                End If
            End With
        End If

        If Not chbInscriptoIB.Checked Then
            ' A client not enrolled for IB gets -1 as its exemption type.
            DirectCast(Me._entidad, Entidades.Cliente).IdTipoDeExension = -1
        End If
        ' The account from UcCuentas1 is kept only when the accounting module is present.
        If Publicos.TieneModuloContabilidad Then
            Cliente.CuentaContable = UcCuentas1.Cuenta
        Else
            Cliente.CuentaContable = Nothing
        End If

        ' The base save runs last, after every field above has been written to the entity.
        MyBase.Aceptar()
    End Sub
End Class
