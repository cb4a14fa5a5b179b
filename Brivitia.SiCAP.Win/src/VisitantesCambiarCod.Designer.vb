Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VisitantesCambiarCod
    Inherits Brivitia.Win.BaseForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VisitantesCambiarCod))
        Me.grbDestino = New System.Windows.Forms.GroupBox()
        Me.lblVisitanteDestino = New Brivitia.Controles.Label()
        Me.bscNroDocVisitaDestino = New Brivitia.Controles.Buscador()
        Me.cmbTipoDocVisitaDestino = New Brivitia.Controles.ComboBox()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.grbOrigen = New System.Windows.Forms.GroupBox()
        Me.lblVisitante = New Brivitia.Controles.Label()
        Me.bscNroDocVisitante = New Brivitia.Controles.Buscador()
        Me.bscVisitanteNombre = New Brivitia.Controles.Buscador()
        Me.cmbTipoDocVisitante = New Brivitia.Controles.ComboBox()
        Me.lblNroDocumento = New Brivitia.Controles.Label()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.dgvDetalle = New Brivitia.Controles.DataGridView()
        Me.lblDetalle = New Brivitia.Controles.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbActualizar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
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
        Me.grbDestino.SuspendLayout()
        Me.grbOrigen.SuspendLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbDestino
        '
        Me.grbDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDestino.Controls.Add(Me.lblVisitanteDestino)
        Me.grbDestino.Controls.Add(Me.bscNroDocVisitaDestino)
        Me.grbDestino.Controls.Add(Me.cmbTipoDocVisitaDestino)
        Me.grbDestino.Controls.Add(Me.Label2)
        Me.grbDestino.Controls.Add(Me.Label3)
        Me.grbDestino.Location = New System.Drawing.Point(8, 374)
        Me.grbDestino.Name = "grbDestino"
        Me.grbDestino.Size = New System.Drawing.Size(875, 65)
        Me.grbDestino.TabIndex = 2
        Me.grbDestino.TabStop = False
        Me.grbDestino.Text = "Destino"
        '
        'lblVisitanteDestino
        '
        Me.lblVisitanteDestino.AutoSize = True
        Me.lblVisitanteDestino.Location = New System.Drawing.Point(22, 36)
        Me.lblVisitanteDestino.Name = "lblVisitanteDestino"
        Me.lblVisitanteDestino.Size = New System.Drawing.Size(47, 13)
        Me.lblVisitanteDestino.TabIndex = 76
        Me.lblVisitanteDestino.Text = "Visitante"
        '
        'bscNroDocVisitaDestino
        '
        Me.bscNroDocVisitaDestino.BindearPropiedadControl = "Text"
        Me.bscNroDocVisitaDestino.BindearPropiedadEntidad = "NroDocPropietario"
        Me.bscNroDocVisitaDestino.ColumnasAlineacion = Nothing
        Me.bscNroDocVisitaDestino.ColumnasAncho = Nothing
        Me.bscNroDocVisitaDestino.ColumnasFormato = Nothing
        Me.bscNroDocVisitaDestino.ColumnasOcultas = Nothing
        Me.bscNroDocVisitaDestino.ColumnasTitulos = Nothing
        Me.bscNroDocVisitaDestino.Datos = Nothing
        Me.bscNroDocVisitaDestino.FilaDevuelta = Nothing
        Me.bscNroDocVisitaDestino.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocVisitaDestino.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocVisitaDestino.IsDecimal = False
        Me.bscNroDocVisitaDestino.IsNumber = True
        Me.bscNroDocVisitaDestino.IsPK = True
        Me.bscNroDocVisitaDestino.IsRequired = False
        Me.bscNroDocVisitaDestino.Key = ""
        Me.bscNroDocVisitaDestino.LabelAsoc = Nothing
        Me.bscNroDocVisitaDestino.Location = New System.Drawing.Point(176, 34)
        Me.bscNroDocVisitaDestino.Name = "bscNroDocVisitaDestino"
        Me.bscNroDocVisitaDestino.Selecciono = False
        Me.bscNroDocVisitaDestino.Size = New System.Drawing.Size(116, 20)
        Me.bscNroDocVisitaDestino.TabIndex = 74
        Me.bscNroDocVisitaDestino.Titulo = Nothing
        '
        'cmbTipoDocVisitaDestino
        '
        Me.cmbTipoDocVisitaDestino.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocVisitaDestino.BindearPropiedadEntidad = "TipoDocPropietario"
        Me.cmbTipoDocVisitaDestino.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocVisitaDestino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocVisitaDestino.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocVisitaDestino.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocVisitaDestino.FormattingEnabled = True
        Me.cmbTipoDocVisitaDestino.IsPK = True
        Me.cmbTipoDocVisitaDestino.IsRequired = False
        Me.cmbTipoDocVisitaDestino.Key = Nothing
        Me.cmbTipoDocVisitaDestino.LabelAsoc = Nothing
        Me.cmbTipoDocVisitaDestino.Location = New System.Drawing.Point(89, 33)
        Me.cmbTipoDocVisitaDestino.Name = "cmbTipoDocVisitaDestino"
        Me.cmbTipoDocVisitaDestino.Size = New System.Drawing.Size(81, 21)
        Me.cmbTipoDocVisitaDestino.TabIndex = 73
        Me.cmbTipoDocVisitaDestino.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(177, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "Nro. Documento"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(84, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 71
        Me.Label3.Text = "Tipo Documento"
        '
        'grbOrigen
        '
        Me.grbOrigen.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbOrigen.Controls.Add(Me.lblVisitante)
        Me.grbOrigen.Controls.Add(Me.bscNroDocVisitante)
        Me.grbOrigen.Controls.Add(Me.bscVisitanteNombre)
        Me.grbOrigen.Controls.Add(Me.cmbTipoDocVisitante)
        Me.grbOrigen.Controls.Add(Me.lblNroDocumento)
        Me.grbOrigen.Controls.Add(Me.lblTipoDocumento)
        Me.grbOrigen.Controls.Add(Me.lblNombre)
        Me.grbOrigen.Controls.Add(Me.dgvDetalle)
        Me.grbOrigen.Controls.Add(Me.lblDetalle)
        Me.grbOrigen.Location = New System.Drawing.Point(8, 32)
        Me.grbOrigen.Name = "grbOrigen"
        Me.grbOrigen.Size = New System.Drawing.Size(875, 336)
        Me.grbOrigen.TabIndex = 1
        Me.grbOrigen.TabStop = False
        Me.grbOrigen.Text = "Origen"
        '
        'lblVisitante
        '
        Me.lblVisitante.AutoSize = True
        Me.lblVisitante.Location = New System.Drawing.Point(15, 36)
        Me.lblVisitante.Name = "lblVisitante"
        Me.lblVisitante.Size = New System.Drawing.Size(47, 13)
        Me.lblVisitante.TabIndex = 69
        Me.lblVisitante.Text = "Visitante"
        '
        'bscNroDocVisitante
        '
        Me.bscNroDocVisitante.BindearPropiedadControl = "Text"
        Me.bscNroDocVisitante.BindearPropiedadEntidad = "NroDocPropietario"
        Me.bscNroDocVisitante.ColumnasAlineacion = Nothing
        Me.bscNroDocVisitante.ColumnasAncho = Nothing
        Me.bscNroDocVisitante.ColumnasFormato = Nothing
        Me.bscNroDocVisitante.ColumnasOcultas = Nothing
        Me.bscNroDocVisitante.ColumnasTitulos = Nothing
        Me.bscNroDocVisitante.Datos = Nothing
        Me.bscNroDocVisitante.FilaDevuelta = Nothing
        Me.bscNroDocVisitante.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocVisitante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocVisitante.IsDecimal = False
        Me.bscNroDocVisitante.IsNumber = True
        Me.bscNroDocVisitante.IsPK = True
        Me.bscNroDocVisitante.IsRequired = False
        Me.bscNroDocVisitante.Key = ""
        Me.bscNroDocVisitante.LabelAsoc = Nothing
        Me.bscNroDocVisitante.Location = New System.Drawing.Point(169, 34)
        Me.bscNroDocVisitante.Name = "bscNroDocVisitante"
        Me.bscNroDocVisitante.Selecciono = False
        Me.bscNroDocVisitante.Size = New System.Drawing.Size(116, 20)
        Me.bscNroDocVisitante.TabIndex = 67
        Me.bscNroDocVisitante.Titulo = Nothing
        '
        'bscVisitanteNombre
        '
        Me.bscVisitanteNombre.BindearPropiedadControl = "text"
        Me.bscVisitanteNombre.BindearPropiedadEntidad = "NombrePropietario"
        Me.bscVisitanteNombre.ColumnasAlineacion = Nothing
        Me.bscVisitanteNombre.ColumnasAncho = Nothing
        Me.bscVisitanteNombre.ColumnasFormato = Nothing
        Me.bscVisitanteNombre.ColumnasOcultas = Nothing
        Me.bscVisitanteNombre.ColumnasTitulos = Nothing
        Me.bscVisitanteNombre.Datos = Nothing
        Me.bscVisitanteNombre.FilaDevuelta = Nothing
        Me.bscVisitanteNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscVisitanteNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscVisitanteNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscVisitanteNombre.IsDecimal = False
        Me.bscVisitanteNombre.IsNumber = False
        Me.bscVisitanteNombre.IsPK = True
        Me.bscVisitanteNombre.IsRequired = False
        Me.bscVisitanteNombre.Key = ""
        Me.bscVisitanteNombre.LabelAsoc = Nothing
        Me.bscVisitanteNombre.Location = New System.Drawing.Point(292, 34)
        Me.bscVisitanteNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscVisitanteNombre.Name = "bscVisitanteNombre"
        Me.bscVisitanteNombre.Selecciono = False
        Me.bscVisitanteNombre.Size = New System.Drawing.Size(330, 20)
        Me.bscVisitanteNombre.TabIndex = 68
        Me.bscVisitanteNombre.Titulo = Nothing
        '
        'cmbTipoDocVisitante
        '
        Me.cmbTipoDocVisitante.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocVisitante.BindearPropiedadEntidad = "TipoDocPropietario"
        Me.cmbTipoDocVisitante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocVisitante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocVisitante.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocVisitante.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocVisitante.FormattingEnabled = True
        Me.cmbTipoDocVisitante.IsPK = True
        Me.cmbTipoDocVisitante.IsRequired = False
        Me.cmbTipoDocVisitante.Key = Nothing
        Me.cmbTipoDocVisitante.LabelAsoc = Nothing
        Me.cmbTipoDocVisitante.Location = New System.Drawing.Point(82, 33)
        Me.cmbTipoDocVisitante.Name = "cmbTipoDocVisitante"
        Me.cmbTipoDocVisitante.Size = New System.Drawing.Size(81, 21)
        Me.cmbTipoDocVisitante.TabIndex = 66
        Me.cmbTipoDocVisitante.TabStop = False
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.Location = New System.Drawing.Point(170, 16)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocumento.TabIndex = 65
        Me.lblNroDocumento.Text = "Nro. Documento"
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.Location = New System.Drawing.Point(77, 16)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(86, 13)
        Me.lblTipoDocumento.TabIndex = 64
        Me.lblTipoDocumento.Text = "Tipo Documento"
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(291, 16)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 63
        Me.lblNombre.Text = "Nombre"
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PatenteVehiculo, Me.FechaIngreso, Me.FechaEgreso, Me.NombrePorteriaIngreso, Me.NombreTipoAcceso, Me.NombreVisitante, Me.NombrePropietario, Me.CantidadPersonas, Me.Comentarios, Me.NombreMarcaVehiculo, Me.NombreModeloVehiculo})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetalle.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDetalle.Location = New System.Drawing.Point(10, 86)
        Me.dgvDetalle.MultiSelect = False
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvDetalle.RowHeadersVisible = False
        Me.dgvDetalle.RowHeadersWidth = 4
        Me.dgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDetalle.Size = New System.Drawing.Size(854, 237)
        Me.dgvDetalle.TabIndex = 14
        '
        'lblDetalle
        '
        Me.lblDetalle.AutoSize = True
        Me.lblDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetalle.Location = New System.Drawing.Point(8, 66)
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
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Format = "dd/MM/yyyy HH:mm"
        Me.FechaIngreso.DefaultCellStyle = DataGridViewCellStyle8
        Me.FechaIngreso.HeaderText = "Ingreso"
        Me.FechaIngreso.Name = "FechaIngreso"
        Me.FechaIngreso.ReadOnly = True
        '
        'FechaEgreso
        '
        Me.FechaEgreso.DataPropertyName = "FechaEgreso"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "dd/MM/yyyy HH:mm"
        Me.FechaEgreso.DefaultCellStyle = DataGridViewCellStyle9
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
        Me.NombreVisitante.Visible = False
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.CantidadPersonas.DefaultCellStyle = DataGridViewCellStyle10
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
        'VisitantesCambiarCod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 446)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbDestino)
        Me.Controls.Add(Me.grbOrigen)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "VisitantesCambiarCod"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambiar Codigo de Visitante"
        Me.grbDestino.ResumeLayout(False)
        Me.grbDestino.PerformLayout()
        Me.grbOrigen.ResumeLayout(False)
        Me.grbOrigen.PerformLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbDestino As System.Windows.Forms.GroupBox
    Friend WithEvents grbOrigen As System.Windows.Forms.GroupBox
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbActualizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblDetalle As Brivitia.Controles.Label
    Friend WithEvents dgvDetalle As Brivitia.Controles.DataGridView
    Friend WithEvents bscNroDocVisitante As Brivitia.Controles.Buscador
    Friend WithEvents bscVisitanteNombre As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDocVisitante As Brivitia.Controles.ComboBox
    Friend WithEvents lblNroDocumento As Brivitia.Controles.Label
    Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
    Friend WithEvents lblNombre As Brivitia.Controles.Label
    Friend WithEvents lblVisitante As Brivitia.Controles.Label
    Friend WithEvents lblVisitanteDestino As Brivitia.Controles.Label
    Friend WithEvents bscNroDocVisitaDestino As Brivitia.Controles.Buscador
    Friend WithEvents cmbTipoDocVisitaDestino As Brivitia.Controles.ComboBox
    Friend WithEvents Label2 As Brivitia.Controles.Label
    Friend WithEvents Label3 As Brivitia.Controles.Label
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

End Class
End Namespace
