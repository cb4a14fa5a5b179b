' Windows form for exporting direct debits: the user picks a collector and a month range, loads
' the matching debits into a grid, ticks rows and writes them to a bank file. Clicking Consultar
' runs CargaGrillaDetalle, which fills _detalle and _banco from the collector's bank. Generar then
' has GeneraDT copy the ticked rows into _dt, and Generar chooses a file processor by bank id. A
' query must run before generating, because both _banco and _dt's schema come from it.
Option Explicit On
Option Strict On

Imports System.Text
Imports Brivitia.Reglas
Imports Brivitia.Entidades

Public Class SociosDebitosDirectos

#Region " Declaraciones "

    Private _publicos As Publicos
    ''' <summary>
    ''' Table returned by the query and bound to the grid; GeneraDT clones its schema.
    ''' </summary>
    Private _detalle As DataTable
    ''' <summary>
    ''' Only the ticked rows, rebuilt by GeneraDT on every Generar click and handed to the file
    ''' processor.
    ''' </summary>
    Private _dt As DataTable
    ''' <summary>
    ''' Bank of the collector used in the last query, not of the collector now shown in the combo.
    ''' </summary>
    Private _banco As Brivitia.Entidades.Banco

#End Region

#Region " Eventos del Formulario "

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Try
            ' The period's text is read as yyyyMM and becomes the first day of that month, for
            ' example 202405 gives 2024-05-01; both pickers then default to the month before.
            Dim fechaPeriodo As DateTime = DateTime.Parse(Brivitia.Reglas.Publicos.SociosPeriodoActual.ToString().Substring(0, 4) & "-" & Brivitia.Reglas.Publicos.SociosPeriodoActual.ToString().Substring(4, 2) & "-01")
            Me.dtpPeriodoDesde.Value = fechaPeriodo.AddMonths(-1)
            Me.dtpPeriodoHasta.Value = Me.dtpPeriodoDesde.Value

            _publicos = New Publicos
            Dim empleados As New Brivitia.Reglas.Empleados()
            With Me.cmbCobrador
                .DisplayMember = "NombreEmpleado"
                .ValueMember = "IdEmpleado"
                .DataSource = empleados.GetDebitosDirectos()
                ' Selecting the first item fires SelectedIndexChanged, which fills txtBanco.
                If .Items.Count > 0 Then Me.cmbCobrador.SelectedIndex = 0
            End With

            Me.tssRegistros.Text = ""

            Dim col As Infragistics.Win.UltraWinGrid.UltraGridColumn
            ' The band must already contain an ImporteTotal column here, or the lookup throws and
            ' the catch below reports it.
            col = Me.ugdDebitosDirectos.DisplayLayout.Bands(0).Columns("ImporteTotal")
            Dim sumarizar As Infragistics.Win.UltraWinGrid.SummarySettings = _
                Me.ugdDebitosDirectos.DisplayLayout.Bands(0).Summaries.Add("ImporteTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, col)
            ' Footer shows the column's sum in currency format.
            sumarizar.DisplayFormat = "= {0:c}"
            sumarizar.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.ugdDebitosDirectos.DisplayLayout.Bands(0).SummaryFooterCaption = "Total Débitos Directos:"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Cursor = Cursors.WaitCursor
            ' Resets the filters and empties the grid; it does not re-run the query.
            RefrescarDatosGrilla()
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    Private Sub ugdDebitosDirectos_InitializeLayout(ByVal sender As Object, _
                                 ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugdDebitosDirectos.InitializeLayout
        With e.Layout.Override
            .SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.SummaryRow
            .SpecialRowSeparatorAppearance.BackColor = System.Drawing.Color.FromArgb(218, 217, 241)
            .SpecialRowSeparatorHeight = 6
            .BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        End With
        ' The group-by area lets users group rows, which is why row loops in this form use
        ' GetAllNonGroupByRows to reach only data rows.
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            If cmbCobrador.SelectedIndex = -1 Then
                MessageBox.Show("Debe seleccionar un Cobrador.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' CargaGrillaDetalle catches its own errors, so the row-count check below still runs
            ' after a failed load.
            CargaGrillaDetalle()
            If ugdDebitosDirectos.Rows.Count > 0 Then
                Me.btnConsultar.Focus()
            Else
                ' Cursor is restored before the message box so the wait cursor is not shown while
                ' it is open.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub GeneraDT()
        ' Clone copies columns only; rows are added below one by one.
        _dt = _detalle.Clone()
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugdDebitosDirectos.Rows.GetAllNonGroupByRows()
            Dim selec As String = row.Cells("Selec").Value.ToString
            ' The Selec cell holds a Boolean, whose ToString gives "True" when ticked.
            If selec = "True" Then
                Dim drNew As DataRow = _dt.NewRow()
                ' Values come from the bound DataRowView, so rows are written in the grid's
                ' current sort and grouping order.
                drNew.ItemArray = CType(row.ListObject, DataRowView).Row.ItemArray
                _dt.Rows.Add(drNew)
            End If
        Next
    End Sub

    Private Sub tsbGenerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGenerar.Click
        Try
            Dim texto As New StringBuilder()
            GeneraDT()
            ' The count is the ticked rows; zero still goes on to the save dialog.
            texto.AppendFormat("Realmente desea generar el archivo para los {0} comprobantes?", _dt.Rows.Count.ToString())
            If MessageBox.Show(texto.ToString(), Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Dim sfdFD As New SaveFileDialog()
                sfdFD.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
                sfdFD.Filter = "Archivos de Texto (*.txt)|*.txt|Todos los Archivos (*.*)|*.*"
                sfdFD.FilterIndex = 1
                ' Suggested name joins company, bank name and a timestamp down to the minute.
                sfdFD.FileName = Brivitia.Reglas.Publicos.NombreEmpresa & "_" & _banco.NombreBanco & "_" & DateTime.Now.ToString("yyyyMMddHHmm")
                sfdFD.RestoreDirectory = True

                If sfdFD.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not String.IsNullOrEmpty(sfdFD.FileName) Then
                    Generar(sfdFD.FileName)
                End If
            Else
                MessageBox.Show("Ha cancelado la exportación.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#End Region

#Region " Metodos Privados "

    Private Sub Generar(ByVal nombreArchivo As String)
        Dim dd As IDebitosDirectosProceso

        ' Bank ids 1 and 330 share the same processor; any other id throws, and tsbGenerar's catch
        ' shows the message.
        Select Case _banco.IdBanco
            Case 1
                dd = New DebitosDirectosProcesoSantaFe
            Case 330
                dd = New DebitosDirectosProcesoSantaFe
            Case Else
                Throw New Exception("Banco no implementado.")
        End Select

        ' The processor writes the file from _dt using the bank's Empresa, Convenio and Servicio,
        ' and afterwards exposes how many records it wrote.
        dd.CrearDD(_dt, _banco.Empresa, _banco.Convenio, _banco.Servicio, nombreArchivo)
        MessageBox.Show("Se Exportaron " & dd.NumeroDeRegistros.ToString & " comprobantes EXITOSAMENTE !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub cmbCobrador_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCobrador.SelectedIndexChanged
        Try
            Dim empleados As New Brivitia.Reglas.Empleados()
            Dim empleado As New Brivitia.Entidades.Empleado()
            If Me.cmbCobrador.SelectedItem IsNot Nothing Then
                ' SelectedValue is the IdEmpleado set as ValueMember; the employee is fetched only
                ' to show its bank name.
                empleado = empleados.GetUno(Integer.Parse(Me.cmbCobrador.SelectedValue.ToString()))
                Me.txtBanco.Text = empleado.NombreBanco
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub chbTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chbTodos.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugdDebitosDirectos.Rows.GetAllNonGroupByRows()
            ' Setting Selec on every data row; CargaGrillaDetalle also ticks this box, which
            ' re-runs this loop.
            row.Cells("Selec").Value = chbTodos.Checked
        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub RefrescarDatosGrilla()
        Dim fechaPeriodo As DateTime = DateTime.Parse(Brivitia.Reglas.Publicos.SociosPeriodoActual.ToString().Substring(0, 4) & "-" & Brivitia.Reglas.Publicos.SociosPeriodoActual.ToString().Substring(4, 2) & "-01")
        Me.dtpPeriodoDesde.Value = fechaPeriodo.AddMonths(-1)
        Me.dtpPeriodoHasta.Value = Me.dtpPeriodoDesde.Value

        Me.cmbCobrador.Text = ""
        Me.txtBanco.Text = ""

        ' Rows are cleared on the bound table itself, which is _detalle, so a later Generar
        ' without a new query finds no rows.
        If TypeOf ugdDebitosDirectos.DataSource Is DataTable Then
            CType(ugdDebitosDirectos.DataSource, DataTable).Rows.Clear()
        End If
        Me.dtpPeriodoDesde.Focus()
    End Sub

    Private Sub CargaGrillaDetalle()
        Try
            Dim sociosRegla As New Brivitia.SiClub.Reglas.Socios()
            ' Pickers are turned into yyyyMM integers, for example May 2024 becomes 202405.
            Dim _periodoDesde As Integer = Integer.Parse(Me.dtpPeriodoDesde.Value.ToString("yyyyMM"))
            Dim _periodoHasta As Integer = Integer.Parse(Me.dtpPeriodoHasta.Value.ToString("yyyyMM"))
            Dim _idCobrador As Integer = 0

            ' The employee is read again to get its IdBanco for the bank lookup below.
            Dim empleado As Brivitia.Entidades.Empleado = New Brivitia.Reglas.Empleados().GetUno(Integer.Parse(Me.cmbCobrador.SelectedValue.ToString()))
            _idCobrador = empleado.IdEmpleado
            _detalle = sociosRegla.GetDebitosDirectos(_periodoDesde, _periodoHasta, _idCobrador)
            _banco = New Brivitia.Reglas.Bancos().GetUno(empleado.IdBanco)

            ' Binding the new table replaces the earlier results and raises InitializeLayout.
            ugdDebitosDirectos.DataSource = _detalle

            ' Every loaded row starts ticked.
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In ugdDebitosDirectos.Rows.GetAllNonGroupByRows()
                row.Cells("Selec").Value = True

            Next
            If Me.ugdDebitosDirectos.Rows.Count > 0 Then
                ' If the box is already checked, CheckedChanged does not fire, and the loop above
                ' has already ticked the rows.
                Me.chbTodos.Checked = True
            End If

            Me.tssRegistros.Text = ugdDebitosDirectos.Rows.Count.ToString() & " Registros"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
