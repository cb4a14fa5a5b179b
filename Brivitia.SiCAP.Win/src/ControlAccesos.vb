' Shows two grids for a gate-control screen: accesses still inside the selected common areas, and
' the exits recorded on the day picked in the calendar. On load it fills the Porteria combo and
' the area list, selects every area, picks the Porteria tied to this computer's name, then loads
' both grids. Entry opens ControlAccesosDetalle in insert mode, and exit opens it in update mode
' for the selected row. A dialog returning OK reloads both grids. Changing the area selection or
' the date also reloads them, while the _estaCargando flag mutes area events during setup.
Imports Brivitia.Win
Imports Brivitia.Controles
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Reglas
Namespace Brivitia.SiCAP.Win
Public Class ControlAccesos : Inherits BaseForm

    ''' <summary>
    ''' Guards lsbAreasComunes_SelectedIndexChanged. While it is True, each programmatic selection
    ''' in OnLoad returns early instead of reloading both grids. It starts True, so selection events
    ''' raised before OnLoad finishes are ignored too.
    ''' </summary>
    Dim _estaCargando As Boolean = True

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

#Region " Eventos de Formulario "

    ''' <summary>
    ''' Order matters here: the flag goes up, the lists are filled and all areas are selected, then
    ''' the flag comes down, the Porteria is chosen and only then are the grids loaded once. Any
    ''' exception is shown in a message box and the form stays open with whatever was loaded so far.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Set again so that filling and selecting the list box below never triggers
            ' CargarGrillas or its "select an area" message.
            _estaCargando = True
            Dim pub As New Publicos
            pub.CargaComboPorterias(cmbPorteria)
            pub.CargaListBoxAreasComunes(lsbAreasComunes)
            ' Selects every area one by one, and each SetSelected raises SelectedIndexChanged.
            ' With 5 areas that is 5 events, but no reloads, because of the flag.
            For i As Integer = 0 To lsbAreasComunes.Items.Count - 1
                lsbAreasComunes.SetSelected(i, True)
            Next
            _estaCargando = False
            ' Looks up this machine's record by computer name and selects its Porteria in the
            ' combo. If this throws, for instance because the lookup yields nothing usable,
            ' CargarGrillas is skipped and both grids stay empty.
            cmbPorteria.SelectedValue = New PCs().GetUna(My.Computer.Name).Porteria.IdPorteria
            ' An explicit load is needed because the area events above were suppressed and the
            ' calendar has not changed.
            CargarGrillas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

#End Region

#Region " Eventos de Controles "

    ''' <summary>
    ''' Starts a new access whose entry Porteria is the combo's current value, passed as its string
    ''' form. With no selection, SelectedValue is Nothing, ToString throws, and the error is shown
    ''' instead of opening the dialog.
    ''' </summary>
    Private Sub tsbIngreso_Click(sender As Object, e As System.EventArgs) Handles tsbIngreso.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim acceso As New Acceso
            acceso.PorteriaIngreso.IdPorteria = cmbPorteria.SelectedValue.ToString
            Dim form As New ControlAccesosDetalle(acceso)
            form.StateForm = StateForm.Insertar
            ' Grids are only refreshed when the detail dialog confirms with OK; cancelling leaves
            ' them as they were.
            If form.ShowDialog = DialogResult.OK Then
                CargarGrillas()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar route to the exit flow; the same Salida is reached by double-clicking a row.
    ''' </summary>
    Private Sub tsbSalida_Click(sender As Object, e As System.EventArgs) Handles tsbSalida.Click
        Try
            Cursor = Cursors.WaitCursor
            Salida()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(sender As Object, e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires for user selections and deselections alike. CargarGrillas validates that at least one
    ''' area remains selected.
    ''' </summary>
    Private Sub lsbAreasComunes_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lsbAreasComunes.SelectedIndexChanged
        If _estaCargando Then Exit Sub
        Try
            Cursor = Cursors.WaitCursor
            CargarGrillas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' CargarGrillas uses only SelectionStart. If the user picks a range of days, exits are listed
    ''' for the first day of the range only.
    ''' </summary>
    Private Sub mncFechaHora_DateChanged(sender As Object, e As System.Windows.Forms.DateRangeEventArgs) Handles mncFechaHora.DateChanged
        Try
            Cursor = Cursors.WaitCursor
            CargarGrillas()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless exactly one row is selected; zero or several selected rows return
    ''' silently without a message.
    ''' </summary>
    Private Sub Salida()
        If dgvEnElInterior.SelectedRows.Count <> 1 Then Exit Sub
        ' Reads the access number from the NumeroAcceso column, which is hidden but still present
        ' in the row. It parses it as Long and reloads the full record through Accesos.GetUno
        ' instead of using the grid's row data.
        Dim acceso = New Reglas.Accesos().GetUno(Long.Parse(dgvEnElInterior.SelectedRows(0).Cells("NumeroAcceso").Value.ToString))
        Dim form As New ControlAccesosDetalle(acceso)
        form.StateForm = StateForm.Actualizar
        If form.ShowDialog = DialogResult.OK Then
            CargarGrillas()
        End If

    End Sub

#End Region

#Region " Properties "

#End Region

#Region "Funciones y Procedimientos Privados "

    ''' <summary>
    ''' When no area is selected it warns the user and returns False. In that case CargarGrillas
    ''' exits, so the grids keep showing the results of the previous query.
    ''' </summary>
    Private Function ValidaConsulta() As Boolean
        If lsbAreasComunes.SelectedItems.Count = 0 Then
            MessageBox.Show("Al menos debe seleccionar un Area Común.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Builds the list of selected area ids and queries both grids with it. The list box items must
    ''' be DataRowView, meaning the list is bound to a table, or the For Each cast throws. Both
    ''' status labels are updated from the bound row counts.
    ''' </summary>
    Private Sub CargarGrillas()
        If Not ValidaConsulta() Then Exit Sub
        Dim reglas As New Reglas.Accesos
        Dim areas As New List(Of String)
        For Each fila As DataRowView In lsbAreasComunes.SelectedItems
            ' The id is taken from the column named by AreaComun.Columnas.IdAreaComun, converted
            ' to text. For example, selecting areas with ids 3 and 7 gives the list "3", "7".
            areas.Add(fila(AreaComun.Columnas.IdAreaComun.ToString()).ToString)
        Next
        dgvEnElInterior.DataSource = reglas.GetTodosEnElInterior(areas)
        sslIngresos.Text = "En el interior = " + dgvEnElInterior.Rows.Count.ToString()
        ' Formatting must follow the DataSource assignment because the columns come from the bound
        ' data. Each name used in the formatter must exist in the result, or Columns(name) throws
        ' and the error reaches the caller's message box.
        FormatearGrillaEnElInterior()

        ' Exits are filtered by the calendar day and the same area list used for the inside grid.
        dgvEgresos.DataSource = reglas.GetEgresosPorDiaYArea(mncFechaHora.SelectionStart, areas)
        sslEgresos.Text = "Egresos del día = " + dgvEgresos.Rows.Count.ToString()
        FormatearGrillaEgresos()
    End Sub

    ''' <summary>
    ''' Hides id and secondary columns and sets headers, widths and display order 0 to 12 for the
    ''' visible ones. Comentarios keeps its source header. FechaEgreso gets no date format here,
    ''' unlike FechaIngreso.
    ''' </summary>
    Private Sub FormatearGrillaEnElInterior()
        With dgvEnElInterior
            .Columns("NumeroAcceso").Visible = False

            .Columns("PatenteVehiculo").HeaderText = "Patente"
            .Columns("PatenteVehiculo").Width = 65
            .Columns("PatenteVehiculo").DisplayIndex = 0

            .Columns("FechaIngreso").HeaderText = "Ingreso"
            .Columns("FechaIngreso").Width = 100
            .Columns("FechaIngreso").DefaultCellStyle.Format = "dd/MM/yyyy HH:mm"
            .Columns("FechaIngreso").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("FechaIngreso").DisplayIndex = 1

            .Columns("IdPorteriaIngreso").Visible = False
            .Columns("NombrePorteriaIngreso").HeaderText = "Porteria"
            .Columns("NombrePorteriaIngreso").Width = 80
            .Columns("NombrePorteriaIngreso").DisplayIndex = 2

            .Columns("IdTipoAcceso").Visible = False

            .Columns("NombreTipoAcceso").HeaderText = "Tipo"
            .Columns("NombreTipoAcceso").Width = 80
            .Columns("NombreTipoAcceso").DisplayIndex = 3


            .Columns("IdCliente").Visible = False
            .Columns("NombreCliente").HeaderText = "Propietario"
            .Columns("NombreCliente").Width = 150
            .Columns("NombreCliente").DisplayIndex = 4

            .Columns("TipoDocVisitante").Visible = False
            .Columns("NroDocVisitante").Visible = False

            .Columns("NombreVisitante").HeaderText = "Visitante"
            .Columns("NombreVisitante").Width = 150
            .Columns("NombreVisitante").DisplayIndex = 5

            .Columns("Celular").Visible = False
            .Columns("Direccion").Visible = False
            .Columns("Telefono").Visible = False

            .Columns("CantidadPersonas").HeaderText = "Personas"
            .Columns("CantidadPersonas").Width = 60
            .Columns("CantidadPersonas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("CantidadPersonas").DisplayIndex = 6

            .Columns("Comentarios").Width = 200
            .Columns("Comentarios").DisplayIndex = 7

            .Columns("IdAreaComun").Visible = False
            .Columns("NombreAreaComun").Visible = False
            .Columns("IdPorteriaEgreso").Visible = False
            .Columns("NombrePorteriaEgreso").Visible = False
            .Columns("Color").Visible = False
            .Columns("FechaUltimoIngreso").Visible = False
            .Columns("VencimientoSeguro").Visible = False

            .Columns("NombreMarcaVehiculo").HeaderText = "Marca Vehiculo"
            .Columns("NombreMarcaVehiculo").Width = 150
            .Columns("NombreMarcaVehiculo").DisplayIndex = 8

            .Columns("NombreModeloVehiculo").HeaderText = "Modelo Vehiculo"
            .Columns("NombreModeloVehiculo").Width = 150
            .Columns("NombreModeloVehiculo").DisplayIndex = 9

            .Columns("Carga").HeaderText = "Carga"
            .Columns("Carga").Width = 150
            .Columns("Carga").DisplayIndex = 10

            .Columns("NroRemito").HeaderText = "Nro. de Remito"
            .Columns("NroRemito").Width = 100
            .Columns("NroRemito").DisplayIndex = 11

            .Columns("TipoDocVisitanteEntrevistante").Visible = False
            .Columns("NroDocVisitanteEntrevistante").Visible = False
            .Columns("IdClienteAutorizante").Visible = False

            .Columns("FechaEgreso").HeaderText = "Egreso"
            .Columns("FechaEgreso").Width = 100
            .Columns("FechaEgreso").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("FechaEgreso").DisplayIndex = 12
        End With
    End Sub

    ''' <summary>
    ''' Mirrors FormatearGrillaEnElInterior for the exits grid. Its key column is named
    ''' ENumeroAcceso, and FechaEgreso is formatted and placed third, so each later column's
    ''' DisplayIndex is one higher than in the inside grid.
    ''' </summary>
    Private Sub FormatearGrillaEgresos()
        With dgvEgresos
            .Columns("ENumeroAcceso").Visible = False

            .Columns("PatenteVehiculo").HeaderText = "Patente"
            .Columns("PatenteVehiculo").Width = 65
            .Columns("PatenteVehiculo").DisplayIndex = 0

            .Columns("FechaIngreso").HeaderText = "Ingreso"
            .Columns("FechaIngreso").Width = 100
            .Columns("FechaIngreso").DefaultCellStyle.Format = "dd/MM/yyyy HH:mm"
            .Columns("FechaIngreso").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("FechaIngreso").DisplayIndex = 1

            .Columns("FechaEgreso").HeaderText = "Egreso"
            .Columns("FechaEgreso").Width = 100
            .Columns("FechaEgreso").DefaultCellStyle.Format = "dd/MM/yyyy HH:mm"
            .Columns("FechaEgreso").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("FechaEgreso").DisplayIndex = 2

            .Columns("IdPorteriaIngreso").Visible = False
            .Columns("NombrePorteriaIngreso").HeaderText = "Porteria"
            .Columns("NombrePorteriaIngreso").Width = 80
            .Columns("NombrePorteriaIngreso").DisplayIndex = 3

            .Columns("IdTipoAcceso").Visible = False

            .Columns("NombreTipoAcceso").HeaderText = "Tipo"
            .Columns("NombreTipoAcceso").Width = 80
            .Columns("NombreTipoAcceso").DisplayIndex = 4


            .Columns("IdCliente").Visible = False
            .Columns("NombreCliente").HeaderText = "Propietario"
            .Columns("NombreCliente").Width = 150
            .Columns("NombreCliente").DisplayIndex = 5

            .Columns("TipoDocVisitante").Visible = False
            .Columns("NroDocVisitante").Visible = False

            .Columns("NombreVisitante").HeaderText = "Visitante"
            .Columns("NombreVisitante").Width = 150
            .Columns("NombreVisitante").DisplayIndex = 6

            .Columns("Celular").Visible = False
            .Columns("Direccion").Visible = False
            .Columns("Telefono").Visible = False

            .Columns("CantidadPersonas").HeaderText = "Personas"
            .Columns("CantidadPersonas").Width = 60
            .Columns("CantidadPersonas").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns("CantidadPersonas").DisplayIndex = 7

            .Columns("Comentarios").Width = 200
            .Columns("Comentarios").DisplayIndex = 8

            .Columns("IdAreaComun").Visible = False
            .Columns("NombreAreaComun").Visible = False
            .Columns("IdPorteriaEgreso").Visible = False
            .Columns("NombrePorteriaEgreso").Visible = False
            .Columns("Color").Visible = False
            .Columns("FechaUltimoIngreso").Visible = False
            .Columns("VencimientoSeguro").Visible = False

            .Columns("NombreMarcaVehiculo").HeaderText = "Marca Vehiculo"
            .Columns("NombreMarcaVehiculo").Width = 150
            .Columns("NombreMarcaVehiculo").DisplayIndex = 9

            .Columns("NombreModeloVehiculo").HeaderText = "Modelo Vehiculo"
            .Columns("NombreModeloVehiculo").Width = 150
            .Columns("NombreModeloVehiculo").DisplayIndex = 10

            .Columns("Carga").HeaderText = "Carga"
            .Columns("Carga").Width = 150
            .Columns("Carga").DisplayIndex = 11

            .Columns("NroRemito").HeaderText = "Nro. de Remito"
            .Columns("NroRemito").Width = 100
            .Columns("NroRemito").DisplayIndex = 12

            .Columns("TipoDocVisitanteEntrevistante").Visible = False
            .Columns("NroDocVisitanteEntrevistante").Visible = False
            .Columns("IdClienteAutorizante").Visible = False

        End With
    End Sub

    ''' <summary>
    ''' Double-clicking cell content opens the exit dialog for the selected row, the same as the
    ''' exit button. Salida still requires exactly one selected row.
    ''' </summary>
    Private Sub dgvEnElInterior_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvEnElInterior.CellContentDoubleClick

        Try
            Cursor = Cursors.WaitCursor
            Salida()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub dgvEnElInterior_ColumnSortModeChanged(sender As Object, e As DataGridViewColumnEventArgs)
        Try
            Cursor = Cursors.WaitCursor
            Salida()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
End Namespace
