' Builds and deletes monthly liquidations. It lists the pending or last liquidated concepts in a
' grid grouped by Rubro and Concepto. From those concepts it generates one liquidation with its
' detail lines. For each property returned by the rules layer it also builds an expensa with
' adicionales, infractions, punitive interest and a current-account voucher. Period ids are yyyyMM
' integers taken from dtpPeriodo, and FechaLiquidacion and CargaGrillaDetalle keep that picker in
' step with the last stored liquidation. The rows that CargaGrillaDetalle loads into _conceptos
' are what generation totals, so a query must run before generating, and RefrescarDatosGrilla
' empties them and disables generation again.
Imports System.Windows.Forms
Imports Brivitia.Win
Imports Brivitia.Win.Extensiones
Imports Brivitia.Entidades
Imports Brivitia.Reglas

Namespace Brivitia.SiCAP.Win
Public Class GeneracionLiquidacion
    Inherits Brivitia.Win.BaseForm

#Region "Declaraciones Locales"

    ''' <summary>
    ''' Instance created once in OnLoad.
    ''' </summary>
    Private _publicos As Publicos

    ''' <summary>
    ''' Rows bound to ugDetalle as its DataSource. GeneraLiquidacion totals the Importe column of
    ''' these same rows and turns each row into a detail line, so they must come from the latest
    ''' query.
    ''' </summary>
    Dim _conceptos As DataTable
    ''' <summary>
    ''' Result of the check for properties without an owner; any row in it aborts generation.
    ''' </summary>
    Dim _inmuebsinprop As DataTable
    ''' <summary>
    ''' Owners flagged for expensas of the property being checked; it is reloaded for each property
    ''' and only tested for being empty.
    ''' </summary>
    Dim _propexpensas As DataTable

#End Region

#Region "Manejo del Formulario"
    ''' <summary>
    ''' Al Iniciar la ventana carga los datos iniciales de la grilla.
    ''' </summary>
    ''' <remarks>Tipo procesoWin</remarks>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        Try
            ' Sets dtpPeriodo to the period after the last liquidation before the grid setup, so
            ' the picker is set even if the summary setup below fails.
            FechaLiquidacion()
            _publicos = New Publicos()
            Dim reglasUsuarios As New Usuarios

            'Defino que se totalice
            Dim Col As Infragistics.Win.UltraWinGrid.UltraGridColumn
            ' Adds a sum summary over the Importe column of the top band, labelled with the footer
            ' caption set below.
            Col = ugDetalle.DisplayLayout.Bands(0).Columns("Importe")
            Dim oSum As Infragistics.Win.UltraWinGrid.SummarySettings
            oSum = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("Importe", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Col)
            oSum.DisplayFormat = "Total = {0:c}"
            oSum.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Total Liquidación:"
        Catch ex As Exception
            Me.ShowError(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Captura las teclas de acceso rápido
    ''' </summary>
    ''' <remarks>F5: Refresca la grilla</remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Try
            ' F5 is turned into a click on the refresh button and reported as handled; every other
            ' key goes to the base handling.
            If keyData = Keys.F5 Then
                tsbRefrescar.PerformClick()
                Return True
            End If

        Catch ex As Exception
            Me.ShowError(ex)
        End Try
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    ''' <summary>
    ''' Re-lee los datos de la BD y los muestra por pantalla
    ''' </summary>
    Private Sub tsbRefrescar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbRefrescar.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only resets the screen: no grid data is read here, and the grid stays empty until
            ' Consultar runs again.
            RefrescarDatosGrilla()
        Catch ex As Exception
            Me.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Cierra la ventana
    ''' </summary>
    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Muestra los comprobantes correspondientes al rango de fechas y tipos de clientes indicado
    ''' </summary>
    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click

        Try
            ' Generation is enabled before loading. CargaGrillaDetalle turns it off again in
            ' last-liquidation mode, and the Catch turns it off when loading fails.
            tsbGeneracion.Enabled = True
            chkExpandAll.Enabled = True
            chkExpandAll.Checked = False

            Me.Cursor = Cursors.WaitCursor

            CargaGrillaDetalle()

            If ugDetalle.Rows.Count > 0 Then
                btnConsultar.Focus()
            Else
                ' The cursor is reset before the message box so the wait cursor does not stay over
                ' the dialog; Finally resets it again.
                Me.Cursor = Cursors.Default
                MessageBox.Show("ATENCION: NO hay registros que cumplan con la selección !!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If
        Catch ex As Exception
            tsbGeneracion.Enabled = False
            Me.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Si expande o colapsa todos los grupos
    ''' </summary>
    Private Sub chkExpandAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpandAll.CheckedChanged
        If chkExpandAll.Checked Then
            ' The True argument applies the expand or collapse recursively to every level of
            ' group-by rows.
            ugDetalle.Rows.ExpandAll(True)
        Else
            ugDetalle.Rows.CollapseAll(True)
        End If
    End Sub

    ''' <summary>
    '''  Inicia el layout de las columnas
    ''' </summary>
    Private Sub ugDetalle_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugDetalle.InitializeLayout
        e.Layout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.SummaryRow
        e.Layout.Override.SpecialRowSeparatorAppearance.BackColor = Color.FromArgb(218, 217, 241)
        e.Layout.Override.SpecialRowSeparatorHeight = 6
        e.Layout.Override.BorderStyleSpecialRowSeparator = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        e.Layout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        ' With OutlookGroupBy, adding Rubro and then Concepto as ascending group-by sort columns
        ' shows the rows grouped first by Rubro and inside that by Concepto.
        e.Layout.Bands(0).SortedColumns.Add("Rubro", False, True)
        e.Layout.Bands(0).SortedColumns.Add("Concepto", False, True)
    End Sub

    ''' <summary>
    ''' GeneraLiquidacion catches its own exceptions and resets the cursor in its Finally. The reset
    ''' and Catch here cover the cursor change and anything that escapes it.
    ''' </summary>
    Private Sub tsbGeneracion_Click(sender As Object, e As EventArgs) Handles tsbGeneracion.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            GeneraLiquidacion()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Me.ShowError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the liquidation of the period shown in dtpPeriodo. The button is only enabled after
    ''' CargaGrillaDetalle loaded the last liquidation, which also set the picker to that period.
    ''' </summary>
    Private Sub tsbEliminarLiquidacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbEliminarLiquidacion.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            EliminarLiquidacion()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Me.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "Funciones Privadas"

    ''' <summary>
    ''' Returns the form to its starting state without reading data again: sin-liquidar mode, picker
    ''' recalculated, grouping and generation disabled. The rows are cleared from the table bound to
    ''' the grid, which is the same table held in _conceptos, so a new query is needed before
    ''' generating.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        'Lleva el check a sin liquidar para el mensaje FechaLiquidacion
        rbSinLiquidar.Checked = True
        FechaLiquidacion()
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False
        tsbGeneracion.Enabled = False
        ' DataSource is still Nothing before the first query, so the clear is skipped then.
        If ugDetalle.DataSource IsNot Nothing Then
            CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Loads the grid in one of two modes chosen by the radio buttons. GetUltimaLiquidacion gives
    ''' the last period as a yyyyMM integer, and a value of 1 or less is treated as no liquidation
    ''' yet.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim movimiento As New Reglas.MovimientosLiquidacion

        Dim liquid As New Reglas.Liquidaciones
        Dim ultimaLiquidacion As Integer = liquid.GetUltimaLiquidacion()
        Dim periodo As Date

        'Si esta el radio button sin Liquidar
        If rbSinLiquidar.Checked Then
            ' Substring(0,4) is the year and Substring(4,2) the month. A December id gives day 1
            ' of that December, so the picker moves to January of the next year. With no
            ' liquidation it lands in the current month (minus one, plus one).
            If ultimaLiquidacion > 1 Then
                periodo = Date.Parse(ultimaLiquidacion.ToString.Substring(0, 4) + "-" + ultimaLiquidacion.ToString.Substring(4, 2) + "-01")
            Else
                periodo = Date.Now.AddMonths(-1)
            End If
            dtpPeriodo.Value = periodo.AddMonths(1)
            tsbEliminarLiquidacion.Enabled = False
            ' Pending movements are shown with generation still enabled; deleting is disabled
            ' because this period is not stored yet.
            _conceptos = movimiento.GetMovimientosLiquidacion()

            'La grilla tiene el DataSource vacio cuando es la primera vez que se Genera la Liquidacion
            ugDetalle.DataSource = _conceptos

            Return
        End If
        'Si esta el radio button ultima Liquidacion 
        If ultimaLiquidacion <= 1 Then
            Throw New Exception("Indico Ultima Liquidacion pero Nunca se Liquido por Primera Vez.")
        End If
        Dim Liquidacion As Integer = ultimaLiquidacion
        ' A stored period can only be viewed or deleted, so generation is turned off and deletion
        ' on. The picker is set to that period because EliminarLiquidacion reads it from there.
        tsbGeneracion.Enabled = False
        tsbEliminarLiquidacion.Enabled = True
        _conceptos = movimiento.GetUltimaLiquidacion(Liquidacion)
        ugDetalle.DataSource = _conceptos
        dtpPeriodo.Value = Date.Parse(ultimaLiquidacion.ToString.Substring(0, 4) + "-" + ultimaLiquidacion.ToString.Substring(4, 2) + "-01")

    End Sub


    ''' <summary>
    ''' Validates the data, then builds the liquidation and one expensa per property in memory and
    ''' saves them in one call. A failed check shows a message and returns before the save;
    ''' exceptions are shown by ShowError.
    ''' </summary>
    Private Sub GeneraLiquidacion()
        Try
            '1º primer verificar si existen Lotes sin Propietario
            'Luego verifico que todos los lotes tengan propietarios Asignados
            Dim reglasI As New Reglas.Inmuebles
            _inmuebsinprop = reglasI.GetInmuebSinProp

            Dim reglasL As New Reglas.Liquidaciones

            ' Generation continues only when no property lacks an owner; otherwise the Else branch
            ' at the end shows a message.
            If _inmuebsinprop.Rows.Count < 1 Then
                Dim inmuebexpensas As DataTable = New Reglas.Inmuebles().GetInmuebPaganExpensas()

                Dim inmreg As New Reglas.InmueblesPropietarios
                Dim strMsg As String
                ' Stops at the first property paying expensas that has no owner flagged for
                ' expensas, and names its IdInmueble.
                For Each regInm As DataRow In inmuebexpensas.Rows
                    _propexpensas = inmreg.GetPropExpensas(Integer.Parse(regInm("IdInmueble").ToString))
                    If _propexpensas.Rows.Count = 0 Then
                        strMsg = "Hay Lotes sin marcar un Propietario para Expensas, NO se puede realizar la Generación  LOTE: " + regInm("IdInmueble").ToString
                        MessageBox.Show(strMsg, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Return
                    End If
                Next
                ' The period id is the picker's year and month as yyyyMM. The same value becomes
                ' PeriodoLiquidacion and filters the infractions, and an existing liquidation for
                ' it blocks generation.
                Dim IdLiquidacion As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
                If reglasL.GetFechaLiqExiste(IdLiquidacion).Rows.Count <> 0 Then
                    MessageBox.Show("Existe una liquidación para este Período, NO se puede realizar la Generación", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Return
                End If
                'Si se realiza la primer liquidacion genero la Liquidacion Detalle
                Dim objLiquid As New Entidades.Liquidacion
                Dim liqdetaReg As New Reglas.LiquidacionesDetalle()
                Dim movlReg As New Reglas.MovimientosLiquidacion()

                Dim detalle As Entidades.LiquidacionDetalle
                Dim total As Decimal = 0
                ' Total of the concepts currently loaded, so _conceptos must have been filled by a
                ' query and each Importe must parse. Rows of 1200.50 and 800 give 2000.50, which
                ' is later split among properties by coefficient.
                For Each regD As DataRow In _conceptos.Rows
                    total = total + Decimal.Parse(regD("Importe").ToString)
                Next
                With objLiquid
                    .PeriodoLiquidacion = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
                    .TotalLiquidacion = total
                    .FechaLiquidacion = dtpPeriodo.Value
                    'Agrego las regs de detalle correspondientes a cada concepto
                    For Each reg As DataRow In _conceptos.Rows
                        detalle = New Entidades.LiquidacionDetalle
                        With detalle
                            .PeriodoLiquidacion = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
                            .IdConcepto = Integer.Parse(reg("IdConcepto").ToString)
                            .NombreConcepto = reg("Concepto").ToString
                            .IdRubroConcepto = Integer.Parse(reg("IdRubroConcepto").ToString)
                            .NombreRubroConcepto = reg("Rubro").ToString
                            .Proveedor.IdProveedor = Long.Parse(reg("IdProveedor").ToString)
                            .Proveedor.NombreProveedor = reg("Proveedor").ToString
                            .ImporteConcepto = Decimal.Parse(reg("Importe").ToString)
                            .ImprimeProveedor = (New Brivitia.Reglas.Conceptos).GetUno(.IdConcepto).ImprimeProveedor
                        End With
                        .LiquidacionDetalle.Add(detalle)
                    Next
                End With

                'GENERO LA EXPENSA
                Dim reglasINM As New Reglas.Inmuebles
                Dim dtInmueblesExp As New DataTable
                ' Properties that receive an expensa; each one yields one Expensa, one
                ' CuentaCorriente and one CuentaCorrientePago in the collections below.
                dtInmueblesExp = reglasINM.GetInmueblesExp

                Dim objExpensa As Entidades.Expensa
                Dim colExpensas As New List(Of Entidades.Expensa)
                Dim colCtasCtes As New List(Of CuentaCorriente)
                Dim colCtasCtesPagos As New List(Of CuentaCorrientePago)
                Dim regExpensa As New Reglas.ExpensasAdicionales()
                Dim regInmAdic As New Reglas.InmueblesAdicionales()
                Dim regInmProp As New Reglas.InmueblesPropietarios()
                Dim regAdic As New Reglas.Adicionales()
                Dim regMovInfra As New Reglas.MovimientosInfracciones()
                Dim instregInmAdic As New Reglas.InmueblesAdicionales()
                Dim periodo As DateTime
                Dim Vto1 As DateTime
                Dim Vto2 As DateTime
                Dim IdExpensa As Integer
                Dim dtExpAdic As DataTable
                Dim dtPropietario As DataTable
                Dim TotInfracciones As Decimal
                Dim Infracciones As DataTable
                Dim regMovInfr As New Reglas.MovimientosInfracciones()
                Dim objExpAdic As Entidades.ExpensaAdicional
                Dim objExpInf As Entidades.ExpensaInfraccion
                Dim objAdicional As Entidades.Adicional
                Dim objInfraccion As Entidades.MovimientoInfraccion
                Dim regCtaCte As Reglas.CtasCtesPropietarios
                Dim SaldoSucursales As Decimal
                Dim InteresPunitorio As Decimal
                ' The strings are built day first ("10/04/2024" for period 03/2024) and read as
                ' es-AR, day first. The first due date is the 10th of the month after the period.
                periodo = Date.Parse("10/" + dtpPeriodo.Value.AddMonths(1).ToString("MM/yyyy"), New Globalization.CultureInfo("es-AR"))
                ' Vto1 is day 1 of the month after the period; it is the issue date of the account
                ' entry and its cuota.
                Vto1 = Date.Parse("01/" + dtpPeriodo.Value.AddMonths(1).ToString("MM/yyyy"), New Globalization.CultureInfo("es-AR"))
                ' Vto2 is one month after Vto1 minus one day, which is the last day of Vto1's
                ' month. Later due dates are counted from it, so when that month has 30 days Vto2
                ' is day 30.
                Vto2 = Date.Parse(Vto1.AddMonths(1).AddDays(-1).ToString())

                ' IndiceFijo is a percentage read from the INDICEMENSUALEXPENSAS parameter and
                ' applied to positive balances as punitive interest.
                Dim IndiceFijo As Decimal = Decimal.Parse((New Brivitia.Reglas.Parametros()).GetValorPD("INDICEMENSUALEXPENSAS", "1"))
                Dim TipoComprobantes = New Brivitia.Reglas.TiposComprobantes().GetTodos(String.Empty, String.Empty, "CONVENIO")
                ' The ids of the comprobante types returned for CONVENIO are passed to the balance
                ' queries below: as a list in one and as a quoted string in the other.
                Dim IdTiposComprobantes As List(Of String) = TipoComprobantes.ConvertAll(Of String)(Function(x) x.IdTipoComprobante)
                Dim SaldoConvenio As Decimal
                For Each regINM As DataRow In dtInmueblesExp.Rows
                    'Mando IdInmueble y Periodo
                    objExpensa = New Entidades.Expensa()
                    With objExpensa
                        .PeriodoLiquidacion = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))
                        .IdInmueble = Integer.Parse(regINM("IdInmueble").ToString)
                        ' IdExpensa is the period digits followed by IdInmueble padded to four
                        ' digits, so property 7 gives yyyyMM0007. The result is parsed as Integer,
                        ' and an IdInmueble of more than four digits takes it past the Integer
                        ' range.
                        .IdExpensa = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM") + .IdInmueble.ToString("0000"))
                        .CoefParticipacion = Decimal.Parse(regINM("CoefParticipacion").ToString)
                        ' The property's share of the liquidation total, rounded to cents. A total
                        ' of 2000.50 with coefficient 2.5 gives 50.0125, stored as 50.01.
                        .ExpensasInmueble = Decimal.Round((total * .CoefParticipacion) / 100, 2)
                        IdExpensa = .IdExpensa
                    End With

                    'Agrego el Propietario de la Expensa
                    dtPropietario = regInmProp.GetPropietario(Integer.Parse(regINM("IdInmueble").ToString))
                    ' When several owner rows come back, each one overwrites the previous, so the
                    ' last row becomes the expensa owner.
                    For Each regPropietario As DataRow In dtPropietario.Rows
                        objExpensa.Propietario = New Brivitia.Reglas.Clientes()._GetUno(Long.Parse(regPropietario("idCliente").ToString), False, ModoCargaAdjunto.SoloDatosClientes)
                    Next
                    'Agrego los Adicionales que no son Automaticos
                    dtExpAdic = regInmAdic.GetAdicionalesSinAutomaticos(Integer.Parse(regINM("IdInmueble").ToString))

                    'Busco los movimientos de Infracciones para el Propietario de la
                    'Liquidacion dado que si es Diferente a la actual no las incluyo
                    'Como no vienen con negativo se los paso a la funcion
                    Infracciones = regMovInfr.GetParaLiquidacion(New Date(dtpPeriodo.Value.Year, dtpPeriodo.Value.Month, 1), dtpPeriodo.Value.AddMonths(1).AddSeconds(-1), IdLiquidacion, objExpensa.Propietario.IdCliente)
                    ' TotInfracciones accumulates the amounts of the non-automatic adicionales
                    ' being billed; the infraction movements are summed separately into
                    ' TotMovInfracc.
                    TotInfracciones = 0
                    Dim objinmadic As Entidades.InmuebleAdicional
                    For Each regAd As DataRow In dtExpAdic.Rows
                        ' Installment adicionales whose next cuota would pass CantidadCuotas are
                        ' skipped. CuotaActual 2 of 3 is billed as cuota 3, while CuotaActual 3 of
                        ' 3 is not billed. An empty CantidadCuotas means no installment limit.
                        If Not String.IsNullOrEmpty(regAd("CantidadCuotas").ToString) AndAlso Integer.Parse(regAd("CuotaActual").ToString) + 1 > Integer.Parse(regAd("CantidadCuotas").ToString) Then Continue For
                        ' When ModificaImporte is set, the amount comes from the property-specific
                        ' record; otherwise it comes from the general adicional.
                        If Boolean.Parse(regAd("ModificaImporte").ToString) Then
                            objinmadic = instregInmAdic.GetUno(Integer.Parse(regINM("IdInmueble").ToString), Integer.Parse(regAd("IdAdicional").ToString))
                            TotInfracciones += Decimal.Parse(objinmadic.Monto.ToString())
                        Else
                            objAdicional = regAdic.GetUno(Integer.Parse(regAd("IdAdicional").ToString))
                            TotInfracciones += Decimal.Parse(objAdicional.Monto.ToString())
                        End If
                    Next
                    Dim TotMovInfracc As Decimal = 0
                    For Each Infr As DataRow In Infracciones.Rows
                        objInfraccion = regMovInfra.GetUno(Integer.Parse(Infr("IdMovimientoInfraccion").ToString))
                        TotMovInfracc += Decimal.Parse(objInfraccion.ImporteTotal.ToString)
                    Next
                    'Por cada adicional que esta en el inmueble que no
                    'sea automático genero la Expensa Adicional
                    For Each regAdicional As DataRow In dtExpAdic.Rows
                        objExpAdic = New Entidades.ExpensaAdicional()
                        With objExpAdic
                            .IdExpensa = IdExpensa
                            .IdAdicional = Integer.Parse(regAdicional("IdAdicional").ToString)
                            .NombreAdicional = regAdicional("NombreAdicional").ToString
                            If Boolean.Parse(regAdicional("ModificaImporte").ToString) Then
                                objinmadic = instregInmAdic.GetUno(Integer.Parse(regINM("IdInmueble").ToString), Integer.Parse(regAdicional("IdAdicional").ToString))
                                .ImporteAdicional = Decimal.Parse(objinmadic.Monto.ToString)
                            Else
                                objAdicional = regAdic.GetUno(Integer.Parse(regAdicional("IdAdicional").ToString))
                                .ImporteAdicional = Decimal.Parse(objAdicional.Monto.ToString)
                            End If
                            If Not String.IsNullOrEmpty(regAdicional("CantidadCuotas").ToString) Then
                                .CantidadCuotas = Integer.Parse(regAdicional("CantidadCuotas").ToString)
                                .CuotaActual = Integer.Parse(regAdicional("CuotaActual").ToString) + 1
                            End If
                        End With
                        ' Or evaluates both sides. The first test covers rows without
                        ' CantidadCuotas, whose cuota fields are left unset above. The second
                        ' keeps installments up to and including the last cuota.
                        If objExpAdic.CuotaActual = 0 Or objExpAdic.CuotaActual <= objExpAdic.CantidadCuotas Then
                            objExpensa.Adicionales.Add(objExpAdic)
                        End If
                    Next
                    'Agrego todos los movimientos de Infraccones NO eliminados correspondientes a la liquidacion
                    If Infracciones.Rows.Count > 0 Then
                        For Each regInfra As DataRow In Infracciones.Rows
                            objExpInf = New Entidades.ExpensaInfraccion()
                            With objExpInf
                                .IdExpensa = IdExpensa
                                .IdMovimientoInfraccion.IdMovimientoInfraccion = Integer.Parse(regInfra("IdMovimientoInfraccion").ToString)
                            End With
                            objExpensa.Infracciones.Add(objExpInf)
                        Next
                    End If
                    'Genero la cuenta corriente para esa expensa
                    Dim CtaCte As New CuentaCorriente
                    Dim regSaldos As New Reglas.CtasCtesPropietarios()
                    regCtaCte = New Reglas.CtasCtesPropietarios()
                    'el importe hay q sumarlo al Primer Vto. y Segundo Vto de la expensa y sus ctas ctas.
                    'Calculo el Saldo de las Sucursales para el Propietario de la Expensa
                    InteresPunitorio = 0
                    ' SaldoSucursales is the owner's balance limited to this property, with the
                    ' convenio ids passed as a list. SaldoConvenio uses the same ids joined by the
                    ' Aggregate into a string such as '','A','B', also for this property.
                    SaldoSucursales = regSaldos.GetSaldoCliente2(Usuario.Actual.Sucursal.Id, objExpensa.Propietario.IdCliente, Nothing, False,
                                                                 "TODOS", Nothing, IdTiposComprobantes, objExpensa.IdInmueble.ToString)
                    SaldoConvenio = regSaldos.GetSaldoCliente2(Usuario.Actual.Sucursal.Id, objExpensa.Propietario.IdCliente, Nothing, False,
                                                                 IdTiposComprobantes.Aggregate("''", Function(actual, siguiente) String.Format("{0},'{1}'", actual, siguiente)),
                                                                 Nothing, Nothing, objExpensa.IdInmueble.ToString)

                    'SI NO EXISTE UNA EXPENSA PARA EL PROPIETARIO, CONSIDERO SU SALDO PARA EL INTERES PUNITORIO
                    If colExpensas.Exists(Function(x) x.Propietario.IdCliente = objExpensa.Propietario.IdCliente) = False Then
                        Dim saldoPerdido As Decimal
                        saldoPerdido = regCtaCte.GetSaldoCliente2(Usuario.Actual.Sucursal.Id, objExpensa.Propietario.IdCliente, Nothing, False,
                                             "TODOS", Nothing, IdTiposComprobantes, Nothing)
                        SaldoSucursales = SaldoSucursales + saldoPerdido
                    End If


                    ' Punitive interest applies only to a positive balance. A balance of 8000 with
                    ' IndiceFijo 3 gives 240.00, added as adicional 100, whose name is read from
                    ' the adicional record.
                    If SaldoSucursales > 0 Then
                        InteresPunitorio = Decimal.Round((SaldoSucursales * IndiceFijo) / 100, 2)

                        objExpAdic = New Entidades.ExpensaAdicional
                        With objExpAdic
                            .IdExpensa = IdExpensa
                            .IdAdicional = 100
                            objAdicional = regAdic.GetUno(.IdAdicional)
                            .NombreAdicional = objAdicional.NombreAdicional
                            .ImporteAdicional = Decimal.Round(InteresPunitorio, 2)
                        End With
                        objExpensa.Adicionales.Add(objExpAdic)
                    End If

                    objExpensa.SaldoAnterior = SaldoSucursales
                    objExpensa.SaldoConvenio = SaldoConvenio
                    objExpensa.PrimerVto = periodo
                    ' The first due amount is the property share plus adicionales, infraction
                    ' movements and punitive interest. It is also the total and opening balance of
                    ' the account entry and of cuota 1.
                    objExpensa.ImportePrimerVto = objExpensa.ExpensasInmueble + TotInfracciones + TotMovInfracc + InteresPunitorio
                    objExpensa.SegundoVto = Vto2
                    ' Stays 0, and SegundoVto stays Vto2, unless the owner's interest scale has a
                    ' second step below.
                    objExpensa.ImporteSegundoVto = 0

                    ' The account entry uses IdExpensa as its comprobante number, is dated Vto1
                    ' and due Vto2, and opens with its whole amount unpaid.
                    With CtaCte
                        .IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
                        .TipoComprobante.IdTipoComprobante = "EXPENSA"
                        .Letra = "X"
                        .CentroEmisor = 1
                        .NumeroComprobante = IdExpensa
                        .Fecha = Vto1
                        .FechaVencimiento = Vto2
                        .ImporteTotal = objExpensa.ImportePrimerVto
                        .Cliente = objExpensa.Propietario
                        .Vendedor = .Cliente.Vendedor
                        .IdCategoria = .Cliente.IdCategoria
                        .FormaPago.IdFormasPago = 3 'expensa
                        .Saldo = .ImporteTotal
                        .Referencia = objExpensa.IdInmueble.ToString("0")
                        .CantidadCuotas = 1
                        .FechaActualizacion = Now
                        .Usuario = Brivitia.Entidades.Usuario.Actual.Nombre
                    End With
                    colCtasCtes.Add(CtaCte)

                    'Genero el comprobante para la cuota 1
                    Dim CtaCtePago As New CuentaCorrientePago
                    With CtaCtePago
                        .IdSucursal = Brivitia.Entidades.Usuario.Actual.Sucursal.Id
                        .TipoComprobante.IdTipoComprobante = "EXPENSA"
                        .Letra = "X"
                        .CentroEmisor = 1
                        .NumeroComprobante = IdExpensa
                        .Cuota = 1
                        .FechaEmision = Vto1
                        .FechaVencimiento = Vto2
                        .ImporteCuota = objExpensa.ImportePrimerVto
                        .SaldoCuota = objExpensa.ImportePrimerVto
                        'Verifica la cantidad de Vencimientos que tiene la categoria
                        Dim ints As Interes = (New Brivitia.Reglas.Intereses).GetUno((New Brivitia.Reglas.Categorias).GetUno(objExpensa.Propietario.IdCategoria).IdInteres)
                        ' cant numbers the scale entries from 1. The first entry sets nothing, and
                        ' entries 2 to 5 set the second to fifth due dates as Vto2 plus DiasHasta,
                        ' with the amount raised by that entry's percentage. Entries after the
                        ' fifth are ignored.
                        Dim cant As Integer = 1
                        For Each interesxDia As InteresDias In ints.InteresesDias
                            Select Case cant
                                Case 2
                                    .FechaVencimiento2 = Vto2.AddDays(interesxDia.DiasHasta)
                                    .ImporteCuota2 = CalculaImporteCuota(objExpensa.ImportePrimerVto, interesxDia.Interes)
                                    objExpensa.SegundoVto = Vto2.AddDays(interesxDia.DiasHasta)
                                    objExpensa.ImporteSegundoVto = CalculaImporteCuota(objExpensa.ImportePrimerVto, interesxDia.Interes)
                                Case 3
                                    .FechaVencimiento3 = Vto2.AddDays(interesxDia.DiasHasta)
                                    .ImporteCuota3 = CalculaImporteCuota(objExpensa.ImportePrimerVto, interesxDia.Interes)
                                    objExpensa.TercerVto = Vto2.AddDays(interesxDia.DiasHasta)
                                    objExpensa.ImporteTercerVto = CalculaImporteCuota(objExpensa.ImportePrimerVto, interesxDia.Interes)
                                Case 4
                                    .FechaVencimiento4 = Vto2.AddDays(interesxDia.DiasHasta)
                                    .ImporteCuota4 = CalculaImporteCuota(objExpensa.ImportePrimerVto, interesxDia.Interes)
                                    objExpensa.CuartoVto = Vto2.AddDays(interesxDia.DiasHasta)
                                    objExpensa.ImporteCuartoVto = CalculaImporteCuota(objExpensa.ImportePrimerVto, interesxDia.Interes)
                                Case 5
                                    .FechaVencimiento5 = Vto2.AddDays(interesxDia.DiasHasta)
                                    .ImporteCuota5 = CalculaImporteCuota(objExpensa.ImportePrimerVto, interesxDia.Interes)
                                    objExpensa.QuintoVto = Vto2.AddDays(interesxDia.DiasHasta)
                                    objExpensa.ImporteQuintoVto = CalculaImporteCuota(objExpensa.ImportePrimerVto, interesxDia.Interes)
                            End Select
                            cant = cant + 1
                        Next
                        'AGREGO LA CUENTA CORRIENTE AL PAGO
                        .CuentaCorriente = CtaCte
                    End With
                    colCtasCtesPagos.Add(CtaCtePago)
                    ' The expensa is added after the Exists test has run, so it counts as an
                    ' earlier expensa for the next property of the same owner.
                    colExpensas.Add(objExpensa)
                Next
                'Grabo la Liquidacion, Las Expensas y Los Movimientos de la Liquidacion a Eliminada = False
                'La grabacion se hace con una Transaccion !
                reglasL.GrabarLiquidacionExpensaYMovimientos(IdLiquidacion, objLiquid, colExpensas, colCtasCtes, colCtasCtesPagos, Brivitia.Entidades.Entidad.MetodoGrabacion.Automatica, Me.IdFuncion)

                MessageBox.Show("La Generación realizó con éxito!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                'Refrescar grilla para Tomar el Periodo Nuevo y Como Duplicar la Ultima Liquidacion
                RefrescarDatosGrilla()

            Else
                MessageBox.Show("Hay Lotes sin asignar Propietario, NO se puede realizar la Generación", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            End If

        Catch ex As Exception
            Me.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Adds a percentage to an amount: 1000 with interes 5 gives 1050, and the result is not
    ''' rounded.
    ''' </summary>
    Private Function CalculaImporteCuota(ImporteCuota As Decimal, interes As Decimal) As Decimal
        Return ImporteCuota + (ImporteCuota * (interes / 100))
    End Function

    ''' <summary>
    ''' Deletes the liquidation of the period in dtpPeriodo. The adicionales and infractions tied to
    ''' it are read first and handed to the delete call together with the period.
    ''' </summary>
    Private Sub EliminarLiquidacion()
        Try
            '1º PRIMERO OBTENGO LOS Adicionales y Los Movimientos de Infracciones
            '2º ELIMINO LAS EXPENSAS ADICIONALES
            '3º ELIMINO LOS MOVIMIENTOS DE INFRACCIONES
            '4º ELIMINO LAS CUENTAS CORRIENTES PAGOS
            '5º ELIMINO LAS CUENTAS CORRIENTES

            Dim Liquidacion As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))

            'Obtengo los Adicionales todos
            Dim _expadicReg As New Reglas.ExpensasAdicionales()
            Dim dtExpAdic As DataTable = _expadicReg.GetAdicionalesBorrar(Liquidacion)
            'Obtengo las infracciones todas
            Dim _expinfReg As New Reglas.ExpensasInfracciones()

            Dim dtInfracciones As DataTable = _expinfReg.GetInfraccionesBorrar(Liquidacion)

            Dim _expReg As New Reglas.Expensas
            _expReg.EliminarExpensasLiquidacionyActMovimientos(Liquidacion, dtExpAdic, dtInfracciones)

            MessageBox.Show("La eliminación se realizó con éxito!!", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            'Refrescar grilla
            RefrescarDatosGrilla()

        Catch ex As Exception
            Me.ShowError(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Linear search that compares only IdCliente and returns False for an empty list.
    ''' </summary>
    Private Function ExisteEnColeccionPropietarios(ByVal colProp As List(Of Cliente), ByVal Propietario As Cliente) As Boolean
        For Each prop As Cliente In colProp
            If prop.IdCliente = Propietario.IdCliente Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Sets the picker to the period after the last liquidation, or to the current month when none
    ''' exists. The user can change it only in that first case; otherwise the next period always
    ''' follows the last one.
    ''' </summary>
    Private Sub FechaLiquidacion()
        Dim liquid As New Reglas.Liquidaciones
        Dim ultimaLiquidacion As Integer = liquid.GetUltimaLiquidacion()
        Dim periodo As Date
        If ultimaLiquidacion > 1 Then
            periodo = Date.Parse(ultimaLiquidacion.ToString.Substring(0, 4) + "-" + ultimaLiquidacion.ToString.Substring(4, 2) + "-01")
        Else
            periodo = Date.Now.AddMonths(-1)
        End If
        dtpPeriodo.Value = periodo.AddMonths(1)
        dtpPeriodo.Enabled = ultimaLiquidacion <= 1
    End Sub


#End Region

End Class
End Namespace
