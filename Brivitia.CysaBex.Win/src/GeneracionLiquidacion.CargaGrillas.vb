' Fills and resets the grids of this form for the period chosen in dtpPeriodo. CargaGrillaDetalle
' branches on rbSinLiquidar: it binds ugDetalle either to a newly computed Liquidacion or to the
' stored one for that period. It then binds the clients, boats and boat-client grids for the same
' period and sets which toolbar actions are enabled. When Publicos.LiquidaAlquilerExpensasSeparado
' is on, the type chosen in cmbTipo goes to the Liquidacion queries; otherwise the type is
' Nothing. RefrescarDatosGrilla and LimpiarGrilla undo this state, and CargarColumnasASumar adds
' footer totals to ugDetalle.
Imports Brivitia.CysaBex.Entidades

Partial Public Class GeneracionLiquidacion
    Inherits BaseForm

    ''' <summary>
    ''' Enabled only in the unsettled mode of CargaGrillaDetalle, and disabled by every reset and by
    ''' the stored-period mode.
    ''' </summary>
    Public WithEvents tsbGenerarLiquidacion As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Enabled in the stored-period mode only while the loaded Liquidacion does not count as
    ''' invoiced; disabled in the unsettled mode.
    ''' </summary>
    Public WithEvents tsbEliminarLiquidacion As System.Windows.Forms.ToolStripButton

#Region " Metodos / Funciones "

    ''' <summary>
    ''' Adds Sum footers for the amount columns of band 0. The guard on an empty Summaries
    ''' collection lets this run after each reload without adding the same keys again. Every named
    ''' column must exist in band 0, or the Columns lookup fails.
    ''' </summary>
    Private Sub CargarColumnasASumar()
        If ugDetalle.DisplayLayout.Bands(0).Summaries.Count = 0 Then
            ugDetalle.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed

            Dim cac As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("CantAcciones")
            Dim sac As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("CantAcciones", Infragistics.Win.UltraWinGrid.SummaryType.Sum, cac)
            ' The custom "#" format prints whole numbers without separators, and a total of
            ' exactly zero prints as an empty string.
            sac.DisplayFormat = "{0:#}"
            sac.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim cie As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteExpensas")
            Dim sie As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteExpensas", Infragistics.Win.UltraWinGrid.SummaryType.Sum, cie)
            sie.DisplayFormat = "{0:N2}"
            sie.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim ciee As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteExpensaAdicionalEslora")
            Dim siee As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteExpensaAdicionalEslora", Infragistics.Win.UltraWinGrid.SummaryType.Sum, ciee)
            siee.DisplayFormat = "{0:N2}"
            siee.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim cieea As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteExpensaAdicionalAlturaTotal")
            Dim sieea As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteExpensaAdicionalAlturaTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, cieea)
            sieea.DisplayFormat = "{0:N2}"
            sieea.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim cia As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteAlquiler")
            Dim sia As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteAlquiler", Infragistics.Win.UltraWinGrid.SummaryType.Sum, cia)
            sia.DisplayFormat = "{0:N2}"
            sia.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim cis As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteServicios")
            Dim sis As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteServicios", Infragistics.Win.UltraWinGrid.SummaryType.Sum, cis)
            sis.DisplayFormat = "{0:N2}"
            sis.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim cia2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteGastosAdmin")
            Dim sia2 As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteGastosAdmin", Infragistics.Win.UltraWinGrid.SummaryType.Sum, cia2)
            sia2.DisplayFormat = "{0:N2}"
            sia2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim cigai As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteGastosIntermAlq")
            Dim sigai As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteGastosIntermAlq", Infragistics.Win.UltraWinGrid.SummaryType.Sum, cigai)
            sigai.DisplayFormat = "{0:N2}"
            sigai.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim ct As Infragistics.Win.UltraWinGrid.UltraGridColumn = ugDetalle.DisplayLayout.Bands(0).Columns("ImporteTotal")
            Dim st As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("ImporteTotal", Infragistics.Win.UltraWinGrid.SummaryType.Sum, ct)
            st.DisplayFormat = "{0:N2}"
            st.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim sto As Infragistics.Win.UltraWinGrid.SummarySettings = ugDetalle.DisplayLayout.Bands(0).Summaries.Add("TasaOcupacion", Infragistics.Win.UltraWinGrid.SummaryType.Sum, ugDetalle.DisplayLayout.Bands(0).Columns("TasaOcupacion"))
            sto.DisplayFormat = "{0:N2}"
            sto.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Shown once for the whole band at the fixed bottom area set above.
            ugDetalle.DisplayLayout.Bands(0).SummaryFooterCaption = "Totales:"
        End If
    End Sub

    ''' <summary>
    ''' Returns the form to its starting state: unsettled mode, a recomputed period, the first tab,
    ''' and no export, print or generate action. Clearing Rows keeps each bound DataTable with its
    ''' columns, so grid layout and summaries survive until the next load.
    ''' </summary>
    Private Sub RefrescarDatosGrilla()
        rbSinLiquidar.Checked = True
        ActualizarPeriodoLiquidacion()

        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        tsbGenerarLiquidacion.Enabled = False
        tsbImprimir.Enabled = False
        tsddExportar.Enabled = False

        ' Each DataSource is checked first, because a failed stored-period load sets
        ' ugDetalle.DataSource to Nothing.
        If Not ugDetalle.DataSource Is Nothing Then CType(ugDetalle.DataSource, DataTable).Rows.Clear()
        If Not ugClientes.DataSource Is Nothing Then CType(ugClientes.DataSource, DataTable).Rows.Clear()
        If Not ugEmbarcaciones.DataSource Is Nothing Then CType(ugEmbarcaciones.DataSource, DataTable).Rows.Clear()

        TabControl1.SelectedTab = TabPage1
        rbSinLiquidar.Focus()
    End Sub

    ''' <summary>
    ''' Lighter reset used when only the detail needs emptying. It leaves the mode, period, tab and
    ''' the other grids as they are.
    ''' </summary>
    Private Sub LimpiarGrilla()
        chkExpandAll.Checked = False
        chkExpandAll.Enabled = False

        tsbGenerarLiquidacion.Enabled = False
        tsbImprimir.Enabled = False
        tsddExportar.Enabled = False

        If Not ugDetalle.DataSource Is Nothing Then CType(ugDetalle.DataSource, DataTable).Rows.Clear()
    End Sub

    ''' <summary>
    ''' The period is a six-digit Integer of year times 100 plus month, taken from dtpPeriodo and
    ''' used as both bounds for the side grids. Both branches finish by adjusting columns and
    ''' writing the count of top-level rows, such as "42 Registros", to the status strip.
    ''' </summary>
    Private Sub CargaGrillaDetalle()
        Dim bllLiquidacion As New CysaBex.Cliente.Liquidaciones
        Dim periodo As Integer = Integer.Parse(dtpPeriodo.Value.ToString("yyyyMM"))

        If rbSinLiquidar.Checked Then
            Dim bTomaFoto As Boolean = False
            ' A hidden checkbox is ignored even if it is checked, so the photo flag is False
            ' unless the user can see it.
            If chbTomaFoto.Visible Then
                bTomaFoto = chbTomaFoto.Checked
            End If
            tsbGenerarLiquidacion.Enabled = True
            tsbEliminarLiquidacion.Enabled = False
            Dim dt As DataTable

            Dim TipoLiquidacion As Liquidacion.TipoLiquidacion? = Nothing
            If Publicos.LiquidaAlquilerExpensasSeparado Then
                TipoLiquidacion = DirectCast(cmbTipo.SelectedValue, Liquidacion.TipoLiquidacion)
            End If

            ' Decimal.Parse throws if txtTotalGastosOperativos holds empty or non-numeric text, so
            ' that box must hold a valid number before loading. The computed table is passed
            ' through AjustarParaInversionistas before it is bound.
            dt = AjustarParaInversionistas(bllLiquidacion.GetNuevaLiquidacion(periodo, TipoLiquidacion, Decimal.Parse(txtTotalGastosOperativos.Text), bTomaFoto))

            ugDetalle.DataSource = dt

            CargarClientes(periodo, periodo)
            CargarEmbarcaciones(periodo, periodo)
            CargarEmbarcacionesClientes(periodo, periodo)
        Else
            Dim TipoLiquidacion As Liquidacion.TipoLiquidacion? = Nothing
            If Publicos.LiquidaAlquilerExpensasSeparado Then
                TipoLiquidacion = DirectCast(cmbTipo.SelectedValue, Liquidacion.TipoLiquidacion)
            End If

            Dim UltimoPeriodoLiquidacion As Integer = bllLiquidacion.GetUltimoPeriodoLiquidacion(TipoLiquidacion)
            ' A value of 1 or less means no Liquidacion of this type has ever been stored. The
            ' buttons and grid are cleared before the throw so the form is not left showing stale
            ' data; the caller receives the exception.
            If UltimoPeriodoLiquidacion <= 1 Then
                tsbGenerarLiquidacion.Enabled = False
                tsbEliminarLiquidacion.Enabled = False
                ugDetalle.DataSource = Nothing
                Throw New Exception("Indico Ultima Liquidacion pero Nunca se Liquido por Primera Vez.")
            Else
                tsbGenerarLiquidacion.Enabled = False
            End If
            Dim dr As Liquidacion
            ' Read for the chosen period alone; the type is not passed to this lookup.
            dr = bllLiquidacion.GetUno(periodo)

            Dim Facturado As Boolean?
            ' A FechaFacturado after 1900-01-01 counts as invoiced. When TipoLiquidacion is
            ' Nothing (combined settlement), Facturado is True.
            If (DateTime.Compare(dr.FechaFacturado, DateTime.Parse("1900-01-01")) > 0) Then
                Facturado = (Not TipoLiquidacion.HasValue OrElse TipoLiquidacion.Value = 0)
            Else
                Facturado = False
            End If
            Dim FacturadoExpensas As Boolean?
            If (DateTime.Compare(dr.FechaFacturadoExpensas, DateTime.Parse("1900-01-01")) > 0) Then
                ' When TipoLiquidacion is Nothing this lifted comparison yields Nothing, not
                ' False. That Nothing is what the HasValue checks below handle.
                FacturadoExpensas = (TipoLiquidacion = 1)
            Else
                FacturadoExpensas = False
            End If

            ' Combines both flags into one three-state result. For example, Tipo = 1 with both
            ' dates set gives Facturado = False (1 is not 0) and FacturadoExpensas = True, so the
            ' result is True. A combined Liquidacion with only FechaFacturadoExpensas set gives
            ' Facturado = False and FacturadoExpensas = Nothing, so the result is Nothing.
            Dim bLiquidacionFacturada As Boolean?
            If (Facturado.HasValue = False OrElse Facturado.Value = False) Then
                If FacturadoExpensas.HasValue = False Then
                    bLiquidacionFacturada = Nothing
                Else
                    bLiquidacionFacturada = (FacturadoExpensas.Value = True OrElse Facturado = True)
                End If
            Else
                bLiquidacionFacturada = True
            End If
            ' FacturadoExpensas is reused to hold the combined result. Only a definite True blocks
            ' deletion, so Nothing and False both enable tsbEliminarLiquidacion.
            FacturadoExpensas = bLiquidacionFacturada
            If (FacturadoExpensas.HasValue AndAlso FacturadoExpensas.Value = True) Then
                tsbEliminarLiquidacion.Enabled = False
            Else
                tsbEliminarLiquidacion.Enabled = True
            End If

            ugDetalle.DataSource = bllLiquidacion.GetLiquidacion(periodo, TipoLiquidacion)
            ' The "Ultima" loaders fill the side grids for a stored period, in the same order as
            ' the unsettled branch.
            CargarCLientesUltima(periodo, periodo)
            CargarEmbarcacionesUltima(periodo, periodo)
            CargarEmbarcacionesClientesUltima(periodo, periodo)
        End If

        AjustarColumnasGrilla()

        tssRegistros.Text = ugDetalle.Rows.Count.ToString & " Registros"
    End Sub

    ''' <summary>
    ''' With separate settlement and the Alquiler type selected, only clients in the period's
    ''' Liquidacion data for that type are listed; in every other case all clients are listed.
    ''' Formatting runs after binding because it acts on the newly bound columns.
    ''' </summary>
    Private Sub CargarClientes(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer)

        Dim TipoLiquidacion As Liquidacion.TipoLiquidacion? = Nothing
        If Publicos.LiquidaAlquilerExpensasSeparado Then
            TipoLiquidacion = DirectCast(cmbTipo.SelectedValue, Liquidacion.TipoLiquidacion)
        End If

        ' AndAlso keeps cmbTipo.SelectedValue from being read at all when separate settlement is
        ' off. Equals on the boxed value is true only for a value equal to the Alquiler member.
        If Publicos.LiquidaAlquilerExpensasSeparado AndAlso cmbTipo.SelectedValue.Equals(Liquidacion.TipoLiquidacion.Alquiler) Then
            Dim clientes As New CysaBex.Reglas.Clientes

            ugClientes.DataSource = clientes.GetLiquidacionesClientes("Clientes", PeriodoDesde, PeriodoHasta, TipoLiquidacion)
        Else
            Dim clientes As New CysaBex.Reglas.Clientes

            ugClientes.DataSource = clientes.GetAll
        End If

        FormatearGrillaClientes()
    End Sub

    ''' <summary>
    ''' Same choice as CargarClientes: boats filtered by period and type for separate Alquiler
    ''' settlement, otherwise every boat, then formatted.
    ''' </summary>
    Private Sub CargarEmbarcaciones(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer)

        Dim TipoLiquidacion As Liquidacion.TipoLiquidacion? = Nothing
        If Publicos.LiquidaAlquilerExpensasSeparado Then
            TipoLiquidacion = DirectCast(cmbTipo.SelectedValue, Liquidacion.TipoLiquidacion)
        End If

        If Publicos.LiquidaAlquilerExpensasSeparado AndAlso cmbTipo.SelectedValue.Equals(Liquidacion.TipoLiquidacion.Alquiler) Then
            Dim embarcaciones As New CysaBex.Reglas.Embarcaciones
            ugEmbarcaciones.DataSource = embarcaciones.GetLiquidacionesEmbarcaciones("Embarcaciones", PeriodoDesde, PeriodoHasta, TipoLiquidacion)
        Else
            Dim embarcaciones As New CysaBex.Reglas.Embarcaciones
            ugEmbarcaciones.DataSource = embarcaciones.GetAll
        End If
        FormatearGrillaEmbarcaciones()
    End Sub

    ''' <summary>
    ''' Same choice again for the boat-client links: filtered by period and type for separate
    ''' Alquiler settlement, otherwise GetAll(True), then formatted.
    ''' </summary>
    Private Sub CargarEmbarcacionesClientes(ByVal PeriodoDesde As Integer, ByVal PeriodoHasta As Integer)

        Dim TipoLiquidacion As Liquidacion.TipoLiquidacion? = Nothing
        If Publicos.LiquidaAlquilerExpensasSeparado Then
            TipoLiquidacion = DirectCast(cmbTipo.SelectedValue, Liquidacion.TipoLiquidacion)
        End If

        If Publicos.LiquidaAlquilerExpensasSeparado AndAlso cmbTipo.SelectedValue.Equals(Liquidacion.TipoLiquidacion.Alquiler) Then
            Dim LiquidacionesEmbarcacionesClientes As New CysaBex.Reglas.EmbarcacionesClientes
            ugEmbarcacionesClientes.DataSource = LiquidacionesEmbarcacionesClientes.GetLiquidacionesEmbarcacionesClientes("EmbarcacionesClientes", PeriodoDesde, PeriodoHasta, TipoLiquidacion)
        Else
            Dim EmbarcacionesClientes As New CysaBex.Reglas.EmbarcacionesClientes
            ugEmbarcacionesClientes.DataSource = EmbarcacionesClientes.GetAll(True)
        End If

        FormatearGrillaEmbarcacionesClientes()
    End Sub

#End Region

End Class
