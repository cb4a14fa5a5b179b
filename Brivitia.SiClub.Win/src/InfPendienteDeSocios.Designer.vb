<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfPendienteDeSocios
    Inherits Brivitia.Win.BaseForm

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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfPendienteDeSocios))
        Me.dgvDetalle = New Brivitia.Controles.DataGridView()
        Me.NombreCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroDocSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pendiente2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaldoCuota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.chbCategoria = New Brivitia.Controles.CheckBox()
        Me.cboCategoria = New Brivitia.Controles.ComboBox()
        Me.cmbCobrador = New Brivitia.Controles.ComboBox()
        Me.chkSoloActivos = New Brivitia.Controles.CheckBox()
        Me.chbSocio = New Brivitia.Controles.CheckBox()
        Me.grbSaldo = New System.Windows.Forms.GroupBox()
        Me.optOrdenNombres = New Brivitia.Controles.RadioButton()
        Me.optOrdenCategorias = New Brivitia.Controles.RadioButton()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblVencimientoHasta = New Brivitia.Controles.Label()
        Me.bscNroDoc = New Brivitia.Controles.Buscador()
        Me.lblNroDocumento = New Brivitia.Controles.Label()
        Me.bscSocio = New Brivitia.Controles.Buscador()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.chbCobrador = New Brivitia.Controles.CheckBox()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tsbGenerarArchivo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotal = New Brivitia.Controles.Label()
        Me.txtSaldo = New Brivitia.Controles.TextBox()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFiltros.SuspendLayout()
        Me.grbSaldo.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.stsStado.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NombreCategoria, Me.TipoDocSocio, Me.NroDocSocio, Me.NombreSocio, Me.Periodo, Me.Pendiente2, Me.Periodo3, Me.Periodo4, Me.Periodo5, Me.Periodo6, Me.Periodo7, Me.Periodo8, Me.Periodo9, Me.Periodo10, Me.SaldoCuota})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetalle.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDetalle.Location = New System.Drawing.Point(12, 166)
        Me.dgvDetalle.MultiSelect = False
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvDetalle.RowHeadersVisible = False
        Me.dgvDetalle.RowHeadersWidth = 4
        Me.dgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDetalle.Size = New System.Drawing.Size(945, 331)
        Me.dgvDetalle.TabIndex = 1
        '
        'NombreCategoria
        '
        Me.NombreCategoria.DataPropertyName = "NombreCategoria"
        Me.NombreCategoria.HeaderText = "Categoria"
        Me.NombreCategoria.Name = "NombreCategoria"
        Me.NombreCategoria.ReadOnly = True
        Me.NombreCategoria.Width = 140
        '
        'TipoDocSocio
        '
        Me.TipoDocSocio.DataPropertyName = "TipoDocSocio"
        Me.TipoDocSocio.HeaderText = "TipoDocSocio"
        Me.TipoDocSocio.Name = "TipoDocSocio"
        Me.TipoDocSocio.ReadOnly = True
        Me.TipoDocSocio.Visible = False
        '
        'NroDocSocio
        '
        Me.NroDocSocio.DataPropertyName = "NroDocSocio"
        Me.NroDocSocio.HeaderText = "NroDocSocio"
        Me.NroDocSocio.Name = "NroDocSocio"
        Me.NroDocSocio.ReadOnly = True
        Me.NroDocSocio.Visible = False
        '
        'NombreSocio
        '
        Me.NombreSocio.DataPropertyName = "NombreSocio"
        Me.NombreSocio.HeaderText = "Nombre Socio"
        Me.NombreSocio.Name = "NombreSocio"
        Me.NombreSocio.ReadOnly = True
        Me.NombreSocio.Width = 215
        '
        'Periodo
        '
        Me.Periodo.DataPropertyName = "Periodo1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        Me.Periodo.DefaultCellStyle = DataGridViewCellStyle6
        Me.Periodo.HeaderText = "Per.1"
        Me.Periodo.Name = "Periodo"
        Me.Periodo.ReadOnly = True
        Me.Periodo.Width = 50
        '
        'Pendiente2
        '
        Me.Pendiente2.DataPropertyName = "Periodo2"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        Me.Pendiente2.DefaultCellStyle = DataGridViewCellStyle7
        Me.Pendiente2.HeaderText = "Per.2"
        Me.Pendiente2.Name = "Pendiente2"
        Me.Pendiente2.ReadOnly = True
        Me.Pendiente2.Width = 50
        '
        'Periodo3
        '
        Me.Periodo3.DataPropertyName = "Periodo3"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        Me.Periodo3.DefaultCellStyle = DataGridViewCellStyle8
        Me.Periodo3.HeaderText = "Per.3"
        Me.Periodo3.Name = "Periodo3"
        Me.Periodo3.ReadOnly = True
        Me.Periodo3.Width = 50
        '
        'Periodo4
        '
        Me.Periodo4.DataPropertyName = "Periodo4"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        Me.Periodo4.DefaultCellStyle = DataGridViewCellStyle9
        Me.Periodo4.HeaderText = "Per.4"
        Me.Periodo4.Name = "Periodo4"
        Me.Periodo4.ReadOnly = True
        Me.Periodo4.Width = 50
        '
        'Periodo5
        '
        Me.Periodo5.DataPropertyName = "Periodo5"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        Me.Periodo5.DefaultCellStyle = DataGridViewCellStyle10
        Me.Periodo5.HeaderText = "Per.5"
        Me.Periodo5.Name = "Periodo5"
        Me.Periodo5.ReadOnly = True
        Me.Periodo5.Width = 50
        '
        'Periodo6
        '
        Me.Periodo6.DataPropertyName = "Periodo6"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        Me.Periodo6.DefaultCellStyle = DataGridViewCellStyle11
        Me.Periodo6.HeaderText = "Per.6"
        Me.Periodo6.Name = "Periodo6"
        Me.Periodo6.ReadOnly = True
        Me.Periodo6.Width = 50
        '
        'Periodo7
        '
        Me.Periodo7.DataPropertyName = "Periodo7"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        Me.Periodo7.DefaultCellStyle = DataGridViewCellStyle12
        Me.Periodo7.HeaderText = "Per.7"
        Me.Periodo7.Name = "Periodo7"
        Me.Periodo7.ReadOnly = True
        Me.Periodo7.Width = 50
        '
        'Periodo8
        '
        Me.Periodo8.DataPropertyName = "Periodo8"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle13.Format = "N2"
        Me.Periodo8.DefaultCellStyle = DataGridViewCellStyle13
        Me.Periodo8.HeaderText = "Per.8"
        Me.Periodo8.Name = "Periodo8"
        Me.Periodo8.ReadOnly = True
        Me.Periodo8.Width = 50
        '
        'Periodo9
        '
        Me.Periodo9.DataPropertyName = "Periodo9"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.Format = "N2"
        Me.Periodo9.DefaultCellStyle = DataGridViewCellStyle14
        Me.Periodo9.HeaderText = "Per.9"
        Me.Periodo9.Name = "Periodo9"
        Me.Periodo9.ReadOnly = True
        Me.Periodo9.Width = 50
        '
        'Periodo10
        '
        Me.Periodo10.DataPropertyName = "Periodo10"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle15.Format = "N2"
        Me.Periodo10.DefaultCellStyle = DataGridViewCellStyle15
        Me.Periodo10.HeaderText = "Per.10"
        Me.Periodo10.Name = "Periodo10"
        Me.Periodo10.ReadOnly = True
        Me.Periodo10.Width = 50
        '
        'SaldoCuota
        '
        Me.SaldoCuota.DataPropertyName = "Saldo"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle16.Format = "N2"
        Me.SaldoCuota.DefaultCellStyle = DataGridViewCellStyle16
        Me.SaldoCuota.HeaderText = "Saldo"
        Me.SaldoCuota.Name = "SaldoCuota"
        Me.SaldoCuota.ReadOnly = True
        Me.SaldoCuota.Width = 70
        '
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.chbCategoria)
        Me.grbFiltros.Controls.Add(Me.cboCategoria)
        Me.grbFiltros.Controls.Add(Me.cmbCobrador)
        Me.grbFiltros.Controls.Add(Me.chkSoloActivos)
        Me.grbFiltros.Controls.Add(Me.chbSocio)
        Me.grbFiltros.Controls.Add(Me.grbSaldo)
        Me.grbFiltros.Controls.Add(Me.dtpHasta)
        Me.grbFiltros.Controls.Add(Me.lblVencimientoHasta)
        Me.grbFiltros.Controls.Add(Me.bscNroDoc)
        Me.grbFiltros.Controls.Add(Me.bscSocio)
        Me.grbFiltros.Controls.Add(Me.lblNroDocumento)
        Me.grbFiltros.Controls.Add(Me.cmbTipoDoc)
        Me.grbFiltros.Controls.Add(Me.lblTipoDocumento)
        Me.grbFiltros.Controls.Add(Me.lblNombre)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Controls.Add(Me.chbCobrador)
        Me.grbFiltros.Location = New System.Drawing.Point(12, 38)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(945, 122)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'chbCategoria
        '
        Me.chbCategoria.AutoSize = True
        Me.chbCategoria.BindearPropiedadControl = Nothing
        Me.chbCategoria.BindearPropiedadEntidad = Nothing
        Me.chbCategoria.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCategoria.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCategoria.IsPK = False
        Me.chbCategoria.IsRequired = False
        Me.chbCategoria.Key = Nothing
        Me.chbCategoria.LabelAsoc = Nothing
        Me.chbCategoria.Location = New System.Drawing.Point(313, 95)
        Me.chbCategoria.Name = "chbCategoria"
        Me.chbCategoria.Size = New System.Drawing.Size(71, 17)
        Me.chbCategoria.TabIndex = 11
        Me.chbCategoria.Text = "Categoria"
        Me.chbCategoria.UseVisualStyleBackColor = True
        '
        'cboCategoria
        '
        Me.cboCategoria.BindearPropiedadControl = "SelectedValue"
        Me.cboCategoria.BindearPropiedadEntidad = "Categoria.IdCategoriaSocio"
        Me.cboCategoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategoria.Enabled = False
        Me.cboCategoria.ForeColorFocus = System.Drawing.Color.Red
        Me.cboCategoria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboCategoria.FormattingEnabled = True
        Me.cboCategoria.IsPK = False
        Me.cboCategoria.IsRequired = True
        Me.cboCategoria.Key = Nothing
        Me.cboCategoria.LabelAsoc = Nothing
        Me.cboCategoria.Location = New System.Drawing.Point(388, 93)
        Me.cboCategoria.Name = "cboCategoria"
        Me.cboCategoria.Size = New System.Drawing.Size(186, 21)
        Me.cboCategoria.TabIndex = 12
        '
        'cmbCobrador
        '
        Me.cmbCobrador.BindearPropiedadControl = "SelectedValue"
        Me.cmbCobrador.BindearPropiedadEntidad = "Cobrador.idCobrador"
        Me.cmbCobrador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCobrador.Enabled = False
        Me.cmbCobrador.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCobrador.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCobrador.FormattingEnabled = True
        Me.cmbCobrador.IsPK = False
        Me.cmbCobrador.IsRequired = False
        Me.cmbCobrador.Key = Nothing
        Me.cmbCobrador.LabelAsoc = Nothing
        Me.cmbCobrador.Location = New System.Drawing.Point(89, 93)
        Me.cmbCobrador.Name = "cmbCobrador"
        Me.cmbCobrador.Size = New System.Drawing.Size(186, 21)
        Me.cmbCobrador.TabIndex = 10
        '
        'chkSoloActivos
        '
        Me.chkSoloActivos.AutoSize = True
        Me.chkSoloActivos.BindearPropiedadControl = Nothing
        Me.chkSoloActivos.BindearPropiedadEntidad = Nothing
        Me.chkSoloActivos.Checked = True
        Me.chkSoloActivos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSoloActivos.ForeColorFocus = System.Drawing.Color.Red
        Me.chkSoloActivos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkSoloActivos.IsPK = False
        Me.chkSoloActivos.IsRequired = False
        Me.chkSoloActivos.Key = Nothing
        Me.chkSoloActivos.LabelAsoc = Nothing
        Me.chkSoloActivos.Location = New System.Drawing.Point(647, 31)
        Me.chkSoloActivos.Name = "chkSoloActivos"
        Me.chkSoloActivos.Size = New System.Drawing.Size(154, 17)
        Me.chkSoloActivos.TabIndex = 13
        Me.chkSoloActivos.Text = "Mostrar solo socios Activos"
        Me.chkSoloActivos.UseVisualStyleBackColor = True
        '
        'chbSocio
        '
        Me.chbSocio.AutoSize = True
        Me.chbSocio.BindearPropiedadControl = Nothing
        Me.chbSocio.BindearPropiedadEntidad = Nothing
        Me.chbSocio.ForeColorFocus = System.Drawing.Color.Red
        Me.chbSocio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbSocio.IsPK = False
        Me.chbSocio.IsRequired = False
        Me.chbSocio.Key = Nothing
        Me.chbSocio.LabelAsoc = Nothing
        Me.chbSocio.Location = New System.Drawing.Point(17, 61)
        Me.chbSocio.Name = "chbSocio"
        Me.chbSocio.Size = New System.Drawing.Size(53, 17)
        Me.chbSocio.TabIndex = 2
        Me.chbSocio.Text = "Socio"
        Me.chbSocio.UseVisualStyleBackColor = True
        '
        'grbSaldo
        '
        Me.grbSaldo.Controls.Add(Me.optOrdenNombres)
        Me.grbSaldo.Controls.Add(Me.optOrdenCategorias)
        Me.grbSaldo.Location = New System.Drawing.Point(647, 65)
        Me.grbSaldo.Name = "grbSaldo"
        Me.grbSaldo.Size = New System.Drawing.Size(175, 47)
        Me.grbSaldo.TabIndex = 14
        Me.grbSaldo.TabStop = False
        Me.grbSaldo.Text = "Orden"
        '
        'optOrdenNombres
        '
        Me.optOrdenNombres.AutoSize = True
        Me.optOrdenNombres.BindearPropiedadControl = Nothing
        Me.optOrdenNombres.BindearPropiedadEntidad = Nothing
        Me.optOrdenNombres.Checked = True
        Me.optOrdenNombres.ForeColorFocus = System.Drawing.Color.Red
        Me.optOrdenNombres.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optOrdenNombres.IsPK = False
        Me.optOrdenNombres.IsRequired = False
        Me.optOrdenNombres.Key = Nothing
        Me.optOrdenNombres.LabelAsoc = Nothing
        Me.optOrdenNombres.Location = New System.Drawing.Point(16, 20)
        Me.optOrdenNombres.Name = "optOrdenNombres"
        Me.optOrdenNombres.Size = New System.Drawing.Size(67, 17)
        Me.optOrdenNombres.TabIndex = 0
        Me.optOrdenNombres.TabStop = True
        Me.optOrdenNombres.Text = "Nombres"
        Me.optOrdenNombres.UseVisualStyleBackColor = True
        '
        'optOrdenCategorias
        '
        Me.optOrdenCategorias.AutoSize = True
        Me.optOrdenCategorias.BindearPropiedadControl = Nothing
        Me.optOrdenCategorias.BindearPropiedadEntidad = Nothing
        Me.optOrdenCategorias.ForeColorFocus = System.Drawing.Color.Red
        Me.optOrdenCategorias.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optOrdenCategorias.IsPK = False
        Me.optOrdenCategorias.IsRequired = False
        Me.optOrdenCategorias.Key = Nothing
        Me.optOrdenCategorias.LabelAsoc = Nothing
        Me.optOrdenCategorias.Location = New System.Drawing.Point(89, 20)
        Me.optOrdenCategorias.Name = "optOrdenCategorias"
        Me.optOrdenCategorias.Size = New System.Drawing.Size(75, 17)
        Me.optOrdenCategorias.TabIndex = 1
        Me.optOrdenCategorias.Text = "Categorias"
        Me.optOrdenCategorias.UseVisualStyleBackColor = True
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
        Me.dtpHasta.IsRequired = True
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblVencimientoHasta
        Me.dtpHasta.Location = New System.Drawing.Point(116, 19)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(85, 20)
        Me.dtpHasta.TabIndex = 1
        '
        'lblVencimientoHasta
        '
        Me.lblVencimientoHasta.AutoSize = True
        Me.lblVencimientoHasta.Location = New System.Drawing.Point(14, 23)
        Me.lblVencimientoHasta.Name = "lblVencimientoHasta"
        Me.lblVencimientoHasta.Size = New System.Drawing.Size(96, 13)
        Me.lblVencimientoHasta.TabIndex = 0
        Me.lblVencimientoHasta.Text = "Vencimiento Hasta"
        '
        'bscNroDoc
        '
        Me.bscNroDoc.AyudaAncho = 608
        Me.bscNroDoc.BindearPropiedadControl = Nothing
        Me.bscNroDoc.BindearPropiedadEntidad = Nothing
        Me.bscNroDoc.ColumnasAlineacion = Nothing
        Me.bscNroDoc.ColumnasAncho = Nothing
        Me.bscNroDoc.ColumnasFormato = Nothing
        Me.bscNroDoc.ColumnasOcultas = Nothing
        Me.bscNroDoc.ColumnasTitulos = Nothing
        Me.bscNroDoc.Datos = Nothing
        Me.bscNroDoc.Enabled = False
        Me.bscNroDoc.FilaDevuelta = Nothing
        Me.bscNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDoc.IsDecimal = False
        Me.bscNroDoc.IsNumber = True
        Me.bscNroDoc.IsPK = False
        Me.bscNroDoc.IsRequired = False
        Me.bscNroDoc.Key = ""
        Me.bscNroDoc.LabelAsoc = Me.lblNroDocumento
        Me.bscNroDoc.Location = New System.Drawing.Point(173, 61)
        Me.bscNroDoc.MaxLengh = "32767"
        Me.bscNroDoc.Name = "bscNroDoc"
        Me.bscNroDoc.Permitido = True
        Me.bscNroDoc.Selecciono = False
        Me.bscNroDoc.Size = New System.Drawing.Size(131, 23)
        Me.bscNroDoc.TabIndex = 6
        Me.bscNroDoc.Titulo = Nothing
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.Location = New System.Drawing.Point(170, 45)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocumento.TabIndex = 5
        Me.lblNroDocumento.Text = "Nro. Documento"
        '
        'bscSocio
        '
        Me.bscSocio.AutoSize = True
        Me.bscSocio.AyudaAncho = 608
        Me.bscSocio.BindearPropiedadControl = Nothing
        Me.bscSocio.BindearPropiedadEntidad = Nothing
        Me.bscSocio.ColumnasAlineacion = Nothing
        Me.bscSocio.ColumnasAncho = Nothing
        Me.bscSocio.ColumnasFormato = Nothing
        Me.bscSocio.ColumnasOcultas = Nothing
        Me.bscSocio.ColumnasTitulos = Nothing
        Me.bscSocio.Datos = Nothing
        Me.bscSocio.Enabled = False
        Me.bscSocio.FilaDevuelta = Nothing
        Me.bscSocio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscSocio.ForeColorFocus = System.Drawing.Color.Red
        Me.bscSocio.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscSocio.IsDecimal = False
        Me.bscSocio.IsNumber = False
        Me.bscSocio.IsPK = False
        Me.bscSocio.IsRequired = False
        Me.bscSocio.Key = ""
        Me.bscSocio.LabelAsoc = Me.lblNombre
        Me.bscSocio.Location = New System.Drawing.Point(313, 61)
        Me.bscSocio.Margin = New System.Windows.Forms.Padding(4)
        Me.bscSocio.MaxLengh = "32767"
        Me.bscSocio.Name = "bscSocio"
        Me.bscSocio.Permitido = True
        Me.bscSocio.Selecciono = False
        Me.bscSocio.Size = New System.Drawing.Size(307, 23)
        Me.bscSocio.TabIndex = 8
        Me.bscSocio.Titulo = Nothing
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(313, 45)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 7
        Me.lblNombre.Text = "Nombre"
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = Nothing
        Me.cmbTipoDoc.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.Enabled = False
        Me.cmbTipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = False
        Me.cmbTipoDoc.IsRequired = False
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDocumento
        Me.cmbTipoDoc.Location = New System.Drawing.Point(89, 60)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(74, 21)
        Me.cmbTipoDoc.TabIndex = 4
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.Location = New System.Drawing.Point(86, 45)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocumento.TabIndex = 3
        Me.lblTipoDocumento.Text = "Tipo Doc."
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(827, 17)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 15
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'chbCobrador
        '
        Me.chbCobrador.AutoSize = True
        Me.chbCobrador.BindearPropiedadControl = Nothing
        Me.chbCobrador.BindearPropiedadEntidad = Nothing
        Me.chbCobrador.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCobrador.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCobrador.IsPK = False
        Me.chbCobrador.IsRequired = False
        Me.chbCobrador.Key = Nothing
        Me.chbCobrador.LabelAsoc = Nothing
        Me.chbCobrador.Location = New System.Drawing.Point(17, 95)
        Me.chbCobrador.Name = "chbCobrador"
        Me.chbCobrador.Size = New System.Drawing.Size(69, 17)
        Me.chbCobrador.TabIndex = 9
        Me.chbCobrador.Text = "Cobrador"
        Me.chbCobrador.UseVisualStyleBackColor = True
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tsbGenerarArchivo, Me.ToolStripSeparator1, Me.tsbImprimir, Me.ToolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(976, 29)
        Me.tstBarra.TabIndex = 2
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_24
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'tsbGenerarArchivo
        '
        Me.tsbGenerarArchivo.Image = My.Resources.Resources.folder_gear
        Me.tsbGenerarArchivo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGenerarArchivo.Name = "tsbGenerarArchivo"
        Me.tsbGenerarArchivo.Size = New System.Drawing.Size(118, 26)
        Me.tsbGenerarArchivo.Text = "&Generar Archivo"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Image = My.Resources.Resources.printer
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 29)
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
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 524)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(976, 22)
        Me.stsStado.TabIndex = 4
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(897, 17)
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
        Me.tssRegistros.Size = New System.Drawing.Size(64, 17)
        Me.tssRegistros.Text = "0 Registros"
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(831, 500)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(34, 13)
        Me.lblTotal.TabIndex = 2
        Me.lblTotal.Text = "Total:"
        '
        'txtSaldo
        '
        Me.txtSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSaldo.BindearPropiedadControl = Nothing
        Me.txtSaldo.BindearPropiedadEntidad = Nothing
        Me.txtSaldo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSaldo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSaldo.Formato = ""
        Me.txtSaldo.IsDecimal = False
        Me.txtSaldo.IsNumber = False
        Me.txtSaldo.IsPK = False
        Me.txtSaldo.IsRequired = False
        Me.txtSaldo.Key = ""
        Me.txtSaldo.LabelAsoc = Nothing
        Me.txtSaldo.Location = New System.Drawing.Point(869, 497)
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.ReadOnly = True
        Me.txtSaldo.Size = New System.Drawing.Size(70, 20)
        Me.txtSaldo.TabIndex = 3
        Me.txtSaldo.Text = "0.00"
        Me.txtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'InfPendienteDeSocios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 546)
        Me.Controls.Add(Me.txtSaldo)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.dgvDetalle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InfPendienteDeSocios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inf. Pendientes de Socios"
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
        Me.grbSaldo.ResumeLayout(False)
        Me.grbSaldo.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvDetalle As Brivitia.Controles.DataGridView
    Friend WithEvents grbFiltros As System.Windows.Forms.GroupBox
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbCobrador As Brivitia.Controles.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents bscNroDoc As Brivitia.Controles.Buscador
    Friend WithEvents lblNroDocumento As Brivitia.Controles.Label
    Friend WithEvents bscSocio As Brivitia.Controles.Buscador
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotal As Brivitia.Controles.Label
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtSaldo As Brivitia.Controles.TextBox
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblVencimientoHasta As Brivitia.Controles.Label
    Friend WithEvents grbSaldo As System.Windows.Forms.GroupBox
    Friend WithEvents optOrdenNombres As Brivitia.Controles.RadioButton
    Friend WithEvents optOrdenCategorias As Brivitia.Controles.RadioButton
    Friend WithEvents chbSocio As Brivitia.Controles.CheckBox
    Friend WithEvents chkSoloActivos As Brivitia.Controles.CheckBox
    Friend WithEvents cmbCobrador As Brivitia.Controles.ComboBox
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NombreCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroDocSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pendiente2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaldoCuota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chbCategoria As Brivitia.Controles.CheckBox
    Friend WithEvents cboCategoria As Brivitia.Controles.ComboBox
    Friend WithEvents tsbGenerarArchivo As System.Windows.Forms.ToolStripButton
End Class
