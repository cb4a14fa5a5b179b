' Screen that loads, reviews, saves and deletes a liquidation period shown in three grids: client
' charges, per-bed client charges and provider detail. A query fills _conceptos from
' ComprasLiquidacion and binds its tables to the grids. Depending on the radio buttons, the
' DataSet holds either the pending movements for the next period or the last saved liquidation.
' FechaLiquidacion derives the date picker's period from the last liquidated period, and the load,
' save and delete paths all run it. Saving writes back the DataSet from the last pending query,
' and deleting uses the period that a liquidated-mode query put in the picker.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.Entidades
Imports Brivitia.Entidades.Extensiones

Partial Public Class GeneracionLiquidacionPorCama

    Private _publicos As Publicos
    ''' <summary>
    ''' DataSet from the last query, holding the CargosClientes, LiquidacionDetalle and
    ''' CargosClientesCamas tables bound to the grids. It is the same object GeneracionLiquidacion
    ''' passes to GuardarLiquidacion.
    ''' </summary>
    Private _conceptos As DataSet
    Private _inmuebsinprop As DataTable
    Private _propexpensas As DataTable

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        Try
            ' Runs before anything is bound, so the picker already shows the next period to
            ' liquidate when the form opens. Any exception here is shown as an information message
            ' and does not stop the form from opening.
            FechaLiquidacion()
            _publicos = New Publicos
            Dim reglasUsuarios As New Brivitia.Reglas.Usuarios
            ' The provider grid gets its sum totals and filter row once, at load. The client and
            ' bed grids get theirs in the format methods after every query.
            Ayudante.Grilla.AgregarTotalesSuma(Me.ugDetalleProveedores, New String() {"Importe", "ImporteDistribuido"})
            Ayudante.Grilla.AgregarFiltroEnLinea(Me.ugDetalleProveedores, New String() {"Proveedor"})
            Me.ugDetalleProveedores.DisplayLayout.Bands.Item(0).SummaryFooterCaption = "Total Liquidación:"
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
        ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' F5 acts as the refresh button, and returning True keeps the base class from also
        ' handling the key.
        If keyData = Keys.F5 Then
            Me.tsbRefrescar.PerformClick()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If

    End Function

#Region " Eventos "

    Private Sub tsbRefrescar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Me.TryCatched( _
                    Sub()
                        RefrescarDatosGrilla()
                    End Sub)
    End Sub

    Private Sub tsbGeneracion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbGeneracion.Click
        Me.TryCatched( _
                    Sub()
                        GeneracionLiquidacion()
                    End Sub)
    End Sub

    Private Sub tsbEliminarLiquidacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminarLiquidacion.Click
        Me.TryCatched( _
              Sub()
                  EliminarLiquidacion()
              End Sub)
    End Sub


    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.TryCatched( _
                  Sub()
                      Me.Close()
                  End Sub)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this option becomes checked and when it becomes unchecked.
    ''' Either way, both actions stay off until a new query decides which one applies, and the
    ''' picker period is recomputed for the newly chosen mode.
    ''' </summary>
    Private Sub rbSinLiquidar_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSinLiquidar.CheckedChanged
        Me.TryCatched( _
                    Sub()
                        tsbGeneracion.Enabled = False
                        tsbEliminarLiquidacion.Enabled = False
                        FechaLiquidacion()
                    End Sub)
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Me.TryCatched( _
                      Sub()
                          ' Generation is turned on before loading, and CargaGrillaDetalle turns
                          ' it back off in liquidated mode. So it stays enabled only when pending
                          ' movements were loaded.
                          tsbGeneracion.Enabled = True
                          chkExpandAll.Enabled = True
                          ' Setting False and then True makes sure CheckedChanged fires after the
                          ' new data is bound, so the freshly loaded provider grid is expanded
                          ' even if the box was already checked.
                          chkExpandAll.Checked = False
                          CargaGrillaDetalle()
                          chkExpandAll.Checked = True
                          If ugDetalleClientes.Rows.Count > 0 Then
                              btnConsultar.Focus()
                          Else
                              Me.ShowMessage("ATENCION: NO hay registros que cumplan con la selección !!!")
                          End If
                      End Sub)

    End Sub

    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        Me.TryCatched( _
             Sub()
                 ugDetalleProveedores.ColapsarExpandir(chkExpandAll.Checked)
             End Sub)
    End Sub

#End Region


#Region "Metodos Generales"

    ''' <summary>
    ''' Returns the form to its initial state. Pending mode is selected, the picker is recomputed,
    ''' all three grids are emptied and generation is disabled, so nothing can be saved again
    ''' without a new query.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        rbSinLiquidar.Checked = True
        FechaLiquidacion()
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False
        tsbGeneracion.Enabled = False
        ugDetalleClientes.ClearFilas()
        ugDetalleProveedores.ClearFilas()
        ugDetalleCamas.ClearFilas()
    End Sub

    Private Sub CargaGrillaDetalle()
        ' Recomputing first means pending mode reads the period from a picker that already shows
        ' the month after the last liquidation.
        FechaLiquidacion()
        If rbSinLiquidar.Checked = True Then ' Pregunta siempre por el proximo a Liquidar
            ' Pending branch: with no separate rent liquidation, tipoLiq stays Nothing and the
            ' movements are requested without a type.
            Dim periodo As Integer = dtpPeriodo.Value.ToPeriodo
            Dim tipoLiq As Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion? = Nothing
            If Publicos.LiquidaAlquilerExpensasSeparado = True Then tipoLiq = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Alquiler
            tsbEliminarLiquidacion.Enabled = False

            Dim clq As New Brivitia.CysaBex.Reglas.ComprasLiquidacion
            Me._conceptos = clq.GetMovimientosLiquidacion(periodo, tipoLiq)
            Me.ugDetalleClientes.DataSource = Me._conceptos.Tables("CargosClientes")
            Me.ugDetalleProveedores.DataSource = Me._conceptos.Tables("LiquidacionDetalle")
            ugDetalleCamas.DataSource = _conceptos.Tables("CargosClientesCamas")
        Else
            Me.tsbGeneracion.Enabled = False
            Dim peridoUltimaLiq As Integer
            Dim tipoLiq As Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion? = Nothing
            If Publicos.LiquidaAlquilerExpensasSeparado = True Then tipoLiq = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Alquiler
            peridoUltimaLiq = (New Liquidaciones).GetUltimoPeriodoLiquidacion(tipoLiq)
            ' A result of 1 or less means no liquidation has ever been saved, so there is nothing
            ' to show in liquidated mode.
            If peridoUltimaLiq <= 1 Then
                Throw New Exception("Indico Ultima Liquidacion pero Nunca se Liquido por Primera Vez.")
            End If
            Dim periodo As Integer = peridoUltimaLiq
            Me.tsbGeneracion.Enabled = False
            tsbEliminarLiquidacion.Enabled = True
            Dim clq As New Brivitia.CysaBex.Reglas.ComprasLiquidacion
            Me._conceptos = clq.GetUltimaLiquidacion(periodo)
            Me.ugDetalleClientes.DataSource = Me._conceptos.Tables("CargosClientes")
            Me.ugDetalleProveedores.DataSource = Me._conceptos.Tables("LiquidacionDetalle")
            ugDetalleCamas.DataSource = _conceptos.Tables("CargosClientesCamas")
            ' Puts the last liquidated period in the picker, which EliminarLiquidacion later reads
            ' as the period to delete.
            dtpPeriodo.Value = peridoUltimaLiq.FromPeriodo()
        End If

        FormatearGrillaCliente()
        FormatearGrillaClienteCamas()
    End Sub

    Private Sub FormatearGrillaCliente()
        With ugDetalleClientes.DisplayLayout.Bands(0)
            ' Every column is hidden and made read-only first; only the columns formatted below
            ' are shown again, in the order of the counter i.
            For Each col As UltraGridColumn In .Columns
                col.CellActivation = Activation.NoEdit
                col.Hidden = True
            Next
            Dim i As Integer = 0
            Ayudante.Grilla.FormatearColumna(.Columns(Entidades.Cliente.Columnas.IdCliente.ToString), "Código", i, 70, HAlign.Right, False, "", "", Activation.NoEdit, " ")
            Ayudante.Grilla.FormatearColumna(.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString), "Cliente", i, 300, HAlign.Default, False, "", "", Activation.NoEdit, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("CantidadCamas"), "Camas", i, 70, HAlign.Right, False, "", "", Activation.NoEdit, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("importe"), "Importe", i, 120, HAlign.Right, False, "N2", "{double:-9.2}", Activation.NoEdit, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("importeTasaMunicipal"), "Tasa Municipal", i, 120, HAlign.Right, False, "N2", "{double:-9.2}", Activation.NoEdit, " ")


            ' The default ascending sort by client name is added only when the band has no sort
            ' yet, so any sort already on the band is kept.
            If .SortedColumns.Count = 0 Then
                .SortedColumns.Add(.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString), False)
            End If
        End With
        ' Sum totals cover the amount and the municipal tax columns, and the filter row applies
        ' only to the client name.
        Ayudante.Grilla.AgregarTotalesSuma(ugDetalleClientes, New String() {"importe", "importeTasaMunicipal"})
        Ayudante.Grilla.AgregarFiltroEnLinea(Me.ugDetalleClientes, New String() {Entidades.Cliente.Columnas.NombreCliente.ToString})
        ugDetalleClientes.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
    End Sub

    ''' <summary>
    ''' Same layout as the client grid, except that the bed id column replaces the bed count, so
    ''' each row shows one client's bed.
    ''' </summary>
    Private Sub FormatearGrillaClienteCamas()
        With ugDetalleCamas.DisplayLayout.Bands(0)
            For Each col As UltraGridColumn In .Columns
                col.CellActivation = Activation.NoEdit
                col.Hidden = True
            Next
            Dim i As Integer = 0
            Ayudante.Grilla.FormatearColumna(.Columns(Entidades.Cliente.Columnas.IdCliente.ToString), "Código", i, 70, HAlign.Right, False, "", "", Activation.NoEdit, " ")
            Ayudante.Grilla.FormatearColumna(.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString), "Cliente", i, 300, HAlign.Default, False, "", "", Activation.NoEdit, " ")
            Ayudante.Grilla.FormatearColumna(.Columns(Cama.Columnas.IdCama.ToString), "Cama", i, 70, HAlign.Right, False, "", "", Activation.NoEdit, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("importe"), "Importe", i, 120, HAlign.Right, False, "N2", "{double:-9.2}", Activation.NoEdit, " ")
            Ayudante.Grilla.FormatearColumna(.Columns("importeTasaMunicipal"), "Tasa Municipal", i, 120, HAlign.Right, False, "N2", "{double:-9.2}", Activation.NoEdit, " ")


            If .SortedColumns.Count = 0 Then
                .SortedColumns.Add(.Columns(Entidades.Cliente.Columnas.NombreCliente.ToString), False)
            End If
        End With
        Ayudante.Grilla.AgregarTotalesSuma(ugDetalleCamas, New String() {"importe", "importeTasaMunicipal"})
        Ayudante.Grilla.AgregarFiltroEnLinea(Me.ugDetalleCamas, New String() {Entidades.Cliente.Columnas.NombreCliente.ToString})
        ugDetalleCamas.DisplayLayout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
    End Sub

    Private Sub GeneracionLiquidacion()
        Dim clq As New Brivitia.CysaBex.Reglas.ComprasLiquidacion
        Dim tipoLiq As Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion? = Nothing
        If Publicos.LiquidaAlquilerExpensasSeparado = True Then tipoLiq = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Alquiler
        ' Saves the DataSet from the last query under the picker's period, using the same type
        ' rule as the query. It is then reset so the saved data cannot be submitted twice.
        clq.GuardarLiquidacion(Me._conceptos, dtpPeriodo.Value.ToPeriodo, tipoLiq)
        RefrescarDatosGrilla()
    End Sub

    Private Sub EliminarLiquidacion()
        Dim periodo As Integer = dtpPeriodo.Value.ToPeriodo
        Dim clq As New Brivitia.CysaBex.Reglas.ComprasLiquidacion
        Dim tipoLiq As Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion? = Nothing
        If Publicos.LiquidaAlquilerExpensasSeparado = True Then tipoLiq = Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Alquiler
        ' Deletes the period shown in the picker, which a liquidated-mode query set to the last
        ' liquidated period.
        clq.EliminarLiquidacion(dtpPeriodo.Value.ToPeriodo, tipoLiq)
        Me.ShowMessage("La eliminación se realizó con éxito!!")
        RefrescarDatosGrilla()
    End Sub

    Private Sub FechaLiquidacion()
        Dim periodo As Integer
        Dim fechalq As New Liquidaciones
        ' The last period is read by type: Alquiler when rent is liquidated separately, Expensas
        ' otherwise.
        If Brivitia.CysaBex.Win.Publicos.LiquidaAlquilerExpensasSeparado = True Then
            periodo = fechalq.GetUltimoPeriodoLiquidacion(Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Alquiler)
        Else
            periodo = fechalq.GetUltimoPeriodoLiquidacion(Brivitia.CysaBex.Entidades.Liquidacion.TipoLiquidacion.Expensas)
        End If
        Dim fechaAux As Date
        ' When a liquidation exists, fechaAux is the last liquidated month. Otherwise it is the
        ' month before the picker's current month, taken from PrimerDiaMes.
        If periodo > 1 Then
            fechaAux = periodo.FromPeriodo
        Else
            fechaAux = dtpPeriodo.Value.PrimerDiaMes.AddMonths(-1)
        End If
        ' In liquidated mode, stepping back one month cancels the forward step below. If month M
        ' was the last liquidated, pending mode shows M+1 and liquidated mode shows M. With no
        ' liquidation, the two steps cancel and the picker's own month is kept.
        If rbLiquidado.Checked AndAlso periodo > 1 Then fechaAux = fechaAux.AddMonths(-1)
        dtpPeriodo.Value = fechaAux.AddMonths(1)
        ' The period can be chosen by hand only before the first liquidation; after that, it
        ' always follows the last liquidated period.
        dtpPeriodo.Enabled = (periodo <= 1)
    End Sub

#End Region

End Class
