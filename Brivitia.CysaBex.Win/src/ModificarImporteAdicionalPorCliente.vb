' A Windows Forms screen for choosing a settlement additional and working on the clients linked to
' it. Searching by id or by name fills the searcher's list, and choosing a row fills the fields
' and locks both searchers. btnModificarValor then loads the clients into ugvClientes and turns on
' the bulk-amount button, and tsbGrabar sends the checked rows to the rules layer and resets the
' form. Whether a row's Cantidad or Monto cell can be edited depends on its Check cell and its
' ModificaCantidad and ModificaImporte flags. CargarValoresIniciales resets the form on load, on
' refresh and after a save.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas

Public Class ModificarImporteAdicionalPorCliente
    Private _publicos As Publicos
    Private _cargoAdicional As Boolean = False

#Region "Overrides"
    ''' <summary>
    ''' The base OnLoad runs first so any Load handlers fire before the form resets its searchers,
    ''' buttons and grid.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)

        _publicos = New Publicos

        CargarValoresIniciales()
    End Sub
#End Region

#Region "Events handles"
    ''' <summary>
    ''' Nothing is saved here, since the new amounts only reach the database through tsbGrabar.
    ''' Boolean.Parse accepts only text such as "True" or "False", so a Check cell with any other
    ''' text throws, and the Catch shows that as a message.
    ''' </summary>
    Private Sub btnActualizaImporte_Click(sender As System.Object, e As System.EventArgs) Handles btnActualizaImporte.Click

        Try
            If MessageBox.Show("¿Está seguro de desea aplicar el importe guardado en el adicional a todos los clientes seleccionadas?",
                               "Por favor confirme",
                               MessageBoxButtons.YesNo,
                               MessageBoxIcon.Question,
                               MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
                Dim adicionales As New AdicionalesLiquidacion
                Dim adicional As New AdicionalLiquidacion

                ' The amount comes from the stored additional fetched by the id in the searcher,
                ' not from the text in txtMonto.
                adicional = adicionales.GetUno(bscIdAdicional.Text)

                For Each row In ugvClientes.Rows
                    If Boolean.Parse(row.Cells("Check").Value.ToString) Then
                        row.Cells("Monto").Value = adicional.Monto
                    End If
                Next

                ugvClientes.Update()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try

    End Sub
    ''' <summary>
    ''' An empty id box sends -1 to the query. Text such as " 12 " is trimmed and parsed to 12,
    ''' while non-numeric text makes Integer.Parse throw, and the Catch reports it.
    ''' </summary>
    Private Sub bscIdAdicional_BuscadorClick() Handles bscIdAdicional.BuscadorClick
        Dim idActividad As Integer = -1

        Try
            Dim adicionalesLiquidacionMgr As New AdicionalesLiquidacion

            If bscIdAdicional.Text.Trim.Length > 0 Then
                idActividad = Integer.Parse(bscIdAdicional.Text.Trim)
            End If

            bscIdAdicional.Datos = adicionalesLiquidacionMgr.GetAdicionalesLiquidacionModificaImporte(idActividad, String.Empty)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' A Nothing row means no choice was made, so the form is left as it is.
    ''' </summary>
    Private Sub bscIdAdicional_BuscadorSeleccion(sender As System.Object, e As Controles.BuscadorEventArgs) Handles bscIdAdicional.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosAdicional(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' The name search passes 0 as the id and the typed text as the filter.
    ''' </summary>
    Private Sub bscNombreAdicional_BuscadorClick() Handles bscNombreAdicional.BuscadorClick
        Try
            Dim adicionalesLiquidacionMgr As New AdicionalesLiquidacion

            bscNombreAdicional.Datos = adicionalesLiquidacionMgr.GetAdicionalesLiquidacionModificaImporte(0, bscNombreAdicional.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    Private Sub bscNombreAdicional_BuscadorSeleccion(sender As System.Object, e As Controles.BuscadorEventArgs) Handles bscNombreAdicional.BuscadorSeleccion
        Try
            If e.FilaDevuelta IsNot Nothing Then
                CargarDatosAdicional(e.FilaDevuelta)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    Private Sub btnLimpiar_Click(sender As System.Object, e As System.EventArgs)
        Me.LimpiarDatosAdicional()
    End Sub
    Private Sub tsbSalir_Click(sender As System.Object, e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub
    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' Disabling the button stops the same list from being reloaded over edits in progress.
    ''' Choosing another additional or calling LimpiarDatosAdicional turns it back on.
    ''' </summary>
    Private Sub btnModificarValor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarValor.Click
        Try
            CargarGrillaClientes()
            btnModificarValor.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
    ''' <summary>
    ''' UpdateData commits any cell still being edited into the bound DataTable, so typed Monto or
    ''' Cantidad values are in the DataRows before they are collected. Only checked rows backed by a
    ''' DataRowView are sent, and after the save the form is reset, which empties the grid.
    ''' </summary>
    Private Sub tsbGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGrabar.Click
        Try
            Dim AdicionalesClientesManager As New Reglas.AdicionalesClientes
            Dim ltsAdicionalesClientes As New List(Of DataRow)

            ugvClientes.UpdateData()
            For Each ulgrow As Infragistics.Win.UltraWinGrid.UltraGridRow In ugvClientes.Rows
                ' AndAlso stops at the first false test, so the DataRowView cast runs only after
                ' the type check has passed.
                If ulgrow.Cells("Check").Value AndAlso ulgrow.ListObject IsNot Nothing AndAlso TypeOf (ulgrow.ListObject) Is DataRowView AndAlso CType(ulgrow.ListObject, DataRowView).Row IsNot Nothing Then
                    ltsAdicionalesClientes.Add(CType(ulgrow.ListObject, DataRowView).Row)
                End If
            Next

            AdicionalesClientesManager.Actualizar(ltsAdicionalesClientes.ToArray)

            MessageBox.Show("Los Adicionals fueron grabados exitosamente!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            Me.CargarValoresIniciales()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End Try
    End Sub
#End Region

#Region "Eventos de grilla"
    ''' <summary>
    ''' Tab, Enter and Down commit the row and then move one cell down, while Up moves one cell up.
    ''' Committing first writes the edited value before the active cell changes, and e.Handled keeps
    ''' the grid's own handling of these keys from running. Any other key puts the active cell into
    ''' edit mode so that typing starts editing at once.
    ''' </summary>
    Private Sub ugvClientes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ugvClientes.KeyDown
        Select Case e.KeyCode
            Case Keys.Tab
                ugvClientes.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.CommitRow)
                ugvClientes.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True
            Case Keys.Enter
                ugvClientes.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.CommitRow)
                ugvClientes.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True
            Case Keys.Up
                ugvClientes.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.CommitRow)
                ugvClientes.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
                e.Handled = True
            Case Keys.Down
                ugvClientes.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.CommitRow)
                ugvClientes.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True
            Case Else
                If ugvClientes.ActiveCell IsNot Nothing AndAlso Not ugvClientes.ActiveCell.IsInEditMode Then
                    ugvClientes.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Sets the grid's data source to the client list for the chosen additional and allows the bulk
    ''' amount to be applied.
    ''' </summary>
    Private Sub CargarGrillaClientes()
        btnActualizaImporte.Enabled = True

        Dim adicionalesClientes As New Reglas.AdicionalesClientes
        Dim dt As DataTable
        Dim idAdicional As Integer

        ' The searcher text is converted to Integer implicitly, so non-numeric text throws, and
        ' the calling handler reports it.
        idAdicional = bscIdAdicional.Text

        dt = adicionalesClientes.Get(Nothing, idAdicional, True)

        ' Binding a new table raises InitializeRow for each row, which sets the edit rights of its
        ' Cantidad and Monto cells.
        ugvClientes.DataSource = dt
    End Sub
#End Region

#Region "Funciones privadas"
    ''' <summary>
    ''' The DirectCast holds because CargarGrillaClientes only ever assigns a DataTable. Rows.Clear
    ''' empties that table but keeps it bound with its columns.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        _cargoAdicional = False
        bscNombreAdicional.Enabled = True
        bscIdAdicional.Enabled = True
        bscIdAdicional.Text = ""
        bscNombreAdicional.Text = ""

        btnActualizaImporte.Enabled = False
        btnModificarValor.Enabled = False
        If ugvClientes.DataSource IsNot Nothing Then
            DirectCast(ugvClientes.DataSource, DataTable).Rows.Clear()
        End If
    End Sub
    ''' <summary>
    ''' Cells are looked up by the names of the AdicionalLiquidacion.Columnas members. Locking both
    ''' searchers keeps the loaded clients tied to this additional until a reset.
    ''' </summary>
    Private Sub CargarDatosAdicional(ByVal dr As DataGridViewRow)
        'CARGA DATOS DEL ADICIONAL
        bscNombreAdicional.Text = dr.Cells(AdicionalLiquidacion.Columnas.NombreAdicionalLiquidacion.ToString).Value.ToString
        bscNombreAdicional.Enabled = False
        bscIdAdicional.Text = dr.Cells(AdicionalLiquidacion.Columnas.IdAdicionalLiquidacion.ToString).Value.ToString
        bscIdAdicional.Enabled = False
        txtMonto.Text = dr.Cells(AdicionalLiquidacion.Columnas.Monto.ToString).Value.ToString
        btnModificarValor.Enabled = True
        btnModificarValor.Focus()
    End Sub
    ''' <summary>
    ''' Unlocks both searchers for a new choice and moves focus to the id box.
    ''' </summary>
    Private Sub LimpiarDatosAdicional()
        'LIMPIA DATOS DEL ADICIONAL
        bscIdAdicional.Text = ""
        bscIdAdicional.Enabled = True
        bscNombreAdicional.Text = ""
        bscNombreAdicional.Tag = ""
        bscNombreAdicional.Enabled = True
        btnModificarValor.Enabled = True
        bscIdAdicional.Focus()
    End Sub
    ''' <summary>
    ''' A checked row gets an editable Cantidad or Monto only when the matching flag is True, and a
    ''' False flag leaves that cell's current activation as it is. For example, Check True,
    ''' ModificaCantidad True and ModificaImporte False makes only Cantidad editable, while an
    ''' unchecked row sets both cells to NoEdit.
    ''' </summary>
    Private Sub ugvClientes_InitializeRow(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles ugvClientes.InitializeRow
        If CBool(e.Row.Cells.Item("Check").Value) Then
            If CBool(e.Row.Cells.Item(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).Value) Then
                e.Row.Cells(AdicionalCliente.Columnas.Cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            End If
            If CBool(e.Row.Cells.Item(AdicionalLiquidacion.Columnas.ModificaImporte.ToString).Value) Then
                e.Row.Cells(AdicionalCliente.Columnas.Monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            End If
        Else
            e.Row.Cells(AdicionalCliente.Columnas.Cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells(AdicionalCliente.Columnas.Monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        End If
    End Sub
    ''' <summary>
    ''' Applies the same rules as InitializeRow when Check is toggled by the user. It reads
    ''' e.Cell.Text because, during CellChange, the cell's Value has not yet taken the new state.
    ''' </summary>
    Private Sub ugvClientes_CellChange(sender As System.Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles ugvClientes.CellChange
        If e.Cell.Column.Key = "Check" Then
            If CBool(e.Cell.Text) Then
                If CBool(e.Cell.Row.Cells.Item(AdicionalLiquidacion.Columnas.ModificaCantidad.ToString).Value) Then
                    e.Cell.Row.Cells(AdicionalCliente.Columnas.Cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                End If
                If CBool(e.Cell.Row.Cells.Item(AdicionalLiquidacion.Columnas.ModificaImporte.ToString).Value) Then
                    e.Cell.Row.Cells(AdicionalCliente.Columnas.Monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                End If
            Else
                e.Cell.Row.Cells(AdicionalCliente.Columnas.Cantidad.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                e.Cell.Row.Cells(AdicionalCliente.Columnas.Monto.ToString).Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End If
        End If
    End Sub
#End Region
End Class
