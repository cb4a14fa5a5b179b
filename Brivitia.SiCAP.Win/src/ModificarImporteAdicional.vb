' A Windows form for changing the amount of an adicional on the inmuebles linked to it. The user
' picks an adicional with the code search or the name search, and either one fills and locks both
' search boxes. btnModificarValor then loads the linked inmuebles into ugvInmuebles, where the
' user ticks rows and can copy the adicional's stored amount into them. tsbGrabar sends the ticked
' rows to the rules layer and resets the form. The text of bscIdAdicional is the shared state:
' grid loading and the amount refresh parse it as an integer, so an adicional must be selected
' before they run.
Imports Brivitia.Reglas
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports Brivitia.Win


Namespace Brivitia.SiCAP.Win
Public Class ModificarImporteAdicional
    ''' <summary>
    ''' Created in OnLoad; both BuscadorClick handlers use it to set up the search grid before
    ''' assigning data.
    ''' </summary>
    Private _publicos As Publicos
    Private _cargoAdicional As Boolean = False

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Must be created before the user can open a search, since the search handlers call it
        ' without a null check.
        _publicos = New Publicos()
        CargarValoresIniciales()
    End Sub


#Region "Eventos"

    ''' <summary>
    ''' Copies the select-all state into the Check cell of every loaded row. This also fires when
    ''' CargarGrillaPersonal or tsbGrabar_Click reset the box, which unticks every row if the box
    ''' was ticked.
    ''' </summary>
    Private Sub chbPersonalSeleccionarTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPersonalSeleccionarTodos.CheckedChanged
        Try
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugvInmuebles.Rows
                row.Cells("Check").Value = chbPersonalSeleccionarTodos.Checked
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "Buscador de Adicional por Codigo"

    Private Sub bscCodigoAdicional_BuscadorClick() Handles bscIdAdicional.BuscadorClick
        Try
            ' The search grid is prepared before Datos is assigned, so the list arrives in an
            ' already configured grid.
            _publicos.PreparaGrillaAdicionales(Me.bscIdAdicional)

            Dim reglas As New Brivitia.SiCAP.Reglas.Adicionales

            If bscIdAdicional.Text.Trim.Length > 0 Then
                Dim i As Long = Long.Parse(Me.bscIdAdicional.Text.Trim)
            End If
            ' The name search assigns the same list, so both searches offer the same adicionales.
            bscIdAdicional.Datos = reglas.GetAdicionalesModificaImporte()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigoAdicional_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscIdAdicional.BuscadorSeleccion
        Try
            ' Only a returned row changes the form; with no row, the boxes and the load button
            ' keep their state.
            If Not e.FilaDevuelta Is Nothing Then
                ' Both searches end here, so picking by code or by name leaves the form in the
                ' same state.
                CargarDatosAdicional(e.FilaDevuelta)
                btnModificarValor.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region "Buscador de Adicional por Nombre"

    Private Sub bscNombreAdicional_BuscadorClick() Handles bscNombreAdicional.BuscadorClick
        Try
            _publicos.PreparaGrillaAdicionales(Me.bscNombreAdicional)
            Dim reglas As New Brivitia.SiCAP.Reglas.Adicionales
            bscNombreAdicional.Datos = reglas.GetAdicionalesModificaImporte()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscNombreAdicional_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscNombreAdicional.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                CargarDatosAdicional(e.FilaDevuelta)
                btnModificarValor.Enabled = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

    Private Sub btnLimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimpiarDatosAdicional()
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbRefrescar.Click
        Try
            CargarValoresIniciales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub btnModificarValor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificarValor.Click
        Try
            CargarGrillaPersonal()
            ' Disabled after loading, because another load would replace the DataSource and drop
            ' unsaved ticks and amounts. A new search selection or LimpiarDatosAdicional enables
            ' it again.
            btnModificarValor.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbGrabar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbGrabar.Click
        Try
            Dim reglas As New Brivitia.SiCAP.Reglas.InmueblesAdicionales
            Dim InmuebleAdicionals As New List(Of Brivitia.SiCAP.Entidades.InmuebleAdicional)
            Dim InmuebleAdicional As Brivitia.SiCAP.Entidades.InmuebleAdicional

            ' Commits the cell still being edited to the data source, so a Monto just typed is
            ' read by the loop below.
            ugvInmuebles.UpdateData()

            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugvInmuebles.Rows
                ' Only ticked rows are sent. For example, 5 loaded rows with 2 ticked give a list
                ' of 2. An empty or non-numeric Monto makes Decimal.Parse throw before the save
                ' call, so nothing is sent and the message box shows the error.
                If CType(row.Cells("Check").Value, Boolean) Then
                    InmuebleAdicional = New Brivitia.SiCAP.Entidades.InmuebleAdicional
                    InmuebleAdicional.IdAdicional = Integer.Parse(row.Cells("IdAdicional").Value.ToString)
                    InmuebleAdicional.IdInmueble = Integer.Parse(row.Cells("IdInmueble").Value.ToString)
                    InmuebleAdicional.Monto = Decimal.Parse(row.Cells("Monto").Value.ToString)
                    InmuebleAdicionals.Add(InmuebleAdicional)
                End If
            Next
            reglas.ValorInmueblesAdicionales(InmuebleAdicionals)
            MessageBox.Show("Los Adicionals fueron grabados exitosamente!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Unticking this box runs its handler while bscIdAdicional still holds the code,
            ' because CargarValoresIniciales clears it only afterwards.
            chbActualizaImporte.Checked = False
            chbPersonalSeleccionarTodos.Checked = False
            CargarValoresIniciales()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Tab, Enter and Down leave edit mode and move one cell down, and Up moves one cell up.
    ''' Setting Handled stops the grid's own handling of these keys. Any other key puts the active
    ''' cell into edit mode, so typing goes straight into it.
    ''' </summary>
    Private Sub ugvInmuebles_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ugvInmuebles.KeyDown

        Select Case e.KeyCode
            Case Keys.Tab ' 09
                ugvInmuebles.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                ugvInmuebles.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True

            Case Keys.Enter ' 13
                ugvInmuebles.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                ugvInmuebles.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True

            Case Keys.Up ' 38
                ugvInmuebles.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                ugvInmuebles.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)
                e.Handled = True

            Case Keys.Down ' 40
                ugvInmuebles.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode)
                ugvInmuebles.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)
                e.Handled = True

            Case Else
                If Not ugvInmuebles.ActiveCell Is Nothing Then
                    If Not ugvInmuebles.ActiveCell.IsInEditMode Then
                        ugvInmuebles.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The adicional is fetched again on every change, so the amount copied is the one currently
    ''' stored. Ticking overwrites Monto in ticked rows only, and unticking does not restore earlier
    ''' values. An empty code box makes Integer.Parse throw, and the catch shows the error.
    ''' </summary>
    Private Sub chbActualizaImporte_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chbActualizaImporte.CheckedChanged

        Try
            Dim reglas As New Brivitia.SiCAP.Reglas.Adicionales

            Dim adicional As New Brivitia.SiCAP.Entidades.Adicional
            adicional = reglas.GetUno(Integer.Parse(Me.bscIdAdicional.Text))

            If chbActualizaImporte.Checked Then
                For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugvInmuebles.Rows
                    If CType(row.Cells("Check").Value, Boolean) Then
                        row.Cells("Monto").Value = adicional.Monto

                    End If
                Next
            End If
            ugvInmuebles.Update()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Loads the inmuebles for the adicional whose code is in bscIdAdicional. The bound table
    ''' supplies the Check, IdAdicional, IdInmueble and Monto columns that the tick, refresh and
    ''' save code read by name.
    ''' </summary>
    Private Sub CargarGrillaPersonal()

        chbActualizaImporte.Enabled = True
        chbPersonalSeleccionarTodos.Enabled = True
        Dim reglas As New Brivitia.SiCAP.Reglas.Inmuebles
        Dim InmueblesDs As DataTable
        Dim idAdicional As Integer = Integer.Parse(Me.bscIdAdicional.Text)
        InmueblesDs = reglas.GetInmueblesAdicional(idAdicional)
        ugvInmuebles.DataSource = InmueblesDs
        ' Starts each load with select-all unticked, so it matches the fresh rows.
        chbPersonalSeleccionarTodos.Checked = False

    End Sub

    ''' <summary>
    ''' Runs on load, on refresh and after a save. It clears the rows of the bound table instead of
    ''' removing the DataSource, so the grid keeps its bound columns. The cast assumes the
    ''' DataSource is the DataTable set by CargarGrillaPersonal. btnModificarValor is left as it is.
    ''' </summary>
    Private Sub CargarValoresIniciales()
        _cargoAdicional = False
        Me.bscNombreAdicional.Enabled = True
        bscIdAdicional.Enabled = True
        bscIdAdicional.Text = ""
        bscNombreAdicional.Text = ""
        If Not ugvInmuebles.DataSource Is Nothing Then
            CType(ugvInmuebles.DataSource, DataTable).Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Expects a search row with NombreAdicional and IdAdicional columns. Locking both boxes keeps
    ''' the code parsed by later steps fixed until the form is reset.
    ''' </summary>
    Private Sub CargarDatosAdicional(ByVal dr As System.Windows.Forms.DataGridViewRow)

        bscNombreAdicional.Text = dr.Cells("NombreAdicional").Value.ToString

        Me.bscNombreAdicional.Enabled = False
        bscIdAdicional.Text = dr.Cells("IdAdicional").Value.ToString
        bscIdAdicional.Enabled = False
    End Sub

    ''' <summary>
    ''' Unlike CargarValoresIniciales, leaves the grid rows untouched, enables btnModificarValor
    ''' again and moves focus to the code box.
    ''' </summary>
    Private Sub LimpiarDatosAdicional()
        bscIdAdicional.Text = ""
        bscIdAdicional.Enabled = True
        bscNombreAdicional.Text = ""
        bscNombreAdicional.Tag = ""
        bscNombreAdicional.Enabled = True
        btnModificarValor.Enabled = True
        Me.bscIdAdicional.Focus()
    End Sub

    ''' <summary>
    ''' Collects the ticked rows by comparing the Check text with "True". It enables grpAdicionales
    ''' only when at least one row is ticked, then clears the adicional selection.
    ''' </summary>
    Private Sub CargaGrillasAdicionals()
        Dim lst As New List(Of Integer)
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugvInmuebles.Rows
            If row.Cells("Check").Value.ToString = "True" Then
                lst.Add(Integer.Parse(row.Cells("IdLegajo").Value.ToString))
            End If
        Next
        grpAdicionales.Enabled = lst.Count > 0
        LimpiarDatosAdicional()
    End Sub

#End Region

End Class
End Namespace
