<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdministracionTorneos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTorneo")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocSocio")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocSocio")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreSocio")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Matricula")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaInscripcion")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pago")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MontoAbonado")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Handicap")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdCategoriaTorneo")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreCategoriaTorneo")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EsVisitante")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdministracionTorneos))
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvTorneos = New Brivitia.Controles.DataGridView()
        Me.colTIdTorneo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTNombreTorneo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTIdTipoTorneo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTNombreTipoTorneo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTMontoSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTMontoNoSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTEstado = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colTFechaInicio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTFechaFin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.spcTorneos = New System.Windows.Forms.SplitContainer()
        Me.dgvTorneosSocios = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tstSocios = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.sfdExportar = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.tsbSocioAlta = New System.Windows.Forms.ToolStripButton()
        Me.tsbSocioModificacion = New System.Windows.Forms.ToolStripButton()
        Me.tsbSocioEliminacion = New System.Windows.Forms.ToolStripButton()
        Me.tsbEmitirEtiqueta = New System.Windows.Forms.ToolStripButton()
        Me.tsddExportar = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tsbConsolidadoPorTorneo = New System.Windows.Forms.ToolStripButton()
        Me.tsbNuevoGolfista = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.tstBarra.SuspendLayout()
        Me.grbFiltros.SuspendLayout()
        Me.stsStado.SuspendLayout()
        CType(Me.dgvTorneos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcTorneos.Panel1.SuspendLayout()
        Me.spcTorneos.Panel2.SuspendLayout()
        Me.spcTorneos.SuspendLayout()
        CType(Me.dgvTorneosSocios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstSocios.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbConsolidadoPorTorneo, Me.tsbNuevoGolfista, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(986, 29)
        Me.tstBarra.TabIndex = 13
        Me.tstBarra.Text = "toolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'grbFiltros
        '
        Me.grbFiltros.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbFiltros.Controls.Add(Me.dtpHasta)
        Me.grbFiltros.Controls.Add(Me.dtpDesde)
        Me.grbFiltros.Controls.Add(Me.lblHasta)
        Me.grbFiltros.Controls.Add(Me.lblDesde)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Location = New System.Drawing.Point(12, 32)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(962, 65)
        Me.grbFiltros.TabIndex = 14
        Me.grbFiltros.TabStop = False
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = Nothing
        Me.dtpHasta.BindearPropiedadEntidad = Nothing
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(213, 23)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(97, 20)
        Me.dtpHasta.TabIndex = 5
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.Location = New System.Drawing.Point(172, 30)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 63
        Me.lblHasta.Text = "Hasta"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = Nothing
        Me.dtpDesde.BindearPropiedadEntidad = Nothing
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(58, 23)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(97, 20)
        Me.dtpDesde.TabIndex = 4
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.Location = New System.Drawing.Point(14, 30)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 62
        Me.lblDesde.Text = "Desde"
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 473)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(986, 22)
        Me.stsStado.TabIndex = 15
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(887, 17)
        Me.tssInfo.Spring = True
        '
        'tspBarra
        '
        Me.tspBarra.Name = "tspBarra"
        Me.tspBarra.Size = New System.Drawing.Size(100, 16)
        Me.tspBarra.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.tspBarra.Visible = False
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(84, 17)
        Me.tssRegistros.Text = "0 participantes"
        '
        'dgvTorneos
        '
        Me.dgvTorneos.AllowUserToAddRows = False
        Me.dgvTorneos.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTorneos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvTorneos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTorneos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTIdTorneo, Me.colTNombreTorneo, Me.colTIdTipoTorneo, Me.colTNombreTipoTorneo, Me.colTMontoSocio, Me.colTMontoNoSocio, Me.colTEstado, Me.colTFechaInicio, Me.colTFechaFin})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTorneos.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvTorneos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTorneos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvTorneos.Location = New System.Drawing.Point(0, 0)
        Me.dgvTorneos.MultiSelect = False
        Me.dgvTorneos.Name = "dgvTorneos"
        Me.dgvTorneos.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvTorneos.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvTorneos.RowHeadersVisible = False
        Me.dgvTorneos.RowHeadersWidth = 4
        Me.dgvTorneos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTorneos.Size = New System.Drawing.Size(255, 367)
        Me.dgvTorneos.TabIndex = 16
        '
        'colTIdTorneo
        '
        Me.colTIdTorneo.DataPropertyName = "IdTorneo"
        Me.colTIdTorneo.HeaderText = "IdTorneo"
        Me.colTIdTorneo.Name = "colTIdTorneo"
        Me.colTIdTorneo.ReadOnly = True
        Me.colTIdTorneo.Visible = False
        '
        'colTNombreTorneo
        '
        Me.colTNombreTorneo.DataPropertyName = "NombreTorneo"
        Me.colTNombreTorneo.HeaderText = "Torneo"
        Me.colTNombreTorneo.Name = "colTNombreTorneo"
        Me.colTNombreTorneo.ReadOnly = True
        Me.colTNombreTorneo.Width = 140
        '
        'colTIdTipoTorneo
        '
        Me.colTIdTipoTorneo.DataPropertyName = "IdTipoTorneo"
        Me.colTIdTipoTorneo.HeaderText = "IdTipoTorneo"
        Me.colTIdTipoTorneo.Name = "colTIdTipoTorneo"
        Me.colTIdTipoTorneo.ReadOnly = True
        Me.colTIdTipoTorneo.Visible = False
        '
        'colTNombreTipoTorneo
        '
        Me.colTNombreTipoTorneo.DataPropertyName = "NombreTipoTorneo"
        Me.colTNombreTipoTorneo.HeaderText = "Tipo"
        Me.colTNombreTipoTorneo.Name = "colTNombreTipoTorneo"
        Me.colTNombreTipoTorneo.ReadOnly = True
        '
        'colTMontoSocio
        '
        Me.colTMontoSocio.DataPropertyName = "MontoSocio"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTMontoSocio.DefaultCellStyle = DataGridViewCellStyle4
        Me.colTMontoSocio.HeaderText = "Socio"
        Me.colTMontoSocio.Name = "colTMontoSocio"
        Me.colTMontoSocio.ReadOnly = True
        Me.colTMontoSocio.Width = 80
        '
        'colTMontoNoSocio
        '
        Me.colTMontoNoSocio.DataPropertyName = "MontoNoSocio"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colTMontoNoSocio.DefaultCellStyle = DataGridViewCellStyle5
        Me.colTMontoNoSocio.HeaderText = "No Socio"
        Me.colTMontoNoSocio.Name = "colTMontoNoSocio"
        Me.colTMontoNoSocio.ReadOnly = True
        Me.colTMontoNoSocio.Width = 80
        '
        'colTEstado
        '
        Me.colTEstado.DataPropertyName = "Estado"
        Me.colTEstado.HeaderText = "Activo"
        Me.colTEstado.Name = "colTEstado"
        Me.colTEstado.ReadOnly = True
        Me.colTEstado.Width = 50
        '
        'colTFechaInicio
        '
        Me.colTFechaInicio.DataPropertyName = "FechaInicio"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTFechaInicio.DefaultCellStyle = DataGridViewCellStyle6
        Me.colTFechaInicio.HeaderText = "Inicio"
        Me.colTFechaInicio.Name = "colTFechaInicio"
        Me.colTFechaInicio.ReadOnly = True
        Me.colTFechaInicio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTFechaInicio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colTFechaInicio.Width = 80
        '
        'colTFechaFin
        '
        Me.colTFechaFin.DataPropertyName = "FechaFin"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTFechaFin.DefaultCellStyle = DataGridViewCellStyle7
        Me.colTFechaFin.HeaderText = "Fin"
        Me.colTFechaFin.Name = "colTFechaFin"
        Me.colTFechaFin.ReadOnly = True
        Me.colTFechaFin.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colTFechaFin.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colTFechaFin.Width = 80
        '
        'spcTorneos
        '
        Me.spcTorneos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spcTorneos.Location = New System.Drawing.Point(12, 103)
        Me.spcTorneos.Name = "spcTorneos"
        '
        'spcTorneos.Panel1
        '
        Me.spcTorneos.Panel1.Controls.Add(Me.dgvTorneos)
        '
        'spcTorneos.Panel2
        '
        Me.spcTorneos.Panel2.Controls.Add(Me.dgvTorneosSocios)
        Me.spcTorneos.Panel2.Controls.Add(Me.tstSocios)
        Me.spcTorneos.Size = New System.Drawing.Size(962, 367)
        Me.spcTorneos.SplitterDistance = 255
        Me.spcTorneos.TabIndex = 17
        '
        'dgvTorneosSocios
        '
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvTorneosSocios.DisplayLayout.Appearance = Appearance8
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.Header.Caption = "Doc."
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 48
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance9.TextHAlignAsString = "Right"
        UltraGridColumn3.CellAppearance = Appearance9
        UltraGridColumn3.Header.Caption = "Nro. Doc."
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 68
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.Header.Caption = "Nombre"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 137
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance10
        UltraGridColumn5.Header.Caption = "Matrícula"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 60
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn6.CellAppearance = Appearance11
        UltraGridColumn6.Header.Caption = "Fecha Insc."
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 74
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn7.Header.Caption = "Imp."
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 40
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance12
        UltraGridColumn8.Header.Caption = "Abonó"
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Width = 53
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn9.CellAppearance = Appearance13
        UltraGridColumn9.Header.Caption = "HCP"
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Width = 37
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Hidden = True
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn11.Header.Caption = "Categoría"
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.Width = 116
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn12.Header.Caption = "Visita"
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.Width = 42
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12})
        Me.dgvTorneosSocios.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.dgvTorneosSocios.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvTorneosSocios.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvTorneosSocios.DisplayLayout.GroupByBox.Appearance = Appearance1
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvTorneosSocios.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.dgvTorneosSocios.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvTorneosSocios.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aquí para agrupar."
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.FontData.SizeInPoints = 7.0!
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvTorneosSocios.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.dgvTorneosSocios.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvTorneosSocios.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvTorneosSocios.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvTorneosSocios.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.dgvTorneosSocios.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvTorneosSocios.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.dgvTorneosSocios.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvTorneosSocios.DisplayLayout.Override.CellAppearance = Appearance7
        Me.dgvTorneosSocios.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.dgvTorneosSocios.DisplayLayout.Override.CellPadding = 0
        Appearance14.BackColor = System.Drawing.SystemColors.Control
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvTorneosSocios.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance15.TextHAlignAsString = "Left"
        Me.dgvTorneosSocios.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.dgvTorneosSocios.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvTorneosSocios.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.dgvTorneosSocios.DisplayLayout.Override.RowAppearance = Appearance16
        Me.dgvTorneosSocios.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvTorneosSocios.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.dgvTorneosSocios.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvTorneosSocios.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvTorneosSocios.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.dgvTorneosSocios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTorneosSocios.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvTorneosSocios.Location = New System.Drawing.Point(0, 29)
        Me.dgvTorneosSocios.Name = "dgvTorneosSocios"
        Me.dgvTorneosSocios.Size = New System.Drawing.Size(703, 338)
        Me.dgvTorneosSocios.TabIndex = 15
        '
        'tstSocios
        '
        Me.tstSocios.AllowItemReorder = True
        Me.tstSocios.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstSocios.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSocioAlta, Me.ToolStripSeparator3, Me.tsbSocioModificacion, Me.ToolStripSeparator4, Me.tsbSocioEliminacion, Me.tsbEmitirEtiqueta, Me.ToolStripSeparator5, Me.tsddExportar})
        Me.tstSocios.Location = New System.Drawing.Point(0, 0)
        Me.tstSocios.Name = "tstSocios"
        Me.tstSocios.Size = New System.Drawing.Size(703, 29)
        Me.tstSocios.TabIndex = 14
        Me.tstSocios.Text = "toolStrip1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 29)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSocioAlta
        '
        Me.tsbSocioAlta.Image = My.Resources.Resources.folder_add
        Me.tsbSocioAlta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSocioAlta.Name = "tsbSocioAlta"
        Me.tsbSocioAlta.Size = New System.Drawing.Size(113, 26)
        Me.tsbSocioAlta.Text = "&Nuevo Jugador"
        '
        'tsbSocioModificacion
        '
        Me.tsbSocioModificacion.Image = My.Resources.Resources.folder_edit
        Me.tsbSocioModificacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSocioModificacion.Name = "tsbSocioModificacion"
        Me.tsbSocioModificacion.Size = New System.Drawing.Size(108, 26)
        Me.tsbSocioModificacion.Text = "E&ditar Jugador"
        Me.tsbSocioModificacion.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'tsbSocioEliminacion
        '
        Me.tsbSocioEliminacion.Image = My.Resources.Resources.folder_delete
        Me.tsbSocioEliminacion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSocioEliminacion.Name = "tsbSocioEliminacion"
        Me.tsbSocioEliminacion.Size = New System.Drawing.Size(121, 26)
        Me.tsbSocioEliminacion.Text = "&Eliminar Jugador"
        Me.tsbSocioEliminacion.ToolTipText = "Cerrar el formulario"
        '
        'tsbEmitirEtiqueta
        '
        Me.tsbEmitirEtiqueta.Image = My.Resources.Resources.printer
        Me.tsbEmitirEtiqueta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEmitirEtiqueta.Name = "tsbEmitirEtiqueta"
        Me.tsbEmitirEtiqueta.Size = New System.Drawing.Size(110, 26)
        Me.tsbEmitirEtiqueta.Text = "Emitir Eti&queta"
        Me.tsbEmitirEtiqueta.ToolTipText = "Cerrar el formulario"
        '
        'tsddExportar
        '
        Me.tsddExportar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsddExportar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAExcel, Me.tsmiAPDF})
        Me.tsddExportar.Image = CType(resources.GetObject("tsddExportar.Image"), System.Drawing.Image)
        Me.tsddExportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddExportar.Name = "tsddExportar"
        Me.tsddExportar.Size = New System.Drawing.Size(63, 26)
        Me.tsddExportar.Text = "Exportar"
        '
        'tsmiAExcel
        '
        Me.tsmiAExcel.Image = CType(resources.GetObject("tsmiAExcel.Image"), System.Drawing.Image)
        Me.tsmiAExcel.Name = "tsmiAExcel"
        Me.tsmiAExcel.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAExcel.Text = "a Excel"
        '
        'tsmiAPDF
        '
        Me.tsmiAPDF.Image = CType(resources.GetObject("tsmiAPDF.Image"), System.Drawing.Image)
        Me.tsmiAPDF.Name = "tsmiAPDF"
        Me.tsmiAPDF.Size = New System.Drawing.Size(109, 22)
        Me.tsmiAPDF.Text = "a PDF"
        '
        'btnConsultar
        '
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(334, 14)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 10
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'tsbConsolidadoPorTorneo
        '
        Me.tsbConsolidadoPorTorneo.Image = My.Resources.Resources.printer
        Me.tsbConsolidadoPorTorneo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbConsolidadoPorTorneo.Name = "tsbConsolidadoPorTorneo"
        Me.tsbConsolidadoPorTorneo.Size = New System.Drawing.Size(162, 26)
        Me.tsbConsolidadoPorTorneo.Text = "Consolidado por Torneo"
        '
        'tsbNuevoGolfista
        '
        Me.tsbNuevoGolfista.Image = My.Resources.Resources.group_add_24
        Me.tsbNuevoGolfista.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevoGolfista.Name = "tsbNuevoGolfista"
        Me.tsbNuevoGolfista.Size = New System.Drawing.Size(111, 26)
        Me.tsbNuevoGolfista.Text = "Nuevo Golfista"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.redo
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'AdministracionTorneos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(986, 495)
        Me.Controls.Add(Me.spcTorneos)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "AdministracionTorneos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Administración de Torneos"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        CType(Me.dgvTorneos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcTorneos.Panel1.ResumeLayout(False)
        Me.spcTorneos.Panel2.ResumeLayout(False)
        Me.spcTorneos.Panel2.PerformLayout()
        Me.spcTorneos.ResumeLayout(False)
        CType(Me.dgvTorneosSocios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstSocios.ResumeLayout(False)
        Me.tstSocios.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvTorneos As Brivitia.Controles.DataGridView
    Friend WithEvents spcTorneos As System.Windows.Forms.SplitContainer
    Public WithEvents tstSocios As System.Windows.Forms.ToolStrip
    Public WithEvents tsbSocioAlta As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSocioModificacion As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSocioEliminacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvTorneosSocios As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents colTIdTorneo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTNombreTorneo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTIdTipoTorneo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTNombreTipoTorneo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTMontoSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTMontoNoSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTEstado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colTFechaInicio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTFechaFin As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents tsbEmitirEtiqueta As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsddExportar As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiAExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sfdExportar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbConsolidadoPorTorneo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbNuevoGolfista As System.Windows.Forms.ToolStripButton


End Class
