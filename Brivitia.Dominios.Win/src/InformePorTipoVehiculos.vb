' Loads a report of records filtered by locality, vehicle type and a period comparison into a
' grid. OnLoad fills the three lists, and both search and refresh go through RecargarDatosGrilla.
' That method saves the locality id and a filter caption in two fields, so printing and the detail
' view use the filters of the last completed load rather than what the controls show now. Printing
' passes the grid's table to a report viewer, and a double-click opens the detail of the selected
' row.
Imports Brivitia.Dominios.Win

  Namespace Brivitia.Dominios.Win
  Public Class InformePorTipoVehiculos

    ''' <summary>
    ''' Holds the locality id of the last grid load. It is 0 when no locality was chosen or before
    ''' any load, and the double-click lookup passes it along with the plate.
    ''' </summary>
    Private mIdLocalidadCargada As Integer = 0
    ''' <summary>
    ''' Holds the caption built after each load and sent to the report as its Filtros parameter. It
    ''' stays empty until the first load.
    ''' </summary>
    Private mFiltrosCargados As String = String.Empty

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
      MyBase.OnLoad(e)

      Try
        'FECHA:09/08/2012 -REQ-SS-01
        Dim dato As New Reglas.Datos
        ' SelectedValue later yields IdLocalidad, which RecargarDatosGrilla parses as an Integer.
        cmbLocalidades.DisplayMember = "NombreLocalidad"
        cmbLocalidades.ValueMember = "IdLocalidad"
        cmbLocalidades.DataSource = dato.GetLocalidadesImplicadas()

        Dim oTiposDeVehiculos As New Reglas.TiposVehiculos
        cmbTipoDeVehiculo.DisplayMember = "NombreTipoVehiculo"
        cmbTipoDeVehiculo.ValueMember = "IdTipoVehiculo"
        cmbTipoDeVehiculo.DataSource = oTiposDeVehiculos.GetAll

    ' Lists the comparison operators for the period. The selected text is passed unchanged to
    ' GetTipoDeVehiculos, and index 1 ("<=") is the default that CargarValoresIniciales restores.
    Dim arr As New ArrayList
    arr.Insert(0, "<")
    arr.Insert(1, "<=")
    arr.Insert(2, "=")
    arr.Insert(3, ">=")
    arr.Insert(4, ">")

    cmbFiltrosPeriodos.DataSource = arr
    ' The default period is the year before today's as four digits, with letter U.
    txtPeriodo.Text = Date.Today.AddYears(-1).ToString("yyyy")
    txtLetra.Text = "U"
      Catch ex As Exception
        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
      End Try
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
      Try
        ' Refresh clears locality and vehicle type first, so the reload queries with id 0 for both
        ' instead of the earlier choices.
        CargarValoresIniciales()
      RecargarDatosGrilla()

      Catch ex As Exception
        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
      End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
      Me.Close()
    End Sub

    Private Sub InformeIntimados_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
      If e.KeyCode = Keys.F5 Then
        ' F5 reuses the refresh handler, including its reset of the filters.
        tsbRefrescar_Click(tsbRefrescar, New System.EventArgs())
      End If
    End Sub

  Private Sub btnBuscar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar2.Click
    Try

      ' Unlike refresh, a search requires each of these four inputs, so real ids reach the query;
      ' the letter may stay empty.
      If cmbLocalidades.SelectedIndex = -1 Then
        MessageBox.Show("ATENCION: debe seleccionar una Localidad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        cmbLocalidades.Focus()
        Return
      End If

      If cmbTipoDeVehiculo.SelectedIndex = -1 Then
        MessageBox.Show("ATENCION: debe seleccionar el Tipo de Vehiculo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        cmbTipoDeVehiculo.Focus()
        Return
      End If

      If cmbFiltrosPeriodos.SelectedIndex = -1 Then
        MessageBox.Show("ATENCION: debe seleccionar el Filtro del Periodo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        cmbFiltrosPeriodos.Focus()
        Return
      End If

      If txtPeriodo.Text = "" Then
        MessageBox.Show("ATENCION: debe ingresar el Periodo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        txtPeriodo.Focus()
        Return
      End If

      RecargarDatosGrilla()

    Catch ex As Exception
      MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Try
  End Sub


    Private Sub tsbImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click
      Try
        ' An empty grid prints nothing. Otherwise the report receives the grid's own data source,
        ' so it shows exactly the loaded rows.
        If dgvDatos.RowCount = 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim dt As DataTable = dgvDatos.DataSource
      Dim par As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
    par.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Win.Publicos.NombreEmpresa))
    par.Add(New Microsoft.Reporting.WinForms.ReportParameter("Fecha", Date.Now.ToString))
    
    ' The caption describes the filters of the last load.
    Dim TextoParaFiltros As String
    TextoParaFiltros = mFiltrosCargados
    par.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtros", TextoParaFiltros))

    ' The report is found by its embedded resource name, and the table is bound under the dataset
    ' name given here. The viewer opens non-modally.
    Dim visor As New VisorReportes("Brivitia.Dominios.Win.InformePorTipoVehiculos.rdlc", "DominiosDS_TipoDeVehiculos", dt, par)
    visor.Text = Me.Text
    visor.WindowState = FormWindowState.Maximized
    visor.Show()

    Me.Cursor = Cursors.Default

      Catch ex As Exception
        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
      End Try

    End Sub

    Private Sub dgvDatos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick
      'FECHA:09/08/2012 -REQ-SS-01
      Try
      Me.Cursor = Cursors.WaitCursor
      Dim datos As New Reglas.Datos
      Dim idDato As Long
      ' The record is found by plate plus the locality used to load the grid.
      idDato = datos.Existe(Me.dgvDatos.SelectedRows(0).Cells("gPatenteVehiculo").Value.ToString, mIdLocalidadCargada)
      ' After the record is loaded, its Pagos, Gestiones and Alertas are attached using the same
      ' id before the detail form opens in the MDI parent.
      Dim dato As Dominios.Entidades.Dato = datos.GetUno(idDato)

      Dim oPagos As New Reglas.Pagos
      Dim oGestiones As New Reglas.Gestiones
      Dim oAlertas As New Reglas.Alertas

      dato.Pagos = oPagos.GetDeUnDato(idDato)
      dato.Gestiones = oGestiones.GetDeUnDato(idDato)
      dato.Alertas = oAlertas.GetDeUnDato(idDato)

      Me.Cursor = Cursors.Default
      With New DatosDetalle(dato)
        .StateForm = Brivitia.Win.StateForm.Findings
        .MdiParent = Me.MdiParent
        .Show()
      End With

    Catch ex As Exception
      MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    Finally
      ' Restores the cursor even when the lookup or form creation throws.
      Me.Cursor = Cursors.Default
    End Try
    End Sub

    Private Sub CargarValoresIniciales()

      cmbLocalidades.SelectedIndex = -1
      cmbTipoDeVehiculo.SelectedIndex = -1
      ' Selects "<=", the list built in OnLoad, and leaves no locality or vehicle type selected.
      cmbFiltrosPeriodos.SelectedIndex = 1
      txtPeriodo.Text = Date.Today.AddYears(-1).ToString("yyyy")
      txtLetra.Text = "U"

    End Sub


    Private Sub RecargarDatosGrilla()

      Try
        Me.Cursor = Cursors.WaitCursor

        Dim idLocalidad As Integer = 0
        Dim idRubro As Integer = 0
        Dim totalDeuda As Decimal = 0


        Dim anioLetra As String = String.Empty
        Dim datos As New Reglas.Datos

        ' The period key is the year alone when the letter is empty, otherwise year and letter
        ' joined by a dash, such as YYYY-U.
        If txtLetra.Text = "" Then
          anioLetra = txtPeriodo.Text
        Else
          anioLetra = txtPeriodo.Text & "-" & txtLetra.Text
        End If

        ' An unselected list leaves its id at 0, which is what reaches the query after a refresh.
        If Me.cmbLocalidades.SelectedIndex >= 0 Then idLocalidad = Integer.Parse(Me.cmbLocalidades.SelectedValue.ToString)
        If Me.cmbTipoDeVehiculo.SelectedIndex >= 0 Then idRubro = Integer.Parse(Me.cmbTipoDeVehiculo.SelectedValue.ToString)

        dgvDatos.DataSource = datos.GetTipoDeVehiculos(idLocalidad, idRubro, Me.cmbFiltrosPeriodos.Text, anioLetra)
        ' These fields are set only after the query returns, so if it throws, the previous
        ' locality and caption stay in place.
        mIdLocalidadCargada = idLocalidad
        mFiltrosCargados = "Localidad: " & cmbLocalidades.Text
        mFiltrosCargados &= " - Tipo de Vehiculo: " & cmbTipoDeVehiculo.Text
        mFiltrosCargados &= " - Periodo: " & cmbFiltrosPeriodos.Text & " " & txtPeriodo.Text & "-" & txtLetra.Text

        For Each row As DataGridViewRow In dgvDatos.Rows
          ' A gDeuda value that does not parse as Decimal throws here. The handler below rethrows
          ' it to the calling click handler.
          totalDeuda = totalDeuda + Decimal.Parse(row.Cells("gDeuda").Value.ToString)
        Next

        ' Shows thousands separators and two decimals using the current culture, so 1234.5 appears
        ' as 1,234.50 under a culture that uses those separators.
        tssTotal.Text = " Total $ " & totalDeuda.ToString("##,##0.00")
        tssPie.Text = Me.dgvDatos.Rows.Count.ToString & " Registros"

      Catch ex As Exception
        ' Rethrows so the calling handler shows the message, while Finally still restores the
        ' cursor.
        Throw
      Finally
        Me.Cursor = Cursors.Default
      End Try

    End Sub

 
  End Class
End Namespace
