<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportarEmbarcacionesExcel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportarEmbarcacionesExcel))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grbPendientes = New System.Windows.Forms.GroupBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.lblAccion = New Brivitia.Controles.Label()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.txtRangoCeldas = New System.Windows.Forms.TextBox()
        Me.lblEjemplos = New Brivitia.Controles.Label()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.txtArchivoOrigen = New Brivitia.Controles.TextBox()
        Me.lblArchivo = New Brivitia.Controles.Label()
        Me.btnExaminar = New Brivitia.Controles.Button()
        Me.btnMostrar = New Brivitia.Controles.Button()
        Me.dgvDetalle = New Brivitia.Controles.DataGridView()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImportar = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prbImportando = New System.Windows.Forms.ProgressBar()
        Me.cmbDescripcionCorte = New Brivitia.Controles.ComboBox()
        Me.cboAccion = New Brivitia.Controles.ComboBox()
        Me.cboEstado = New Brivitia.Controles.ComboBox()
        Me.Importa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Accion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodigoEmbarcacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreEmbarcacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreCategoriaEmbarcacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaAlta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMatricula = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroMatricula = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodigoCama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreMarcaEmbarcacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreModeloEmbarcacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Eslora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Manga = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Puntal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AlturaTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Color = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Anio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroSerieCasco = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreMarcaMotor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PotenciaMotor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroSerieMotor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreModeloMotor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescripcionTipoCombustible = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodigoCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Mensaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbPendientes.SuspendLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.cmbDescripcionCorte)
        Me.grbPendientes.Controls.Add(Me.Label1)
        Me.grbPendientes.Controls.Add(Me.cboAccion)
        Me.grbPendientes.Controls.Add(Me.lblAccion)
        Me.grbPendientes.Controls.Add(Me.cboEstado)
        Me.grbPendientes.Controls.Add(Me.lblEstado)
        Me.grbPendientes.Controls.Add(Me.txtRangoCeldas)
        Me.grbPendientes.Controls.Add(Me.lblEjemplos)
        Me.grbPendientes.Controls.Add(Me.Label3)
        Me.grbPendientes.Controls.Add(Me.txtArchivoOrigen)
        Me.grbPendientes.Controls.Add(Me.lblArchivo)
        Me.grbPendientes.Controls.Add(Me.btnExaminar)
        Me.grbPendientes.Controls.Add(Me.btnMostrar)
        Me.grbPendientes.Location = New System.Drawing.Point(12, 25)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(961, 102)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(334, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Descripción Corte"
        '
        'lblAccion
        '
        Me.lblAccion.AutoSize = True
        Me.lblAccion.LabelAsoc = Nothing
        Me.lblAccion.Location = New System.Drawing.Point(6, 70)
        Me.lblAccion.Name = "lblAccion"
        Me.lblAccion.Size = New System.Drawing.Size(40, 13)
        Me.lblAccion.TabIndex = 8
        Me.lblAccion.Text = "Accion"
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.LabelAsoc = Nothing
        Me.lblEstado.Location = New System.Drawing.Point(169, 70)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(40, 13)
        Me.lblEstado.TabIndex = 10
        Me.lblEstado.Text = "Estado"
        '
        'txtRangoCeldas
        '
        Me.txtRangoCeldas.Location = New System.Drawing.Point(763, 26)
        Me.txtRangoCeldas.Name = "txtRangoCeldas"
        Me.txtRangoCeldas.Size = New System.Drawing.Size(89, 20)
        Me.txtRangoCeldas.TabIndex = 4
        Me.txtRangoCeldas.Text = RangoCeldasDefault
        Me.txtRangoCeldas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEjemplos
        '
        Me.lblEjemplos.AutoSize = True
        Me.lblEjemplos.LabelAsoc = Nothing
        Me.lblEjemplos.Location = New System.Drawing.Point(760, 49)
        Me.lblEjemplos.Name = "lblEjemplos"
        Me.lblEjemplos.Size = New System.Drawing.Size(94, 13)
        Me.lblEjemplos.TabIndex = 5
        Me.lblEjemplos.Text = "Ejemplo:  A1 : X20"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.LabelAsoc = Nothing
        Me.Label3.Location = New System.Drawing.Point(672, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Rango de celdas"
        '
        'txtArchivoOrigen
        '
        Me.txtArchivoOrigen.BindearPropiedadControl = "Text"
        Me.txtArchivoOrigen.BindearPropiedadEntidad = "CantidadProductos"
        Me.txtArchivoOrigen.ForeColorFocus = System.Drawing.Color.Red
        Me.txtArchivoOrigen.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtArchivoOrigen.Formato = ""
        Me.txtArchivoOrigen.IsDecimal = False
        Me.txtArchivoOrigen.IsNumber = False
        Me.txtArchivoOrigen.IsPK = False
        Me.txtArchivoOrigen.IsRequired = False
        Me.txtArchivoOrigen.Key = ""
        Me.txtArchivoOrigen.LabelAsoc = Nothing
        Me.txtArchivoOrigen.Location = New System.Drawing.Point(55, 26)
        Me.txtArchivoOrigen.Name = "txtArchivoOrigen"
        Me.txtArchivoOrigen.Size = New System.Drawing.Size(499, 20)
        Me.txtArchivoOrigen.TabIndex = 1
        '
        'lblArchivo
        '
        Me.lblArchivo.AutoSize = True
        Me.lblArchivo.LabelAsoc = Nothing
        Me.lblArchivo.Location = New System.Drawing.Point(6, 30)
        Me.lblArchivo.Name = "lblArchivo"
        Me.lblArchivo.Size = New System.Drawing.Size(43, 13)
        Me.lblArchivo.TabIndex = 0
        Me.lblArchivo.Text = "Archivo"
        '
        'btnExaminar
        '
        Me.btnExaminar.Image = CType(resources.GetObject("btnExaminar.Image"), System.Drawing.Image)
        Me.btnExaminar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExaminar.Location = New System.Drawing.Point(560, 15)
        Me.btnExaminar.Name = "btnExaminar"
        Me.btnExaminar.Size = New System.Drawing.Size(104, 40)
        Me.btnExaminar.TabIndex = 2
        Me.btnExaminar.Text = "&Examinar..."
        Me.btnExaminar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExaminar.UseVisualStyleBackColor = True
        '
        'btnMostrar
        '
        Me.btnMostrar.Image = CType(resources.GetObject("btnMostrar.Image"), System.Drawing.Image)
        Me.btnMostrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMostrar.Location = New System.Drawing.Point(865, 35)
        Me.btnMostrar.Name = "btnMostrar"
        Me.btnMostrar.Size = New System.Drawing.Size(90, 45)
        Me.btnMostrar.TabIndex = 16
        Me.btnMostrar.Text = "&Mostrar"
        Me.btnMostrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMostrar.UseVisualStyleBackColor = False
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.AllowUserToResizeRows = False
        Me.dgvDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Importa, Me.Accion, Me.CodigoEmbarcacion, Me.NombreEmbarcacion, Me.NombreCategoriaEmbarcacion, Me.FechaAlta, Me.TipoMatricula, Me.NumeroMatricula, Me.CodigoCama, Me.NombreMarcaEmbarcacion, Me.NombreModeloEmbarcacion, Me.Eslora, Me.Manga, Me.Puntal, Me.AlturaTotal, Me.Color, Me.Anio, Me.NumeroSerieCasco, Me.NombreMarcaMotor, Me.PotenciaMotor, Me.NumeroSerieMotor, Me.NombreModeloMotor, Me.DescripcionTipoCombustible, Me.CodigoCliente, Me.TipoCliente, Me.Observacion, Me.Mensaje})
        Me.dgvDetalle.Location = New System.Drawing.Point(12, 133)
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        Me.dgvDetalle.RowHeadersWidth = 15
        Me.dgvDetalle.Size = New System.Drawing.Size(960, 379)
        Me.dgvDetalle.TabIndex = 1
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImportar, Me.toolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 0
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = CType(resources.GetObject("tsbRefrescar.Image"), System.Drawing.Image)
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
        'tsbImportar
        '
        Me.tsbImportar.Image = CType(resources.GetObject("tsbImportar.Image"), System.Drawing.Image)
        Me.tsbImportar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImportar.Name = "tsbImportar"
        Me.tsbImportar.Size = New System.Drawing.Size(79, 26)
        Me.tsbImportar.Text = "&Importar"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = CType(resources.GetObject("tsbSalir.Image"), System.Drawing.Image)
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssRegistros})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(984, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(969, 17)
        Me.tssRegistros.Spring = True
        Me.tssRegistros.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'prbImportando
        '
        Me.prbImportando.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prbImportando.Location = New System.Drawing.Point(12, 514)
        Me.prbImportando.Name = "prbImportando"
        Me.prbImportando.Size = New System.Drawing.Size(960, 23)
        Me.prbImportando.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prbImportando.TabIndex = 3
        '
        'cmbDescripcionCorte
        '
        Me.cmbDescripcionCorte.BindearPropiedadControl = Nothing
        Me.cmbDescripcionCorte.BindearPropiedadEntidad = Nothing
        Me.cmbDescripcionCorte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDescripcionCorte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDescripcionCorte.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbDescripcionCorte.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbDescripcionCorte.FormattingEnabled = True
        Me.cmbDescripcionCorte.IsPK = False
        Me.cmbDescripcionCorte.IsRequired = False
        Me.cmbDescripcionCorte.Key = Nothing
        Me.cmbDescripcionCorte.LabelAsoc = Me.Label1
        Me.cmbDescripcionCorte.Location = New System.Drawing.Point(432, 67)
        Me.cmbDescripcionCorte.Name = "cmbDescripcionCorte"
        Me.cmbDescripcionCorte.Size = New System.Drawing.Size(96, 21)
        Me.cmbDescripcionCorte.TabIndex = 13
        '
        'cboAccion
        '
        Me.cboAccion.BindearPropiedadControl = Nothing
        Me.cboAccion.BindearPropiedadEntidad = Nothing
        Me.cboAccion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccion.ForeColorFocus = System.Drawing.Color.Red
        Me.cboAccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboAccion.FormattingEnabled = True
        Me.cboAccion.IsPK = False
        Me.cboAccion.IsRequired = False
        Me.cboAccion.Key = Nothing
        Me.cboAccion.LabelAsoc = Me.lblAccion
        Me.cboAccion.Location = New System.Drawing.Point(53, 66)
        Me.cboAccion.Name = "cboAccion"
        Me.cboAccion.Size = New System.Drawing.Size(80, 21)
        Me.cboAccion.TabIndex = 9
        '
        'cboEstado
        '
        Me.cboEstado.BindearPropiedadControl = Nothing
        Me.cboEstado.BindearPropiedadEntidad = Nothing
        Me.cboEstado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.cboEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.IsPK = False
        Me.cboEstado.IsRequired = False
        Me.cboEstado.Key = Nothing
        Me.cboEstado.LabelAsoc = Me.lblEstado
        Me.cboEstado.Location = New System.Drawing.Point(213, 66)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(96, 21)
        Me.cboEstado.TabIndex = 11
        '
        'Importa
        '
        Me.Importa.DataPropertyName = "Importa"
        Me.Importa.Frozen = True
        Me.Importa.HeaderText = "Pasa"
        Me.Importa.Name = "Importa"
        Me.Importa.ReadOnly = True
        Me.Importa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Importa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Importa.Width = 40
        '
        'Accion
        '
        Me.Accion.DataPropertyName = "Accion"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Accion.DefaultCellStyle = DataGridViewCellStyle1
        Me.Accion.Frozen = True
        Me.Accion.HeaderText = "Accion"
        Me.Accion.Name = "Accion"
        Me.Accion.ReadOnly = True
        Me.Accion.Width = 50
        '
        'CodigoEmbarcacion
        '
        Me.CodigoEmbarcacion.DataPropertyName = "CodigoEmbarcacion"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CodigoEmbarcacion.DefaultCellStyle = DataGridViewCellStyle2
        Me.CodigoEmbarcacion.Frozen = True
        Me.CodigoEmbarcacion.HeaderText = "Codigo"
        Me.CodigoEmbarcacion.Name = "CodigoEmbarcacion"
        Me.CodigoEmbarcacion.ReadOnly = True
        Me.CodigoEmbarcacion.Width = 70
        '
        'NombreEmbarcacion
        '
        Me.NombreEmbarcacion.DataPropertyName = "NombreEmbarcacion"
        Me.NombreEmbarcacion.Frozen = True
        Me.NombreEmbarcacion.HeaderText = "Nombre Embarcación"
        Me.NombreEmbarcacion.Name = "NombreEmbarcacion"
        Me.NombreEmbarcacion.ReadOnly = True
        Me.NombreEmbarcacion.Width = 230
        '
        'NombreCategoriaEmbarcacion
        '
        Me.NombreCategoriaEmbarcacion.DataPropertyName = "NombreCategoriaEmbarcacion"
        Me.NombreCategoriaEmbarcacion.HeaderText = "Categoría"
        Me.NombreCategoriaEmbarcacion.Name = "NombreCategoriaEmbarcacion"
        Me.NombreCategoriaEmbarcacion.ReadOnly = True
        '
        'FechaAlta
        '
        Me.FechaAlta.DataPropertyName = "FechaAlta"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.FechaAlta.DefaultCellStyle = DataGridViewCellStyle3
        Me.FechaAlta.HeaderText = "Alta"
        Me.FechaAlta.Name = "FechaAlta"
        Me.FechaAlta.ReadOnly = True
        Me.FechaAlta.Width = 80
        '
        'TipoMatricula
        '
        Me.TipoMatricula.DataPropertyName = "TipoMatricula"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.TipoMatricula.DefaultCellStyle = DataGridViewCellStyle4
        Me.TipoMatricula.HeaderText = "Tipo de matrícula"
        Me.TipoMatricula.Name = "TipoMatricula"
        Me.TipoMatricula.ReadOnly = True
        Me.TipoMatricula.Width = 60
        '
        'NumeroMatricula
        '
        Me.NumeroMatricula.DataPropertyName = "NumeroMatricula"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.NumeroMatricula.DefaultCellStyle = DataGridViewCellStyle5
        Me.NumeroMatricula.HeaderText = "Número matrícula"
        Me.NumeroMatricula.Name = "NumeroMatricula"
        Me.NumeroMatricula.ReadOnly = True
        Me.NumeroMatricula.Width = 60
        '
        'CodigoCama
        '
        Me.CodigoCama.DataPropertyName = "CodigoCama"
        Me.CodigoCama.HeaderText = "Código de cama"
        Me.CodigoCama.Name = "CodigoCama"
        Me.CodigoCama.ReadOnly = True
        '
        'NombreMarcaEmbarcacion
        '
        Me.NombreMarcaEmbarcacion.DataPropertyName = "NombreMarcaEmbarcacion"
        Me.NombreMarcaEmbarcacion.HeaderText = "Marca"
        Me.NombreMarcaEmbarcacion.Name = "NombreMarcaEmbarcacion"
        Me.NombreMarcaEmbarcacion.ReadOnly = True
        '
        'NombreModeloEmbarcacion
        '
        Me.NombreModeloEmbarcacion.DataPropertyName = "NombreModeloEmbarcacion"
        Me.NombreModeloEmbarcacion.HeaderText = "Modelo"
        Me.NombreModeloEmbarcacion.Name = "NombreModeloEmbarcacion"
        Me.NombreModeloEmbarcacion.ReadOnly = True
        '
        'Eslora
        '
        Me.Eslora.DataPropertyName = "Eslora"
        Me.Eslora.HeaderText = "Eslora"
        Me.Eslora.Name = "Eslora"
        Me.Eslora.ReadOnly = True
        '
        'Manga
        '
        Me.Manga.DataPropertyName = "Manga"
        Me.Manga.HeaderText = "Manga"
        Me.Manga.Name = "Manga"
        Me.Manga.ReadOnly = True
        '
        'Puntal
        '
        Me.Puntal.DataPropertyName = "Puntal"
        Me.Puntal.HeaderText = "Puntal"
        Me.Puntal.Name = "Puntal"
        Me.Puntal.ReadOnly = True
        '
        'AlturaTotal
        '
        Me.AlturaTotal.DataPropertyName = "AlturaTotal"
        Me.AlturaTotal.HeaderText = "Altura total"
        Me.AlturaTotal.Name = "AlturaTotal"
        Me.AlturaTotal.ReadOnly = True
        '
        'Color
        '
        Me.Color.DataPropertyName = "Color"
        Me.Color.HeaderText = "Color"
        Me.Color.Name = "Color"
        Me.Color.ReadOnly = True
        '
        'Anio
        '
        Me.Anio.DataPropertyName = "Anio"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Anio.DefaultCellStyle = DataGridViewCellStyle7
        Me.Anio.HeaderText = "Año"
        Me.Anio.Name = "Anio"
        Me.Anio.ReadOnly = True
        Me.Anio.Width = 50
        '
        'NumeroSerieCasco
        '
        Me.NumeroSerieCasco.DataPropertyName = "NumeroSerieCasco"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NumeroSerieCasco.DefaultCellStyle = DataGridViewCellStyle10
        Me.NumeroSerieCasco.HeaderText = "Nro. Serie Casco"
        Me.NumeroSerieCasco.Name = "NumeroSerieCasco"
        Me.NumeroSerieCasco.ReadOnly = True
        Me.NumeroSerieCasco.Width = 150
        '
        'NombreMarcaMotor
        '
        Me.NombreMarcaMotor.DataPropertyName = "NombreMarcaMotor"
        Me.NombreMarcaMotor.HeaderText = "Marca Motor"
        Me.NombreMarcaMotor.Name = "NombreMarcaMotor"
        Me.NombreMarcaMotor.ReadOnly = True
        '
        'PotenciaMotor
        '
        Me.PotenciaMotor.DataPropertyName = "PotenciaMotor"
        Me.PotenciaMotor.HeaderText = "Potencia Motor"
        Me.PotenciaMotor.Name = "PotenciaMotor"
        Me.PotenciaMotor.ReadOnly = True
        '
        'NumeroSerieMotor
        '
        Me.NumeroSerieMotor.DataPropertyName = "NumeroSerieMotor"
        Me.NumeroSerieMotor.HeaderText = "Nro. Serie Motor"
        Me.NumeroSerieMotor.Name = "NumeroSerieMotor"
        Me.NumeroSerieMotor.ReadOnly = True
        '
        'NombreModeloMotor
        '
        Me.NombreModeloMotor.DataPropertyName = "NombreModeloMotor"
        Me.NombreModeloMotor.HeaderText = "Modelo Motor"
        Me.NombreModeloMotor.Name = "NombreModeloMotor"
        Me.NombreModeloMotor.ReadOnly = True
        '
        'DescripcionTipoCombustible
        '
        Me.DescripcionTipoCombustible.DataPropertyName = "DescripcionTipoCombustible"
        Me.DescripcionTipoCombustible.HeaderText = "Tipo Combustible"
        Me.DescripcionTipoCombustible.Name = "DescripcionTipoCombustible"
        Me.DescripcionTipoCombustible.ReadOnly = True
        '
        'CodigoCliente
        '
        Me.CodigoCliente.DataPropertyName = "CodigoCliente"
        Me.CodigoCliente.HeaderText = "Cliente"
        Me.CodigoCliente.Name = "CodigoCliente"
        Me.CodigoCliente.ReadOnly = True
        '
        'TipoCliente
        '
        Me.TipoCliente.DataPropertyName = "TipoCliente"
        Me.TipoCliente.HeaderText = "Tipo Cliente"
        Me.TipoCliente.Name = "TipoCliente"
        Me.TipoCliente.ReadOnly = True
        '
        'Observacion
        '
        Me.Observacion.DataPropertyName = "Observacion"
        Me.Observacion.HeaderText = "Observaciones"
        Me.Observacion.Name = "Observacion"
        Me.Observacion.ReadOnly = True
        Me.Observacion.Width = 300
        '
        'Mensaje
        '
        Me.Mensaje.DataPropertyName = "Mensaje"
        Me.Mensaje.HeaderText = "Mensaje"
        Me.Mensaje.Name = "Mensaje"
        Me.Mensaje.ReadOnly = True
        Me.Mensaje.Width = 400
        '
        'ImportarEmbarcacionesExcel
        '
        Me.AcceptButton = Me.btnMostrar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.prbImportando)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.dgvDetalle)
        Me.Controls.Add(Me.grbPendientes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ImportarEmbarcacionesExcel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importar Embarcaciones desde Excel"
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents btnMostrar As Controles.Button
    Friend WithEvents dgvDetalle As Controles.DataGridView
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbImportar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExaminar As Controles.Button
    Friend WithEvents lblArchivo As Controles.Label
    Friend WithEvents txtArchivoOrigen As Controles.TextBox
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents prbImportando As System.Windows.Forms.ProgressBar
    Friend WithEvents txtRangoCeldas As System.Windows.Forms.TextBox
    Friend WithEvents lblEjemplos As Controles.Label
    Friend WithEvents Label3 As Controles.Label
    Friend WithEvents cboEstado As Controles.ComboBox
    Friend WithEvents lblEstado As Controles.Label
    Friend WithEvents cboAccion As Controles.ComboBox
    Friend WithEvents lblAccion As Controles.Label
    Friend WithEvents cmbDescripcionCorte As Controles.ComboBox
    Friend WithEvents Label1 As Controles.Label
    Friend WithEvents Importa As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Accion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodigoEmbarcacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreEmbarcacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreCategoriaEmbarcacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaAlta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoMatricula As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroMatricula As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodigoCama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreMarcaEmbarcacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreModeloEmbarcacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Eslora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Manga As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Puntal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlturaTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Color As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroSerieCasco As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreMarcaMotor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PotenciaMotor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroSerieMotor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreModeloMotor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescripcionTipoCombustible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodigoCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Mensaje As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
