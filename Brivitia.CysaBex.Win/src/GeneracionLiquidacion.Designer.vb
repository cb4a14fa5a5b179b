Partial Class GeneracionLiquidacion
    Inherits Brivitia.CysaBex.Win.BaseForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCliente")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCliente")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoria")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmbarcacion")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoriaEmbarcacion")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCama")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoCama")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoriaCama")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CantAcciones")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn174 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteExpensas")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteExpensaAdicionalEslora")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn171 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteExpensaAdicionalAlturaTotal")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteAlquiler")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn172 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteServicios")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteGastosAdmin")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteGastosIntermAlq")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ImporteTotal")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TasaOcupacion")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("LargoAccion")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GeneracionLiquidacion))
        Dim PageHeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.stsStado = New System.Windows.Forms.StatusStrip
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.toolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.chkExpandAll = New System.Windows.Forms.CheckBox
        Me.dtpPeriodo = New Brivitia.Controles.DateTimePicker
        Me.lblPeriodo = New Brivitia.Controles.Label
        Me.btnConsultar = New Brivitia.Controles.Button
        Me.grbFiltroVer = New System.Windows.Forms.GroupBox
        Me.rbLiquidado = New System.Windows.Forms.RadioButton
        Me.rbSinLiquidar = New System.Windows.Forms.RadioButton
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGenerarLiquidacion = New System.Windows.Forms.ToolStripButton
        Me.tsbEliminarLiquidacion = New System.Windows.Forms.ToolStripButton
        Me.tss4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator
        Me.tss3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton
        Me.tss5 = New System.Windows.Forms.ToolStripSeparator
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.txtTotalAlquilerAnterior = New Brivitia.Controles.TextBox
        Me.lblTotalAlquilerAnterior = New Brivitia.Controles.Label
        Me.txtTotalGastosOperativos = New Brivitia.Controles.TextBox
        Me.lblTotalGastosOperativos = New Brivitia.Controles.Label
        Me.txtCantAccionesAlquileres = New Brivitia.Controles.TextBox
        Me.lblCantAccionesAlquileres = New Brivitia.Controles.Label
        Me.txtCantAcciones = New Brivitia.Controles.TextBox
        Me.lblCantAcciones = New Brivitia.Controles.Label
        Me.txtCantAccionesInversionistas = New Brivitia.Controles.TextBox
        Me.lblCantAccionesInversionistas = New Brivitia.Controles.Label
        Me.txtCantAccionesExpensas = New Brivitia.Controles.TextBox
        Me.lblCantAccionesExpensas = New Brivitia.Controles.Label
        Me.txtTotalAlquilerAnteriorCalculos = New Brivitia.Controles.TextBox
        Me.lblTotalAlquilerAnteriorCalculos = New Brivitia.Controles.Label
        Me.txtPagoAdicionalPorAccion = New Brivitia.Controles.TextBox
        Me.lblPagoAdicionalPorAccion = New Brivitia.Controles.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.ugClientes = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ugEmbarcaciones = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.ugEmbarcacionesClientes = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblPagoAdicionalPorAccionOtras = New Brivitia.Controles.Label
        Me.txtPagoAdicionalPorAccionOtras = New Brivitia.Controles.TextBox
        Me.cmbTipo = New Brivitia.Controles.ComboBox
        Me.chbTomaFoto = New Brivitia.Controles.CheckBox
        Me.stsStado.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFiltroVer.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.ugClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.ugEmbarcaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.ugEmbarcacionesClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.toolStripProgressBar1, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 481)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(1116, 22)
        Me.stsStado.TabIndex = 22
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(1037, 17)
        Me.tssInfo.Spring = True
        '
        'toolStripProgressBar1
        '
        Me.toolStripProgressBar1.Name = "toolStripProgressBar1"
        Me.toolStripProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.toolStripProgressBar1.Visible = False
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistros.Text = "0 Registros"
        '
        'ugDetalle
        '
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        UltraGridColumn2.Header.Caption = "Cliente"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 183
        UltraGridColumn6.Header.Caption = "Categoria Cliente"
        UltraGridColumn6.Header.VisiblePosition = 2
        UltraGridColumn6.Width = 80
        UltraGridColumn9.Header.VisiblePosition = 3
        UltraGridColumn9.Hidden = True
        UltraGridColumn3.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        UltraGridColumn3.Header.Caption = "Embarcacion"
        UltraGridColumn3.Header.VisiblePosition = 4
        UltraGridColumn3.Width = 140
        UltraGridColumn7.Header.Caption = "Categ. Embarc."
        UltraGridColumn7.Header.VisiblePosition = 5
        UltraGridColumn7.Width = 60
        UltraGridColumn11.Header.VisiblePosition = 6
        UltraGridColumn11.Hidden = True
        UltraGridColumn4.Header.Caption = "Cama"
        UltraGridColumn4.Header.VisiblePosition = 7
        UltraGridColumn8.Header.Caption = "Categ. Cama"
        UltraGridColumn8.Header.VisiblePosition = 8
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance2
        UltraGridColumn14.Header.Caption = "Acciones"
        UltraGridColumn14.Header.VisiblePosition = 9
        UltraGridColumn14.Width = 54
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn174.CellAppearance = Appearance3
        UltraGridColumn174.Format = "N2"
        UltraGridColumn174.Header.Caption = "Expensas"
        UltraGridColumn174.Header.VisiblePosition = 12
        UltraGridColumn174.Width = 80
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance4
        UltraGridColumn5.Format = "N2"
        UltraGridColumn5.Header.Caption = "Adic. Eslora"
        UltraGridColumn5.Header.VisiblePosition = 13
        UltraGridColumn5.Width = 57
        Appearance5.TextHAlignAsString = "Right"
        UltraGridColumn171.CellAppearance = Appearance5
        UltraGridColumn171.Format = "N2"
        UltraGridColumn171.Header.Caption = "Adic. Alt.T."
        UltraGridColumn171.Header.VisiblePosition = 14
        UltraGridColumn171.Width = 60
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn22.CellAppearance = Appearance6
        UltraGridColumn22.Format = "N2"
        UltraGridColumn22.Header.Caption = "Alquiler"
        UltraGridColumn22.Header.VisiblePosition = 15
        UltraGridColumn22.Width = 80
        Appearance7.TextHAlignAsString = "Right"
        UltraGridColumn172.CellAppearance = Appearance7
        UltraGridColumn172.Format = "N2"
        UltraGridColumn172.Header.Caption = "Servicios"
        UltraGridColumn172.Header.VisiblePosition = 16
        UltraGridColumn172.Width = 70
        Appearance8.TextHAlignAsString = "Right"
        UltraGridColumn48.CellAppearance = Appearance8
        UltraGridColumn48.Format = "N2"
        UltraGridColumn48.Header.Caption = "Gtos.Admin."
        UltraGridColumn48.Header.VisiblePosition = 17
        UltraGridColumn48.Width = 70
        Appearance9.TextHAlignAsString = "Right"
        UltraGridColumn51.CellAppearance = Appearance9
        UltraGridColumn51.Format = "N2"
        UltraGridColumn51.Header.Caption = "Gtos. Int.Alq."
        UltraGridColumn51.Header.VisiblePosition = 18
        UltraGridColumn51.Width = 60
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn31.CellAppearance = Appearance10
        UltraGridColumn31.Format = "N2"
        UltraGridColumn31.Header.Caption = "Total"
        UltraGridColumn31.Header.VisiblePosition = 19
        UltraGridColumn31.Width = 80
        Appearance11.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance11
        UltraGridColumn12.Format = "N2"
        UltraGridColumn12.Header.Caption = "Ocupación"
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.MaskInput = "{double:-9.2}"
        UltraGridColumn12.Width = 60
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn13.CellAppearance = Appearance12
        UltraGridColumn13.Header.Caption = "Largo Accion"
        UltraGridColumn13.Header.VisiblePosition = 10
        UltraGridColumn13.Width = 68
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn6, UltraGridColumn9, UltraGridColumn3, UltraGridColumn7, UltraGridColumn11, UltraGridColumn4, UltraGridColumn8, UltraGridColumn14, UltraGridColumn174, UltraGridColumn5, UltraGridColumn171, UltraGridColumn22, UltraGridColumn172, UltraGridColumn48, UltraGridColumn51, UltraGridColumn31, UltraGridColumn12, UltraGridColumn13})
        UltraGridBand1.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un titulo de columna aquí para agrupar."
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugDetalle.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance1
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugDetalle.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Equals
        Me.ugDetalle.DisplayLayout.Override.FilterOperatorLocation = Infragistics.Win.UltraWinGrid.FilterOperatorLocation.AboveOperand
        Appearance13.BackColor = System.Drawing.Color.AntiqueWhite
        Me.ugDetalle.DisplayLayout.Override.FilterRowAppearance = Appearance13
        Me.ugDetalle.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.FixedHeaderAppearance = Appearance14
        Appearance15.ForeColor = System.Drawing.Color.ForestGreen
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance17
        Appearance36.ForeColor = System.Drawing.Color.Gray
        Me.ugDetalle.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance36
        Me.ugDetalle.DisplayLayout.Override.RowSelectorNumberStyle = Infragistics.Win.UltraWinGrid.RowSelectorNumberStyle.RowIndex
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugDetalle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(3, 3)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(1102, 321)
        Me.ugDetalle.TabIndex = 21
        Me.ugDetalle.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'chkExpandAll
        '
        Me.chkExpandAll.AutoSize = True
        Me.chkExpandAll.Enabled = False
        Me.chkExpandAll.Location = New System.Drawing.Point(978, 85)
        Me.chkExpandAll.Name = "chkExpandAll"
        Me.chkExpandAll.Size = New System.Drawing.Size(104, 17)
        Me.chkExpandAll.TabIndex = 20
        Me.chkExpandAll.Text = "Expandir Grupos"
        '
        'dtpPeriodo
        '
        Me.dtpPeriodo.BindearPropiedadControl = Nothing
        Me.dtpPeriodo.BindearPropiedadEntidad = Nothing
        Me.dtpPeriodo.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodo.CustomFormat = "MM/yyyy"
        Me.dtpPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodo.IsPK = False
        Me.dtpPeriodo.IsRequired = False
        Me.dtpPeriodo.Key = ""
        Me.dtpPeriodo.LabelAsoc = Me.lblPeriodo
        Me.dtpPeriodo.Location = New System.Drawing.Point(27, 58)
        Me.dtpPeriodo.Name = "dtpPeriodo"
        Me.dtpPeriodo.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodo.TabIndex = 1
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPeriodo.LabelAsoc = Nothing
        Me.lblPeriodo.Location = New System.Drawing.Point(27, 40)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(45, 13)
        Me.lblPeriodo.TabIndex = 0
        Me.lblPeriodo.Text = "Período"
        '
        'btnConsultar
        '
        Me.btnConsultar.BackgroundImage = My.Resources.Resources.view
        Me.btnConsultar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(977, 37)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(94, 45)
        Me.btnConsultar.TabIndex = 19
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'grbFiltroVer
        '
        Me.grbFiltroVer.Controls.Add(Me.rbLiquidado)
        Me.grbFiltroVer.Controls.Add(Me.rbSinLiquidar)
        Me.grbFiltroVer.Location = New System.Drawing.Point(108, 35)
        Me.grbFiltroVer.Name = "grbFiltroVer"
        Me.grbFiltroVer.Size = New System.Drawing.Size(143, 67)
        Me.grbFiltroVer.TabIndex = 2
        Me.grbFiltroVer.TabStop = False
        Me.grbFiltroVer.Text = "Ver"
        '
        'rbLiquidado
        '
        Me.rbLiquidado.AutoSize = True
        Me.rbLiquidado.Location = New System.Drawing.Point(16, 39)
        Me.rbLiquidado.Name = "rbLiquidado"
        Me.rbLiquidado.Size = New System.Drawing.Size(111, 17)
        Me.rbLiquidado.TabIndex = 1
        Me.rbLiquidado.Text = "Ultima Liquidacion"
        Me.rbLiquidado.UseVisualStyleBackColor = True
        '
        'rbSinLiquidar
        '
        Me.rbSinLiquidar.AutoSize = True
        Me.rbSinLiquidar.Checked = True
        Me.rbSinLiquidar.Location = New System.Drawing.Point(16, 16)
        Me.rbSinLiquidar.Name = "rbSinLiquidar"
        Me.rbSinLiquidar.Size = New System.Drawing.Size(80, 17)
        Me.rbSinLiquidar.TabIndex = 0
        Me.rbSinLiquidar.TabStop = True
        Me.rbSinLiquidar.Text = "Sin Liquidar"
        Me.rbSinLiquidar.UseVisualStyleBackColor = True
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(81, 26)
        Me.tsbRefrescar.Text = "&Refrescar"
        '
        'tss1
        '
        Me.tss1.Name = "tss1"
        Me.tss1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbGenerarLiquidacion
        '
        Me.tsbGenerarLiquidacion.Enabled = False
        Me.tsbGenerarLiquidacion.Image = My.Resources.Resources.book_blue_view
        Me.tsbGenerarLiquidacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGenerarLiquidacion.Name = "tsbGenerarLiquidacion"
        Me.tsbGenerarLiquidacion.Size = New System.Drawing.Size(139, 26)
        Me.tsbGenerarLiquidacion.Text = "&Generar Liquidacion"
        '
        'tsbEliminarLiquidacion
        '
        Me.tsbEliminarLiquidacion.Enabled = False
        Me.tsbEliminarLiquidacion.Image = My.Resources.Resources.note_delete
        Me.tsbEliminarLiquidacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarLiquidacion.Name = "tsbEliminarLiquidacion"
        Me.tsbEliminarLiquidacion.Size = New System.Drawing.Size(141, 26)
        Me.tsbEliminarLiquidacion.Text = "&Eliminar Liquidacion"
        '
        'tss4
        '
        Me.tss4.Name = "tss4"
        Me.tss4.Size = New System.Drawing.Size(6, 29)
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Enabled = False
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(64, 26)
        Me.tsddExportar.Text = "Exportar"
        '
        'tsmiAExcel
        '
        Me.tsmiAExcel.Image = My.Resources.Resources.Excel
        Me.tsmiAExcel.Name = "tsmiAExcel"
        Me.tsmiAExcel.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAExcel.Text = "a Excel"
        '
        'tsmiAPDF
        '
        Me.tsmiAPDF.Image = My.Resources.Resources.Adobe_PDF_256
        Me.tsmiAPDF.Name = "tsmiAPDF"
        Me.tsmiAPDF.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAPDF.Text = "a PDF"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbGenerarLiquidacion, Me.tss2, Me.tsbEliminarLiquidacion, Me.tss3, Me.tsbImprimir, Me.tss4, Me.tsddExportar, Me.tss5, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(1116, 29)
        Me.tstBarra.TabIndex = 23
        '
        'tss2
        '
        Me.tss2.Name = "tss2"
        Me.tss2.Size = New System.Drawing.Size(6, 29)
        '
        'tss3
        '
        Me.tss3.Name = "tss3"
        Me.tss3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Enabled = False
        Me.tsbImprimir.Image = My.Resources.Resources.printer_32
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir"
        '
        'tss5
        '
        Me.tss5.Name = "tss5"
        Me.tss5.Size = New System.Drawing.Size(6, 29)
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.DocumentName = "Informe"
        Me.UltraGridPrintDocument1.Footer.TextCenter = ""
        Me.UltraGridPrintDocument1.Grid = Me.ugDetalle
        PageHeaderAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        PageHeaderAppearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        PageHeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGridPrintDocument1.Header.Appearance = PageHeaderAppearance
        Me.UltraGridPrintDocument1.Header.BorderSides = System.Windows.Forms.Border3DSide.Bottom
        Me.UltraGridPrintDocument1.Header.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.Header.TextCenter = ""
        Me.UltraGridPrintDocument1.Page.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.Page.Margins.Bottom = 2
        Me.UltraGridPrintDocument1.Page.Margins.Left = 2
        Me.UltraGridPrintDocument1.Page.Margins.Right = 2
        Me.UltraGridPrintDocument1.Page.Margins.Top = 2
        Me.UltraGridPrintDocument1.PageBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGridPrintDocument1.PageBody.Margins.Bottom = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Left = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Right = 2
        Me.UltraGridPrintDocument1.PageBody.Margins.Top = 2
        '
        'txtTotalAlquilerAnterior
        '
        Me.txtTotalAlquilerAnterior.BindearPropiedadControl = ""
        Me.txtTotalAlquilerAnterior.BindearPropiedadEntidad = ""
        Me.txtTotalAlquilerAnterior.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalAlquilerAnterior.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalAlquilerAnterior.Formato = "N2"
        Me.txtTotalAlquilerAnterior.IsDecimal = True
        Me.txtTotalAlquilerAnterior.IsNumber = True
        Me.txtTotalAlquilerAnterior.IsPK = False
        Me.txtTotalAlquilerAnterior.IsRequired = True
        Me.txtTotalAlquilerAnterior.Key = ""
        Me.txtTotalAlquilerAnterior.LabelAsoc = Me.lblTotalAlquilerAnterior
        Me.txtTotalAlquilerAnterior.Location = New System.Drawing.Point(370, 48)
        Me.txtTotalAlquilerAnterior.MaxLength = 5
        Me.txtTotalAlquilerAnterior.Name = "txtTotalAlquilerAnterior"
        Me.txtTotalAlquilerAnterior.ReadOnly = True
        Me.txtTotalAlquilerAnterior.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalAlquilerAnterior.TabIndex = 4
        Me.txtTotalAlquilerAnterior.TabStop = False
        Me.txtTotalAlquilerAnterior.Text = "0.00"
        Me.txtTotalAlquilerAnterior.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalAlquilerAnterior
        '
        Me.lblTotalAlquilerAnterior.AutoSize = True
        Me.lblTotalAlquilerAnterior.LabelAsoc = Nothing
        Me.lblTotalAlquilerAnterior.Location = New System.Drawing.Point(277, 52)
        Me.lblTotalAlquilerAnterior.Name = "lblTotalAlquilerAnterior"
        Me.lblTotalAlquilerAnterior.Size = New System.Drawing.Size(90, 13)
        Me.lblTotalAlquilerAnterior.TabIndex = 3
        Me.lblTotalAlquilerAnterior.Text = "Total Alquiler Ant."
        '
        'txtTotalGastosOperativos
        '
        Me.txtTotalGastosOperativos.BindearPropiedadControl = ""
        Me.txtTotalGastosOperativos.BindearPropiedadEntidad = ""
        Me.txtTotalGastosOperativos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalGastosOperativos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalGastosOperativos.Formato = "N2"
        Me.txtTotalGastosOperativos.IsDecimal = True
        Me.txtTotalGastosOperativos.IsNumber = True
        Me.txtTotalGastosOperativos.IsPK = False
        Me.txtTotalGastosOperativos.IsRequired = True
        Me.txtTotalGastosOperativos.Key = ""
        Me.txtTotalGastosOperativos.LabelAsoc = Me.lblTotalGastosOperativos
        Me.txtTotalGastosOperativos.Location = New System.Drawing.Point(556, 48)
        Me.txtTotalGastosOperativos.MaxLength = 12
        Me.txtTotalGastosOperativos.Name = "txtTotalGastosOperativos"
        Me.txtTotalGastosOperativos.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalGastosOperativos.TabIndex = 8
        Me.txtTotalGastosOperativos.Text = "0.00"
        Me.txtTotalGastosOperativos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalGastosOperativos
        '
        Me.lblTotalGastosOperativos.AutoSize = True
        Me.lblTotalGastosOperativos.LabelAsoc = Nothing
        Me.lblTotalGastosOperativos.Location = New System.Drawing.Point(458, 52)
        Me.lblTotalGastosOperativos.Name = "lblTotalGastosOperativos"
        Me.lblTotalGastosOperativos.Size = New System.Drawing.Size(94, 13)
        Me.lblTotalGastosOperativos.TabIndex = 7
        Me.lblTotalGastosOperativos.Text = "Gastos Operativos"
        '
        'txtCantAccionesAlquileres
        '
        Me.txtCantAccionesAlquileres.BindearPropiedadControl = ""
        Me.txtCantAccionesAlquileres.BindearPropiedadEntidad = ""
        Me.txtCantAccionesAlquileres.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCantAccionesAlquileres.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCantAccionesAlquileres.Formato = "N0"
        Me.txtCantAccionesAlquileres.IsDecimal = True
        Me.txtCantAccionesAlquileres.IsNumber = True
        Me.txtCantAccionesAlquileres.IsPK = False
        Me.txtCantAccionesAlquileres.IsRequired = True
        Me.txtCantAccionesAlquileres.Key = ""
        Me.txtCantAccionesAlquileres.LabelAsoc = Me.lblCantAccionesAlquileres
        Me.txtCantAccionesAlquileres.Location = New System.Drawing.Point(727, 73)
        Me.txtCantAccionesAlquileres.MaxLength = 5
        Me.txtCantAccionesAlquileres.Name = "txtCantAccionesAlquileres"
        Me.txtCantAccionesAlquileres.ReadOnly = True
        Me.txtCantAccionesAlquileres.Size = New System.Drawing.Size(50, 20)
        Me.txtCantAccionesAlquileres.TabIndex = 16
        Me.txtCantAccionesAlquileres.TabStop = False
        Me.txtCantAccionesAlquileres.Text = "0"
        Me.txtCantAccionesAlquileres.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCantAccionesAlquileres
        '
        Me.lblCantAccionesAlquileres.AutoSize = True
        Me.lblCantAccionesAlquileres.LabelAsoc = Nothing
        Me.lblCantAccionesAlquileres.Location = New System.Drawing.Point(645, 77)
        Me.lblCantAccionesAlquileres.Name = "lblCantAccionesAlquileres"
        Me.lblCantAccionesAlquileres.Size = New System.Drawing.Size(78, 13)
        Me.lblCantAccionesAlquileres.TabIndex = 15
        Me.lblCantAccionesAlquileres.Text = "Cant. Acc. Alq."
        '
        'txtCantAcciones
        '
        Me.txtCantAcciones.BindearPropiedadControl = ""
        Me.txtCantAcciones.BindearPropiedadEntidad = ""
        Me.txtCantAcciones.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCantAcciones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCantAcciones.Formato = "N0"
        Me.txtCantAcciones.IsDecimal = True
        Me.txtCantAcciones.IsNumber = True
        Me.txtCantAcciones.IsPK = False
        Me.txtCantAcciones.IsRequired = True
        Me.txtCantAcciones.Key = ""
        Me.txtCantAcciones.LabelAsoc = Me.lblCantAcciones
        Me.txtCantAcciones.Location = New System.Drawing.Point(727, 48)
        Me.txtCantAcciones.MaxLength = 5
        Me.txtCantAcciones.Name = "txtCantAcciones"
        Me.txtCantAcciones.ReadOnly = True
        Me.txtCantAcciones.Size = New System.Drawing.Size(50, 20)
        Me.txtCantAcciones.TabIndex = 12
        Me.txtCantAcciones.TabStop = False
        Me.txtCantAcciones.Text = "0"
        Me.txtCantAcciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCantAcciones
        '
        Me.lblCantAcciones.AutoSize = True
        Me.lblCantAcciones.LabelAsoc = Nothing
        Me.lblCantAcciones.Location = New System.Drawing.Point(645, 52)
        Me.lblCantAcciones.Name = "lblCantAcciones"
        Me.lblCantAcciones.Size = New System.Drawing.Size(79, 13)
        Me.lblCantAcciones.TabIndex = 11
        Me.lblCantAcciones.Text = "Cant. Acciones"
        '
        'txtCantAccionesInversionistas
        '
        Me.txtCantAccionesInversionistas.BindearPropiedadControl = ""
        Me.txtCantAccionesInversionistas.BindearPropiedadEntidad = ""
        Me.txtCantAccionesInversionistas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCantAccionesInversionistas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCantAccionesInversionistas.Formato = "N0"
        Me.txtCantAccionesInversionistas.IsDecimal = True
        Me.txtCantAccionesInversionistas.IsNumber = True
        Me.txtCantAccionesInversionistas.IsPK = False
        Me.txtCantAccionesInversionistas.IsRequired = True
        Me.txtCantAccionesInversionistas.Key = ""
        Me.txtCantAccionesInversionistas.LabelAsoc = Me.lblCantAccionesInversionistas
        Me.txtCantAccionesInversionistas.Location = New System.Drawing.Point(870, 73)
        Me.txtCantAccionesInversionistas.MaxLength = 5
        Me.txtCantAccionesInversionistas.Name = "txtCantAccionesInversionistas"
        Me.txtCantAccionesInversionistas.ReadOnly = True
        Me.txtCantAccionesInversionistas.Size = New System.Drawing.Size(50, 20)
        Me.txtCantAccionesInversionistas.TabIndex = 18
        Me.txtCantAccionesInversionistas.TabStop = False
        Me.txtCantAccionesInversionistas.Text = "0"
        Me.txtCantAccionesInversionistas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCantAccionesInversionistas
        '
        Me.lblCantAccionesInversionistas.AutoSize = True
        Me.lblCantAccionesInversionistas.LabelAsoc = Nothing
        Me.lblCantAccionesInversionistas.Location = New System.Drawing.Point(786, 77)
        Me.lblCantAccionesInversionistas.Name = "lblCantAccionesInversionistas"
        Me.lblCantAccionesInversionistas.Size = New System.Drawing.Size(78, 13)
        Me.lblCantAccionesInversionistas.TabIndex = 17
        Me.lblCantAccionesInversionistas.Text = "Cant. Acc. Inv."
        '
        'txtCantAccionesExpensas
        '
        Me.txtCantAccionesExpensas.BindearPropiedadControl = ""
        Me.txtCantAccionesExpensas.BindearPropiedadEntidad = ""
        Me.txtCantAccionesExpensas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCantAccionesExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCantAccionesExpensas.Formato = "N0"
        Me.txtCantAccionesExpensas.IsDecimal = True
        Me.txtCantAccionesExpensas.IsNumber = True
        Me.txtCantAccionesExpensas.IsPK = False
        Me.txtCantAccionesExpensas.IsRequired = True
        Me.txtCantAccionesExpensas.Key = ""
        Me.txtCantAccionesExpensas.LabelAsoc = Me.lblCantAccionesExpensas
        Me.txtCantAccionesExpensas.Location = New System.Drawing.Point(870, 48)
        Me.txtCantAccionesExpensas.MaxLength = 5
        Me.txtCantAccionesExpensas.Name = "txtCantAccionesExpensas"
        Me.txtCantAccionesExpensas.ReadOnly = True
        Me.txtCantAccionesExpensas.Size = New System.Drawing.Size(50, 20)
        Me.txtCantAccionesExpensas.TabIndex = 14
        Me.txtCantAccionesExpensas.TabStop = False
        Me.txtCantAccionesExpensas.Text = "0"
        Me.txtCantAccionesExpensas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCantAccionesExpensas
        '
        Me.lblCantAccionesExpensas.AutoSize = True
        Me.lblCantAccionesExpensas.LabelAsoc = Nothing
        Me.lblCantAccionesExpensas.Location = New System.Drawing.Point(786, 52)
        Me.lblCantAccionesExpensas.Name = "lblCantAccionesExpensas"
        Me.lblCantAccionesExpensas.Size = New System.Drawing.Size(81, 13)
        Me.lblCantAccionesExpensas.TabIndex = 13
        Me.lblCantAccionesExpensas.Text = "Cant. Acc. Exp."
        '
        'txtTotalAlquilerAnteriorCalculos
        '
        Me.txtTotalAlquilerAnteriorCalculos.BindearPropiedadControl = ""
        Me.txtTotalAlquilerAnteriorCalculos.BindearPropiedadEntidad = ""
        Me.txtTotalAlquilerAnteriorCalculos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalAlquilerAnteriorCalculos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalAlquilerAnteriorCalculos.Formato = "N2"
        Me.txtTotalAlquilerAnteriorCalculos.IsDecimal = True
        Me.txtTotalAlquilerAnteriorCalculos.IsNumber = True
        Me.txtTotalAlquilerAnteriorCalculos.IsPK = False
        Me.txtTotalAlquilerAnteriorCalculos.IsRequired = True
        Me.txtTotalAlquilerAnteriorCalculos.Key = ""
        Me.txtTotalAlquilerAnteriorCalculos.LabelAsoc = Me.lblTotalAlquilerAnteriorCalculos
        Me.txtTotalAlquilerAnteriorCalculos.Location = New System.Drawing.Point(370, 73)
        Me.txtTotalAlquilerAnteriorCalculos.MaxLength = 12
        Me.txtTotalAlquilerAnteriorCalculos.Name = "txtTotalAlquilerAnteriorCalculos"
        Me.txtTotalAlquilerAnteriorCalculos.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalAlquilerAnteriorCalculos.TabIndex = 6
        Me.txtTotalAlquilerAnteriorCalculos.Text = "0.00"
        Me.txtTotalAlquilerAnteriorCalculos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalAlquilerAnteriorCalculos
        '
        Me.lblTotalAlquilerAnteriorCalculos.AutoSize = True
        Me.lblTotalAlquilerAnteriorCalculos.LabelAsoc = Nothing
        Me.lblTotalAlquilerAnteriorCalculos.Location = New System.Drawing.Point(306, 77)
        Me.lblTotalAlquilerAnteriorCalculos.Name = "lblTotalAlquilerAnteriorCalculos"
        Me.lblTotalAlquilerAnteriorCalculos.Size = New System.Drawing.Size(58, 13)
        Me.lblTotalAlquilerAnteriorCalculos.TabIndex = 5
        Me.lblTotalAlquilerAnteriorCalculos.Text = "p/Calculos"
        '
        'txtPagoAdicionalPorAccion
        '
        Me.txtPagoAdicionalPorAccion.BindearPropiedadControl = ""
        Me.txtPagoAdicionalPorAccion.BindearPropiedadEntidad = ""
        Me.txtPagoAdicionalPorAccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPagoAdicionalPorAccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPagoAdicionalPorAccion.Formato = "N2"
        Me.txtPagoAdicionalPorAccion.IsDecimal = True
        Me.txtPagoAdicionalPorAccion.IsNumber = True
        Me.txtPagoAdicionalPorAccion.IsPK = False
        Me.txtPagoAdicionalPorAccion.IsRequired = True
        Me.txtPagoAdicionalPorAccion.Key = ""
        Me.txtPagoAdicionalPorAccion.LabelAsoc = Me.lblPagoAdicionalPorAccion
        Me.txtPagoAdicionalPorAccion.Location = New System.Drawing.Point(586, 73)
        Me.txtPagoAdicionalPorAccion.MaxLength = 12
        Me.txtPagoAdicionalPorAccion.Name = "txtPagoAdicionalPorAccion"
        Me.txtPagoAdicionalPorAccion.Size = New System.Drawing.Size(50, 20)
        Me.txtPagoAdicionalPorAccion.TabIndex = 10
        Me.txtPagoAdicionalPorAccion.Text = "0.00"
        Me.txtPagoAdicionalPorAccion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPagoAdicionalPorAccion
        '
        Me.lblPagoAdicionalPorAccion.AutoSize = True
        Me.lblPagoAdicionalPorAccion.LabelAsoc = Nothing
        Me.lblPagoAdicionalPorAccion.Location = New System.Drawing.Point(458, 77)
        Me.lblPagoAdicionalPorAccion.Name = "lblPagoAdicionalPorAccion"
        Me.lblPagoAdicionalPorAccion.Size = New System.Drawing.Size(129, 13)
        Me.lblPagoAdicionalPorAccion.TabIndex = 9
        Me.lblPagoAdicionalPorAccion.Text = "Pago por Accion (22 pies)"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(0, 125)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1116, 353)
        Me.TabControl1.TabIndex = 24
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.ugDetalle)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1108, 327)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Liquidación"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.ugClientes)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1108, 327)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Clientes"
        '
        'ugClientes
        '
        UltraGridBand2.Header.FixOnRight = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand2.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugClientes.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ugClientes.DisplayLayout.GroupByBox.Prompt = "Arrastre un titulo de columna aquí para agrupar."
        Me.ugClientes.DisplayLayout.MaxColScrollRegions = 1
        Me.ugClientes.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugClientes.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugClientes.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.ugClientes.DisplayLayout.Override.CellAppearance = Appearance18
        Me.ugClientes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Me.ugClientes.DisplayLayout.Override.FixedHeaderAppearance = Appearance19
        Appearance20.ForeColor = System.Drawing.Color.ForestGreen
        Me.ugClientes.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.ugClientes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Me.ugClientes.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.ugClientes.DisplayLayout.Override.RowAppearance = Appearance22
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Me.ugClientes.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance23
        Me.ugClientes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugClientes.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugClientes.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ugClientes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugClientes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugClientes.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugClientes.Location = New System.Drawing.Point(3, 3)
        Me.ugClientes.Name = "ugClientes"
        Me.ugClientes.Size = New System.Drawing.Size(1102, 321)
        Me.ugClientes.TabIndex = 7
        Me.ugClientes.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.ugEmbarcaciones)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1108, 327)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Embarcaciones"
        '
        'ugEmbarcaciones
        '
        UltraGridBand3.Header.FixOnRight = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand3.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugEmbarcaciones.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.ugEmbarcaciones.DisplayLayout.GroupByBox.Prompt = "Arrastre un titulo de columna aquí para agrupar."
        Me.ugEmbarcaciones.DisplayLayout.MaxColScrollRegions = 1
        Me.ugEmbarcaciones.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugEmbarcaciones.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugEmbarcaciones.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.ugEmbarcaciones.DisplayLayout.Override.CellAppearance = Appearance24
        Me.ugEmbarcaciones.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Me.ugEmbarcaciones.DisplayLayout.Override.FixedHeaderAppearance = Appearance25
        Appearance26.ForeColor = System.Drawing.Color.ForestGreen
        Me.ugEmbarcaciones.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.ugEmbarcaciones.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Me.ugEmbarcaciones.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.ugEmbarcaciones.DisplayLayout.Override.RowAppearance = Appearance28
        Appearance29.ForeColor = System.Drawing.Color.Gray
        Me.ugEmbarcaciones.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance29
        Me.ugEmbarcaciones.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugEmbarcaciones.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugEmbarcaciones.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ugEmbarcaciones.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugEmbarcaciones.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugEmbarcaciones.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugEmbarcaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugEmbarcaciones.Location = New System.Drawing.Point(3, 3)
        Me.ugEmbarcaciones.Name = "ugEmbarcaciones"
        Me.ugEmbarcaciones.Size = New System.Drawing.Size(1102, 321)
        Me.ugEmbarcaciones.TabIndex = 7
        Me.ugEmbarcaciones.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ugEmbarcacionesClientes)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1108, 327)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Embarcaciones de Clientes"
        '
        'ugEmbarcacionesClientes
        '
        UltraGridBand4.Header.FixOnRight = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridBand4.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugEmbarcacionesClientes.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.ugEmbarcacionesClientes.DisplayLayout.GroupByBox.Prompt = "Arrastre un titulo de columna aquí para agrupar."
        Me.ugEmbarcacionesClientes.DisplayLayout.MaxColScrollRegions = 1
        Me.ugEmbarcacionesClientes.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.CellAppearance = Appearance30
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance31.ForeColor = System.Drawing.Color.Gray
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.FixedHeaderAppearance = Appearance31
        Appearance32.ForeColor = System.Drawing.Color.ForestGreen
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.HeaderAppearance = Appearance32
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Appearance33.ForeColor = System.Drawing.Color.Gray
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.HotTrackHeaderAppearance = Appearance33
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.RowAppearance = Appearance34
        Appearance35.ForeColor = System.Drawing.Color.Gray
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.RowSelectorHeaderAppearance = Appearance35
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugEmbarcacionesClientes.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugEmbarcacionesClientes.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Dotted
        Me.ugEmbarcacionesClientes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugEmbarcacionesClientes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugEmbarcacionesClientes.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugEmbarcacionesClientes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ugEmbarcacionesClientes.Location = New System.Drawing.Point(3, 3)
        Me.ugEmbarcacionesClientes.Name = "ugEmbarcacionesClientes"
        Me.ugEmbarcacionesClientes.Size = New System.Drawing.Size(1102, 321)
        Me.ugEmbarcacionesClientes.TabIndex = 8
        Me.ugEmbarcacionesClientes.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        '
        'lblPagoAdicionalPorAccionOtras
        '
        Me.lblPagoAdicionalPorAccionOtras.AutoSize = True
        Me.lblPagoAdicionalPorAccionOtras.LabelAsoc = Nothing
        Me.lblPagoAdicionalPorAccionOtras.Location = New System.Drawing.Point(458, 103)
        Me.lblPagoAdicionalPorAccionOtras.Name = "lblPagoAdicionalPorAccionOtras"
        Me.lblPagoAdicionalPorAccionOtras.Size = New System.Drawing.Size(118, 13)
        Me.lblPagoAdicionalPorAccionOtras.TabIndex = 9
        Me.lblPagoAdicionalPorAccionOtras.Text = "Pago por Accion (otras)"
        '
        'txtPagoAdicionalPorAccionOtras
        '
        Me.txtPagoAdicionalPorAccionOtras.BindearPropiedadControl = ""
        Me.txtPagoAdicionalPorAccionOtras.BindearPropiedadEntidad = ""
        Me.txtPagoAdicionalPorAccionOtras.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPagoAdicionalPorAccionOtras.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPagoAdicionalPorAccionOtras.Formato = "N2"
        Me.txtPagoAdicionalPorAccionOtras.IsDecimal = True
        Me.txtPagoAdicionalPorAccionOtras.IsNumber = True
        Me.txtPagoAdicionalPorAccionOtras.IsPK = False
        Me.txtPagoAdicionalPorAccionOtras.IsRequired = True
        Me.txtPagoAdicionalPorAccionOtras.Key = ""
        Me.txtPagoAdicionalPorAccionOtras.LabelAsoc = Me.lblPagoAdicionalPorAccionOtras
        Me.txtPagoAdicionalPorAccionOtras.Location = New System.Drawing.Point(586, 99)
        Me.txtPagoAdicionalPorAccionOtras.MaxLength = 12
        Me.txtPagoAdicionalPorAccionOtras.Name = "txtPagoAdicionalPorAccionOtras"
        Me.txtPagoAdicionalPorAccionOtras.Size = New System.Drawing.Size(50, 20)
        Me.txtPagoAdicionalPorAccionOtras.TabIndex = 11
        Me.txtPagoAdicionalPorAccionOtras.Text = "0.00"
        Me.txtPagoAdicionalPorAccionOtras.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbTipo
        '
        Me.cmbTipo.BindearPropiedadControl = Nothing
        Me.cmbTipo.BindearPropiedadEntidad = Nothing
        Me.cmbTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.IsPK = False
        Me.cmbTipo.IsRequired = False
        Me.cmbTipo.Key = Nothing
        Me.cmbTipo.LabelAsoc = Nothing
        Me.cmbTipo.Location = New System.Drawing.Point(27, 85)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(65, 21)
        Me.cmbTipo.TabIndex = 25
        Me.cmbTipo.Visible = False
        '
        'chbTomaFoto
        '
        Me.chbTomaFoto.AutoSize = True
        Me.chbTomaFoto.BindearPropiedadControl = Nothing
        Me.chbTomaFoto.BindearPropiedadEntidad = Nothing
        Me.chbTomaFoto.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTomaFoto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTomaFoto.IsPK = False
        Me.chbTomaFoto.IsRequired = False
        Me.chbTomaFoto.Key = Nothing
        Me.chbTomaFoto.LabelAsoc = Nothing
        Me.chbTomaFoto.Location = New System.Drawing.Point(108, 103)
        Me.chbTomaFoto.Name = "chbTomaFoto"
        Me.chbTomaFoto.Size = New System.Drawing.Size(121, 17)
        Me.chbTomaFoto.TabIndex = 26
        Me.chbTomaFoto.Text = "Tomar datos de foto"
        Me.chbTomaFoto.UseVisualStyleBackColor = True
        '
        'GeneracionLiquidacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1116, 503)
        Me.Controls.Add(Me.chbTomaFoto)
        Me.Controls.Add(Me.cmbTipo)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtPagoAdicionalPorAccionOtras)
        Me.Controls.Add(Me.lblPagoAdicionalPorAccionOtras)
        Me.Controls.Add(Me.txtPagoAdicionalPorAccion)
        Me.Controls.Add(Me.lblPagoAdicionalPorAccion)
        Me.Controls.Add(Me.lblTotalAlquilerAnteriorCalculos)
        Me.Controls.Add(Me.txtTotalAlquilerAnteriorCalculos)
        Me.Controls.Add(Me.txtCantAccionesInversionistas)
        Me.Controls.Add(Me.lblCantAccionesInversionistas)
        Me.Controls.Add(Me.txtCantAccionesExpensas)
        Me.Controls.Add(Me.lblCantAccionesExpensas)
        Me.Controls.Add(Me.txtCantAccionesAlquileres)
        Me.Controls.Add(Me.lblCantAccionesAlquileres)
        Me.Controls.Add(Me.txtCantAcciones)
        Me.Controls.Add(Me.lblCantAcciones)
        Me.Controls.Add(Me.txtTotalGastosOperativos)
        Me.Controls.Add(Me.lblTotalGastosOperativos)
        Me.Controls.Add(Me.txtTotalAlquilerAnterior)
        Me.Controls.Add(Me.lblTotalAlquilerAnterior)
        Me.Controls.Add(Me.chkExpandAll)
        Me.Controls.Add(Me.dtpPeriodo)
        Me.Controls.Add(Me.lblPeriodo)
        Me.Controls.Add(Me.btnConsultar)
        Me.Controls.Add(Me.grbFiltroVer)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "GeneracionLiquidacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generar Liquidación de Cargos"
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFiltroVer.ResumeLayout(False)
        Me.grbFiltroVer.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.ugClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.ugEmbarcaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.ugEmbarcacionesClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
