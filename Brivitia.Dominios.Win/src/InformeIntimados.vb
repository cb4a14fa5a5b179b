Imports Brivitia.Dominios.Reglas
Imports System.Windows.Forms
Imports Brivitia.Controles
Imports Brivitia.Ayudantes
Imports Brivitia.Dominios.Entidades


Namespace Brivitia.Dominios.Win
''' <summary>
''' Lists vehicle records that match a locality, a debt band, a vehicle type, a period comparison
''' and an "Alguna Vez"/"Nunca" option, totals their debt, prints them as a report and opens one
''' record's detail. OnLoad fills the combos and then resets them through CargarValoresIniciales.
''' Search validates the filters and calls RecargarDatosGrilla, which queries GetIntimados, binds
''' the grid, sums the debt and stores the locality it used in _idLocalidadCargada. Printing reuses
''' the grid's DataTable and the combo texts. A double-click reads the stored locality, not the
''' combo, to find the record.
''' </summary>
Public Class InformeIntimados

    ''' <summary>
    ''' Locality id used for the last successful grid load, or 0 before any load; the double-click
    ''' lookup uses it so the plate is searched in the locality whose rows are shown, even if the
    ''' combo has changed since.
    ''' </summary>
    Private _idLocalidadCargada As Integer = 0

#Region "Eventos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        MyBase.OnLoad(e)

        Try

            Dim reglasDatos As Dominios.Reglas.Datos = New Dominios.Reglas.Datos

            cmbLocalidades.DisplayMember = "NombreLocalidad"
            ' SelectedValue is later parsed with Integer.Parse, so IdLocalidad must be an
            ' integer-valued field of each item.
            cmbLocalidades.ValueMember = "IdLocalidad"
            cmbLocalidades.DataSource = reglasDatos.GetLocalidadesImplicadas()

            'CARGA LA DEUDA                
            'ITEMS PARA DEUDA 
            Dim items As New ArrayList()
            ' Positions matter: RecargarDatosGrilla turns SelectedIndex 0 to 3 into debt condition
            ' strings by index, so reordering or inserting items changes which filter is sent.
            items.Insert(0, "Con Deuda Pendiente")
            items.Insert(1, "Menores a $500")
            items.Insert(2, "Entre $500 y $1000")
            items.Insert(3, "Mayores a $1000")
            cmbDeuda.DataSource = items

            'LLENA EL COMBO DE FILTROS DE PERIODO
            Dim items2 As New ArrayList()

            ' The operator text itself is sent to GetIntimados through cmbFiltrosPeriodos.Text;
            ' index 1 ("<=") is the default chosen in CargarValoresIniciales.
            items2.Insert(0, "<")
            items2.Insert(1, "<=")
            items2.Insert(2, "=")
            items2.Insert(3, ">=")
            items2.Insert(4, ">")

            cmbFiltrosPeriodos.DataSource = items2

            'LLENA TIPOS DE VEHICULOS
            Dim tiposVehiculos As New TiposVehiculos()

            cmbTipoDeVehiculo.DisplayMember = "NombreTipoVehiculo"
            cmbTipoDeVehiculo.ValueMember = "IdTipoVehiculo"
            cmbTipoDeVehiculo.DataSource = tiposVehiculos.GetAll()

            'CARGA LOS VALORES INICIALESS
            CargarValoresIniciales()

        Catch ex As Exception
            ' A failure while loading lookups is only shown; the form stays open with whatever
            ' combos were filled before the error.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click

        Try

            ' Resetting first means the reload runs with no locality, debt or vehicle type
            ' selected (IdLocalidad 0, empty debt text, idTipoVehiculo 0) and skips the checks
            ' done in btnBuscar2_Click.
            CargarValoresIniciales()

            'LLENA LA GRILLA
            RecargarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub InformeIntimados_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F5 Then
            ' F5 runs exactly the same reset and reload as the refresh button.
            tsbRefrescar_Click(Me.tsbRefrescar, New System.EventArgs())
        End If
    End Sub

    Private Sub btnBuscar2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar2.Click

        Try

            ' Checks run in order; the first empty filter focuses its control and stops the
            ' search. The letter box is not checked, and an empty letter makes the period just the
            ' year text.
            If cmbLocalidades.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar una Localidad", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbLocalidades.Focus()
                Exit Sub
            End If

            If cmbDeuda.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Tipo de Deuda", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbDeuda.Focus()
                Exit Sub
            End If

            If cmbTipoDeVehiculo.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Tipo de Vehiculo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbTipoDeVehiculo.Focus()
                Exit Sub
            End If

            If cmbFiltrosPeriodos.SelectedIndex = -1 Then
                MessageBox.Show("ATENCION: debe seleccionar el Filtro del Periodo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                cmbFiltrosPeriodos.Focus()
                Exit Sub
            End If

            If txtPeriodo.Text = "" Then
                MessageBox.Show("ATENCION: debe ingresar el Periodo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtPeriodo.Focus()
                Exit Sub
            End If

            'LLENA LA GRILLA
            RecargarDatosGrilla()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsbImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbImprimir.Click

        Try

            ' Nothing is printed when the grid is empty.
            If dgvDatos.RowCount = 0 Then Exit Sub
            Me.Cursor = Cursors.WaitCursor

            ' The grid is bound to what GetIntimados returned, so the cast requires that result to
            ' be a DataTable.
            Dim dt As DataTable = CType(dgvDatos.DataSource, DataTable)

            'ENCABEZAMIENTO
            Dim rps As New List(Of Microsoft.Reporting.WinForms.ReportParameter)()
            rps.Add(New Microsoft.Reporting.WinForms.ReportParameter("NombreEmpresa", Brivitia.Win.Publicos.NombreEmpresa))
            rps.Add(New Microsoft.Reporting.WinForms.ReportParameter("Fecha", DateTime.Now.ToString()))

            ' The summary is built from the visible texts, e.g. "Localidad: X - Deuda: Menores a
            ' $500 - Intimados: Nunca - Tipo de Vehiculo: Y - Periodo: <= P-U".
            Dim filtros As String = "Localidad: " & cmbLocalidades.Text
            filtros &= " - Deuda: " & cmbDeuda.Text
            filtros &= " - Intimados: "
            If Me.optAlgunaVez.Checked Then
                filtros &= "Alguna Vez"
            Else
                filtros &= "Nunca"
            End If
            filtros &= " - Tipo de Vehiculo: " & cmbTipoDeVehiculo.Text
            filtros &= " - Periodo: " & cmbFiltrosPeriodos.Text & " " & txtPeriodo.Text & "-" & txtLetra.Text

            rps.Add(New Microsoft.Reporting.WinForms.ReportParameter("Filtros", filtros))

            'MUESTRA EL INFORME
            Dim fIntimados As New VisorReportes("Brivitia.Dominios.Win.InformeIntimados.rdlc", "DominiosDS_Intimados", _
                                                dt, rps)
            fIntimados.Text = Me.Text
            fIntimados.WindowState = FormWindowState.Maximized
            fIntimados.Show()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub dgvDatos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDatos.CellDoubleClick

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim dato As New Dominios.Reglas.Datos
            ' Resolves the record id from the plate in the first selected row plus the last loaded
            ' locality, then loads the record and attaches its payments, actions and alerts before
            ' the detail form is built. With no selected row the indexer throws and the message is
            ' shown.
            Dim idDato As Long = dato.Existe(Me.dgvDatos.SelectedRows(0).Cells.Item("gPatenteVehiculo").Value.ToString, _idLocalidadCargada)
            Dim datoAsoc As Dato = dato.GetUno(idDato)
            datoAsoc.Pagos = (New Pagos).GetDeUnDato(idDato)
            datoAsoc.Gestiones = (New Gestiones).GetDeUnDato(idDato)
            datoAsoc.Alertas = (New Alertas).GetDeUnDato(idDato)

            Me.Cursor = Cursors.Default

            ' The detail form opens in modify state as an MDI child of the same parent as this
            ' report.
            Dim fdd As New DatosDetalle(datoAsoc)
            fdd.StateForm = Brivitia.Win.StateForm.Modify
            fdd.MdiParent = Me.MdiParent
            fdd.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Defaults: no locality, debt or vehicle type, "Alguna Vez" checked, operator "&lt;=", the
    ''' year before today's year, and letter "U"; for current year N the period box shows N-1.
    ''' </summary>
    Private Sub CargarValoresIniciales()

        cmbLocalidades.SelectedIndex = -1
        cmbDeuda.SelectedIndex = -1
        Me.optAlgunaVez.Checked = True
        cmbTipoDeVehiculo.SelectedIndex = -1
        cmbFiltrosPeriodos.SelectedIndex = 1
        txtPeriodo.Text = Date.Today.AddYears(-1).ToString("yyyy")
        txtLetra.Text = "U"

    End Sub

    Private Sub RecargarDatosGrilla()

        Try

            Me.Cursor = Cursors.WaitCursor

            Dim IdLocalidad As Integer = 0
            Dim deuda As String = String.Empty
            Dim idTipoVehiculo As Integer = 0
            Dim suma As Decimal = 0
            Dim periodo As String = String.Empty

            Dim objBusiness As New Dominios.Reglas.Datos

            ' Period text sent to the query: year P with letter U gives "P-U"; an empty letter
            ' sends P alone.
            If txtLetra.Text = "" Then
                periodo = txtPeriodo.Text
            Else
                periodo = txtPeriodo.Text & "-" & txtLetra.Text
            End If

            'ID LOCALIDAD
            If cmbLocalidades.SelectedIndex >= 0 Then
                IdLocalidad = Integer.Parse(cmbLocalidades.SelectedValue.ToString)
            End If
            'ID DEUDA
            Select Case cmbDeuda.SelectedIndex
                ' An unselected debt combo (-1) matches no case and leaves deuda empty.
                Case 0
                    deuda = "> 0"
                Case 1
                    deuda = "> 0 y < 500"
                Case 2
                    deuda = ">= 500 y <= 1000"
                Case 3
                    deuda = "> 1000"
            End Select
            'ID TIPO DE VEHICULO
            If cmbTipoDeVehiculo.SelectedIndex >= 0 Then
                idTipoVehiculo = Integer.Parse(cmbTipoDeVehiculo.SelectedValue.ToString)
            End If

            ' Every filter goes to the query as typed or selected, including the raw comparison
            ' operator.
            dgvDatos.DataSource = objBusiness.GetIntimados(IdLocalidad, deuda, Me.optAlgunaVez.Checked _
                                                           , idTipoVehiculo, cmbFiltrosPeriodos.Text, periodo)
            ' Stored only after the query succeeds, so a failed search keeps the previous locality
            ' for double-click lookups.
            _idLocalidadCargada = IdLocalidad

            For Each C As DataGridViewRow In dgvDatos.Rows

                ' Each row's gDeuda value is turned into text and parsed with the current culture;
                ' a value that does not parse throws and ends the whole reload.
                suma = Decimal.Add(suma, Decimal.Parse(C.Cells("gDeuda").Value.ToString))

            Next

            ' The pattern groups thousands and keeps two decimals, so 1234.5 shows as "1,234.50"
            ' where comma groups and period marks decimals.
            tssTotal.Text = " Total $ " & suma.ToString("##,##0.00")
            tssPie.Text = Me.dgvDatos.Rows.Count.ToString & " Registros"

        Catch ex As Exception
            ' Rethrown so each caller's handler shows the message, while Finally still restores
            ' the cursor.
            Throw
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

#End Region

End Class
End Namespace
