' Helper methods of the client detail form: they bind and format the two Infragistics grids,
' derive counts and a balance into read-only text boxes, keep a few field values in
' _datosTemporales, and maintain the activities DataTable _actividades shown in dgvDetalle.
' CargarLocalidad0 stores _idProvinciaCliente and then calls CargarActividades. CargarActividades
' makes sure a table exists through ChequeaEstructuraActividades before binding it.
' AgregarActividad and EliminarLineaActividad change that same table and rebind it.
' CalcularSaldoAcciones parses both count boxes, so CalcularAccionesAdquiridas and
' CalcularCamasAsignadas must have filled them first.
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.Win
Imports Brivitia.CysaBex

Partial Public Class ClientesDetalle
    Inherits BaseDetalle

    ''' <summary>
    ''' Disables every cell first, then gives nine known columns a caption and width, and finally
    ''' hides any column missing from the key set below.
    ''' </summary>
    Private Sub FormatearGrillaEmbarcaciones()
        Dim b As UltraGridBand = dgvEmbarcaciones.DisplayLayout.Bands(0)
        For Each col As UltraGridColumn In b.Columns
            col.CellActivation = Activation.Disabled
        Next
        Dim i As Integer = 0
        Ayudante.Grilla.FormatearColumna(b.Columns("CodigoEmbarcacion"), "Código", i, 60, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(b.Columns("NombreEmbarcacion"), "Nombre", i, 150, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(b.Columns("NombreTipo"), "Tipo", i, 70, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(b.Columns("ResponsableCargos"), "R.Cargos", i, 60, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(b.Columns("Activo"), "Activo", i, 60, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(b.Columns("Matricula"), "Matricula", i, 100, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(b.Columns("UtilizaCamaDeCortesia"), "Cortesia", i, 55, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(b.Columns("Situacion"), "Situación", i, 90, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")
        Ayudante.Grilla.FormatearColumna(b.Columns("Observacion"), "Observación", i, 180, Infragistics.Win.HAlign.Default, False, "", "", Activation.ActivateOnly, " ")

        b = Nothing

        ' The dictionary serves only as a set of keys, and its values are never read. Add throws
        ' on a repeated key, so each name may appear only once.
        Dim columnas As New Dictionary(Of String, String)
        columnas.Add("CodigoEmbarcacion", "")
        columnas.Add("NombreEmbarcacion", "")
        columnas.Add("NombreTipo", "")
        columnas.Add("ResponsableCargos", "")
        columnas.Add("Activo", "")
        columnas.Add("Observacion", "")
        columnas.Add("Matricula", "")
        columnas.Add("UtilizaCamaDeCortesia", "")
        columnas.Add("Situacion", "")

        Dim u As UltraGridColumn
        ' Any column the data source adds later stays hidden unless its key is added to the set
        ' above.
        For Each u In dgvEmbarcaciones.DisplayLayout.Bands(0).Columns
            If Not columnas.ContainsKey(u.Key) Then
                u.Hidden = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' The grid is bound before it is formatted because band columns exist only after binding. A
    ''' failure shows the message and leaves the previous data source in place.
    ''' </summary>
    Private Sub RecuperarAcciones(ByVal clienteId As Long)
        Try
            Dim c As New Brivitia.CysaBex.Reglas.AccionesClientes
            dgvAcciones.DataSource = c.GetPorCliente(clienteId)
            FormatearGrillaAcciones()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub FormatearGrillaAcciones()
        Dim b As UltraGridBand = dgvAcciones.DisplayLayout.Bands(0)

        b.Columns(Accion.Columnas.IdAccion.ToString).Header.Caption = "Código"
        b.Columns(Accion.Columnas.IdAccion.ToString).Width = 100

        b.Columns(Accion.Columnas.SeUtilizaEnCargos.ToString).Header.Caption = "En Cargos"
        b.Columns(Accion.Columnas.SeUtilizaEnCargos.ToString).Width = 70

        b.Columns("NombreTipo").Header.Caption = "Tipo"
        b.Columns("NombreTipo").Width = 100

        b.Columns("NombreCategoriaAccion").Header.Caption = "Pies"
        b.Columns("NombreCategoriaAccion").Width = 70

        ' Only these keys stay visible, and every other column of the band is hidden.
        Dim columnas As New Dictionary(Of String, String)
        columnas.Add("CodigoAccion", "")
        columnas.Add("SeUtilizaEnCargos", "")
        columnas.Add("NombreTipo", "")
        columnas.Add("NombreCategoriaAccion", "")

        Dim u As UltraGridColumn
        For Each u In dgvAcciones.DisplayLayout.Bands(0).Columns
            If Not columnas.ContainsKey(u.Key) Then
                u.Hidden = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Splits txtNumeroCarnet on "-". For "A-123", "tipo" gives "A" and "nro" gives "123". For
    ''' "123", "tipo" gives "" and "nro" gives "123". With "A-1-2" the third part is ignored, and
    ''' any other s returns "".
    ''' </summary>
    Private Function getFromTxt(ByVal s As String) As String
        Dim partes() As String
        Dim parte As String = ""

        partes = txtNumeroCarnet.Text.Split("-"c)
        If s = "tipo" Then
            If partes.Length > 1 Then
                parte = partes(0)
            Else
                parte = ""
            End If
        Else
            If s = "nro" Then
                If partes.Length > 1 Then
                    parte = partes(1)
                Else
                    parte = partes(0)
                End If

            End If
        End If
        Return parte
    End Function

    ''' <summary>
    ''' Slot order must match RecuperarDatosTemporales. Slot 4 holds "True" or "False", which
    ''' Boolean.Parse reads back.
    ''' </summary>
    Private Sub guardarDatosTemporales()
        _datosTemporales(0) = txtDireccion.Text
        _datosTemporales(1) = txtTelefono.Text
        _datosTemporales(2) = cmbCategorias.SelectedValue.ToString
        _datosTemporales(3) = txtEstado.Text
        _datosTemporales(4) = chbActivo.Checked.ToString
    End Sub

    ''' <summary>
    ''' Besides restoring the five values, this clears the document number and reloads the next
    ''' code.
    ''' </summary>
    Private Sub RecuperarDatosTemporales()
        txtDireccion.Text = _datosTemporales(0)
        txtTelefono.Text = _datosTemporales(1)
        cmbCategorias.SelectedValue = _datosTemporales(2)
        txtEstado.Text = _datosTemporales(3)
        chbActivo.Checked = Boolean.Parse(_datosTemporales(4))
        txtNroDoc.Text = ""
        CargarProximoCodigo()
    End Sub

    ''' <summary>
    ''' Counts rows whose Tipo equals the name of TipoCliente.T, then recomputes the balance from
    ''' the new count.
    ''' </summary>
    Private Sub CalcularAccionesAdquiridas()
        'Calcular Acciones Adquiridas 
        Dim cant As Integer = 0
        For Each drac As UltraGridRow In dgvAcciones.Rows
            If drac.Cells("Tipo").Value.ToString = AccionCliente.TipoCliente.T.ToString Then
                cant += 1
            End If
        Next
        txtAccionesAdquiridas.Text = cant.ToString
        CalcularSaldoAcciones()
    End Sub

    Private Sub CalcularSaldoAcciones()
        ' Balance is acquired minus assigned, for example 5 − 3 = 2, and it can go negative.
        ' Integer.Parse throws if either box is empty or not numeric.
        txtSaldoAcciones.Text = (Integer.Parse(txtAccionesAdquiridas.Text) - Integer.Parse(txtCamasAsignadas.Text)).ToString
    End Sub

    Private Sub CalcularCamasAsignadas()
        'Calcular Camas Asignadas
        Dim cant As Integer = 0
        ' A row counts only when Tipo is T and Situacion is not BAJA. The operator is And, so both
        ' cells are read on every row.
        For Each dri As UltraGridRow In dgvEmbarcaciones.Rows
            If dri.Cells("Tipo").Value.ToString = AccionCliente.TipoCliente.T.ToString _
            And dri.Cells("Situacion").Value.ToString <> Embarcacion.Situaciones.BAJA.ToString Then
                cant += 1
            End If
        Next
        txtCamasAsignadas.Text = cant.ToString

        ' The balance is refreshed here only when the category's AdquiereAcciones is not "N".
        If _categoriaCliente.AdquiereAcciones <> "N" Then
            'Calcular Saldo Acciones
            CalcularSaldoAcciones()
        End If
    End Sub

    ''' <summary>
    ''' Fills and locks the account lookup fields, then stores the chosen row's IdCliente as the
    ''' entity's IdClienteCtaCte. Long.Parse throws on a non-numeric cell.
    ''' </summary>
    Private Sub CargarCliente(ByVal dr As DataGridViewRow)
        bscCodigoClienteCtaCte.Text = dr.Cells("CodigoCliente").Value.ToString
        bscNombreClienteCtaCte.Text = dr.Cells("NombreCliente").Value.ToString
        bscCodigoClienteCtaCte.Enabled = False
        bscNombreClienteCtaCte.Enabled = False
        DirectCast(_entidad, Brivitia.CysaBex.Entidades.Cliente).IdClienteCtaCte = Long.Parse(dr.Cells("IdCliente").Value.ToString)
    End Sub

    ''' <summary>
    ''' _idProvinciaCliente must be set before CargarActividades, because that call filters by it.
    ''' </summary>
    Private Sub CargarLocalidad0(ByVal dr As DataGridViewRow)

        bscCodigoLocalidad0.Text = dr.Cells("IdLocalidad").Value.ToString
        bscNombreLocalidad0.Text = dr.Cells("NombreLocalidad").Value.ToString
        _idProvinciaCliente = dr.Cells("IdProvincia").Value.ToString
        CargarActividades()
    End Sub

    ''' <summary>
    ''' Resets the activity entry fields and unlocks them, the reverse of CargarDatosActividad. The
    ''' province defaults to the one of Publicos.LocalidadEmpresa.
    ''' </summary>
    Public Sub Refrescar()
        bscActividades.Text = ""
        txtPorcentaje.Text = "0.00"
        cmbProvincia.Text = (New Reglas.Localidades).GetUna(Publicos.LocalidadEmpresa).NombreProvincia.ToString
        bscActividades.Enabled = True
        txtPorcentaje.Enabled = True
        cmbProvincia.Enabled = True
        cmbProvincia.Focus()

    End Sub

    ''' <summary>
    ''' Porcentaje is shown with N2, so 21.5 becomes "21.50" with the current culture's separators.
    ''' The fields are then locked.
    ''' </summary>
    Private Sub CargarDatosActividad(ByVal dr As DataGridViewRow)
        bscActividades.Text = dr.Cells("NombreActividad").Value.ToString
        txtPorcentaje.Text = Decimal.Parse(dr.Cells("Porcentaje").Value.ToString).ToString("N2")
        bscActividades.Enabled = False
        txtPorcentaje.Enabled = False
        cmbProvincia.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns True on the first row matching both the activity id and the province id. Province
    ''' ids are compared as strings.
    ''' </summary>
    Private Function ExisteActividad(ByVal actividadId As Integer, ByVal provinciaId As String) As Boolean
        For Each dr As DataGridViewRow In dgvDetalle.Rows
            If Integer.Parse(dr.Cells("IdActividad").Value.ToString) = actividadId And
                            dr.Cells("IdProvincia").Value.ToString = provinciaId Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Sub CargarActividades()
        Dim clienteId As Long = 0
        clienteId = DirectCast(_entidad, Brivitia.CysaBex.Entidades.Cliente).IdCliente
        Dim r As New Brivitia.Reglas.ClientesActividades

        Dim idCategoriaFiscal As Integer = 0
        ' A physical person forces category 1. Otherwise the selected fiscal category is used, and
        ' with none selected the value stays 0.
        If optTPFisica.Checked Then
            idCategoriaFiscal = 1
        ElseIf cmbCategoriaFiscal.SelectedIndex >= 0 Then
            idCategoriaFiscal = CType(cmbCategoriaFiscal.SelectedItem, CategoriaFiscal).IdCategoriaFiscal
        End If

        _actividades = r.GetClientesActividades(clienteId, _idProvinciaCliente, idCategoriaFiscal)
        ' Binding a table that could still be Nothing is avoided by creating the schema first.
        ChequeaEstructuraActividades()
        dgvDetalle.DataSource = _actividades
    End Sub

    Private Sub AgregarActividad()
        ' Values are copied as strings from the lookup's returned row, and the DataTable converts
        ' them to its column types, such as Int32 and Decimal.
        Dim Act As DataRow = _actividades.NewRow
        Act.Item("IdCliente") = DirectCast(_entidad, Brivitia.CysaBex.Entidades.Cliente).IdCliente
        Act.Item("IdProvincia") = bscActividades.FilaDevuelta.Cells("IdProvincia").Value.ToString
        Act.Item("NombreProvincia") = bscActividades.FilaDevuelta.Cells("NombreProvincia").Value.ToString
        Act.Item("IdActividad") = bscActividades.FilaDevuelta.Cells("IdActividad").Value.ToString
        Act.Item("NombreActividad") = bscActividades.FilaDevuelta.Cells("NombreActividad").Value.ToString
        Act.Item("Porcentaje") = bscActividades.FilaDevuelta.Cells("Porcentaje").Value.ToString
        _actividades.Rows.Add(Act)
        dgvDetalle.DataSource = _actividades
    End Sub

    Private Sub EliminarLineaActividad()
        ' Needs at least one selected row. Delete on the DataRowView marks the row as deleted, and
        ' the grid is then rebound with the last row selected.
        DirectCast(dgvDetalle.SelectedRows(0).DataBoundItem, DataRowView).Delete()
        dgvDetalle.DataSource = _actividades

        If dgvDetalle.Rows.Count > 0 Then
            dgvDetalle.FirstDisplayedScrollingRowIndex = dgvDetalle.Rows.Count - 1
            dgvDetalle.Rows(dgvDetalle.Rows.Count - 1).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Builds the schema only when no table exists, and an existing table is left untouched.
    ''' </summary>
    Private Sub ChequeaEstructuraActividades()
        If _actividades Is Nothing Then
            _actividades = New DataTable
            _actividades.Columns.Add("IdCliente", Type.GetType("System.String"))
            _actividades.Columns.Add("IdProvincia", Type.GetType("System.String"))
            _actividades.Columns.Add("NombreProvincia", Type.GetType("System.String"))
            _actividades.Columns.Add("IdActividad", Type.GetType("System.Int32"))
            _actividades.Columns.Add("NombreActividad", Type.GetType("System.String"))
            _actividades.Columns.Add("Porcentaje", Type.GetType("System.Decimal"))
        End If
    End Sub

    Private Sub cboCobrador_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCobrador.SelectedIndexChanged
        Try
            ' Skips the event while the combo has no selection or no data source, as happens while
            ' it is being bound.
            If cboCobrador.SelectedIndex <> -1 AndAlso cboCobrador.DataSource IsNot Nothing Then
                Dim Empleado As Empleado = New Brivitia.Reglas.Empleados().GetUno(CInt(cboCobrador.SelectedValue))
                ' A card-debit employee's card is selected. Otherwise the card number, the combo
                ' and the entity's IdTarjeta (-1) are all reset.
                If Empleado.DebitoTarjeta Then
                    cmbTarTarjeta.SelectedValue = Empleado.IdTarjeta
                Else
                    txtNroTarjeta.Text = "0"
                    cmbTarTarjeta.SelectedIndex = -1
                    DirectCast(_entidad, Brivitia.CysaBex.Entidades.Cliente).IdTarjeta = -1
                End If
            End If
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub chbFechaVtoCredencial_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbFechaVtoCredencial.CheckedChanged
        ' The expiry date picker is editable only while its check box is checked.
        dtpFechaVtoCredencial.Enabled = chbFechaVtoCredencial.Checked
    End Sub
End Class
