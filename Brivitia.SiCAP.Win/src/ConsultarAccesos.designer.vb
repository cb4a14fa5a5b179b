Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConsultarAccesos
    Inherits BaseForm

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConsultarAccesos))
        Me.dgvDetalle = New Brivitia.Controles.DataGridView()
        Me.Ver = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.PatenteVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaIngreso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaEgreso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombrePorteriaIngreso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreTipoAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreVisitante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombrePropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantidadPersonas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comentarios = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreMarcaVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreModeloVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbFiltros = New System.Windows.Forms.GroupBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.cmbTipoAcceso = New Brivitia.Controles.ComboBox()
        Me.cmbPorteria = New Brivitia.Controles.ComboBox()
        Me.txtMarcaVehiculo = New Brivitia.Controles.TextBox()
        Me.lblMarcaVehiculo = New Brivitia.Controles.Label()
        Me.txtModeloVehiculo = New Brivitia.Controles.TextBox()
        Me.lblModeloVehiculo = New Brivitia.Controles.Label()
        Me.chbPatente = New Brivitia.Controles.CheckBox()
        Me.bscPatente = New Brivitia.Controles.Buscador()
        Me.chbPropietario = New Brivitia.Controles.CheckBox()
        Me.bscCodigoPropietario = New Brivitia.Controles.Buscador()
        Me.bscPropietarioNombre = New Brivitia.Controles.Buscador()
        Me.bscNroDocVisitante = New Brivitia.Controles.Buscador()
        Me.bscVisitaNombre = New Brivitia.Controles.Buscador()
        Me.cmbTipoDocVisita = New Brivitia.Controles.ComboBox()
        Me.chbTipoAcceso = New Brivitia.Controles.CheckBox()
        Me.lblNroDocumento = New Brivitia.Controles.Label()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.btnConsultar = New Brivitia.Controles.Button()
        Me.chbVisitante = New Brivitia.Controles.CheckBox()
        Me.chbPorteria = New Brivitia.Controles.CheckBox()
        Me.chkMesCompleto = New Brivitia.Controles.CheckBox()
        Me.dtpHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblHasta = New Brivitia.Controles.Label()
        Me.dtpDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblDesde = New Brivitia.Controles.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tspBarra = New System.Windows.Forms.ToolStripProgressBar()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblNombrePropietarioLike = New Brivitia.Controles.Label()
        Me.txtNombrePropietarioLike = New Brivitia.Controles.TextBox()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbFiltros.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.stsStado.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Ver, Me.PatenteVehiculo, Me.FechaIngreso, Me.FechaEgreso, Me.NombrePorteriaIngreso, Me.NombreTipoAcceso, Me.NombreVisitante, Me.NombrePropietario, Me.CantidadPersonas, Me.Comentarios, Me.NombreMarcaVehiculo, Me.NombreModeloVehiculo})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetalle.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDetalle.Location = New System.Drawing.Point(12, 185)
        Me.dgvDetalle.MultiSelect = False
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDetalle.RowHeadersVisible = False
        Me.dgvDetalle.RowHeadersWidth = 4
        Me.dgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDetalle.Size = New System.Drawing.Size(1052, 349)
        Me.dgvDetalle.TabIndex = 1
        '
        'Ver
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ver.DefaultCellStyle = DataGridViewCellStyle4
        Me.Ver.HeaderText = "Ver"
        Me.Ver.Name = "Ver"
        Me.Ver.ReadOnly = True
        Me.Ver.Text = "..."
        Me.Ver.Visible = False
        Me.Ver.Width = 30
        '
        'PatenteVehiculo
        '
        Me.PatenteVehiculo.DataPropertyName = "PatenteVehiculo"
        Me.PatenteVehiculo.HeaderText = "Patente"
        Me.PatenteVehiculo.Name = "PatenteVehiculo"
        Me.PatenteVehiculo.ReadOnly = True
        Me.PatenteVehiculo.Width = 65
        '
        'FechaIngreso
        '
        Me.FechaIngreso.DataPropertyName = "FechaIngreso"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "dd/MM/yyyy HH:mm"
        Me.FechaIngreso.DefaultCellStyle = DataGridViewCellStyle5
        Me.FechaIngreso.HeaderText = "Ingreso"
        Me.FechaIngreso.Name = "FechaIngreso"
        Me.FechaIngreso.ReadOnly = True
        '
        'FechaEgreso
        '
        Me.FechaEgreso.DataPropertyName = "FechaEgreso"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "dd/MM/yyyy HH:mm"
        Me.FechaEgreso.DefaultCellStyle = DataGridViewCellStyle6
        Me.FechaEgreso.HeaderText = "Egreso"
        Me.FechaEgreso.Name = "FechaEgreso"
        Me.FechaEgreso.ReadOnly = True
        '
        'NombrePorteriaIngreso
        '
        Me.NombrePorteriaIngreso.DataPropertyName = "NombrePorteriaIngreso"
        Me.NombrePorteriaIngreso.HeaderText = "Porteria"
        Me.NombrePorteriaIngreso.Name = "NombrePorteriaIngreso"
        Me.NombrePorteriaIngreso.ReadOnly = True
        Me.NombrePorteriaIngreso.Width = 80
        '
        'NombreTipoAcceso
        '
        Me.NombreTipoAcceso.DataPropertyName = "NombreTipoAcceso"
        Me.NombreTipoAcceso.HeaderText = "Tipo"
        Me.NombreTipoAcceso.Name = "NombreTipoAcceso"
        Me.NombreTipoAcceso.ReadOnly = True
        Me.NombreTipoAcceso.Width = 80
        '
        'NombreVisitante
        '
        Me.NombreVisitante.DataPropertyName = "NombreVisitante"
        Me.NombreVisitante.HeaderText = "Visitante"
        Me.NombreVisitante.Name = "NombreVisitante"
        Me.NombreVisitante.ReadOnly = True
        Me.NombreVisitante.Width = 150
        '
        'NombrePropietario
        '
        Me.NombrePropietario.DataPropertyName = "NombreCliente"
        Me.NombrePropietario.HeaderText = "Propietario"
        Me.NombrePropietario.Name = "NombrePropietario"
        Me.NombrePropietario.ReadOnly = True
        Me.NombrePropietario.Width = 150
        '
        'CantidadPersonas
        '
        Me.CantidadPersonas.DataPropertyName = "CantidadPersonas"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CantidadPersonas.DefaultCellStyle = DataGridViewCellStyle7
        Me.CantidadPersonas.HeaderText = "Personas"
        Me.CantidadPersonas.Name = "CantidadPersonas"
        Me.CantidadPersonas.ReadOnly = True
        Me.CantidadPersonas.Width = 60
        '
        'Comentarios
        '
        Me.Comentarios.DataPropertyName = "Comentarios"
        Me.Comentarios.HeaderText = "Comentarios"
        Me.Comentarios.Name = "Comentarios"
        Me.Comentarios.ReadOnly = True
        Me.Comentarios.Width = 200
        '
        'NombreMarcaVehiculo
        '
        Me.NombreMarcaVehiculo.DataPropertyName = "NombreMarcaVehiculo"
        Me.NombreMarcaVehiculo.HeaderText = "Marca Vehiculo"
        Me.NombreMarcaVehiculo.Name = "NombreMarcaVehiculo"
        Me.NombreMarcaVehiculo.ReadOnly = True
        Me.NombreMarcaVehiculo.Width = 150
        '
        'NombreModeloVehiculo
        '
        Me.NombreModeloVehiculo.DataPropertyName = "NombreModeloVehiculo"
        Me.NombreModeloVehiculo.HeaderText = "Modelo Vehiculo"
        Me.NombreModeloVehiculo.Name = "NombreModeloVehiculo"
        Me.NombreModeloVehiculo.ReadOnly = True
        Me.NombreModeloVehiculo.Width = 150
        '
        'grbFiltros
        '
        Me.grbFiltros.Controls.Add(Me.lblNombrePropietarioLike)
        Me.grbFiltros.Controls.Add(Me.txtNombrePropietarioLike)
        Me.grbFiltros.Controls.Add(Me.Label1)
        Me.grbFiltros.Controls.Add(Me.cmbTipoAcceso)
        Me.grbFiltros.Controls.Add(Me.cmbPorteria)
        Me.grbFiltros.Controls.Add(Me.txtMarcaVehiculo)
        Me.grbFiltros.Controls.Add(Me.lblMarcaVehiculo)
        Me.grbFiltros.Controls.Add(Me.txtModeloVehiculo)
        Me.grbFiltros.Controls.Add(Me.lblModeloVehiculo)
        Me.grbFiltros.Controls.Add(Me.chbPatente)
        Me.grbFiltros.Controls.Add(Me.bscPatente)
        Me.grbFiltros.Controls.Add(Me.chbPropietario)
        Me.grbFiltros.Controls.Add(Me.bscCodigoPropietario)
        Me.grbFiltros.Controls.Add(Me.bscPropietarioNombre)
        Me.grbFiltros.Controls.Add(Me.bscNroDocVisitante)
        Me.grbFiltros.Controls.Add(Me.bscVisitaNombre)
        Me.grbFiltros.Controls.Add(Me.cmbTipoDocVisita)
        Me.grbFiltros.Controls.Add(Me.chbTipoAcceso)
        Me.grbFiltros.Controls.Add(Me.lblNroDocumento)
        Me.grbFiltros.Controls.Add(Me.lblTipoDocumento)
        Me.grbFiltros.Controls.Add(Me.lblNombre)
        Me.grbFiltros.Controls.Add(Me.btnConsultar)
        Me.grbFiltros.Controls.Add(Me.chbVisitante)
        Me.grbFiltros.Controls.Add(Me.chbPorteria)
        Me.grbFiltros.Controls.Add(Me.chkMesCompleto)
        Me.grbFiltros.Controls.Add(Me.dtpHasta)
        Me.grbFiltros.Controls.Add(Me.dtpDesde)
        Me.grbFiltros.Controls.Add(Me.lblHasta)
        Me.grbFiltros.Controls.Add(Me.lblDesde)
        Me.grbFiltros.Location = New System.Drawing.Point(12, 33)
        Me.grbFiltros.Name = "grbFiltros"
        Me.grbFiltros.Size = New System.Drawing.Size(1053, 148)
        Me.grbFiltros.TabIndex = 0
        Me.grbFiltros.TabStop = False
        Me.grbFiltros.Text = "Filtros"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(130, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Código"
        '
        'cmbTipoAcceso
        '
        Me.cmbTipoAcceso.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoAcceso.BindearPropiedadEntidad = "IdTipoAcceso"
        Me.cmbTipoAcceso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoAcceso.Enabled = False
        Me.cmbTipoAcceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoAcceso.FormattingEnabled = True
        Me.cmbTipoAcceso.IsPK = True
        Me.cmbTipoAcceso.IsRequired = True
        Me.cmbTipoAcceso.Key = Nothing
        Me.cmbTipoAcceso.LabelAsoc = Nothing
        Me.cmbTipoAcceso.Location = New System.Drawing.Point(746, 92)
        Me.cmbTipoAcceso.Name = "cmbTipoAcceso"
        Me.cmbTipoAcceso.Size = New System.Drawing.Size(141, 21)
        Me.cmbTipoAcceso.TabIndex = 25
        '
        'cmbPorteria
        '
        Me.cmbPorteria.BindearPropiedadControl = "SelectedValue"
        Me.cmbPorteria.BindearPropiedadEntidad = "IdPorteriaIngreso"
        Me.cmbPorteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPorteria.Enabled = False
        Me.cmbPorteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPorteria.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPorteria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPorteria.FormattingEnabled = True
        Me.cmbPorteria.IsPK = False
        Me.cmbPorteria.IsRequired = True
        Me.cmbPorteria.Key = Nothing
        Me.cmbPorteria.LabelAsoc = Nothing
        Me.cmbPorteria.Location = New System.Drawing.Point(746, 66)
        Me.cmbPorteria.Name = "cmbPorteria"
        Me.cmbPorteria.Size = New System.Drawing.Size(141, 21)
        Me.cmbPorteria.TabIndex = 19
        '
        'txtMarcaVehiculo
        '
        Me.txtMarcaVehiculo.BindearPropiedadControl = "text"
        Me.txtMarcaVehiculo.BindearPropiedadEntidad = "NombreMarcaVehiculo"
        Me.txtMarcaVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarcaVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMarcaVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMarcaVehiculo.Formato = ""
        Me.txtMarcaVehiculo.IsDecimal = False
        Me.txtMarcaVehiculo.IsNumber = False
        Me.txtMarcaVehiculo.IsPK = False
        Me.txtMarcaVehiculo.IsRequired = False
        Me.txtMarcaVehiculo.Key = ""
        Me.txtMarcaVehiculo.LabelAsoc = Me.lblMarcaVehiculo
        Me.txtMarcaVehiculo.Location = New System.Drawing.Point(703, 21)
        Me.txtMarcaVehiculo.Name = "txtMarcaVehiculo"
        Me.txtMarcaVehiculo.ReadOnly = True
        Me.txtMarcaVehiculo.Size = New System.Drawing.Size(138, 20)
        Me.txtMarcaVehiculo.TabIndex = 8
        Me.txtMarcaVehiculo.TabStop = False
        '
        'lblMarcaVehiculo
        '
        Me.lblMarcaVehiculo.AutoSize = True
        Me.lblMarcaVehiculo.LabelAsoc = Nothing
        Me.lblMarcaVehiculo.Location = New System.Drawing.Point(660, 25)
        Me.lblMarcaVehiculo.Name = "lblMarcaVehiculo"
        Me.lblMarcaVehiculo.Size = New System.Drawing.Size(37, 13)
        Me.lblMarcaVehiculo.TabIndex = 7
        Me.lblMarcaVehiculo.Text = "Marca"
        '
        'txtModeloVehiculo
        '
        Me.txtModeloVehiculo.BindearPropiedadControl = "text"
        Me.txtModeloVehiculo.BindearPropiedadEntidad = "NombreModeloVehiculo"
        Me.txtModeloVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtModeloVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtModeloVehiculo.Formato = ""
        Me.txtModeloVehiculo.IsDecimal = False
        Me.txtModeloVehiculo.IsNumber = False
        Me.txtModeloVehiculo.IsPK = False
        Me.txtModeloVehiculo.IsRequired = False
        Me.txtModeloVehiculo.Key = ""
        Me.txtModeloVehiculo.LabelAsoc = Me.lblModeloVehiculo
        Me.txtModeloVehiculo.Location = New System.Drawing.Point(892, 21)
        Me.txtModeloVehiculo.Name = "txtModeloVehiculo"
        Me.txtModeloVehiculo.ReadOnly = True
        Me.txtModeloVehiculo.Size = New System.Drawing.Size(138, 20)
        Me.txtModeloVehiculo.TabIndex = 10
        Me.txtModeloVehiculo.TabStop = False
        '
        'lblModeloVehiculo
        '
        Me.lblModeloVehiculo.AutoSize = True
        Me.lblModeloVehiculo.LabelAsoc = Nothing
        Me.lblModeloVehiculo.Location = New System.Drawing.Point(846, 25)
        Me.lblModeloVehiculo.Name = "lblModeloVehiculo"
        Me.lblModeloVehiculo.Size = New System.Drawing.Size(42, 13)
        Me.lblModeloVehiculo.TabIndex = 9
        Me.lblModeloVehiculo.Text = "Modelo"
        '
        'chbPatente
        '
        Me.chbPatente.AutoSize = True
        Me.chbPatente.BindearPropiedadControl = Nothing
        Me.chbPatente.BindearPropiedadEntidad = Nothing
        Me.chbPatente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPatente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPatente.IsPK = False
        Me.chbPatente.IsRequired = False
        Me.chbPatente.Key = Nothing
        Me.chbPatente.LabelAsoc = Nothing
        Me.chbPatente.Location = New System.Drawing.Point(468, 23)
        Me.chbPatente.Name = "chbPatente"
        Me.chbPatente.Size = New System.Drawing.Size(63, 17)
        Me.chbPatente.TabIndex = 5
        Me.chbPatente.Text = "Patente"
        Me.chbPatente.UseVisualStyleBackColor = True
        '
        'bscPatente
        '
        Me.bscPatente.AyudaAncho = 608
        Me.bscPatente.BindearPropiedadControl = "Text"
        Me.bscPatente.BindearPropiedadEntidad = "PatenteVehiculo"
        Me.bscPatente.ColumnasAlineacion = Nothing
        Me.bscPatente.ColumnasAncho = Nothing
        Me.bscPatente.ColumnasFormato = Nothing
        Me.bscPatente.ColumnasOcultas = Nothing
        Me.bscPatente.ColumnasTitulos = Nothing
        Me.bscPatente.Datos = Nothing
        Me.bscPatente.Enabled = False
        Me.bscPatente.FilaDevuelta = Nothing
        Me.bscPatente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPatente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPatente.IsDecimal = False
        Me.bscPatente.IsNumber = False
        Me.bscPatente.IsPK = True
        Me.bscPatente.IsRequired = True
        Me.bscPatente.Key = ""
        Me.bscPatente.LabelAsoc = Nothing
        Me.bscPatente.Location = New System.Drawing.Point(536, 21)
        Me.bscPatente.MaxLengh = "32767"
        Me.bscPatente.Name = "bscPatente"
        Me.bscPatente.Permitido = True
        Me.bscPatente.Selecciono = False
        Me.bscPatente.Size = New System.Drawing.Size(116, 20)
        Me.bscPatente.TabIndex = 6
        Me.bscPatente.Titulo = Nothing
        '
        'chbPropietario
        '
        Me.chbPropietario.AutoSize = True
        Me.chbPropietario.BindearPropiedadControl = Nothing
        Me.chbPropietario.BindearPropiedadEntidad = Nothing
        Me.chbPropietario.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPropietario.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPropietario.IsPK = False
        Me.chbPropietario.IsRequired = False
        Me.chbPropietario.Key = Nothing
        Me.chbPropietario.LabelAsoc = Nothing
        Me.chbPropietario.Location = New System.Drawing.Point(13, 94)
        Me.chbPropietario.Name = "chbPropietario"
        Me.chbPropietario.Size = New System.Drawing.Size(76, 17)
        Me.chbPropietario.TabIndex = 20
        Me.chbPropietario.Text = "Propietario"
        Me.chbPropietario.UseVisualStyleBackColor = True
        '
        'bscCodigoPropietario
        '
        Me.bscCodigoPropietario.AyudaAncho = 608
        Me.bscCodigoPropietario.BindearPropiedadControl = "Text"
        Me.bscCodigoPropietario.BindearPropiedadEntidad = "idCliente"
        Me.bscCodigoPropietario.ColumnasAlineacion = Nothing
        Me.bscCodigoPropietario.ColumnasAncho = Nothing
        Me.bscCodigoPropietario.ColumnasFormato = Nothing
        Me.bscCodigoPropietario.ColumnasOcultas = Nothing
        Me.bscCodigoPropietario.ColumnasTitulos = Nothing
        Me.bscCodigoPropietario.Datos = Nothing
        Me.bscCodigoPropietario.Enabled = False
        Me.bscCodigoPropietario.FilaDevuelta = Nothing
        Me.bscCodigoPropietario.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoPropietario.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoPropietario.IsDecimal = False
        Me.bscCodigoPropietario.IsNumber = True
        Me.bscCodigoPropietario.IsPK = True
        Me.bscCodigoPropietario.IsRequired = False
        Me.bscCodigoPropietario.Key = ""
        Me.bscCodigoPropietario.LabelAsoc = Nothing
        Me.bscCodigoPropietario.Location = New System.Drawing.Point(176, 92)
        Me.bscCodigoPropietario.MaxLengh = "32767"
        Me.bscCodigoPropietario.Name = "bscCodigoPropietario"
        Me.bscCodigoPropietario.Permitido = True
        Me.bscCodigoPropietario.Selecciono = False
        Me.bscCodigoPropietario.Size = New System.Drawing.Size(116, 20)
        Me.bscCodigoPropietario.TabIndex = 22
        Me.bscCodigoPropietario.Titulo = Nothing
        '
        'bscPropietarioNombre
        '
        Me.bscPropietarioNombre.AyudaAncho = 608
        Me.bscPropietarioNombre.BindearPropiedadControl = "text"
        Me.bscPropietarioNombre.BindearPropiedadEntidad = "NombrePropietario"
        Me.bscPropietarioNombre.ColumnasAlineacion = Nothing
        Me.bscPropietarioNombre.ColumnasAncho = Nothing
        Me.bscPropietarioNombre.ColumnasFormato = Nothing
        Me.bscPropietarioNombre.ColumnasOcultas = Nothing
        Me.bscPropietarioNombre.ColumnasTitulos = Nothing
        Me.bscPropietarioNombre.Datos = Nothing
        Me.bscPropietarioNombre.Enabled = False
        Me.bscPropietarioNombre.FilaDevuelta = Nothing
        Me.bscPropietarioNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscPropietarioNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPropietarioNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPropietarioNombre.IsDecimal = False
        Me.bscPropietarioNombre.IsNumber = False
        Me.bscPropietarioNombre.IsPK = True
        Me.bscPropietarioNombre.IsRequired = False
        Me.bscPropietarioNombre.Key = ""
        Me.bscPropietarioNombre.LabelAsoc = Nothing
        Me.bscPropietarioNombre.Location = New System.Drawing.Point(299, 92)
        Me.bscPropietarioNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPropietarioNombre.MaxLengh = "32767"
        Me.bscPropietarioNombre.Name = "bscPropietarioNombre"
        Me.bscPropietarioNombre.Permitido = True
        Me.bscPropietarioNombre.Selecciono = False
        Me.bscPropietarioNombre.Size = New System.Drawing.Size(330, 20)
        Me.bscPropietarioNombre.TabIndex = 23
        Me.bscPropietarioNombre.Titulo = Nothing
        '
        'bscNroDocVisitante
        '
        Me.bscNroDocVisitante.AyudaAncho = 608
        Me.bscNroDocVisitante.BindearPropiedadControl = "Text"
        Me.bscNroDocVisitante.BindearPropiedadEntidad = "NroDocVisitante"
        Me.bscNroDocVisitante.ColumnasAlineacion = Nothing
        Me.bscNroDocVisitante.ColumnasAncho = Nothing
        Me.bscNroDocVisitante.ColumnasFormato = Nothing
        Me.bscNroDocVisitante.ColumnasOcultas = Nothing
        Me.bscNroDocVisitante.ColumnasTitulos = Nothing
        Me.bscNroDocVisitante.Datos = Nothing
        Me.bscNroDocVisitante.Enabled = False
        Me.bscNroDocVisitante.FilaDevuelta = Nothing
        Me.bscNroDocVisitante.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocVisitante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocVisitante.IsDecimal = False
        Me.bscNroDocVisitante.IsNumber = True
        Me.bscNroDocVisitante.IsPK = True
        Me.bscNroDocVisitante.IsRequired = False
        Me.bscNroDocVisitante.Key = ""
        Me.bscNroDocVisitante.LabelAsoc = Nothing
        Me.bscNroDocVisitante.Location = New System.Drawing.Point(176, 66)
        Me.bscNroDocVisitante.MaxLengh = "32767"
        Me.bscNroDocVisitante.Name = "bscNroDocVisitante"
        Me.bscNroDocVisitante.Permitido = True
        Me.bscNroDocVisitante.Selecciono = False
        Me.bscNroDocVisitante.Size = New System.Drawing.Size(116, 20)
        Me.bscNroDocVisitante.TabIndex = 15
        Me.bscNroDocVisitante.Titulo = Nothing
        '
        'bscVisitaNombre
        '
        Me.bscVisitaNombre.AyudaAncho = 608
        Me.bscVisitaNombre.BindearPropiedadControl = "text"
        Me.bscVisitaNombre.BindearPropiedadEntidad = "NombreVisitante"
        Me.bscVisitaNombre.ColumnasAlineacion = Nothing
        Me.bscVisitaNombre.ColumnasAncho = Nothing
        Me.bscVisitaNombre.ColumnasFormato = Nothing
        Me.bscVisitaNombre.ColumnasOcultas = Nothing
        Me.bscVisitaNombre.ColumnasTitulos = Nothing
        Me.bscVisitaNombre.Datos = Nothing
        Me.bscVisitaNombre.Enabled = False
        Me.bscVisitaNombre.FilaDevuelta = Nothing
        Me.bscVisitaNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscVisitaNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscVisitaNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscVisitaNombre.IsDecimal = False
        Me.bscVisitaNombre.IsNumber = False
        Me.bscVisitaNombre.IsPK = True
        Me.bscVisitaNombre.IsRequired = False
        Me.bscVisitaNombre.Key = ""
        Me.bscVisitaNombre.LabelAsoc = Nothing
        Me.bscVisitaNombre.Location = New System.Drawing.Point(299, 66)
        Me.bscVisitaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscVisitaNombre.MaxLengh = "32767"
        Me.bscVisitaNombre.Name = "bscVisitaNombre"
        Me.bscVisitaNombre.Permitido = True
        Me.bscVisitaNombre.Selecciono = False
        Me.bscVisitaNombre.Size = New System.Drawing.Size(330, 20)
        Me.bscVisitaNombre.TabIndex = 17
        Me.bscVisitaNombre.Titulo = Nothing
        '
        'cmbTipoDocVisita
        '
        Me.cmbTipoDocVisita.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocVisita.BindearPropiedadEntidad = "TipoDocVisitante"
        Me.cmbTipoDocVisita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocVisita.Enabled = False
        Me.cmbTipoDocVisita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocVisita.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocVisita.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocVisita.FormattingEnabled = True
        Me.cmbTipoDocVisita.IsPK = True
        Me.cmbTipoDocVisita.IsRequired = False
        Me.cmbTipoDocVisita.Key = Nothing
        Me.cmbTipoDocVisita.LabelAsoc = Nothing
        Me.cmbTipoDocVisita.Location = New System.Drawing.Point(89, 66)
        Me.cmbTipoDocVisita.Name = "cmbTipoDocVisita"
        Me.cmbTipoDocVisita.Size = New System.Drawing.Size(81, 21)
        Me.cmbTipoDocVisita.TabIndex = 13
        Me.cmbTipoDocVisita.TabStop = False
        '
        'chbTipoAcceso
        '
        Me.chbTipoAcceso.AutoSize = True
        Me.chbTipoAcceso.BindearPropiedadControl = Nothing
        Me.chbTipoAcceso.BindearPropiedadEntidad = Nothing
        Me.chbTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTipoAcceso.IsPK = False
        Me.chbTipoAcceso.IsRequired = False
        Me.chbTipoAcceso.Key = Nothing
        Me.chbTipoAcceso.LabelAsoc = Nothing
        Me.chbTipoAcceso.Location = New System.Drawing.Point(653, 94)
        Me.chbTipoAcceso.Name = "chbTipoAcceso"
        Me.chbTipoAcceso.Size = New System.Drawing.Size(86, 17)
        Me.chbTipoAcceso.TabIndex = 24
        Me.chbTipoAcceso.Text = "Tipo Acceso"
        Me.chbTipoAcceso.UseVisualStyleBackColor = True
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.LabelAsoc = Nothing
        Me.lblNroDocumento.Location = New System.Drawing.Point(177, 47)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocumento.TabIndex = 14
        Me.lblNroDocumento.Text = "Nro. Documento"
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.LabelAsoc = Nothing
        Me.lblTipoDocumento.Location = New System.Drawing.Point(84, 47)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(86, 13)
        Me.lblTipoDocumento.TabIndex = 12
        Me.lblTipoDocumento.Text = "Tipo Documento"
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.LabelAsoc = Nothing
        Me.lblNombre.Location = New System.Drawing.Point(306, 47)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 16
        Me.lblNombre.Text = "Nombre"
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(919, 94)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(111, 45)
        Me.btnConsultar.TabIndex = 29
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'chbVisitante
        '
        Me.chbVisitante.AutoSize = True
        Me.chbVisitante.BindearPropiedadControl = Nothing
        Me.chbVisitante.BindearPropiedadEntidad = Nothing
        Me.chbVisitante.ForeColorFocus = System.Drawing.Color.Red
        Me.chbVisitante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbVisitante.IsPK = False
        Me.chbVisitante.IsRequired = False
        Me.chbVisitante.Key = Nothing
        Me.chbVisitante.LabelAsoc = Nothing
        Me.chbVisitante.Location = New System.Drawing.Point(13, 68)
        Me.chbVisitante.Name = "chbVisitante"
        Me.chbVisitante.Size = New System.Drawing.Size(66, 17)
        Me.chbVisitante.TabIndex = 11
        Me.chbVisitante.Text = "Visitante"
        Me.chbVisitante.UseVisualStyleBackColor = True
        '
        'chbPorteria
        '
        Me.chbPorteria.AutoSize = True
        Me.chbPorteria.BindearPropiedadControl = Nothing
        Me.chbPorteria.BindearPropiedadEntidad = Nothing
        Me.chbPorteria.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPorteria.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPorteria.IsPK = False
        Me.chbPorteria.IsRequired = False
        Me.chbPorteria.Key = Nothing
        Me.chbPorteria.LabelAsoc = Nothing
        Me.chbPorteria.Location = New System.Drawing.Point(653, 68)
        Me.chbPorteria.Name = "chbPorteria"
        Me.chbPorteria.Size = New System.Drawing.Size(62, 17)
        Me.chbPorteria.TabIndex = 18
        Me.chbPorteria.Text = "Porteria"
        Me.chbPorteria.UseVisualStyleBackColor = True
        '
        'chkMesCompleto
        '
        Me.chkMesCompleto.AutoSize = True
        Me.chkMesCompleto.BindearPropiedadControl = Nothing
        Me.chkMesCompleto.BindearPropiedadEntidad = Nothing
        Me.chkMesCompleto.ForeColorFocus = System.Drawing.Color.Red
        Me.chkMesCompleto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkMesCompleto.IsPK = False
        Me.chkMesCompleto.IsRequired = False
        Me.chkMesCompleto.Key = Nothing
        Me.chkMesCompleto.LabelAsoc = Nothing
        Me.chkMesCompleto.Location = New System.Drawing.Point(13, 23)
        Me.chkMesCompleto.Name = "chkMesCompleto"
        Me.chkMesCompleto.Size = New System.Drawing.Size(93, 17)
        Me.chkMesCompleto.TabIndex = 0
        Me.chkMesCompleto.Text = "Mes Completo"
        Me.chkMesCompleto.UseVisualStyleBackColor = True
        '
        'dtpHasta
        '
        Me.dtpHasta.BindearPropiedadControl = Nothing
        Me.dtpHasta.BindearPropiedadEntidad = Nothing
        Me.dtpHasta.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHasta.IsPK = False
        Me.dtpHasta.IsRequired = False
        Me.dtpHasta.Key = ""
        Me.dtpHasta.LabelAsoc = Me.lblHasta
        Me.dtpHasta.Location = New System.Drawing.Point(324, 21)
        Me.dtpHasta.Name = "dtpHasta"
        Me.dtpHasta.Size = New System.Drawing.Size(125, 20)
        Me.dtpHasta.TabIndex = 4
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.LabelAsoc = Nothing
        Me.lblHasta.Location = New System.Drawing.Point(286, 25)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblHasta.TabIndex = 3
        Me.lblHasta.Text = "Hasta"
        '
        'dtpDesde
        '
        Me.dtpDesde.BindearPropiedadControl = Nothing
        Me.dtpDesde.BindearPropiedadEntidad = Nothing
        Me.dtpDesde.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDesde.IsPK = False
        Me.dtpDesde.IsRequired = False
        Me.dtpDesde.Key = ""
        Me.dtpDesde.LabelAsoc = Me.lblDesde
        Me.dtpDesde.Location = New System.Drawing.Point(154, 21)
        Me.dtpDesde.Name = "dtpDesde"
        Me.dtpDesde.Size = New System.Drawing.Size(125, 20)
        Me.dtpDesde.TabIndex = 2
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.LabelAsoc = Nothing
        Me.lblDesde.Location = New System.Drawing.Point(113, 25)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblDesde.TabIndex = 1
        Me.lblDesde.Text = "Desde"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripSeparator3, Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.ToolStripSeparator2, Me.tsbSalir, Me.ToolStripSeparator4})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(1077, 29)
        Me.tstBarra.TabIndex = 3
        Me.tstBarra.Text = "toolStrip1"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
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
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 29)
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.tspBarra, Me.tssRegistros})
        Me.stsStado.Location = New System.Drawing.Point(0, 539)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(1077, 22)
        Me.stsStado.TabIndex = 2
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(998, 17)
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
        'lblNombrePropietarioLike
        '
        Me.lblNombrePropietarioLike.AutoSize = True
        Me.lblNombrePropietarioLike.LabelAsoc = Nothing
        Me.lblNombrePropietarioLike.Location = New System.Drawing.Point(29, 123)
        Me.lblNombrePropietarioLike.Name = "lblNombrePropietarioLike"
        Me.lblNombrePropietarioLike.Size = New System.Drawing.Size(114, 13)
        Me.lblNombrePropietarioLike.TabIndex = 26
        Me.lblNombrePropietarioLike.Text = "Nombre del Propietario"
        '
        'txtNombrePropietarioLike
        '
        Me.txtNombrePropietarioLike.BindearPropiedadControl = ""
        Me.txtNombrePropietarioLike.BindearPropiedadEntidad = ""
        Me.txtNombrePropietarioLike.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombrePropietarioLike.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombrePropietarioLike.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombrePropietarioLike.Formato = ""
        Me.txtNombrePropietarioLike.IsDecimal = False
        Me.txtNombrePropietarioLike.IsNumber = False
        Me.txtNombrePropietarioLike.IsPK = False
        Me.txtNombrePropietarioLike.IsRequired = False
        Me.txtNombrePropietarioLike.Key = ""
        Me.txtNombrePropietarioLike.LabelAsoc = Me.lblNombrePropietarioLike
        Me.txtNombrePropietarioLike.Location = New System.Drawing.Point(176, 119)
        Me.txtNombrePropietarioLike.Name = "txtNombrePropietarioLike"
        Me.txtNombrePropietarioLike.Size = New System.Drawing.Size(453, 20)
        Me.txtNombrePropietarioLike.TabIndex = 28
        Me.txtNombrePropietarioLike.TabStop = False
        '
        'ConsultarAccesos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1077, 561)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbFiltros)
        Me.Controls.Add(Me.dgvDetalle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ConsultarAccesos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Consultar Accesos por Vehiculos"
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFiltros.ResumeLayout(False)
        Me.grbFiltros.PerformLayout()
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
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbPorteria As Brivitia.Controles.CheckBox
    Friend WithEvents chkMesCompleto As Brivitia.Controles.CheckBox
    Friend WithEvents dtpHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblHasta As Brivitia.Controles.Label
    Friend WithEvents dtpDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblDesde As Brivitia.Controles.Label
    Friend WithEvents chbVisitante As Brivitia.Controles.CheckBox
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
    Friend WithEvents lblNroDocumento As Brivitia.Controles.Label
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents tspBarra As System.Windows.Forms.ToolStripProgressBar
    Protected WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents chbTipoAcceso As Brivitia.Controles.CheckBox
    Friend WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bscNroDocVisitante As Brivitia.Controles.Buscador
    Friend WithEvents bscVisitaNombre As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDocVisita As Brivitia.Controles.ComboBox
    Friend WithEvents bscCodigoPropietario As Brivitia.Controles.Buscador
    Friend WithEvents bscPropietarioNombre As Brivitia.Controles.Buscador
    Friend WithEvents chbPropietario As Brivitia.Controles.CheckBox
    Friend WithEvents bscPatente As Brivitia.Controles.Buscador
    Friend WithEvents chbPatente As Brivitia.Controles.CheckBox
    Friend WithEvents txtMarcaVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtModeloVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblModeloVehiculo As Brivitia.Controles.Label
    Friend WithEvents cmbPorteria As Brivitia.Controles.ComboBox
    Friend WithEvents cmbTipoAcceso As Brivitia.Controles.ComboBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents Ver As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents PatenteVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaIngreso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaEgreso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombrePorteriaIngreso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreTipoAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreVisitante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombrePropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantidadPersonas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Comentarios As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreMarcaVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreModeloVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblNombrePropietarioLike As Brivitia.Controles.Label
    Friend WithEvents txtNombrePropietarioLike As Brivitia.Controles.TextBox

End Class
End Namespace
