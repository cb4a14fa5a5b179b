Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VehiculosCambiarCod
    Inherits Brivitia.Win.BaseForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VehiculosCambiarCod))
        Me.grbPatenteVehiculoDestino = New System.Windows.Forms.GroupBox()
        Me.bscPatenteDestino = New Brivitia.Controles.Buscador()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.grbVehiculo = New System.Windows.Forms.GroupBox()
        Me.lblEstadoSeguro = New System.Windows.Forms.Label()
        Me.txtMarcaVehiculo = New Brivitia.Controles.TextBox()
        Me.lblMarcaVehiculo = New Brivitia.Controles.Label()
        Me.txtUltimoIngreso = New Brivitia.Controles.TextBox()
        Me.lblFechaUltimoIngreso = New Brivitia.Controles.Label()
        Me.lblVencimientoSeguro = New Brivitia.Controles.Label()
        Me.txtColorVehiculo = New Brivitia.Controles.TextBox()
        Me.lblColorVehiculo = New Brivitia.Controles.Label()
        Me.txtModeloVehiculo = New Brivitia.Controles.TextBox()
        Me.lblModeloVehiculo = New Brivitia.Controles.Label()
        Me.bscPatenteOrigen = New Brivitia.Controles.Buscador()
        Me.lblPatenteVehiculo = New Brivitia.Controles.Label()
        Me.lblDetalle = New Brivitia.Controles.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbActualizar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.dgvDetalle = New Brivitia.Controles.DataGridView()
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
        Me.txtVencimientoSeguro = New Brivitia.Controles.TextBox()
        Me.grbPatenteVehiculoDestino.SuspendLayout()
        Me.grbVehiculo.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grbPatenteVehiculoDestino
        '
        Me.grbPatenteVehiculoDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPatenteVehiculoDestino.Controls.Add(Me.bscPatenteDestino)
        Me.grbPatenteVehiculoDestino.Controls.Add(Me.Label1)
        Me.grbPatenteVehiculoDestino.Location = New System.Drawing.Point(8, 376)
        Me.grbPatenteVehiculoDestino.Name = "grbPatenteVehiculoDestino"
        Me.grbPatenteVehiculoDestino.Size = New System.Drawing.Size(875, 48)
        Me.grbPatenteVehiculoDestino.TabIndex = 2
        Me.grbPatenteVehiculoDestino.TabStop = False
        Me.grbPatenteVehiculoDestino.Text = "Patente Vehiculo Destino"
        '
        'bscPatenteDestino
        '
        Me.bscPatenteDestino.BindearPropiedadControl = "Text"
        Me.bscPatenteDestino.BindearPropiedadEntidad = "PatenteVehiculo"
        Me.bscPatenteDestino.ColumnasAlineacion = Nothing
        Me.bscPatenteDestino.ColumnasAncho = Nothing
        Me.bscPatenteDestino.ColumnasFormato = Nothing
        Me.bscPatenteDestino.ColumnasOcultas = Nothing
        Me.bscPatenteDestino.ColumnasTitulos = Nothing
        Me.bscPatenteDestino.Datos = Nothing
        Me.bscPatenteDestino.FilaDevuelta = Nothing
        Me.bscPatenteDestino.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPatenteDestino.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPatenteDestino.IsDecimal = False
        Me.bscPatenteDestino.IsNumber = False
        Me.bscPatenteDestino.IsPK = True
        Me.bscPatenteDestino.IsRequired = True
        Me.bscPatenteDestino.Key = ""
        Me.bscPatenteDestino.LabelAsoc = Me.Label1
        Me.bscPatenteDestino.Location = New System.Drawing.Point(65, 19)
        Me.bscPatenteDestino.Name = "bscPatenteDestino"
        Me.bscPatenteDestino.Selecciono = False
        Me.bscPatenteDestino.Size = New System.Drawing.Size(116, 20)
        Me.bscPatenteDestino.TabIndex = 1
        Me.bscPatenteDestino.Titulo = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Patente"
        '
        'grbVehiculo
        '
        Me.grbVehiculo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbVehiculo.Controls.Add(Me.txtVencimientoSeguro)
        Me.grbVehiculo.Controls.Add(Me.dgvDetalle)
        Me.grbVehiculo.Controls.Add(Me.lblEstadoSeguro)
        Me.grbVehiculo.Controls.Add(Me.txtMarcaVehiculo)
        Me.grbVehiculo.Controls.Add(Me.lblMarcaVehiculo)
        Me.grbVehiculo.Controls.Add(Me.txtUltimoIngreso)
        Me.grbVehiculo.Controls.Add(Me.lblFechaUltimoIngreso)
        Me.grbVehiculo.Controls.Add(Me.lblVencimientoSeguro)
        Me.grbVehiculo.Controls.Add(Me.txtColorVehiculo)
        Me.grbVehiculo.Controls.Add(Me.txtModeloVehiculo)
        Me.grbVehiculo.Controls.Add(Me.lblColorVehiculo)
        Me.grbVehiculo.Controls.Add(Me.lblModeloVehiculo)
        Me.grbVehiculo.Controls.Add(Me.bscPatenteOrigen)
        Me.grbVehiculo.Controls.Add(Me.lblPatenteVehiculo)
        Me.grbVehiculo.Controls.Add(Me.lblDetalle)
        Me.grbVehiculo.Location = New System.Drawing.Point(8, 32)
        Me.grbVehiculo.Name = "grbVehiculo"
        Me.grbVehiculo.Size = New System.Drawing.Size(875, 338)
        Me.grbVehiculo.TabIndex = 1
        Me.grbVehiculo.TabStop = False
        Me.grbVehiculo.Text = "Vehiculo Origen"
        '
        'lblEstadoSeguro
        '
        Me.lblEstadoSeguro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEstadoSeguro.Location = New System.Drawing.Point(402, 45)
        Me.lblEstadoSeguro.Name = "lblEstadoSeguro"
        Me.lblEstadoSeguro.Size = New System.Drawing.Size(60, 21)
        Me.lblEstadoSeguro.TabIndex = 10
        Me.lblEstadoSeguro.Text = "Seguro"
        Me.lblEstadoSeguro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.txtMarcaVehiculo.Location = New System.Drawing.Point(245, 17)
        Me.txtMarcaVehiculo.Name = "txtMarcaVehiculo"
        Me.txtMarcaVehiculo.ReadOnly = True
        Me.txtMarcaVehiculo.Size = New System.Drawing.Size(138, 20)
        Me.txtMarcaVehiculo.TabIndex = 3
        Me.txtMarcaVehiculo.TabStop = False
        '
        'lblMarcaVehiculo
        '
        Me.lblMarcaVehiculo.AutoSize = True
        Me.lblMarcaVehiculo.Location = New System.Drawing.Point(202, 20)
        Me.lblMarcaVehiculo.Name = "lblMarcaVehiculo"
        Me.lblMarcaVehiculo.Size = New System.Drawing.Size(37, 13)
        Me.lblMarcaVehiculo.TabIndex = 2
        Me.lblMarcaVehiculo.Text = "Marca"
        '
        'txtUltimoIngreso
        '
        Me.txtUltimoIngreso.BindearPropiedadControl = "text"
        Me.txtUltimoIngreso.BindearPropiedadEntidad = "FechaUltimoIngreso"
        Me.txtUltimoIngreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUltimoIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.txtUltimoIngreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtUltimoIngreso.Formato = "dd/MM/yyyy HH:mm"
        Me.txtUltimoIngreso.IsDecimal = False
        Me.txtUltimoIngreso.IsNumber = False
        Me.txtUltimoIngreso.IsPK = False
        Me.txtUltimoIngreso.IsRequired = False
        Me.txtUltimoIngreso.Key = ""
        Me.txtUltimoIngreso.LabelAsoc = Me.lblFechaUltimoIngreso
        Me.txtUltimoIngreso.Location = New System.Drawing.Point(566, 45)
        Me.txtUltimoIngreso.MaxLength = 16
        Me.txtUltimoIngreso.Name = "txtUltimoIngreso"
        Me.txtUltimoIngreso.ReadOnly = True
        Me.txtUltimoIngreso.Size = New System.Drawing.Size(96, 20)
        Me.txtUltimoIngreso.TabIndex = 12
        Me.txtUltimoIngreso.TabStop = False
        Me.txtUltimoIngreso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFechaUltimoIngreso
        '
        Me.lblFechaUltimoIngreso.AutoSize = True
        Me.lblFechaUltimoIngreso.Location = New System.Drawing.Point(482, 48)
        Me.lblFechaUltimoIngreso.Name = "lblFechaUltimoIngreso"
        Me.lblFechaUltimoIngreso.Size = New System.Drawing.Size(81, 13)
        Me.lblFechaUltimoIngreso.TabIndex = 11
        Me.lblFechaUltimoIngreso.Text = "Ingreso Anterior"
        '
        'lblVencimientoSeguro
        '
        Me.lblVencimientoSeguro.AutoSize = True
        Me.lblVencimientoSeguro.Location = New System.Drawing.Point(202, 49)
        Me.lblVencimientoSeguro.Name = "lblVencimientoSeguro"
        Me.lblVencimientoSeguro.Size = New System.Drawing.Size(102, 13)
        Me.lblVencimientoSeguro.TabIndex = 8
        Me.lblVencimientoSeguro.Text = "Vencimiento Seguro"
        '
        'txtColorVehiculo
        '
        Me.txtColorVehiculo.BindearPropiedadControl = "text"
        Me.txtColorVehiculo.BindearPropiedadEntidad = "Color"
        Me.txtColorVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColorVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtColorVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtColorVehiculo.Formato = ""
        Me.txtColorVehiculo.IsDecimal = False
        Me.txtColorVehiculo.IsNumber = False
        Me.txtColorVehiculo.IsPK = False
        Me.txtColorVehiculo.IsRequired = False
        Me.txtColorVehiculo.Key = ""
        Me.txtColorVehiculo.LabelAsoc = Me.lblColorVehiculo
        Me.txtColorVehiculo.Location = New System.Drawing.Point(634, 17)
        Me.txtColorVehiculo.Name = "txtColorVehiculo"
        Me.txtColorVehiculo.ReadOnly = True
        Me.txtColorVehiculo.Size = New System.Drawing.Size(116, 20)
        Me.txtColorVehiculo.TabIndex = 7
        Me.txtColorVehiculo.TabStop = False
        '
        'lblColorVehiculo
        '
        Me.lblColorVehiculo.AutoSize = True
        Me.lblColorVehiculo.Location = New System.Drawing.Point(599, 20)
        Me.lblColorVehiculo.Name = "lblColorVehiculo"
        Me.lblColorVehiculo.Size = New System.Drawing.Size(31, 13)
        Me.lblColorVehiculo.TabIndex = 6
        Me.lblColorVehiculo.Text = "Color"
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
        Me.txtModeloVehiculo.Location = New System.Drawing.Point(439, 17)
        Me.txtModeloVehiculo.Name = "txtModeloVehiculo"
        Me.txtModeloVehiculo.ReadOnly = True
        Me.txtModeloVehiculo.Size = New System.Drawing.Size(138, 20)
        Me.txtModeloVehiculo.TabIndex = 5
        Me.txtModeloVehiculo.TabStop = False
        '
        'lblModeloVehiculo
        '
        Me.lblModeloVehiculo.AutoSize = True
        Me.lblModeloVehiculo.Location = New System.Drawing.Point(393, 20)
        Me.lblModeloVehiculo.Name = "lblModeloVehiculo"
        Me.lblModeloVehiculo.Size = New System.Drawing.Size(42, 13)
        Me.lblModeloVehiculo.TabIndex = 4
        Me.lblModeloVehiculo.Text = "Modelo"
        '
        'bscPatenteOrigen
        '
        Me.bscPatenteOrigen.BindearPropiedadControl = "Text"
        Me.bscPatenteOrigen.BindearPropiedadEntidad = "PatenteVehiculo"
        Me.bscPatenteOrigen.ColumnasAlineacion = Nothing
        Me.bscPatenteOrigen.ColumnasAncho = Nothing
        Me.bscPatenteOrigen.ColumnasFormato = Nothing
        Me.bscPatenteOrigen.ColumnasOcultas = Nothing
        Me.bscPatenteOrigen.ColumnasTitulos = Nothing
        Me.bscPatenteOrigen.Datos = Nothing
        Me.bscPatenteOrigen.FilaDevuelta = Nothing
        Me.bscPatenteOrigen.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPatenteOrigen.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPatenteOrigen.IsDecimal = False
        Me.bscPatenteOrigen.IsNumber = False
        Me.bscPatenteOrigen.IsPK = True
        Me.bscPatenteOrigen.IsRequired = True
        Me.bscPatenteOrigen.Key = ""
        Me.bscPatenteOrigen.LabelAsoc = Me.lblPatenteVehiculo
        Me.bscPatenteOrigen.Location = New System.Drawing.Point(65, 30)
        Me.bscPatenteOrigen.Name = "bscPatenteOrigen"
        Me.bscPatenteOrigen.Selecciono = False
        Me.bscPatenteOrigen.Size = New System.Drawing.Size(116, 20)
        Me.bscPatenteOrigen.TabIndex = 1
        Me.bscPatenteOrigen.Titulo = Nothing
        '
        'lblPatenteVehiculo
        '
        Me.lblPatenteVehiculo.AutoSize = True
        Me.lblPatenteVehiculo.Location = New System.Drawing.Point(15, 33)
        Me.lblPatenteVehiculo.Name = "lblPatenteVehiculo"
        Me.lblPatenteVehiculo.Size = New System.Drawing.Size(44, 13)
        Me.lblPatenteVehiculo.TabIndex = 0
        Me.lblPatenteVehiculo.Text = "Patente"
        '
        'lblDetalle
        '
        Me.lblDetalle.AutoSize = True
        Me.lblDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetalle.Location = New System.Drawing.Point(8, 75)
        Me.lblDetalle.Name = "lblDetalle"
        Me.lblDetalle.Size = New System.Drawing.Size(142, 13)
        Me.lblDetalle.TabIndex = 13
        Me.lblDetalle.Text = "Accesos del último año:"
        '
        'tstBarra
        '
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbActualizar, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(895, 29)
        Me.tstBarra.TabIndex = 0
        Me.tstBarra.Text = "ToolStrip1"
        '
        'tsbActualizar
        '
        Me.tsbActualizar.Image = My.Resources.Resources.check2
        Me.tsbActualizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbActualizar.Name = "tsbActualizar"
        Me.tsbActualizar.Size = New System.Drawing.Size(80, 26)
        Me.tsbActualizar.Text = "&Actualizar"
        Me.tsbActualizar.ToolTipText = "Refrescar el formulario"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.redo
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(64, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario de Tareas"
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PatenteVehiculo, Me.FechaIngreso, Me.FechaEgreso, Me.NombrePorteriaIngreso, Me.NombreTipoAcceso, Me.NombreVisitante, Me.NombrePropietario, Me.CantidadPersonas, Me.Comentarios, Me.NombreMarcaVehiculo, Me.NombreModeloVehiculo})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetalle.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDetalle.Location = New System.Drawing.Point(10, 95)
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
        Me.dgvDetalle.Size = New System.Drawing.Size(854, 237)
        Me.dgvDetalle.TabIndex = 14
        '
        'PatenteVehiculo
        '
        Me.PatenteVehiculo.DataPropertyName = "PatenteVehiculo"
        Me.PatenteVehiculo.HeaderText = "Patente"
        Me.PatenteVehiculo.Name = "PatenteVehiculo"
        Me.PatenteVehiculo.ReadOnly = True
        Me.PatenteVehiculo.Visible = False
        Me.PatenteVehiculo.Width = 65
        '
        'FechaIngreso
        '
        Me.FechaIngreso.DataPropertyName = "FechaIngreso"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "dd/MM/yyyy HH:mm"
        Me.FechaIngreso.DefaultCellStyle = DataGridViewCellStyle4
        Me.FechaIngreso.HeaderText = "Ingreso"
        Me.FechaIngreso.Name = "FechaIngreso"
        Me.FechaIngreso.ReadOnly = True
        '
        'FechaEgreso
        '
        Me.FechaEgreso.DataPropertyName = "FechaEgreso"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "dd/MM/yyyy HH:mm"
        Me.FechaEgreso.DefaultCellStyle = DataGridViewCellStyle5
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
        Me.NombrePropietario.DataPropertyName = "NombrePropietario"
        Me.NombrePropietario.HeaderText = "Propietario"
        Me.NombrePropietario.Name = "NombrePropietario"
        Me.NombrePropietario.ReadOnly = True
        Me.NombrePropietario.Width = 150
        '
        'CantidadPersonas
        '
        Me.CantidadPersonas.DataPropertyName = "CantidadPersonas"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CantidadPersonas.DefaultCellStyle = DataGridViewCellStyle6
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
        Me.NombreMarcaVehiculo.Visible = False
        Me.NombreMarcaVehiculo.Width = 150
        '
        'NombreModeloVehiculo
        '
        Me.NombreModeloVehiculo.DataPropertyName = "NombreModeloVehiculo"
        Me.NombreModeloVehiculo.HeaderText = "Modelo Vehiculo"
        Me.NombreModeloVehiculo.Name = "NombreModeloVehiculo"
        Me.NombreModeloVehiculo.ReadOnly = True
        Me.NombreModeloVehiculo.Visible = False
        Me.NombreModeloVehiculo.Width = 150
        '
        'txtVencimientoSeguro
        '
        Me.txtVencimientoSeguro.BindearPropiedadControl = "text"
        Me.txtVencimientoSeguro.BindearPropiedadEntidad = "VencimientoSeguro"
        Me.txtVencimientoSeguro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVencimientoSeguro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtVencimientoSeguro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtVencimientoSeguro.Formato = "dd/MM/yyyy"
        Me.txtVencimientoSeguro.IsDecimal = False
        Me.txtVencimientoSeguro.IsNumber = False
        Me.txtVencimientoSeguro.IsPK = False
        Me.txtVencimientoSeguro.IsRequired = False
        Me.txtVencimientoSeguro.Key = ""
        Me.txtVencimientoSeguro.LabelAsoc = Me.lblVencimientoSeguro
        Me.txtVencimientoSeguro.Location = New System.Drawing.Point(308, 45)
        Me.txtVencimientoSeguro.MaxLength = 16
        Me.txtVencimientoSeguro.Name = "txtVencimientoSeguro"
        Me.txtVencimientoSeguro.ReadOnly = True
        Me.txtVencimientoSeguro.Size = New System.Drawing.Size(86, 20)
        Me.txtVencimientoSeguro.TabIndex = 15
        Me.txtVencimientoSeguro.TabStop = False
        Me.txtVencimientoSeguro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'VehiculosCambiarCod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 431)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbPatenteVehiculoDestino)
        Me.Controls.Add(Me.grbVehiculo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VehiculosCambiarCod"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambiar Patente de Vehiculo"
        Me.grbPatenteVehiculoDestino.ResumeLayout(False)
        Me.grbPatenteVehiculoDestino.PerformLayout()
        Me.grbVehiculo.ResumeLayout(False)
        Me.grbVehiculo.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbPatenteVehiculoDestino As System.Windows.Forms.GroupBox
    Friend WithEvents grbVehiculo As System.Windows.Forms.GroupBox
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbActualizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblDetalle As Brivitia.Controles.Label
    Friend WithEvents lblEstadoSeguro As System.Windows.Forms.Label
    Friend WithEvents txtMarcaVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblMarcaVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtUltimoIngreso As Brivitia.Controles.TextBox
    Friend WithEvents lblFechaUltimoIngreso As Brivitia.Controles.Label
    Friend WithEvents lblVencimientoSeguro As Brivitia.Controles.Label
    Friend WithEvents txtColorVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblColorVehiculo As Brivitia.Controles.Label
    Friend WithEvents txtModeloVehiculo As Brivitia.Controles.TextBox
    Friend WithEvents lblModeloVehiculo As Brivitia.Controles.Label
    Friend WithEvents bscPatenteOrigen As Brivitia.Controles.Buscador
    Friend WithEvents lblPatenteVehiculo As Brivitia.Controles.Label
    Friend WithEvents bscPatenteDestino As Brivitia.Controles.Buscador
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents dgvDetalle As Brivitia.Controles.DataGridView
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
    Friend WithEvents txtVencimientoSeguro As Brivitia.Controles.TextBox
End Class
End Namespace
