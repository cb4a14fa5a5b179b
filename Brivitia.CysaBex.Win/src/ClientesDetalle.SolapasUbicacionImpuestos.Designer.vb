Partial Public Class ClientesDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle

    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientesDetalle))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'cmbCategoriaFiscal
        '
        Me.cmbCategoriaFiscal.Name = "cmbCategoriaFiscal"
        Me.cmbCategoriaFiscal.Size = New System.Drawing.Size(180, 21)
        Me.cmbCategoriaFiscal.TabIndex = 1
        '
        'lblCategoriaFiscal
        '
        Me.lblCategoriaFiscal.AutoSize = True
        Me.lblCategoriaFiscal.LabelAsoc = Nothing
        Me.lblCategoriaFiscal.Location = New System.Drawing.Point(9, 29)
        Me.lblCategoriaFiscal.Name = "lblCategoriaFiscal"
        Me.lblCategoriaFiscal.Size = New System.Drawing.Size(68, 13)
        Me.lblCategoriaFiscal.TabIndex = 0
        Me.lblCategoriaFiscal.Text = "Categ. Fiscal"
        '
        'tbpUbicacion
        '
        Me.tbpUbicacion.BackColor = System.Drawing.SystemColors.Control
        Me.tbpUbicacion.Controls.Add(Me.GroupBox2)
        Me.tbpUbicacion.Controls.Add(Me.grbUbicacion)
        Me.tbpUbicacion.Location = New System.Drawing.Point(4, 22)
        Me.tbpUbicacion.Name = "tbpUbicacion"
        Me.tbpUbicacion.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpUbicacion.Size = New System.Drawing.Size(617, 408)
        Me.tbpUbicacion.TabIndex = 1
        Me.tbpUbicacion.Text = "Ubicación"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtDireccion0)
        Me.GroupBox2.Controls.Add(Me.bscNombreLocalidad0)
        Me.GroupBox2.Controls.Add(Me.lblDireccion0)
        Me.GroupBox2.Controls.Add(Me.lnkLocalidad0)
        Me.GroupBox2.Controls.Add(Me.bscCodigoLocalidad0)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 216)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(605, 100)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Domicilio Particular"
        '
        'txtDireccion0
        '
        Me.txtDireccion0.BindearPropiedadControl = ""
        Me.txtDireccion0.BindearPropiedadEntidad = ""
        Me.txtDireccion0.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDireccion0.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDireccion0.Formato = ""
        Me.txtDireccion0.IsDecimal = False
        Me.txtDireccion0.IsNumber = False
        Me.txtDireccion0.IsPK = False
        Me.txtDireccion0.IsRequired = False
        Me.txtDireccion0.Key = ""
        Me.txtDireccion0.LabelAsoc = Me.lblDireccion0
        Me.txtDireccion0.Location = New System.Drawing.Point(65, 19)
        Me.txtDireccion0.MaxLength = 100
        Me.txtDireccion0.Name = "txtDireccion0"
        Me.txtDireccion0.Size = New System.Drawing.Size(472, 20)
        Me.txtDireccion0.TabIndex = 0
        '
        'lblDireccion0
        '
        Me.lblDireccion0.AutoSize = True
        Me.lblDireccion0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDireccion0.LabelAsoc = Nothing
        Me.lblDireccion0.Location = New System.Drawing.Point(6, 23)
        Me.lblDireccion0.Name = "lblDireccion0"
        Me.lblDireccion0.Size = New System.Drawing.Size(52, 13)
        Me.lblDireccion0.TabIndex = 1
        Me.lblDireccion0.Text = "Direccion"
        '
        'bscNombreLocalidad0
        '
        Me.bscNombreLocalidad0.AyudaAncho = 608
        Me.bscNombreLocalidad0.BindearPropiedadControl = ""
        Me.bscNombreLocalidad0.BindearPropiedadEntidad = Nothing
        Me.bscNombreLocalidad0.ColumnasAlineacion = Nothing
        Me.bscNombreLocalidad0.ColumnasAncho = Nothing
        Me.bscNombreLocalidad0.ColumnasFormato = Nothing
        Me.bscNombreLocalidad0.ColumnasOcultas = Nothing
        Me.bscNombreLocalidad0.ColumnasTitulos = Nothing
        Me.bscNombreLocalidad0.Datos = Nothing
        Me.bscNombreLocalidad0.FilaDevuelta = Nothing
        Me.bscNombreLocalidad0.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreLocalidad0.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreLocalidad0.IsDecimal = False
        Me.bscNombreLocalidad0.IsNumber = False
        Me.bscNombreLocalidad0.IsPK = False
        Me.bscNombreLocalidad0.IsRequired = False
        Me.bscNombreLocalidad0.Key = ""
        Me.bscNombreLocalidad0.LabelAsoc = Nothing
        Me.bscNombreLocalidad0.Location = New System.Drawing.Point(155, 45)
        Me.bscNombreLocalidad0.MaxLengh = "32767"
        Me.bscNombreLocalidad0.Name = "bscNombreLocalidad0"
        Me.bscNombreLocalidad0.Permitido = True
        Me.bscNombreLocalidad0.Selecciono = False
        Me.bscNombreLocalidad0.Size = New System.Drawing.Size(300, 20)
        Me.bscNombreLocalidad0.TabIndex = 4
        Me.bscNombreLocalidad0.Titulo = Nothing
        '
        'lnkLocalidad0
        '
        Me.lnkLocalidad0.AutoSize = True
        Me.lnkLocalidad0.Location = New System.Drawing.Point(6, 49)
        Me.lnkLocalidad0.Name = "lnkLocalidad0"
        Me.lnkLocalidad0.Size = New System.Drawing.Size(53, 13)
        Me.lnkLocalidad0.TabIndex = 2
        Me.lnkLocalidad0.TabStop = True
        Me.lnkLocalidad0.Text = "Localidad"
        '
        'bscCodigoLocalidad0
        '
        Me.bscCodigoLocalidad0.AyudaAncho = 608
        Me.bscCodigoLocalidad0.BindearPropiedadControl = ""
        Me.bscCodigoLocalidad0.BindearPropiedadEntidad = ""
        Me.bscCodigoLocalidad0.ColumnasAlineacion = Nothing
        Me.bscCodigoLocalidad0.ColumnasAncho = Nothing
        Me.bscCodigoLocalidad0.ColumnasFormato = Nothing
        Me.bscCodigoLocalidad0.ColumnasOcultas = Nothing
        Me.bscCodigoLocalidad0.ColumnasTitulos = Nothing
        Me.bscCodigoLocalidad0.Datos = Nothing
        Me.bscCodigoLocalidad0.FilaDevuelta = Nothing
        Me.bscCodigoLocalidad0.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoLocalidad0.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoLocalidad0.IsDecimal = False
        Me.bscCodigoLocalidad0.IsNumber = False
        Me.bscCodigoLocalidad0.IsPK = False
        Me.bscCodigoLocalidad0.IsRequired = False
        Me.bscCodigoLocalidad0.Key = ""
        Me.bscCodigoLocalidad0.LabelAsoc = Nothing
        Me.bscCodigoLocalidad0.Location = New System.Drawing.Point(65, 45)
        Me.bscCodigoLocalidad0.MaxLengh = "32767"
        Me.bscCodigoLocalidad0.Name = "bscCodigoLocalidad0"
        Me.bscCodigoLocalidad0.Permitido = True
        Me.bscCodigoLocalidad0.Selecciono = False
        Me.bscCodigoLocalidad0.Size = New System.Drawing.Size(85, 20)
        Me.bscCodigoLocalidad0.TabIndex = 3
        Me.bscCodigoLocalidad0.Titulo = Nothing
        '
        'tbpImpuestos
        '
        Me.tbpImpuestos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpImpuestos.Controls.Add(Me.GroupBox1)
        Me.tbpImpuestos.Location = New System.Drawing.Point(4, 22)
        Me.tbpImpuestos.Name = "tbpImpuestos"
        Me.tbpImpuestos.Size = New System.Drawing.Size(617, 408)
        Me.tbpImpuestos.TabIndex = 12
        Me.tbpImpuestos.Text = "Impuestos"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.gpbTiposDeExension)
        Me.GroupBox1.Controls.Add(Me.gpbActividades)
        Me.GroupBox1.Controls.Add(Me.rbtConvMultilateral)
        Me.GroupBox1.Controls.Add(Me.rbtLocal)
        Me.GroupBox1.Controls.Add(Me.chbInscriptoIB)
        Me.GroupBox1.Controls.Add(Me.cmbCondicionIngresosBrutos)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbCondicionGanancias)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtIngresosBrutos)
        Me.GroupBox1.Controls.Add(Me.lblIngresosBrutos)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(605, 313)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'gpbTiposDeExension
        '
        Me.gpbTiposDeExension.Controls.Add(Me.cmbTiposDeExension)
        Me.gpbTiposDeExension.Controls.Add(Me.TextBox3)
        Me.gpbTiposDeExension.Controls.Add(Me.lblTipoDeExension)
        Me.gpbTiposDeExension.Controls.Add(Me.txtExencionNumeroCertificado)
        Me.gpbTiposDeExension.Controls.Add(Me.lblExensionAnio)
        Me.gpbTiposDeExension.Controls.Add(Me.txtExensionAnio)
        Me.gpbTiposDeExension.Controls.Add(Me.lblExencionNumeroCertificado)
        Me.gpbTiposDeExension.Controls.Add(Me.lblExensionNumeroCertificadoPropio)
        Me.gpbTiposDeExension.Enabled = False
        Me.gpbTiposDeExension.Location = New System.Drawing.Point(21, 205)
        Me.gpbTiposDeExension.Name = "gpbTiposDeExension"
        Me.gpbTiposDeExension.Size = New System.Drawing.Size(547, 102)
        Me.gpbTiposDeExension.TabIndex = 48
        Me.gpbTiposDeExension.TabStop = False
        Me.gpbTiposDeExension.Text = "Tipos de Exension Ingresos Brutos"
        '
        'cmbTiposDeExension
        '
        Me.cmbTiposDeExension.BindearPropiedadControl = "SelectedValue"
        Me.cmbTiposDeExension.BindearPropiedadEntidad = "IdTipoDeExension"
        Me.cmbTiposDeExension.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTiposDeExension.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTiposDeExension.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTiposDeExension.FormattingEnabled = True
        Me.cmbTiposDeExension.IsPK = False
        Me.cmbTiposDeExension.IsRequired = False
        Me.cmbTiposDeExension.Key = Nothing
        Me.cmbTiposDeExension.LabelAsoc = Me.lblTipoDeExension
        Me.cmbTiposDeExension.Location = New System.Drawing.Point(98, 23)
        Me.cmbTiposDeExension.Name = "cmbTiposDeExension"
        Me.cmbTiposDeExension.Size = New System.Drawing.Size(158, 21)
        Me.cmbTiposDeExension.TabIndex = 36
        '
        'lblTipoDeExension
        '
        Me.lblTipoDeExension.AutoSize = True
        Me.lblTipoDeExension.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTipoDeExension.LabelAsoc = Nothing
        Me.lblTipoDeExension.Location = New System.Drawing.Point(3, 26)
        Me.lblTipoDeExension.Name = "lblTipoDeExension"
        Me.lblTipoDeExension.Size = New System.Drawing.Size(89, 13)
        Me.lblTipoDeExension.TabIndex = 35
        Me.lblTipoDeExension.Text = "Tipo de Exensión"
        '
        'TextBox3
        '
        Me.TextBox3.BindearPropiedadControl = "Text"
        Me.TextBox3.BindearPropiedadEntidad = "NroCertPropio"
        Me.TextBox3.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox3.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox3.Formato = ""
        Me.TextBox3.IsDecimal = False
        Me.TextBox3.IsNumber = False
        Me.TextBox3.IsPK = False
        Me.TextBox3.IsRequired = False
        Me.TextBox3.Key = ""
        Me.TextBox3.LabelAsoc = Me.lblExensionNumeroCertificadoPropio
        Me.TextBox3.Location = New System.Drawing.Point(180, 74)
        Me.TextBox3.MaxLength = 12
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(90, 20)
        Me.TextBox3.TabIndex = 42
        '
        'lblExensionNumeroCertificadoPropio
        '
        Me.lblExensionNumeroCertificadoPropio.AutoSize = True
        Me.lblExensionNumeroCertificadoPropio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExensionNumeroCertificadoPropio.LabelAsoc = Nothing
        Me.lblExensionNumeroCertificadoPropio.Location = New System.Drawing.Point(5, 78)
        Me.lblExensionNumeroCertificadoPropio.Name = "lblExensionNumeroCertificadoPropio"
        Me.lblExensionNumeroCertificadoPropio.Size = New System.Drawing.Size(145, 13)
        Me.lblExensionNumeroCertificadoPropio.TabIndex = 39
        Me.lblExensionNumeroCertificadoPropio.Text = "Número de Certificado Propio"
        '
        'txtExencionNumeroCertificado
        '
        Me.txtExencionNumeroCertificado.BindearPropiedadControl = "Text"
        Me.txtExencionNumeroCertificado.BindearPropiedadEntidad = "NroCertExension"
        Me.txtExencionNumeroCertificado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtExencionNumeroCertificado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtExencionNumeroCertificado.Formato = ""
        Me.txtExencionNumeroCertificado.IsDecimal = False
        Me.txtExencionNumeroCertificado.IsNumber = False
        Me.txtExencionNumeroCertificado.IsPK = False
        Me.txtExencionNumeroCertificado.IsRequired = False
        Me.txtExencionNumeroCertificado.Key = ""
        Me.txtExencionNumeroCertificado.LabelAsoc = Me.lblExencionNumeroCertificado
        Me.txtExencionNumeroCertificado.Location = New System.Drawing.Point(180, 49)
        Me.txtExencionNumeroCertificado.MaxLength = 6
        Me.txtExencionNumeroCertificado.Name = "txtExencionNumeroCertificado"
        Me.txtExencionNumeroCertificado.Size = New System.Drawing.Size(59, 20)
        Me.txtExencionNumeroCertificado.TabIndex = 41
        '
        'lblExencionNumeroCertificado
        '
        Me.lblExencionNumeroCertificado.AutoSize = True
        Me.lblExencionNumeroCertificado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExencionNumeroCertificado.LabelAsoc = Nothing
        Me.lblExencionNumeroCertificado.Location = New System.Drawing.Point(3, 52)
        Me.lblExencionNumeroCertificado.Name = "lblExencionNumeroCertificado"
        Me.lblExencionNumeroCertificado.Size = New System.Drawing.Size(174, 13)
        Me.lblExencionNumeroCertificado.TabIndex = 38
        Me.lblExencionNumeroCertificado.Text = "Número de Certificado de Exención"
        '
        'lblExensionAnio
        '
        Me.lblExensionAnio.AutoSize = True
        Me.lblExensionAnio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblExensionAnio.LabelAsoc = Nothing
        Me.lblExensionAnio.Location = New System.Drawing.Point(274, 26)
        Me.lblExensionAnio.Name = "lblExensionAnio"
        Me.lblExensionAnio.Size = New System.Drawing.Size(87, 13)
        Me.lblExensionAnio.TabIndex = 37
        Me.lblExensionAnio.Text = "Año de Exensión"
        '
        'txtExensionAnio
        '
        Me.txtExensionAnio.BindearPropiedadControl = "Text"
        Me.txtExensionAnio.BindearPropiedadEntidad = "AnioExension"
        Me.txtExensionAnio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtExensionAnio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtExensionAnio.Formato = ""
        Me.txtExensionAnio.IsDecimal = False
        Me.txtExensionAnio.IsNumber = True
        Me.txtExensionAnio.IsPK = False
        Me.txtExensionAnio.IsRequired = False
        Me.txtExensionAnio.Key = ""
        Me.txtExensionAnio.LabelAsoc = Me.lblExensionAnio
        Me.txtExensionAnio.Location = New System.Drawing.Point(364, 23)
        Me.txtExensionAnio.MaxLength = 4
        Me.txtExensionAnio.Name = "txtExensionAnio"
        Me.txtExensionAnio.Size = New System.Drawing.Size(54, 20)
        Me.txtExensionAnio.TabIndex = 40
        Me.txtExensionAnio.Text = "0"
        Me.txtExensionAnio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gpbActividades
        '
        Me.gpbActividades.Controls.Add(Me.btnRefresh)
        Me.gpbActividades.Controls.Add(Me.bscActividades)
        Me.gpbActividades.Controls.Add(Me.lblProvincia)
        Me.gpbActividades.Controls.Add(Me.dgvDetalle)
        Me.gpbActividades.Controls.Add(Me.cmbProvincia)
        Me.gpbActividades.Controls.Add(Me.btnInsertar)
        Me.gpbActividades.Controls.Add(Me.txtPorcentaje)
        Me.gpbActividades.Controls.Add(Me.lblDescuentoRecargoPorc1)
        Me.gpbActividades.Controls.Add(Me.btnEliminar)
        Me.gpbActividades.Controls.Add(Me.lblActividad)
        Me.gpbActividades.Enabled = False
        Me.gpbActividades.Location = New System.Drawing.Point(21, 67)
        Me.gpbActividades.Name = "gpbActividades"
        Me.gpbActividades.Size = New System.Drawing.Size(547, 138)
        Me.gpbActividades.TabIndex = 47
        Me.gpbActividades.TabStop = False
        Me.gpbActividades.Text = "Actividades"
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(6, 12)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(37, 37)
        Me.btnRefresh.TabIndex = 34
        Me.btnRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'bscActividades
        '
        Me.bscActividades.AyudaAncho = 140
        Me.bscActividades.BindearPropiedadControl = Nothing
        Me.bscActividades.BindearPropiedadEntidad = Nothing
        Me.bscActividades.ColumnasAlineacion = Nothing
        Me.bscActividades.ColumnasAncho = Nothing
        Me.bscActividades.ColumnasFormato = Nothing
        Me.bscActividades.ColumnasOcultas = Nothing
        Me.bscActividades.ColumnasTitulos = Nothing
        Me.bscActividades.Datos = Nothing
        Me.bscActividades.FilaDevuelta = Nothing
        Me.bscActividades.ForeColorFocus = System.Drawing.Color.Red
        Me.bscActividades.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscActividades.IsDecimal = False
        Me.bscActividades.IsNumber = False
        Me.bscActividades.IsPK = False
        Me.bscActividades.IsRequired = False
        Me.bscActividades.Key = ""
        Me.bscActividades.LabelAsoc = Nothing
        Me.bscActividades.Location = New System.Drawing.Point(232, 20)
        Me.bscActividades.MaxLengh = "32767"
        Me.bscActividades.Name = "bscActividades"
        Me.bscActividades.Permitido = True
        Me.bscActividades.Selecciono = False
        Me.bscActividades.Size = New System.Drawing.Size(165, 20)
        Me.bscActividades.TabIndex = 29
        Me.bscActividades.Titulo = Nothing
        '
        'lblProvincia
        '
        Me.lblProvincia.AutoSize = True
        Me.lblProvincia.LabelAsoc = Nothing
        Me.lblProvincia.Location = New System.Drawing.Point(42, 23)
        Me.lblProvincia.Name = "lblProvincia"
        Me.lblProvincia.Size = New System.Drawing.Size(28, 13)
        Me.lblProvincia.TabIndex = 33
        Me.lblProvincia.Text = "Pcia"
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.AllowUserToResizeColumns = False
        Me.dgvDetalle.AllowUserToResizeRows = False
        Me.dgvDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdCliente, Me.IdProvincia, Me.NombreProvincia, Me.IdActividad, Me.NombreActividad, Me.Porcentaje})
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetalle.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDetalle.Location = New System.Drawing.Point(6, 51)
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        Me.dgvDetalle.RowHeadersVisible = False
        Me.dgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDetalle.Size = New System.Drawing.Size(535, 81)
        Me.dgvDetalle.TabIndex = 26
        '
        'IdCliente
        '
        Me.IdCliente.DataPropertyName = "IdCliente"
        Me.IdCliente.HeaderText = "IdCliente"
        Me.IdCliente.Name = "IdCliente"
        Me.IdCliente.ReadOnly = True
        Me.IdCliente.Visible = False
        '
        'IdProvincia
        '
        Me.IdProvincia.DataPropertyName = "IdProvincia"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IdProvincia.DefaultCellStyle = DataGridViewCellStyle4
        Me.IdProvincia.HeaderText = "IdProvincia"
        Me.IdProvincia.Name = "IdProvincia"
        Me.IdProvincia.ReadOnly = True
        Me.IdProvincia.Visible = False
        Me.IdProvincia.Width = 80
        '
        'NombreProvincia
        '
        Me.NombreProvincia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.NombreProvincia.DataPropertyName = "NombreProvincia"
        Me.NombreProvincia.HeaderText = "Provincia"
        Me.NombreProvincia.Name = "NombreProvincia"
        Me.NombreProvincia.ReadOnly = True
        Me.NombreProvincia.Width = 150
        '
        'IdActividad
        '
        Me.IdActividad.DataPropertyName = "IdActividad"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IdActividad.DefaultCellStyle = DataGridViewCellStyle5
        Me.IdActividad.HeaderText = "Código"
        Me.IdActividad.Name = "IdActividad"
        Me.IdActividad.ReadOnly = True
        Me.IdActividad.Width = 80
        '
        'NombreActividad
        '
        Me.NombreActividad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NombreActividad.DataPropertyName = "NombreActividad"
        Me.NombreActividad.HeaderText = "Actividad"
        Me.NombreActividad.Name = "NombreActividad"
        Me.NombreActividad.ReadOnly = True
        '
        'Porcentaje
        '
        Me.Porcentaje.DataPropertyName = "Porcentaje"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Porcentaje.DefaultCellStyle = DataGridViewCellStyle6
        Me.Porcentaje.HeaderText = "Porcentaje"
        Me.Porcentaje.Name = "Porcentaje"
        Me.Porcentaje.ReadOnly = True
        Me.Porcentaje.Width = 70
        '
        'cmbProvincia
        '
        Me.cmbProvincia.BindearPropiedadControl = ""
        Me.cmbProvincia.BindearPropiedadEntidad = ""
        Me.cmbProvincia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProvincia.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbProvincia.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbProvincia.FormattingEnabled = True
        Me.cmbProvincia.IsPK = False
        Me.cmbProvincia.IsRequired = True
        Me.cmbProvincia.Key = Nothing
        Me.cmbProvincia.LabelAsoc = Me.lblProvincia
        Me.cmbProvincia.Location = New System.Drawing.Point(73, 19)
        Me.cmbProvincia.Name = "cmbProvincia"
        Me.cmbProvincia.Size = New System.Drawing.Size(104, 21)
        Me.cmbProvincia.TabIndex = 32
        '
        'btnInsertar
        '
        Me.btnInsertar.Image = CType(resources.GetObject("btnInsertar.Image"), System.Drawing.Image)
        Me.btnInsertar.Location = New System.Drawing.Point(464, 11)
        Me.btnInsertar.Name = "btnInsertar"
        Me.btnInsertar.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertar.TabIndex = 24
        Me.btnInsertar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertar.UseVisualStyleBackColor = True
        '
        'txtPorcentaje
        '
        Me.txtPorcentaje.BindearPropiedadControl = Nothing
        Me.txtPorcentaje.BindearPropiedadEntidad = Nothing
        Me.txtPorcentaje.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPorcentaje.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPorcentaje.Formato = "##0.00"
        Me.txtPorcentaje.IsDecimal = True
        Me.txtPorcentaje.IsNumber = True
        Me.txtPorcentaje.IsPK = False
        Me.txtPorcentaje.IsRequired = False
        Me.txtPorcentaje.Key = ""
        Me.txtPorcentaje.LabelAsoc = Me.lblDescuentoRecargoPorc1
        Me.txtPorcentaje.Location = New System.Drawing.Point(401, 20)
        Me.txtPorcentaje.Name = "txtPorcentaje"
        Me.txtPorcentaje.Size = New System.Drawing.Size(42, 20)
        Me.txtPorcentaje.TabIndex = 31
        Me.txtPorcentaje.Text = "0.00"
        Me.txtPorcentaje.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDescuentoRecargoPorc1
        '
        Me.lblDescuentoRecargoPorc1.AutoSize = True
        Me.lblDescuentoRecargoPorc1.LabelAsoc = Nothing
        Me.lblDescuentoRecargoPorc1.Location = New System.Drawing.Point(443, 23)
        Me.lblDescuentoRecargoPorc1.Name = "lblDescuentoRecargoPorc1"
        Me.lblDescuentoRecargoPorc1.Size = New System.Drawing.Size(15, 13)
        Me.lblDescuentoRecargoPorc1.TabIndex = 30
        Me.lblDescuentoRecargoPorc1.Text = "%"
        '
        'btnEliminar
        '
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.Location = New System.Drawing.Point(504, 11)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(37, 37)
        Me.btnEliminar.TabIndex = 25
        Me.btnEliminar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminar.UseVisualStyleBackColor = True
        '
        'lblActividad
        '
        Me.lblActividad.AutoSize = True
        Me.lblActividad.LabelAsoc = Nothing
        Me.lblActividad.Location = New System.Drawing.Point(178, 23)
        Me.lblActividad.Name = "lblActividad"
        Me.lblActividad.Size = New System.Drawing.Size(51, 13)
        Me.lblActividad.TabIndex = 27
        Me.lblActividad.Text = "Actividad"
        '
        'rbtConvMultilateral
        '
        Me.rbtConvMultilateral.AutoSize = True
        Me.rbtConvMultilateral.BindearPropiedadControl = "Checked"
        Me.rbtConvMultilateral.BindearPropiedadEntidad = "ConvMultilateralIB"
        Me.rbtConvMultilateral.Enabled = False
        Me.rbtConvMultilateral.ForeColorFocus = System.Drawing.Color.Red
        Me.rbtConvMultilateral.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.rbtConvMultilateral.IsPK = False
        Me.rbtConvMultilateral.IsRequired = False
        Me.rbtConvMultilateral.Key = Nothing
        Me.rbtConvMultilateral.LabelAsoc = Nothing
        Me.rbtConvMultilateral.Location = New System.Drawing.Point(217, 41)
        Me.rbtConvMultilateral.Name = "rbtConvMultilateral"
        Me.rbtConvMultilateral.Size = New System.Drawing.Size(123, 17)
        Me.rbtConvMultilateral.TabIndex = 46
        Me.rbtConvMultilateral.Text = "Convenio Multilateral"
        Me.rbtConvMultilateral.UseVisualStyleBackColor = True
        '
        'rbtLocal
        '
        Me.rbtLocal.AutoSize = True
        Me.rbtLocal.BindearPropiedadControl = "Checked"
        Me.rbtLocal.BindearPropiedadEntidad = "LocalIB"
        Me.rbtLocal.Checked = True
        Me.rbtLocal.Enabled = False
        Me.rbtLocal.ForeColorFocus = System.Drawing.Color.Red
        Me.rbtLocal.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.rbtLocal.IsPK = False
        Me.rbtLocal.IsRequired = False
        Me.rbtLocal.Key = Nothing
        Me.rbtLocal.LabelAsoc = Nothing
        Me.rbtLocal.Location = New System.Drawing.Point(160, 41)
        Me.rbtLocal.Name = "rbtLocal"
        Me.rbtLocal.Size = New System.Drawing.Size(59, 17)
        Me.rbtLocal.TabIndex = 45
        Me.rbtLocal.TabStop = True
        Me.rbtLocal.Text = "Directo"
        Me.rbtLocal.UseVisualStyleBackColor = True
        '
        'chbInscriptoIB
        '
        Me.chbInscriptoIB.AutoSize = True
        Me.chbInscriptoIB.BindearPropiedadControl = "Checked"
        Me.chbInscriptoIB.BindearPropiedadEntidad = "InscriptoIBStaFe"
        Me.chbInscriptoIB.Enabled = False
        Me.chbInscriptoIB.ForeColorFocus = System.Drawing.Color.Red
        Me.chbInscriptoIB.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbInscriptoIB.IsPK = False
        Me.chbInscriptoIB.IsRequired = False
        Me.chbInscriptoIB.Key = Nothing
        Me.chbInscriptoIB.LabelAsoc = Nothing
        Me.chbInscriptoIB.Location = New System.Drawing.Point(4, 41)
        Me.chbInscriptoIB.Name = "chbInscriptoIB"
        Me.chbInscriptoIB.Size = New System.Drawing.Size(157, 17)
        Me.chbInscriptoIB.TabIndex = 44
        Me.chbInscriptoIB.Text = "Inscripto en Ingresos Brutos"
        Me.chbInscriptoIB.UseVisualStyleBackColor = True
        '
        'cmbCondicionIngresosBrutos
        '
        Me.cmbCondicionIngresosBrutos.BindearPropiedadControl = "SelectedValue"
        Me.cmbCondicionIngresosBrutos.BindearPropiedadEntidad = "IdCondicionIngresosBrutos"
        Me.cmbCondicionIngresosBrutos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCondicionIngresosBrutos.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCondicionIngresosBrutos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCondicionIngresosBrutos.FormattingEnabled = True
        Me.cmbCondicionIngresosBrutos.IsPK = False
        Me.cmbCondicionIngresosBrutos.IsRequired = False
        Me.cmbCondicionIngresosBrutos.Key = Nothing
        Me.cmbCondicionIngresosBrutos.LabelAsoc = Me.Label2
        Me.cmbCondicionIngresosBrutos.Location = New System.Drawing.Point(456, 13)
        Me.cmbCondicionIngresosBrutos.Name = "cmbCondicionIngresosBrutos"
        Me.cmbCondicionIngresosBrutos.Size = New System.Drawing.Size(143, 21)
        Me.cmbCondicionIngresosBrutos.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.LabelAsoc = Nothing
        Me.Label2.Location = New System.Drawing.Point(341, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cond. Ingresos Brutos"
        '
        'cmbCondicionGanancias
        '
        Me.cmbCondicionGanancias.BindearPropiedadControl = "SelectedValue"
        Me.cmbCondicionGanancias.BindearPropiedadEntidad = "IdCondicionGanancias"
        Me.cmbCondicionGanancias.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCondicionGanancias.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCondicionGanancias.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCondicionGanancias.FormattingEnabled = True
        Me.cmbCondicionGanancias.IsPK = False
        Me.cmbCondicionGanancias.IsRequired = False
        Me.cmbCondicionGanancias.Key = Nothing
        Me.cmbCondicionGanancias.LabelAsoc = Me.Label1
        Me.cmbCondicionGanancias.Location = New System.Drawing.Point(456, 40)
        Me.cmbCondicionGanancias.Name = "cmbCondicionGanancias"
        Me.cmbCondicionGanancias.Size = New System.Drawing.Size(143, 21)
        Me.cmbCondicionGanancias.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(341, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Cond. Ganancias"
        '
        'txtIngresosBrutos
        '
        Me.txtIngresosBrutos.BindearPropiedadControl = "Text"
        Me.txtIngresosBrutos.BindearPropiedadEntidad = "IngresosBrutos"
        Me.txtIngresosBrutos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIngresosBrutos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIngresosBrutos.Formato = ""
        Me.txtIngresosBrutos.IsDecimal = False
        Me.txtIngresosBrutos.IsNumber = True
        Me.txtIngresosBrutos.IsPK = False
        Me.txtIngresosBrutos.IsRequired = False
        Me.txtIngresosBrutos.Key = ""
        Me.txtIngresosBrutos.LabelAsoc = Me.lblIngresosBrutos
        Me.txtIngresosBrutos.Location = New System.Drawing.Point(119, 13)
        Me.txtIngresosBrutos.MaxLength = 20
        Me.txtIngresosBrutos.Name = "txtIngresosBrutos"
        Me.txtIngresosBrutos.Size = New System.Drawing.Size(142, 20)
        Me.txtIngresosBrutos.TabIndex = 1
        Me.txtIngresosBrutos.Text = "0"
        '
        'lblIngresosBrutos
        '
        Me.lblIngresosBrutos.AutoSize = True
        Me.lblIngresosBrutos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblIngresosBrutos.LabelAsoc = Nothing
        Me.lblIngresosBrutos.Location = New System.Drawing.Point(4, 16)
        Me.lblIngresosBrutos.Name = "lblIngresosBrutos"
        Me.lblIngresosBrutos.Size = New System.Drawing.Size(80, 13)
        Me.lblIngresosBrutos.TabIndex = 0
        Me.lblIngresosBrutos.Text = "Ingresos Brutos"
        '
        'tbpOtros
        '
        Me.tbpOtros.BackColor = System.Drawing.SystemColors.Control
        Me.tbpOtros.Controls.Add(Me.GroupBox6)
        Me.tbpOtros.Controls.Add(Me.grbOtros)
        Me.tbpOtros.Location = New System.Drawing.Point(4, 22)
        Me.tbpOtros.Name = "tbpOtros"
        Me.tbpOtros.Size = New System.Drawing.Size(617, 408)
        Me.tbpOtros.TabIndex = 7
        Me.tbpOtros.Text = "Otros"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtSiMovilClave)
        Me.GroupBox6.Controls.Add(Me.lblSiMovilClave)
        Me.GroupBox6.Controls.Add(Me.txtSiMovilIdUsuario)
        Me.GroupBox6.Controls.Add(Me.lblSiMovilIdUsuario)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 325)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(605, 50)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "SiMovil"
        '
        'txtSiMovilClave
        '
        Me.txtSiMovilClave.BindearPropiedadControl = "Text"
        Me.txtSiMovilClave.BindearPropiedadEntidad = "SiMovilClave"
        Me.txtSiMovilClave.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSiMovilClave.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSiMovilClave.Formato = ""
        Me.txtSiMovilClave.IsDecimal = False
        Me.txtSiMovilClave.IsNumber = False
        Me.txtSiMovilClave.IsPK = False
        Me.txtSiMovilClave.IsRequired = False
        Me.txtSiMovilClave.Key = ""
        Me.txtSiMovilClave.LabelAsoc = Me.lblSiMovilClave
        Me.txtSiMovilClave.Location = New System.Drawing.Point(273, 19)
        Me.txtSiMovilClave.MaxLength = 100
        Me.txtSiMovilClave.Name = "txtSiMovilClave"
        Me.txtSiMovilClave.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSiMovilClave.Size = New System.Drawing.Size(170, 20)
        Me.txtSiMovilClave.TabIndex = 3
        '
        'lblSiMovilClave
        '
        Me.lblSiMovilClave.AutoSize = True
        Me.lblSiMovilClave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSiMovilClave.LabelAsoc = Nothing
        Me.lblSiMovilClave.Location = New System.Drawing.Point(233, 22)
        Me.lblSiMovilClave.Name = "lblSiMovilClave"
        Me.lblSiMovilClave.Size = New System.Drawing.Size(34, 13)
        Me.lblSiMovilClave.TabIndex = 2
        Me.lblSiMovilClave.Text = "Clave"
        '
        'txtSiMovilIdUsuario
        '
        Me.txtSiMovilIdUsuario.BindearPropiedadControl = "Text"
        Me.txtSiMovilIdUsuario.BindearPropiedadEntidad = "SiMovilIdUsuario"
        Me.txtSiMovilIdUsuario.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSiMovilIdUsuario.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSiMovilIdUsuario.Formato = ""
        Me.txtSiMovilIdUsuario.IsDecimal = False
        Me.txtSiMovilIdUsuario.IsNumber = False
        Me.txtSiMovilIdUsuario.IsPK = False
        Me.txtSiMovilIdUsuario.IsRequired = False
        Me.txtSiMovilIdUsuario.Key = ""
        Me.txtSiMovilIdUsuario.LabelAsoc = Me.lblSiMovilIdUsuario
        Me.txtSiMovilIdUsuario.Location = New System.Drawing.Point(57, 19)
        Me.txtSiMovilIdUsuario.MaxLength = 100
        Me.txtSiMovilIdUsuario.Name = "txtSiMovilIdUsuario"
        Me.txtSiMovilIdUsuario.Size = New System.Drawing.Size(170, 20)
        Me.txtSiMovilIdUsuario.TabIndex = 1
        '
        'lblSiMovilIdUsuario
        '
        Me.lblSiMovilIdUsuario.AutoSize = True
        Me.lblSiMovilIdUsuario.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblSiMovilIdUsuario.LabelAsoc = Nothing
        Me.lblSiMovilIdUsuario.Location = New System.Drawing.Point(11, 22)
        Me.lblSiMovilIdUsuario.Name = "lblSiMovilIdUsuario"
        Me.lblSiMovilIdUsuario.Size = New System.Drawing.Size(43, 13)
        Me.lblSiMovilIdUsuario.TabIndex = 0
        Me.lblSiMovilIdUsuario.Text = "Usuario"
        '
        'grbOtros
        '
        Me.grbOtros.BackColor = System.Drawing.SystemColors.Control
        Me.grbOtros.Controls.Add(Me.lblCuentaCaracteres)
        Me.grbOtros.Controls.Add(Me.txtIdentificacionCredencial)
        Me.grbOtros.Controls.Add(Me.lblIdentificacionCredencial)
        Me.grbOtros.Controls.Add(Me.dtpFechaVtoCarnet)
        Me.grbOtros.Controls.Add(Me.Label7)
        Me.grbOtros.Controls.Add(Me.chbComprobanteFacturacion)
        Me.grbOtros.Controls.Add(Me.cmbTiposComprobantes)
        Me.grbOtros.Controls.Add(Me.lblNumeroCarnet)
        Me.grbOtros.Controls.Add(Me.txtNumeroCarnet)
        Me.grbOtros.Controls.Add(Me.cmbTipoTimonel)
        Me.grbOtros.Controls.Add(Me.lblTipoTimonel)
        Me.grbOtros.Controls.Add(Me.chbTimonel)
        Me.grbOtros.Controls.Add(Me.txtNotificacion)
        Me.grbOtros.Controls.Add(Me.lblNotificacion)
        Me.grbOtros.Controls.Add(Me.txtObservacion)
        Me.grbOtros.Controls.Add(Me.lblObservacion)
        Me.grbOtros.Location = New System.Drawing.Point(6, 6)
        Me.grbOtros.Name = "grbOtros"
        Me.grbOtros.Size = New System.Drawing.Size(605, 313)
        Me.grbOtros.TabIndex = 0
        Me.grbOtros.TabStop = False
        '
        'lblCuentaCaracteres
        '
        Me.lblCuentaCaracteres.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuentaCaracteres.LabelAsoc = Nothing
        Me.lblCuentaCaracteres.Location = New System.Drawing.Point(406, 208)
        Me.lblCuentaCaracteres.Name = "lblCuentaCaracteres"
        Me.lblCuentaCaracteres.Size = New System.Drawing.Size(90, 14)
        Me.lblCuentaCaracteres.TabIndex = 26
        Me.lblCuentaCaracteres.Text = "{0} / {1}"
        Me.lblCuentaCaracteres.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIdentificacionCredencial
        '
        Me.txtIdentificacionCredencial.BindearPropiedadControl = "Text"
        Me.txtIdentificacionCredencial.BindearPropiedadEntidad = "IdentificacionCred"
        Me.txtIdentificacionCredencial.ForeColorFocus = System.Drawing.Color.Red
        Me.txtIdentificacionCredencial.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtIdentificacionCredencial.Formato = ""
        Me.txtIdentificacionCredencial.IsDecimal = False
        Me.txtIdentificacionCredencial.IsNumber = False
        Me.txtIdentificacionCredencial.IsPK = False
        Me.txtIdentificacionCredencial.IsRequired = False
        Me.txtIdentificacionCredencial.Key = ""
        Me.txtIdentificacionCredencial.LabelAsoc = Me.lblIdentificacionCredencial
        Me.txtIdentificacionCredencial.Location = New System.Drawing.Point(111, 103)
        Me.txtIdentificacionCredencial.MaxLength = 200
        Me.txtIdentificacionCredencial.Name = "txtIdentificacionCredencial"
        Me.txtIdentificacionCredencial.Size = New System.Drawing.Size(336, 20)
        Me.txtIdentificacionCredencial.TabIndex = 16
        '
        'lblIdentificacionCredencial
        '
        Me.lblIdentificacionCredencial.AutoSize = True
        Me.lblIdentificacionCredencial.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblIdentificacionCredencial.LabelAsoc = Nothing
        Me.lblIdentificacionCredencial.Location = New System.Drawing.Point(13, 107)
        Me.lblIdentificacionCredencial.Name = "lblIdentificacionCredencial"
        Me.lblIdentificacionCredencial.Size = New System.Drawing.Size(92, 13)
        Me.lblIdentificacionCredencial.TabIndex = 15
        Me.lblIdentificacionCredencial.Text = "Identif. Credencial"
        '
        'dtpFechaVtoCarnet
        '
        Me.dtpFechaVtoCarnet.BindearPropiedadControl = "Value"
        Me.dtpFechaVtoCarnet.BindearPropiedadEntidad = "FechaVtoCarnet"
        Me.dtpFechaVtoCarnet.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVtoCarnet.Enabled = False
        Me.dtpFechaVtoCarnet.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVtoCarnet.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVtoCarnet.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVtoCarnet.IsPK = False
        Me.dtpFechaVtoCarnet.IsRequired = False
        Me.dtpFechaVtoCarnet.Key = ""
        Me.dtpFechaVtoCarnet.LabelAsoc = Me.Label7
        Me.dtpFechaVtoCarnet.Location = New System.Drawing.Point(504, 61)
        Me.dtpFechaVtoCarnet.Name = "dtpFechaVtoCarnet"
        Me.dtpFechaVtoCarnet.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaVtoCarnet.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.LabelAsoc = Nothing
        Me.Label7.Location = New System.Drawing.Point(462, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Venc."
        '
        'chbComprobanteFacturacion
        '
        Me.chbComprobanteFacturacion.AutoSize = True
        Me.chbComprobanteFacturacion.BindearPropiedadControl = Nothing
        Me.chbComprobanteFacturacion.BindearPropiedadEntidad = Nothing
        Me.chbComprobanteFacturacion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbComprobanteFacturacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbComprobanteFacturacion.IsPK = False
        Me.chbComprobanteFacturacion.IsRequired = False
        Me.chbComprobanteFacturacion.Key = Nothing
        Me.chbComprobanteFacturacion.LabelAsoc = Nothing
        Me.chbComprobanteFacturacion.Location = New System.Drawing.Point(13, 22)
        Me.chbComprobanteFacturacion.Name = "chbComprobanteFacturacion"
        Me.chbComprobanteFacturacion.Size = New System.Drawing.Size(163, 17)
        Me.chbComprobanteFacturacion.TabIndex = 12
        Me.chbComprobanteFacturacion.Text = "Comprobante de Facturacion"
        Me.chbComprobanteFacturacion.UseVisualStyleBackColor = True
        '
        'cmbTiposComprobantes
        '
        Me.cmbTiposComprobantes.BindearPropiedadControl = "SelectedValue"
        Me.cmbTiposComprobantes.BindearPropiedadEntidad = "IdTipoComprobante"
        Me.cmbTiposComprobantes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTiposComprobantes.Enabled = False
        Me.cmbTiposComprobantes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTiposComprobantes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTiposComprobantes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTiposComprobantes.FormattingEnabled = True
        Me.cmbTiposComprobantes.IsPK = False
        Me.cmbTiposComprobantes.IsRequired = False
        Me.cmbTiposComprobantes.Key = Nothing
        Me.cmbTiposComprobantes.LabelAsoc = Nothing
        Me.cmbTiposComprobantes.Location = New System.Drawing.Point(185, 20)
        Me.cmbTiposComprobantes.Name = "cmbTiposComprobantes"
        Me.cmbTiposComprobantes.Size = New System.Drawing.Size(150, 21)
        Me.cmbTiposComprobantes.TabIndex = 11
        '
        'lblNumeroCarnet
        '
        Me.lblNumeroCarnet.AutoSize = True
        Me.lblNumeroCarnet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNumeroCarnet.LabelAsoc = Nothing
        Me.lblNumeroCarnet.Location = New System.Drawing.Point(236, 65)
        Me.lblNumeroCarnet.Name = "lblNumeroCarnet"
        Me.lblNumeroCarnet.Size = New System.Drawing.Size(61, 13)
        Me.lblNumeroCarnet.TabIndex = 3
        Me.lblNumeroCarnet.Text = "Nro. Carnet"
        '
        'txtNumeroCarnet
        '
        Me.txtNumeroCarnet.BindearPropiedadControl = ""
        Me.txtNumeroCarnet.BindearPropiedadEntidad = ""
        Me.txtNumeroCarnet.Enabled = False
        Me.txtNumeroCarnet.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumeroCarnet.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumeroCarnet.Formato = ""
        Me.txtNumeroCarnet.IsDecimal = False
        Me.txtNumeroCarnet.IsNumber = False
        Me.txtNumeroCarnet.IsPK = False
        Me.txtNumeroCarnet.IsRequired = False
        Me.txtNumeroCarnet.Key = ""
        Me.txtNumeroCarnet.LabelAsoc = Me.lblNumeroCarnet
        Me.txtNumeroCarnet.Location = New System.Drawing.Point(301, 61)
        Me.txtNumeroCarnet.MaxLength = 12
        Me.txtNumeroCarnet.Name = "txtNumeroCarnet"
        Me.txtNumeroCarnet.Size = New System.Drawing.Size(146, 20)
        Me.txtNumeroCarnet.TabIndex = 4
        Me.txtNumeroCarnet.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbTipoTimonel
        '
        Me.cmbTipoTimonel.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoTimonel.BindearPropiedadEntidad = "TipoTimonel.IdTipoTimonel"
        Me.cmbTipoTimonel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoTimonel.Enabled = False
        Me.cmbTipoTimonel.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoTimonel.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoTimonel.FormattingEnabled = True
        Me.cmbTipoTimonel.IsPK = False
        Me.cmbTipoTimonel.IsRequired = False
        Me.cmbTipoTimonel.Key = Nothing
        Me.cmbTipoTimonel.LabelAsoc = Me.lblTipoTimonel
        Me.cmbTipoTimonel.Location = New System.Drawing.Point(109, 61)
        Me.cmbTipoTimonel.Name = "cmbTipoTimonel"
        Me.cmbTipoTimonel.Size = New System.Drawing.Size(120, 21)
        Me.cmbTipoTimonel.TabIndex = 2
        '
        'lblTipoTimonel
        '
        Me.lblTipoTimonel.AutoSize = True
        Me.lblTipoTimonel.LabelAsoc = Nothing
        Me.lblTipoTimonel.Location = New System.Drawing.Point(77, 65)
    End Sub

End Class
