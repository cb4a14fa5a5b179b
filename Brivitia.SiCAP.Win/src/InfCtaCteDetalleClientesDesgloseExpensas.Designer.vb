Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class InfCtaCteDetalleClientesDesgloseExpensas
    Inherits BaseForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ver")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocVendedor")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocVendedor")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreVendedor")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCliente")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoCliente")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdInmueble")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Direccion")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Superficie")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CoefParticipacion")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TotalLiquidacion")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PeriodoLiquidacion")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoComprobante")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Letra")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CentroEmisor")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NumeroComprobante")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CuotaNumero")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fecha")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiasFactura")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaVencimiento")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DiasVencido")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteCuota")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaldoCuota")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaldoExpensas")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaldoExpensasProp")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaldoAdicionales")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaldoAdicionalProp")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaldoIntereses")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SaldoInteresesProp")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Total")
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Observacion")
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoria")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Interes")
        Me.components = New System.ComponentModel.Container()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.tsbImprimir2 = New System.Windows.Forms.ToolStripButton()
        Me.tsdExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.chbVendedor = New System.Windows.Forms.CheckBox()
        Me.chbCliente = New System.Windows.Forms.CheckBox()
        Me.chbTipoComprobante = New System.Windows.Forms.CheckBox()
        Me.chbFecha = New System.Windows.Forms.CheckBox()
        Me.chbCategoria = New System.Windows.Forms.CheckBox()
        Me.chbGrupo = New Brivitia.Controles.CheckBox()
        Me.chbProvincia = New Brivitia.Controles.CheckBox()
        Me.chbZonaGeografica = New System.Windows.Forms.CheckBox()
        Me.chbIdInmueble = New Brivitia.Controles.CheckBox()
        Me.cmbVendedor = New Brivitia.Controles.ComboBox()
        Me.cmbTiposComprobantes = New Brivitia.Controles.ComboBox()
        Me.cmbCategoria = New Brivitia.Controles.ComboBox()
        Me.cmbGrupos = New Brivitia.Controles.ComboBox()
        Me.cmbProvincia = New Brivitia.Controles.ComboBox()
        Me.cmbZonaGeografica = New Brivitia.Controles.ComboBox()
        Me.cmbGrabanLibro = New Brivitia.Controles.ComboBox()
        Me.bscCodigoCliente = New Brivitia.Controles.Buscador2()
        Me.bscCliente = New Brivitia.Controles.Buscador2()
        Me.dtpDesde = New System.Windows.Forms.DateTimePicker()
        Me.dtpHasta = New System.Windows.Forms.DateTimePicker()
        Me.txtIdInmueble = New Brivitia.Controles.TextBox()
        Me.lblGrabanLibro = New System.Windows.Forms.Label()
        Me.chbAgruparIdClienteCtaCte = New System.Windows.Forms.CheckBox()
        Me.chbExcluirAnticipos = New Brivitia.Controles.CheckBox()
        Me.chbExcluirMinutas = New Brivitia.Controles.CheckBox()
        Me.chbExcluirPreComprobantes = New Brivitia.Controles.CheckBox()
        Me.chbExcluirSaldosNegativos = New Brivitia.Controles.CheckBox()
        Me.chkExpandAll = New System.Windows.Forms.CheckBox()
        Me.grbSaldos = New System.Windows.Forms.GroupBox()
        Me.optConSaldo = New System.Windows.Forms.RadioButton()
        Me.optTodos = New System.Windows.Forms.RadioButton()
        Me.grbVencimientos = New System.Windows.Forms.GroupBox()
        Me.optVencVencidos = New System.Windows.Forms.RadioButton()
        Me.optVencTodos = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtCatActual = New System.Windows.Forms.RadioButton()
        Me.rbtCatMovimiento = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbtVenActual = New System.Windows.Forms.RadioButton()
        Me.rbtVenMovimiento = New System.Windows.Forms.RadioButton()
        Me.btnConsultar = New System.Windows.Forms.Button()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.stsEstado = New System.Windows.Forms.StatusStrip()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter()
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument()
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.tstBarra.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Text = "Refrescar"
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Text = "Imprimir"
        Me.tsbImprimir2.Name = "tsbImprimir2"
        Me.tsbImprimir2.Text = "Imprimir Resumen"
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Text = "Salir"
        Me.tsmiAExcel.Name = "tsmiAExcel"
        Me.tsmiAExcel.Text = "A Excel"
        Me.tsmiAPDF.Name = "tsmiAPDF"
        Me.tsmiAPDF.Text = "A PDF"
        Me.tsdExportar.Name = "tsdExportar"
        Me.tsdExportar.Text = "Exportar"
        Me.tsdExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tsbImprimir, Me.tsbImprimir2, Me.tsdExportar, Me.tsbSalir})
        Me.tstBarra.Name = "tstBarra"
        Me.chbVendedor.Location = New System.Drawing.Point(10, 18)
        Me.chbVendedor.Size = New System.Drawing.Size(120, 20)
        Me.chbVendedor.Name = "chbVendedor"
        Me.chbVendedor.Text = "Vendedor"
        Me.cmbVendedor.Location = New System.Drawing.Point(135, 18)
        Me.cmbVendedor.Size = New System.Drawing.Size(250, 21)
        Me.cmbVendedor.Name = "cmbVendedor"
        Me.cmbVendedor.Enabled = False
        Me.chbCliente.Location = New System.Drawing.Point(10, 42)
        Me.chbCliente.Size = New System.Drawing.Size(120, 20)
        Me.chbCliente.Name = "chbCliente"
        Me.chbCliente.Text = "Propietario"
        Me.bscCodigoCliente.Location = New System.Drawing.Point(135, 42)
        Me.bscCodigoCliente.Size = New System.Drawing.Size(90, 21)
        Me.bscCodigoCliente.Name = "bscCodigoCliente"
        Me.bscCodigoCliente.Enabled = False
        Me.bscCliente.Location = New System.Drawing.Point(230, 42)
        Me.bscCliente.Size = New System.Drawing.Size(250, 21)
        Me.bscCliente.Name = "bscCliente"
        Me.bscCliente.Enabled = False
        Me.chbTipoComprobante.Location = New System.Drawing.Point(10, 66)
        Me.chbTipoComprobante.Size = New System.Drawing.Size(120, 20)
        Me.chbTipoComprobante.Name = "chbTipoComprobante"
        Me.chbTipoComprobante.Text = "Tipo Comprobante"
        Me.cmbTiposComprobantes.Location = New System.Drawing.Point(135, 66)
        Me.cmbTiposComprobantes.Size = New System.Drawing.Size(250, 21)
        Me.cmbTiposComprobantes.Name = "cmbTiposComprobantes"
        Me.cmbTiposComprobantes.Enabled = False
        Me.chbFecha.Location = New System.Drawing.Point(10, 90)
        Me.chbFecha.Size = New System.Drawing.Size(120, 20)
        Me.chbFecha.Name = "chbFecha"
        Me.chbFecha.Text = "Fecha"
        Me.dtpDesde.Location = New System.Drawing.Point(135, 90)
        Me.dtpDesde.Size = New System.Drawing.Size(90, 21)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Enabled = False
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpHasta.Location = New System.Drawing.Point(230, 90)
        Me.dtpHasta.Size = New System.Drawing.Size(90, 21)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Enabled = False
        Me.chbCategoria.Location = New System.Drawing.Point(10, 114)
        Me.chbCategoria.Size = New System.Drawing.Size(120, 20)
        Me.chbCategoria.Name = "chbCategoria"
        Me.chbCategoria.Text = "Categoría"
        Me.cmbCategoria.Location = New System.Drawing.Point(135, 114)
        Me.cmbCategoria.Size = New System.Drawing.Size(250, 21)
        Me.cmbCategoria.Name = "cmbCategoria"
        Me.cmbCategoria.Enabled = False
        Me.chbGrupo.Location = New System.Drawing.Point(10, 138)
        Me.chbGrupo.Size = New System.Drawing.Size(120, 20)
        Me.chbGrupo.Name = "chbGrupo"
        Me.chbGrupo.Text = "Grupo"
        Me.cmbGrupos.Location = New System.Drawing.Point(135, 138)
        Me.cmbGrupos.Size = New System.Drawing.Size(250, 21)
        Me.cmbGrupos.Name = "cmbGrupos"
        Me.cmbGrupos.Enabled = False
        Me.chbProvincia.Location = New System.Drawing.Point(10, 162)
        Me.chbProvincia.Size = New System.Drawing.Size(120, 20)
        Me.chbProvincia.Name = "chbProvincia"
        Me.chbProvincia.Text = "Provincia"
        Me.cmbProvincia.Location = New System.Drawing.Point(135, 162)
        Me.cmbProvincia.Size = New System.Drawing.Size(250, 21)
        Me.cmbProvincia.Name = "cmbProvincia"
        Me.cmbProvincia.Enabled = False
        Me.chbZonaGeografica.Location = New System.Drawing.Point(10, 186)
        Me.chbZonaGeografica.Size = New System.Drawing.Size(120, 20)
        Me.chbZonaGeografica.Name = "chbZonaGeografica"
        Me.chbZonaGeografica.Text = "Zona Geográfica"
        Me.cmbZonaGeografica.Location = New System.Drawing.Point(135, 186)
        Me.cmbZonaGeografica.Size = New System.Drawing.Size(250, 21)
        Me.cmbZonaGeografica.Name = "cmbZonaGeografica"
        Me.cmbZonaGeografica.Enabled = False
        Me.chbIdInmueble.Location = New System.Drawing.Point(10, 210)
        Me.chbIdInmueble.Size = New System.Drawing.Size(120, 20)
        Me.chbIdInmueble.Name = "chbIdInmueble"
        Me.chbIdInmueble.Text = "Lote"
        Me.txtIdInmueble.Location = New System.Drawing.Point(135, 210)
        Me.txtIdInmueble.Size = New System.Drawing.Size(250, 21)
        Me.txtIdInmueble.Name = "txtIdInmueble"
        Me.txtIdInmueble.Enabled = False
        Me.lblGrabanLibro.Location = New System.Drawing.Point(10, 234)
        Me.lblGrabanLibro.Size = New System.Drawing.Size(120, 20)
        Me.lblGrabanLibro.Name = "lblGrabanLibro"
        Me.lblGrabanLibro.Text = "Graban Libro"
        Me.cmbGrabanLibro.Location = New System.Drawing.Point(135, 234)
        Me.cmbGrabanLibro.Size = New System.Drawing.Size(90, 21)
        Me.cmbGrabanLibro.Name = "cmbGrabanLibro"
        Me.cmbGrabanLibro.Items.AddRange(New Object() {"TODOS", "SI", "NO"})
        Me.chbAgruparIdClienteCtaCte.Location = New System.Drawing.Point(500, 18)
        Me.chbAgruparIdClienteCtaCte.Size = New System.Drawing.Size(190, 20)
        Me.chbAgruparIdClienteCtaCte.Name = "chbAgruparIdClienteCtaCte"
        Me.chbAgruparIdClienteCtaCte.Text = "Agrupar Cta. Cte."
        Me.chbExcluirAnticipos.Location = New System.Drawing.Point(500, 40)
        Me.chbExcluirAnticipos.Size = New System.Drawing.Size(190, 20)
        Me.chbExcluirAnticipos.Name = "chbExcluirAnticipos"
        Me.chbExcluirAnticipos.Text = "Excluir Anticipos"
        Me.chbExcluirMinutas.Location = New System.Drawing.Point(500, 62)
        Me.chbExcluirMinutas.Size = New System.Drawing.Size(190, 20)
        Me.chbExcluirMinutas.Name = "chbExcluirMinutas"
        Me.chbExcluirMinutas.Text = "Excluir Minutas"
        Me.chbExcluirPreComprobantes.Location = New System.Drawing.Point(500, 84)
        Me.chbExcluirPreComprobantes.Size = New System.Drawing.Size(190, 20)
        Me.chbExcluirPreComprobantes.Name = "chbExcluirPreComprobantes"
        Me.chbExcluirPreComprobantes.Text = "Excluir Pre-Comprobantes"
        Me.chbExcluirSaldosNegativos.Location = New System.Drawing.Point(500, 106)
        Me.chbExcluirSaldosNegativos.Size = New System.Drawing.Size(190, 20)
        Me.chbExcluirSaldosNegativos.Name = "chbExcluirSaldosNegativos"
        Me.chbExcluirSaldosNegativos.Text = "Excluir Saldos Negativos"
        Me.chkExpandAll.Location = New System.Drawing.Point(500, 128)
        Me.chkExpandAll.Size = New System.Drawing.Size(190, 20)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Text = "Expandir Todo"
        Me.grbSaldos.Location = New System.Drawing.Point(700, 18)
        Me.grbSaldos.Size = New System.Drawing.Size(220, 44)
        Me.grbSaldos.Name = "grbSaldos"
        Me.grbSaldos.Text = "Saldos"
        Me.optConSaldo.Location = New System.Drawing.Point(8, 18)
        Me.optConSaldo.Size = New System.Drawing.Size(100, 20)
        Me.optConSaldo.Name = "optConSaldo"
        Me.optConSaldo.Text = "Con Saldo"
        Me.optConSaldo.Checked = True
        Me.optTodos.Location = New System.Drawing.Point(113, 18)
        Me.optTodos.Size = New System.Drawing.Size(100, 20)
        Me.optTodos.Name = "optTodos"
        Me.optTodos.Text = "Todos"
        Me.optTodos.Checked = False
        Me.grbSaldos.Controls.AddRange(New System.Windows.Forms.Control() {Me.optConSaldo, Me.optTodos})
        Me.grbVencimientos.Location = New System.Drawing.Point(700, 66)
        Me.grbVencimientos.Size = New System.Drawing.Size(220, 44)
        Me.grbVencimientos.Name = "grbVencimientos"
        Me.grbVencimientos.Text = "Vencimientos"
        Me.optVencVencidos.Location = New System.Drawing.Point(8, 18)
        Me.optVencVencidos.Size = New System.Drawing.Size(100, 20)
        Me.optVencVencidos.Name = "optVencVencidos"
        Me.optVencVencidos.Text = "Vencidos"
        Me.optVencVencidos.Checked = False
        Me.optVencTodos.Location = New System.Drawing.Point(113, 18)
        Me.optVencTodos.Size = New System.Drawing.Size(100, 20)
        Me.optVencTodos.Name = "optVencTodos"
        Me.optVencTodos.Text = "Todos"
        Me.optVencTodos.Checked = True
        Me.grbVencimientos.Controls.AddRange(New System.Windows.Forms.Control() {Me.optVencVencidos, Me.optVencTodos})
        Me.GroupBox2.Location = New System.Drawing.Point(700, 114)
        Me.GroupBox2.Size = New System.Drawing.Size(220, 44)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "Categoría según"
        Me.rbtCatActual.Location = New System.Drawing.Point(8, 18)
        Me.rbtCatActual.Size = New System.Drawing.Size(100, 20)
        Me.rbtCatActual.Name = "rbtCatActual"
        Me.rbtCatActual.Text = "Actual"
        Me.rbtCatActual.Checked = True
        Me.rbtCatMovimiento.Location = New System.Drawing.Point(113, 18)
        Me.rbtCatMovimiento.Size = New System.Drawing.Size(100, 20)
        Me.rbtCatMovimiento.Name = "rbtCatMovimiento"
        Me.rbtCatMovimiento.Text = "Movimiento"
        Me.rbtCatMovimiento.Checked = False
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbtCatActual, Me.rbtCatMovimiento})
        Me.GroupBox3.Location = New System.Drawing.Point(700, 162)
        Me.GroupBox3.Size = New System.Drawing.Size(220, 44)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "Vendedor según"
        Me.rbtVenActual.Location = New System.Drawing.Point(8, 18)
        Me.rbtVenActual.Size = New System.Drawing.Size(100, 20)
        Me.rbtVenActual.Name = "rbtVenActual"
        Me.rbtVenActual.Text = "Actual"
        Me.rbtVenActual.Checked = True
        Me.rbtVenMovimiento.Location = New System.Drawing.Point(113, 18)
        Me.rbtVenMovimiento.Size = New System.Drawing.Size(100, 20)
        Me.rbtVenMovimiento.Name = "rbtVenMovimiento"
        Me.rbtVenMovimiento.Text = "Movimiento"
        Me.rbtVenMovimiento.Checked = False
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbtVenActual, Me.rbtVenMovimiento})
        Me.btnConsultar.Location = New System.Drawing.Point(830, 214)
        Me.btnConsultar.Size = New System.Drawing.Size(90, 30)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Text = "&Consultar"
        Me.grbFiltros.Controls.AddRange(New System.Windows.Forms.Control() {Me.chbVendedor, Me.chbCliente, Me.chbTipoComprobante, Me.chbFecha, Me.chbCategoria, Me.chbGrupo, Me.chbProvincia, Me.chbZonaGeografica, Me.chbIdInmueble, Me.cmbVendedor, Me.cmbTiposComprobantes, Me.cmbCategoria, Me.cmbGrupos, Me.cmbProvincia, Me.cmbZonaGeografica, Me.cmbGrabanLibro, Me.bscCodigoCliente, Me.bscCliente, Me.dtpDesde, Me.dtpHasta, Me.txtIdInmueble, Me.lblGrabanLibro, Me.chbAgruparIdClienteCtaCte, Me.chbExcluirAnticipos, Me.chbExcluirMinutas, Me.chbExcluirPreComprobantes, Me.chbExcluirSaldosNegativos, Me.chkExpandAll, Me.grbSaldos, Me.grbVencimientos, Me.GroupBox2, Me.GroupBox3, Me.btnConsultar})
        Me.grbFiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.grbFiltros.Size = New System.Drawing.Size(940, 278)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Text = "Filtros"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Header.Caption = "Ver"
        UltraGridColumn1.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Header.Caption = "Vendedor"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Header.Caption = "Código"
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Header.Caption = "Propietario"
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Header.Caption = "Lote"
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Header.Caption = "Dirección"
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Header.Caption = "Superficie"
        UltraGridColumn10.Format = "N2"
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.Header.Caption = "Coef. Part."
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.Header.Caption = "Total Liquidación"
        UltraGridColumn12.Format = "N2"
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.Header.Caption = "Período"
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn14.Header.Caption = "Comprobante"
        UltraGridColumn15.Header.VisiblePosition = 14
        UltraGridColumn15.Header.Caption = "Letra"
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn16.Header.Caption = "C. Emisor"
        UltraGridColumn17.Header.VisiblePosition = 16
        UltraGridColumn17.Header.Caption = "Número"
        UltraGridColumn18.Header.VisiblePosition = 17
        UltraGridColumn18.Header.Caption = "Cuota"
        UltraGridColumn19.Header.VisiblePosition = 18
        UltraGridColumn19.Header.Caption = "Fecha"
        UltraGridColumn20.Header.VisiblePosition = 19
        UltraGridColumn20.Header.Caption = "Días"
        UltraGridColumn21.Header.VisiblePosition = 20
        UltraGridColumn21.Header.Caption = "Vencimiento"
        UltraGridColumn22.Header.VisiblePosition = 21
        UltraGridColumn22.Header.Caption = "Días Venc."
        UltraGridColumn23.Header.VisiblePosition = 22
        UltraGridColumn23.Header.Caption = "Importe"
        UltraGridColumn23.Format = "N2"
        UltraGridColumn24.Header.VisiblePosition = 23
        UltraGridColumn24.Header.Caption = "Saldo"
        UltraGridColumn24.Format = "N2"
        UltraGridColumn25.Header.VisiblePosition = 24
        UltraGridColumn25.Header.Caption = "Expensas"
        UltraGridColumn25.Format = "N2"
        UltraGridColumn26.Header.VisiblePosition = 25
        UltraGridColumn26.Header.Caption = "Saldo Expensas"
        UltraGridColumn26.Format = "N2"
        UltraGridColumn27.Header.VisiblePosition = 26
        UltraGridColumn27.Header.Caption = "Adicionales"
        UltraGridColumn27.Format = "N2"
        UltraGridColumn28.Header.VisiblePosition = 27
        UltraGridColumn28.Header.Caption = "Saldo Adicionales"
        UltraGridColumn28.Format = "N2"
        UltraGridColumn29.Header.VisiblePosition = 28
        UltraGridColumn29.Header.Caption = "Intereses"
        UltraGridColumn29.Format = "N2"
        UltraGridColumn30.Header.VisiblePosition = 29
        UltraGridColumn30.Header.Caption = "Saldo Intereses"
        UltraGridColumn30.Format = "N2"
        UltraGridColumn31.Header.VisiblePosition = 30
        UltraGridColumn31.Header.Caption = "Total"
        UltraGridColumn31.Format = "N2"
        UltraGridColumn32.Header.VisiblePosition = 31
        UltraGridColumn32.Header.Caption = "Observación"
        UltraGridColumn33.Header.VisiblePosition = 32
        UltraGridColumn33.Header.Caption = "Categoría"
        UltraGridColumn34.Header.VisiblePosition = 33
        UltraGridColumn34.Header.Caption = "Interés"
        UltraGridColumn34.Format = "N2"
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31, UltraGridColumn32, UltraGridColumn33, UltraGridColumn34})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugDetalle.Name = "ugDetalle"
        Me.tssRegistros.Name = "tssRegistros"
        Me.stsEstado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssRegistros})
        Me.stsEstado.Name = "stsEstado"
        Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
        Me.sfdExportar.Title = "Exportar"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 600)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.stsEstado)
        Me.KeyPreview = True
        Me.Name = "InfCtaCteDetalleClientesDesgloseExpensas"
        Me.Text = "Saldos de Cuenta Corriente de Propietarios con Desglose de Expensas"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbImprimir2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsdExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents chbVendedor As System.Windows.Forms.CheckBox
    Friend WithEvents chbCliente As System.Windows.Forms.CheckBox
    Friend WithEvents chbTipoComprobante As System.Windows.Forms.CheckBox
    Friend WithEvents chbFecha As System.Windows.Forms.CheckBox
    Friend WithEvents chbCategoria As System.Windows.Forms.CheckBox
    Friend WithEvents chbZonaGeografica As System.Windows.Forms.CheckBox
    Friend WithEvents cmbVendedor As Brivitia.Controles.ComboBox
    Friend WithEvents cmbTiposComprobantes As Brivitia.Controles.ComboBox
    Friend WithEvents cmbCategoria As Brivitia.Controles.ComboBox
    Friend WithEvents cmbGrupos As Brivitia.Controles.ComboBox
    Friend WithEvents cmbZonaGeografica As Brivitia.Controles.ComboBox
    Friend WithEvents cmbGrabanLibro As Brivitia.Controles.ComboBox
    Friend WithEvents bscCodigoCliente As Brivitia.Controles.Buscador2
    Friend WithEvents bscCliente As Brivitia.Controles.Buscador2
    Friend WithEvents dtpDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblGrabanLibro As System.Windows.Forms.Label
    Friend WithEvents chkExpandAll As System.Windows.Forms.CheckBox
    Friend WithEvents grbSaldos As System.Windows.Forms.GroupBox
    Friend WithEvents optConSaldo As System.Windows.Forms.RadioButton
    Friend WithEvents optTodos As System.Windows.Forms.RadioButton
    Friend WithEvents grbVencimientos As System.Windows.Forms.GroupBox
    Friend WithEvents optVencVencidos As System.Windows.Forms.RadioButton
    Friend WithEvents optVencTodos As System.Windows.Forms.RadioButton
    Friend WithEvents btnConsultar As System.Windows.Forms.Button
    Friend WithEvents ugDetalle As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents stsEstado As System.Windows.Forms.StatusStrip
    Friend WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog

End Class
End Namespace
