Partial Class SociosDetalle
    Inherits Brivitia.Win.BaseDetalle

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SociosDetalle))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtNombreSocio = New Brivitia.Controles.TextBox()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.txtCodigoSocio = New Brivitia.Controles.TextBox()
        Me.lblNroDoc = New Brivitia.Controles.Label()
        Me.tbcDetalle = New System.Windows.Forms.TabControl()
        Me.tbpDatos = New System.Windows.Forms.TabPage()
        Me.lnkProfesion = New Brivitia.Controles.LinkLabel()
        Me.chbFechaBaja = New Brivitia.Controles.CheckBox()
        Me.lblFechaBaja = New Brivitia.Controles.Label()
        Me.cboMotivoBaja = New Brivitia.Controles.ComboBox()
        Me.lblMotivoBaja = New Brivitia.Controles.Label()
        Me.dtpFechaBaja = New Brivitia.Controles.DateTimePicker()
        Me.btnCopiarDireccion = New Brivitia.Controles.Button()
        Me.txtDireccionCobro = New Brivitia.Controles.TextBox()
        Me.lblDireccionCobro = New Brivitia.Controles.Label()
        Me.lblCobrador = New Brivitia.Controles.Label()
        Me.cboCobrador = New Brivitia.Controles.ComboBox()
        Me.chbDebitoDirecto = New Brivitia.Controles.CheckBox()
        Me.grbDebitoDirecto = New System.Windows.Forms.GroupBox()
        Me.txtNombreCuenta = New Brivitia.Controles.TextBox()
        Me.lblNombreCuenta = New Brivitia.Controles.Label()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.cmbClaseCuenta = New Brivitia.Controles.ComboBox()
        Me.lblClaseDeCuenta = New Brivitia.Controles.Label()
        Me.txtCBU = New Brivitia.Controles.TextBox()
        Me.grbCategorias = New System.Windows.Forms.GroupBox()
        Me.Label4 = New Brivitia.Controles.Label()
        Me.cboCategoriaActividad = New Brivitia.Controles.ComboBox()
        Me.lblCategoria = New Brivitia.Controles.Label()
        Me.cboActividad = New Brivitia.Controles.ComboBox()
        Me.btnLimpiarCategoria = New Brivitia.Controles.Button()
        Me.dgvDetalle = New Brivitia.Controles.DataGridView()
        Me.IdCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdCategoriaActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreCategoriaActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteCategoriaActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnInsertarCategoria = New Brivitia.Controles.Button()
        Me.btnEliminarCategoria = New Brivitia.Controles.Button()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.cmbCategoriaPrincipal = New Brivitia.Controles.ComboBox()
        Me.txtNroDocCliente = New Brivitia.Controles.TextBox()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDoc = New Brivitia.Controles.Label()
        Me.txtHandicap = New Brivitia.Controles.TextBox()
        Me.lblHandicap = New Brivitia.Controles.Label()
        Me.chbEsVisitante = New Brivitia.Controles.CheckBox()
        Me.txtMatricula = New Brivitia.Controles.TextBox()
        Me.lblMatricula = New Brivitia.Controles.Label()
        Me.chbProfesion = New Brivitia.Controles.CheckBox()
        Me.optSexoM = New Brivitia.Controles.RadioButton()
        Me.lblSexo = New Brivitia.Controles.Label()
        Me.optSexoF = New Brivitia.Controles.RadioButton()
        Me.cboProfesion = New Brivitia.Controles.ComboBox()
        Me.dtpFechaAlta = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaAlta = New Brivitia.Controles.Label()
        Me.lblFechaNacimiento = New Brivitia.Controles.Label()
        Me.dtpFechaNacimiento = New Brivitia.Controles.DateTimePicker()
        Me.lnkLocalidad = New Brivitia.Controles.LinkLabel()
        Me.bscCodigoLocalidad = New Brivitia.Controles.Buscador()
        Me.bscNombreLocalidad = New Brivitia.Controles.Buscador()
        Me.txtDireccion = New Brivitia.Controles.TextBox()
        Me.lblDireccion = New Brivitia.Controles.Label()
        Me.txtEmail = New Brivitia.Controles.TextBox()
        Me.lblEmail = New Brivitia.Controles.Label()
        Me.txtTelefono = New Brivitia.Controles.TextBox()
        Me.lblTelefono = New Brivitia.Controles.Label()
        Me.txtCelular = New Brivitia.Controles.TextBox()
        Me.lblCelular = New Brivitia.Controles.Label()
        Me.tbpFoto = New System.Windows.Forms.TabPage()
        Me.btnLimpiarImagen = New Brivitia.Controles.Button()
        Me.btnBuscarImagen = New Brivitia.Controles.Button()
        Me.pcbFoto = New System.Windows.Forms.PictureBox()
        Me.tbpOtros = New System.Windows.Forms.TabPage()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblObservacion = New Brivitia.Controles.Label()
        Me.tbpFamiliar = New System.Windows.Forms.TabPage()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbImprimirCredencial = New System.Windows.Forms.ToolStripButton()
        Me.chbTitular = New Brivitia.Controles.CheckBox()
        Me.pnlGrupoFamiliar = New System.Windows.Forms.Panel()
        Me.dgvGrupoFamiliar = New Brivitia.Controles.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnlCargaGrupoFamiliar = New System.Windows.Forms.Panel()
        Me.bscCodigoGrupoFamiliar = New Brivitia.Controles.Buscador2()
        Me.bscNombreGrupoFamiliar = New Brivitia.Controles.Buscador2()
        Me.lblGrupoFamiliar = New Brivitia.Controles.Label()
        Me.btnInsertarGrupoFamiliar = New Brivitia.Controles.Button()
        Me.btnBorrarGrupoFamiliar = New Brivitia.Controles.Button()
        Me.btnLimpiarGrupoFamiliar = New Brivitia.Controles.Button()
        Me.Button1 = New Brivitia.Controles.Button()
        Me.pnlTitular = New System.Windows.Forms.Panel()
        Me.bscCodigoTitular = New Brivitia.Controles.Buscador2()
        Me.bscNombreTitular = New Brivitia.Controles.Buscador2()
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
        Me.tbcDetalle.SuspendLayout()
        Me.tbpDatos.SuspendLayout()
        Me.grbDebitoDirecto.SuspendLayout()
        Me.grbCategorias.SuspendLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpFoto.SuspendLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpOtros.SuspendLayout()
        Me.tbpFamiliar.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.pnlGrupoFamiliar.SuspendLayout()
        CType(Me.dgvGrupoFamiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCargaGrupoFamiliar.SuspendLayout()
        Me.pnlTitular.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(690, 505)
        Me.btnAceptar.TabIndex = 5
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(776, 505)
        Me.btnCancelar.TabIndex = 6
        '
        'btnCopiar
        '
        Me.btnCopiar.Location = New System.Drawing.Point(13, 507)
        Me.btnCopiar.TabIndex = 8
        '
        'btnAplicar
        '
        Me.btnAplicar.Location = New System.Drawing.Point(111, 507)
        Me.btnAplicar.TabIndex = 7
        '
        'txtNombreSocio
        '
        Me.txtNombreSocio.BindearPropiedadControl = "Text"
        Me.txtNombreSocio.BindearPropiedadEntidad = "NombreCliente"
        Me.txtNombreSocio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreSocio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreSocio.Formato = ""
        Me.txtNombreSocio.IsDecimal = False
        Me.txtNombreSocio.IsNumber = False
        Me.txtNombreSocio.IsPK = False
        Me.txtNombreSocio.IsRequired = True
        Me.txtNombreSocio.Key = ""
        Me.txtNombreSocio.LabelAsoc = Me.lblNombre
        Me.txtNombreSocio.Location = New System.Drawing.Point(125, 39)
        Me.txtNombreSocio.MaxLength = 100
        Me.txtNombreSocio.Name = "txtNombreSocio"
        Me.txtNombreSocio.Size = New System.Drawing.Size(385, 20)
        Me.txtNombreSocio.TabIndex = 3
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.LabelAsoc = Nothing
        Me.lblNombre.Location = New System.Drawing.Point(121, 22)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 2
        Me.lblNombre.Text = "Nombre"
        '
        'txtCodigoSocio
        '
        Me.txtCodigoSocio.BindearPropiedadControl = "Text"
        Me.txtCodigoSocio.BindearPropiedadEntidad = "CodigoCliente"
        Me.txtCodigoSocio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoSocio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoSocio.Formato = ""
        Me.txtCodigoSocio.IsDecimal = False
        Me.txtCodigoSocio.IsNumber = True
        Me.txtCodigoSocio.IsPK = False
        Me.txtCodigoSocio.IsRequired = True
        Me.txtCodigoSocio.Key = ""
        Me.txtCodigoSocio.LabelAsoc = Me.lblNroDoc
        Me.txtCodigoSocio.Location = New System.Drawing.Point(13, 39)
        Me.txtCodigoSocio.MaxLength = 12
        Me.txtCodigoSocio.Name = "txtCodigoSocio"
        Me.txtCodigoSocio.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoSocio.TabIndex = 1
        Me.txtCodigoSocio.Text = "0"
        Me.txtCodigoSocio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNroDoc
        '
        Me.lblNroDoc.AutoSize = True
        Me.lblNroDoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNroDoc.LabelAsoc = Nothing
        Me.lblNroDoc.Location = New System.Drawing.Point(10, 21)
        Me.lblNroDoc.Name = "lblNroDoc"
        Me.lblNroDoc.Size = New System.Drawing.Size(40, 13)
        Me.lblNroDoc.TabIndex = 0
        Me.lblNroDoc.Text = "Código"
        '
        'tbcDetalle
        '
        Me.tbcDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcDetalle.Controls.Add(Me.tbpDatos)
        Me.tbcDetalle.Controls.Add(Me.tbpFoto)
        Me.tbcDetalle.Controls.Add(Me.tbpOtros)
        Me.tbcDetalle.Controls.Add(Me.tbpFamiliar)
        Me.tbcDetalle.Location = New System.Drawing.Point(9, 67)
        Me.tbcDetalle.Name = "tbcDetalle"
        Me.tbcDetalle.SelectedIndex = 0
        Me.tbcDetalle.Size = New System.Drawing.Size(847, 433)
        Me.tbcDetalle.TabIndex = 4
        '
        'tbpDatos
        '
        Me.tbpDatos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpDatos.Controls.Add(Me.lnkProfesion)
        Me.tbpDatos.Controls.Add(Me.chbFechaBaja)
        Me.tbpDatos.Controls.Add(Me.cboMotivoBaja)
        Me.tbpDatos.Controls.Add(Me.lblMotivoBaja)
        Me.tbpDatos.Controls.Add(Me.dtpFechaBaja)
        Me.tbpDatos.Controls.Add(Me.lblFechaBaja)
        Me.tbpDatos.Controls.Add(Me.btnCopiarDireccion)
        Me.tbpDatos.Controls.Add(Me.txtDireccionCobro)
        Me.tbpDatos.Controls.Add(Me.lblDireccionCobro)
        Me.tbpDatos.Controls.Add(Me.lblCobrador)
        Me.tbpDatos.Controls.Add(Me.cboCobrador)
        Me.tbpDatos.Controls.Add(Me.chbDebitoDirecto)
        Me.tbpDatos.Controls.Add(Me.grbDebitoDirecto)
        Me.tbpDatos.Controls.Add(Me.grbCategorias)
        Me.tbpDatos.Controls.Add(Me.Label3)
        Me.tbpDatos.Controls.Add(Me.cmbCategoriaPrincipal)
        Me.tbpDatos.Controls.Add(Me.txtNroDocCliente)
        Me.tbpDatos.Controls.Add(Me.cmbTipoDoc)
        Me.tbpDatos.Controls.Add(Me.Label2)
        Me.tbpDatos.Controls.Add(Me.lblTipoDoc)
        Me.tbpDatos.Controls.Add(Me.txtHandicap)
        Me.tbpDatos.Controls.Add(Me.lblHandicap)
        Me.tbpDatos.Controls.Add(Me.chbEsVisitante)
        Me.tbpDatos.Controls.Add(Me.txtMatricula)
        Me.tbpDatos.Controls.Add(Me.lblMatricula)
        Me.tbpDatos.Controls.Add(Me.chbProfesion)
        Me.tbpDatos.Controls.Add(Me.optSexoM)
        Me.tbpDatos.Controls.Add(Me.optSexoF)
        Me.tbpDatos.Controls.Add(Me.cboProfesion)
        Me.tbpDatos.Controls.Add(Me.lblSexo)
        Me.tbpDatos.Controls.Add(Me.dtpFechaAlta)
        Me.tbpDatos.Controls.Add(Me.lblFechaNacimiento)
        Me.tbpDatos.Controls.Add(Me.lblFechaAlta)
        Me.tbpDatos.Controls.Add(Me.dtpFechaNacimiento)
        Me.tbpDatos.Controls.Add(Me.lnkLocalidad)
        Me.tbpDatos.Controls.Add(Me.bscCodigoLocalidad)
        Me.tbpDatos.Controls.Add(Me.bscNombreLocalidad)
        Me.tbpDatos.Controls.Add(Me.txtDireccion)
        Me.tbpDatos.Controls.Add(Me.lblDireccion)
        Me.tbpDatos.Controls.Add(Me.txtEmail)
        Me.tbpDatos.Controls.Add(Me.txtTelefono)
        Me.tbpDatos.Controls.Add(Me.lblTelefono)
        Me.tbpDatos.Controls.Add(Me.lblEmail)
        Me.tbpDatos.Controls.Add(Me.txtCelular)
        Me.tbpDatos.Controls.Add(Me.lblCelular)
        Me.tbpDatos.Location = New System.Drawing.Point(4, 22)
        Me.tbpDatos.Name = "tbpDatos"
        Me.tbpDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpDatos.Size = New System.Drawing.Size(839, 407)
        Me.tbpDatos.TabIndex = 1
        Me.tbpDatos.Text = "Datos"
        '
        'lnkProfesion
        '
        Me.lnkProfesion.AutoSize = True
        Me.lnkProfesion.Location = New System.Drawing.Point(495, 110)
        Me.lnkProfesion.Name = "lnkProfesion"
        Me.lnkProfesion.Size = New System.Drawing.Size(51, 13)
        Me.lnkProfesion.TabIndex = 45
        Me.lnkProfesion.TabStop = True
        Me.lnkProfesion.Text = "Profesión"
        '
        'chbFechaBaja
        '
        Me.chbFechaBaja.AutoSize = True
        Me.chbFechaBaja.BindearPropiedadControl = Nothing
        Me.chbFechaBaja.BindearPropiedadEntidad = Nothing
        Me.chbFechaBaja.ForeColorFocus = System.Drawing.Color.Red
        Me.chbFechaBaja.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbFechaBaja.IsPK = False
        Me.chbFechaBaja.IsRequired = False
        Me.chbFechaBaja.Key = Nothing
        Me.chbFechaBaja.LabelAsoc = Me.lblFechaBaja
        Me.chbFechaBaja.Location = New System.Drawing.Point(551, 373)
        Me.chbFechaBaja.Name = "chbFechaBaja"
        Me.chbFechaBaja.Size = New System.Drawing.Size(15, 14)
        Me.chbFechaBaja.TabIndex = 41
        Me.chbFechaBaja.UseVisualStyleBackColor = True
        '
        'lblFechaBaja
        '
        Me.lblFechaBaja.AutoSize = True
        Me.lblFechaBaja.LabelAsoc = Nothing
        Me.lblFechaBaja.Location = New System.Drawing.Point(505, 373)
        Me.lblFechaBaja.Name = "lblFechaBaja"
        Me.lblFechaBaja.Size = New System.Drawing.Size(28, 13)
        Me.lblFechaBaja.TabIndex = 40
        Me.lblFechaBaja.Text = "Baja"
        '
        'cboMotivoBaja
        '
        Me.cboMotivoBaja.BindearPropiedadControl = "SelectedValue"
        Me.cboMotivoBaja.BindearPropiedadEntidad = "MotivoBaja.idMotivoBaja"
        Me.cboMotivoBaja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotivoBaja.Enabled = False
        Me.cboMotivoBaja.ForeColorFocus = System.Drawing.Color.Red
        Me.cboMotivoBaja.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboMotivoBaja.FormattingEnabled = True
        Me.cboMotivoBaja.IsPK = False
        Me.cboMotivoBaja.IsRequired = False
        Me.cboMotivoBaja.Key = Nothing
        Me.cboMotivoBaja.LabelAsoc = Me.lblMotivoBaja
        Me.cboMotivoBaja.Location = New System.Drawing.Point(718, 370)
        Me.cboMotivoBaja.Name = "cboMotivoBaja"
        Me.cboMotivoBaja.Size = New System.Drawing.Size(110, 21)
        Me.cboMotivoBaja.TabIndex = 44
        '
        'lblMotivoBaja
        '
        Me.lblMotivoBaja.AutoSize = True
        Me.lblMotivoBaja.LabelAsoc = Nothing
        Me.lblMotivoBaja.Location = New System.Drawing.Point(673, 374)
        Me.lblMotivoBaja.Name = "lblMotivoBaja"
        Me.lblMotivoBaja.Size = New System.Drawing.Size(39, 13)
        Me.lblMotivoBaja.TabIndex = 43
        Me.lblMotivoBaja.Text = "Motivo"
        '
        'dtpFechaBaja
        '
        Me.dtpFechaBaja.BindearPropiedadControl = "Value"
        Me.dtpFechaBaja.BindearPropiedadEntidad = "FechaBaja"
        Me.dtpFechaBaja.Checked = False
        Me.dtpFechaBaja.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaBaja.Enabled = False
        Me.dtpFechaBaja.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaBaja.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaBaja.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaBaja.IsPK = False
        Me.dtpFechaBaja.IsRequired = False
        Me.dtpFechaBaja.Key = ""
        Me.dtpFechaBaja.LabelAsoc = Me.lblFechaBaja
        Me.dtpFechaBaja.Location = New System.Drawing.Point(571, 370)
        Me.dtpFechaBaja.Name = "dtpFechaBaja"
        Me.dtpFechaBaja.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaBaja.TabIndex = 42
        '
        'btnCopiarDireccion
        '
        Me.btnCopiarDireccion.Image = My.Resources.Resources.documents
        Me.btnCopiarDireccion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopiarDireccion.Location = New System.Drawing.Point(789, 192)
        Me.btnCopiarDireccion.Name = "btnCopiarDireccion"
        Me.btnCopiarDireccion.Size = New System.Drawing.Size(39, 38)
        Me.btnCopiarDireccion.TabIndex = 37
        Me.btnCopiarDireccion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCopiarDireccion.UseVisualStyleBackColor = True
        '
        'txtDireccionCobro
        '
        Me.txtDireccionCobro.BindearPropiedadControl = "Text"
        Me.txtDireccionCobro.BindearPropiedadEntidad = "DireccionTrabajo"
        Me.txtDireccionCobro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDireccionCobro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDireccionCobro.Formato = ""
        Me.txtDireccionCobro.IsDecimal = False
        Me.txtDireccionCobro.IsNumber = False
        Me.txtDireccionCobro.IsPK = False
        Me.txtDireccionCobro.IsRequired = True
        Me.txtDireccionCobro.Key = ""
        Me.txtDireccionCobro.LabelAsoc = Me.lblDireccionCobro
        Me.txtDireccionCobro.Location = New System.Drawing.Point(555, 209)
        Me.txtDireccionCobro.MaxLength = 25
        Me.txtDireccionCobro.Name = "txtDireccionCobro"
        Me.txtDireccionCobro.Size = New System.Drawing.Size(231, 20)
        Me.txtDireccionCobro.TabIndex = 36
        '
        'lblDireccionCobro
        '
        Me.lblDireccionCobro.AutoSize = True
        Me.lblDireccionCobro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDireccionCobro.LabelAsoc = Nothing
        Me.lblDireccionCobro.Location = New System.Drawing.Point(497, 212)
        Me.lblDireccionCobro.Name = "lblDireccionCobro"
        Me.lblDireccionCobro.Size = New System.Drawing.Size(54, 13)
        Me.lblDireccionCobro.TabIndex = 35
        Me.lblDireccionCobro.Text = "Dir. Cobro"
        '
        'lblCobrador
        '
        Me.lblCobrador.AutoSize = True
        Me.lblCobrador.LabelAsoc = Nothing
        Me.lblCobrador.Location = New System.Drawing.Point(497, 183)
        Me.lblCobrador.Name = "lblCobrador"
        Me.lblCobrador.Size = New System.Drawing.Size(50, 13)
        Me.lblCobrador.TabIndex = 33
        Me.lblCobrador.Text = "Cobrador"
        '
        'cboCobrador
        '
        Me.cboCobrador.BindearPropiedadControl = "SelectedValue"
        Me.cboCobrador.BindearPropiedadEntidad = "Cobrador.IdEmpleado"
        Me.cboCobrador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCobrador.ForeColorFocus = System.Drawing.Color.Red
        Me.cboCobrador.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboCobrador.FormattingEnabled = True
        Me.cboCobrador.IsPK = False
        Me.cboCobrador.IsRequired = True
        Me.cboCobrador.Key = Nothing
        Me.cboCobrador.LabelAsoc = Me.lblCobrador
        Me.cboCobrador.Location = New System.Drawing.Point(555, 179)
        Me.cboCobrador.Name = "cboCobrador"
        Me.cboCobrador.Size = New System.Drawing.Size(186, 21)
        Me.cboCobrador.TabIndex = 34
        '
        'chbDebitoDirecto
        '
        Me.chbDebitoDirecto.AutoSize = True
        Me.chbDebitoDirecto.BindearPropiedadControl = "Checked"
        Me.chbDebitoDirecto.BindearPropiedadEntidad = "DebitoDirecto"
        Me.chbDebitoDirecto.ForeColorFocus = System.Drawing.Color.Red
        Me.chbDebitoDirecto.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbDebitoDirecto.IsPK = False
        Me.chbDebitoDirecto.IsRequired = False
        Me.chbDebitoDirecto.Key = Nothing
        Me.chbDebitoDirecto.LabelAsoc = Nothing
        Me.chbDebitoDirecto.Location = New System.Drawing.Point(499, 240)
        Me.chbDebitoDirecto.Name = "chbDebitoDirecto"
        Me.chbDebitoDirecto.Size = New System.Drawing.Size(94, 17)
        Me.chbDebitoDirecto.TabIndex = 38
        Me.chbDebitoDirecto.Text = "Débito Directo"
        Me.chbDebitoDirecto.UseVisualStyleBackColor = True
        '
        'grbDebitoDirecto
        '
        Me.grbDebitoDirecto.Controls.Add(Me.txtNombreCuenta)
        Me.grbDebitoDirecto.Controls.Add(Me.Label1)
        Me.grbDebitoDirecto.Controls.Add(Me.cmbClaseCuenta)
        Me.grbDebitoDirecto.Controls.Add(Me.txtCBU)
        Me.grbDebitoDirecto.Controls.Add(Me.lblClaseDeCuenta)
        Me.grbDebitoDirecto.Controls.Add(Me.lblNombreCuenta)
        Me.grbDebitoDirecto.Location = New System.Drawing.Point(499, 256)
        Me.grbDebitoDirecto.Name = "grbDebitoDirecto"
        Me.grbDebitoDirecto.Size = New System.Drawing.Size(335, 99)
        Me.grbDebitoDirecto.TabIndex = 39
        Me.grbDebitoDirecto.TabStop = False
        '
        'txtNombreCuenta
        '
        Me.txtNombreCuenta.BindearPropiedadControl = "Text"
        Me.txtNombreCuenta.BindearPropiedadEntidad = "NombreCuenta"
        Me.txtNombreCuenta.Enabled = False
        Me.txtNombreCuenta.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreCuenta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreCuenta.Formato = ""
        Me.txtNombreCuenta.IsDecimal = False
        Me.txtNombreCuenta.IsNumber = False
        Me.txtNombreCuenta.IsPK = False
        Me.txtNombreCuenta.IsRequired = False
        Me.txtNombreCuenta.Key = ""
        Me.txtNombreCuenta.LabelAsoc = Me.lblNombreCuenta
        Me.txtNombreCuenta.Location = New System.Drawing.Point(60, 15)
        Me.txtNombreCuenta.MaxLength = 50
        Me.txtNombreCuenta.Name = "txtNombreCuenta"
        Me.txtNombreCuenta.Size = New System.Drawing.Size(269, 20)
        Me.txtNombreCuenta.TabIndex = 32
        '
        'lblNombreCuenta
        '
        Me.lblNombreCuenta.AutoSize = True
        Me.lblNombreCuenta.LabelAsoc = Nothing
        Me.lblNombreCuenta.Location = New System.Drawing.Point(10, 18)
        Me.lblNombreCuenta.Name = "lblNombreCuenta"
        Me.lblNombreCuenta.Size = New System.Drawing.Size(41, 13)
        Me.lblNombreCuenta.TabIndex = 34
        Me.lblNombreCuenta.Text = "Cuenta"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(14, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "CBU"
        '
        'cmbClaseCuenta
        '
        Me.cmbClaseCuenta.BindearPropiedadControl = "SelectedValue"
        Me.cmbClaseCuenta.BindearPropiedadEntidad = "IdCuentaBancariaClase"
        Me.cmbClaseCuenta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbClaseCuenta.Enabled = False
        Me.cmbClaseCuenta.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbClaseCuenta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbClaseCuenta.FormattingEnabled = True
        Me.cmbClaseCuenta.IsPK = False
        Me.cmbClaseCuenta.IsRequired = False
        Me.cmbClaseCuenta.Key = Nothing
        Me.cmbClaseCuenta.LabelAsoc = Me.lblClaseDeCuenta
        Me.cmbClaseCuenta.Location = New System.Drawing.Point(60, 41)
        Me.cmbClaseCuenta.Name = "cmbClaseCuenta"
        Me.cmbClaseCuenta.Size = New System.Drawing.Size(164, 21)
        Me.cmbClaseCuenta.TabIndex = 31
        '
        'lblClaseDeCuenta
        '
        Me.lblClaseDeCuenta.AutoSize = True
        Me.lblClaseDeCuenta.LabelAsoc = Nothing
        Me.lblClaseDeCuenta.Location = New System.Drawing.Point(10, 44)
        Me.lblClaseDeCuenta.Name = "lblClaseDeCuenta"
        Me.lblClaseDeCuenta.Size = New System.Drawing.Size(33, 13)
        Me.lblClaseDeCuenta.TabIndex = 33
        Me.lblClaseDeCuenta.Text = "Clase"
        '
        'txtCBU
        '
        Me.txtCBU.BindearPropiedadControl = "Text"
        Me.txtCBU.BindearPropiedadEntidad = "CBU"
        Me.txtCBU.Enabled = False
        Me.txtCBU.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCBU.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCBU.Formato = ""
        Me.txtCBU.IsDecimal = False
        Me.txtCBU.IsNumber = True
        Me.txtCBU.IsPK = False
        Me.txtCBU.IsRequired = False
        Me.txtCBU.Key = ""
        Me.txtCBU.LabelAsoc = Me.lblNroDoc
        Me.txtCBU.Location = New System.Drawing.Point(60, 68)
        Me.txtCBU.MaxLength = 22
        Me.txtCBU.Name = "txtCBU"
        Me.txtCBU.Size = New System.Drawing.Size(164, 20)
        Me.txtCBU.TabIndex = 29
        Me.txtCBU.Text = "0"
        Me.txtCBU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grbCategorias
        '
        Me.grbCategorias.Controls.Add(Me.Label4)
        Me.grbCategorias.Controls.Add(Me.cboCategoriaActividad)
        Me.grbCategorias.Controls.Add(Me.lblCategoria)
        Me.grbCategorias.Controls.Add(Me.cboActividad)
        Me.grbCategorias.Controls.Add(Me.btnLimpiarCategoria)
        Me.grbCategorias.Controls.Add(Me.dgvDetalle)
        Me.grbCategorias.Controls.Add(Me.btnInsertarCategoria)
        Me.grbCategorias.Controls.Add(Me.btnEliminarCategoria)
        Me.grbCategorias.Location = New System.Drawing.Point(6, 194)
        Me.grbCategorias.Name = "grbCategorias"
        Me.grbCategorias.Size = New System.Drawing.Size(485, 203)
        Me.grbCategorias.TabIndex = 13
        Me.grbCategorias.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.LabelAsoc = Nothing
        Me.Label4.Location = New System.Drawing.Point(224, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Categoria"
        '
        'cboCategoriaActividad
        '
        Me.cboCategoriaActividad.BindearPropiedadControl = ""
        Me.cboCategoriaActividad.BindearPropiedadEntidad = ""
        Me.cboCategoriaActividad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategoriaActividad.ForeColorFocus = System.Drawing.Color.Red
        Me.cboCategoriaActividad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboCategoriaActividad.FormattingEnabled = True
        Me.cboCategoriaActividad.IsPK = False
        Me.cboCategoriaActividad.IsRequired = False
        Me.cboCategoriaActividad.Key = Nothing
        Me.cboCategoriaActividad.LabelAsoc = Me.Label4
        Me.cboCategoriaActividad.Location = New System.Drawing.Point(279, 23)
        Me.cboCategoriaActividad.Name = "cboCategoriaActividad"
        Me.cboCategoriaActividad.Size = New System.Drawing.Size(120, 21)
        Me.cboCategoriaActividad.TabIndex = 4
        '
        'lblCategoria
        '
        Me.lblCategoria.AutoSize = True
        Me.lblCategoria.LabelAsoc = Nothing
        Me.lblCategoria.Location = New System.Drawing.Point(45, 26)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(51, 13)
        Me.lblCategoria.TabIndex = 1
        Me.lblCategoria.Text = "Actividad"
        '
        'cboActividad
        '
        Me.cboActividad.BindearPropiedadControl = ""
        Me.cboActividad.BindearPropiedadEntidad = ""
        Me.cboActividad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActividad.ForeColorFocus = System.Drawing.Color.Red
        Me.cboActividad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboActividad.FormattingEnabled = True
        Me.cboActividad.IsPK = False
        Me.cboActividad.IsRequired = False
        Me.cboActividad.Key = Nothing
        Me.cboActividad.LabelAsoc = Me.lblCategoria
        Me.cboActividad.Location = New System.Drawing.Point(99, 22)
        Me.cboActividad.Name = "cboActividad"
        Me.cboActividad.Size = New System.Drawing.Size(120, 21)
        Me.cboActividad.TabIndex = 2
        '
        'btnLimpiarCategoria
        '
        Me.btnLimpiarCategoria.Image = CType(resources.GetObject("btnLimpiarCategoria.Image"), System.Drawing.Image)
        Me.btnLimpiarCategoria.Location = New System.Drawing.Point(6, 12)
        Me.btnLimpiarCategoria.Name = "btnLimpiarCategoria"
        Me.btnLimpiarCategoria.Size = New System.Drawing.Size(37, 37)
        Me.btnLimpiarCategoria.TabIndex = 8
        Me.btnLimpiarCategoria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLimpiarCategoria.UseVisualStyleBackColor = True
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.AllowUserToResizeColumns = False
        Me.dgvDetalle.AllowUserToResizeRows = False
        Me.dgvDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdCliente, Me.IdActividad, Me.NombreActividad, Me.IdCategoriaActividad, Me.NombreCategoriaActividad, Me.ImporteCategoriaActividad})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetalle.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDetalle.Location = New System.Drawing.Point(6, 55)
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        Me.dgvDetalle.RowHeadersVisible = False
        Me.dgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDetalle.Size = New System.Drawing.Size(473, 142)
        Me.dgvDetalle.TabIndex = 7
        '
        'IdCliente
        '
        Me.IdCliente.DataPropertyName = "IdCliente"
        Me.IdCliente.HeaderText = "IdCliente"
        Me.IdCliente.Name = "IdCliente"
        Me.IdCliente.ReadOnly = True
        Me.IdCliente.Visible = False
        '
        'IdActividad
        '
        Me.IdActividad.DataPropertyName = "IdActividad"
        Me.IdActividad.HeaderText = "IdCategoriaSocio"
        Me.IdActividad.Name = "IdActividad"
        Me.IdActividad.ReadOnly = True
        Me.IdActividad.Visible = False
        '
        'NombreActividad
        '
        Me.NombreActividad.DataPropertyName = "NombreActividad"
        Me.NombreActividad.HeaderText = "Actividad"
        Me.NombreActividad.Name = "NombreActividad"
        Me.NombreActividad.ReadOnly = True
        Me.NombreActividad.Width = 170
        '
        'IdCategoriaActividad
        '
        Me.IdCategoriaActividad.DataPropertyName = "IdCategoriaActividad"
        Me.IdCategoriaActividad.HeaderText = "IdCategoriaActividad"
        Me.IdCategoriaActividad.Name = "IdCategoriaActividad"
        Me.IdCategoriaActividad.ReadOnly = True
        Me.IdCategoriaActividad.Visible = False
        '
        'NombreCategoriaActividad
        '
        Me.NombreCategoriaActividad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NombreCategoriaActividad.DataPropertyName = "NombreCategoriaActividad"
        Me.NombreCategoriaActividad.HeaderText = "Categoria Actividad"
        Me.NombreCategoriaActividad.Name = "NombreCategoriaActividad"
        Me.NombreCategoriaActividad.ReadOnly = True
        '
        'ImporteCategoriaActividad
        '
        Me.ImporteCategoriaActividad.DataPropertyName = "ImporteCategoriaActividad"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ImporteCategoriaActividad.DefaultCellStyle = DataGridViewCellStyle2
        Me.ImporteCategoriaActividad.HeaderText = "Importe"
        Me.ImporteCategoriaActividad.Name = "ImporteCategoriaActividad"
        Me.ImporteCategoriaActividad.ReadOnly = True
        '
        'btnInsertarCategoria
        '
        Me.btnInsertarCategoria.Image = CType(resources.GetObject("btnInsertarCategoria.Image"), System.Drawing.Image)
        Me.btnInsertarCategoria.Location = New System.Drawing.Point(403, 15)
        Me.btnInsertarCategoria.Name = "btnInsertarCategoria"
        Me.btnInsertarCategoria.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertarCategoria.TabIndex = 5
        Me.btnInsertarCategoria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertarCategoria.UseVisualStyleBackColor = True
        '
        'btnEliminarCategoria
        '
        Me.btnEliminarCategoria.Image = CType(resources.GetObject("btnEliminarCategoria.Image"), System.Drawing.Image)
        Me.btnEliminarCategoria.Location = New System.Drawing.Point(442, 15)
        Me.btnEliminarCategoria.Name = "btnEliminarCategoria"
        Me.btnEliminarCategoria.Size = New System.Drawing.Size(37, 37)
        Me.btnEliminarCategoria.TabIndex = 6
        Me.btnEliminarCategoria.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminarCategoria.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.LabelAsoc = Nothing
        Me.Label3.Location = New System.Drawing.Point(10, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Categoria"
        '
        'cmbCategoriaPrincipal
        '
        Me.cmbCategoriaPrincipal.BindearPropiedadControl = "SelectedValue"
        Me.cmbCategoriaPrincipal.BindearPropiedadEntidad = "Idcategoria"
        Me.cmbCategoriaPrincipal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriaPrincipal.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCategoriaPrincipal.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCategoriaPrincipal.FormattingEnabled = True
        Me.cmbCategoriaPrincipal.IsPK = False
        Me.cmbCategoriaPrincipal.IsRequired = True
        Me.cmbCategoriaPrincipal.Key = Nothing
        Me.cmbCategoriaPrincipal.LabelAsoc = Me.Label3
        Me.cmbCategoriaPrincipal.Location = New System.Drawing.Point(69, 160)
        Me.cmbCategoriaPrincipal.Name = "cmbCategoriaPrincipal"
        Me.cmbCategoriaPrincipal.Size = New System.Drawing.Size(186, 21)
        Me.cmbCategoriaPrincipal.TabIndex = 12
        '
        'txtNroDocCliente
        '
        Me.txtNroDocCliente.BindearPropiedadControl = "Text"
        Me.txtNroDocCliente.BindearPropiedadEntidad = "NroDocCliente"
        Me.txtNroDocCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroDocCliente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroDocCliente.Formato = ""
        Me.txtNroDocCliente.IsDecimal = False
        Me.txtNroDocCliente.IsNumber = True
        Me.txtNroDocCliente.IsPK = False
        Me.txtNroDocCliente.IsRequired = True
        Me.txtNroDocCliente.Key = ""
        Me.txtNroDocCliente.LabelAsoc = Me.Label2
        Me.txtNroDocCliente.Location = New System.Drawing.Point(728, 77)
        Me.txtNroDocCliente.MaxLength = 12
        Me.txtNroDocCliente.Name = "txtNroDocCliente"
        Me.txtNroDocCliente.Size = New System.Drawing.Size(100, 20)
        Me.txtNroDocCliente.TabIndex = 25
        Me.txtNroDocCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.LabelAsoc = Nothing
        Me.Label2.Location = New System.Drawing.Point(650, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Numero Doc."
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDoc.BindearPropiedadEntidad = "TipoDocCliente"
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = False
        Me.cmbTipoDoc.IsRequired = True
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Me.lblTipoDoc
        Me.cmbTipoDoc.Location = New System.Drawing.Point(555, 77)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(62, 21)
        Me.cmbTipoDoc.TabIndex = 23
        '
        'lblTipoDoc
        '
        Me.lblTipoDoc.AutoSize = True
        Me.lblTipoDoc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTipoDoc.LabelAsoc = Nothing
        Me.lblTipoDoc.Location = New System.Drawing.Point(495, 81)
        Me.lblTipoDoc.Name = "lblTipoDoc"
        Me.lblTipoDoc.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDoc.TabIndex = 22
        Me.lblTipoDoc.Text = "Tipo Doc."
        '
        'txtHandicap
        '
        Me.txtHandicap.BindearPropiedadControl = "Text"
        Me.txtHandicap.BindearPropiedadEntidad = "Handicap"
        Me.txtHandicap.ForeColorFocus = System.Drawing.Color.Red
        Me.txtHandicap.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtHandicap.Formato = ""
        Me.txtHandicap.IsDecimal = False
        Me.txtHandicap.IsNumber = True
        Me.txtHandicap.IsPK = False
        Me.txtHandicap.IsRequired = False
        Me.txtHandicap.Key = ""
        Me.txtHandicap.LabelAsoc = Me.lblHandicap
        Me.txtHandicap.Location = New System.Drawing.Point(720, 133)
        Me.txtHandicap.MaxLength = 5
        Me.txtHandicap.Name = "txtHandicap"
        Me.txtHandicap.Size = New System.Drawing.Size(76, 20)
        Me.txtHandicap.TabIndex = 32
        Me.txtHandicap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHandicap
        '
        Me.lblHandicap.AutoSize = True
        Me.lblHandicap.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHandicap.LabelAsoc = Nothing
        Me.lblHandicap.Location = New System.Drawing.Point(661, 136)
        Me.lblHandicap.Name = "lblHandicap"
        Me.lblHandicap.Size = New System.Drawing.Size(53, 13)
        Me.lblHandicap.TabIndex = 31
        Me.lblHandicap.Text = "Handicap"
        '
        'chbEsVisitante
        '
        Me.chbEsVisitante.AutoSize = True
        Me.chbEsVisitante.BindearPropiedadControl = "Checked"
        Me.chbEsVisitante.BindearPropiedadEntidad = "EsVisitante"
        Me.chbEsVisitante.ForeColorFocus = System.Drawing.Color.Red
        Me.chbEsVisitante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbEsVisitante.IsPK = False
        Me.chbEsVisitante.IsRequired = False
        Me.chbEsVisitante.Key = Nothing
        Me.chbEsVisitante.LabelAsoc = Nothing
        Me.chbEsVisitante.Location = New System.Drawing.Point(747, 47)
        Me.chbEsVisitante.Name = "chbEsVisitante"
        Me.chbEsVisitante.Size = New System.Drawing.Size(81, 17)
        Me.chbEsVisitante.TabIndex = 21
        Me.chbEsVisitante.Text = "Es Visitante"
        Me.chbEsVisitante.UseVisualStyleBackColor = True
        Me.chbEsVisitante.Visible = False
        '
        'txtMatricula
        '
        Me.txtMatricula.BindearPropiedadControl = "Text"
        Me.txtMatricula.BindearPropiedadEntidad = "Matricula"
        Me.txtMatricula.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMatricula.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMatricula.Formato = ""
        Me.txtMatricula.IsDecimal = False
        Me.txtMatricula.IsNumber = True
        Me.txtMatricula.IsPK = False
        Me.txtMatricula.IsRequired = False
        Me.txtMatricula.Key = ""
        Me.txtMatricula.LabelAsoc = Me.lblMatricula
        Me.txtMatricula.Location = New System.Drawing.Point(555, 133)
        Me.txtMatricula.MaxLength = 15
        Me.txtMatricula.Name = "txtMatricula"
        Me.txtMatricula.Size = New System.Drawing.Size(77, 20)
        Me.txtMatricula.TabIndex = 30
        Me.txtMatricula.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMatricula
        '
        Me.lblMatricula.AutoSize = True
        Me.lblMatricula.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMatricula.LabelAsoc = Nothing
        Me.lblMatricula.Location = New System.Drawing.Point(495, 137)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(52, 13)
        Me.lblMatricula.TabIndex = 29
        Me.lblMatricula.Text = "Matrícula"
        '
        'chbProfesion
        '
        Me.chbProfesion.AutoSize = True
        Me.chbProfesion.BindearPropiedadControl = Nothing
        Me.chbProfesion.BindearPropiedadEntidad = Nothing
        Me.chbProfesion.ForeColorFocus = System.Drawing.Color.Red
        Me.chbProfesion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbProfesion.IsPK = False
        Me.chbProfesion.IsRequired = False
        Me.chbProfesion.Key = Nothing
        Me.chbProfesion.LabelAsoc = Nothing
        Me.chbProfesion.Location = New System.Drawing.Point(555, 109)
        Me.chbProfesion.Name = "chbProfesion"
        Me.chbProfesion.Size = New System.Drawing.Size(15, 14)
        Me.chbProfesion.TabIndex = 27
        Me.chbProfesion.UseVisualStyleBackColor = True
        '
        'optSexoM
        '
        Me.optSexoM.AutoSize = True
        Me.optSexoM.BindearPropiedadControl = Nothing
        Me.optSexoM.BindearPropiedadEntidad = Nothing
        Me.optSexoM.ForeColorFocus = System.Drawing.Color.Red
        Me.optSexoM.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optSexoM.IsPK = False
        Me.optSexoM.IsRequired = False
        Me.optSexoM.Key = Nothing
        Me.optSexoM.LabelAsoc = Me.lblSexo
        Me.optSexoM.Location = New System.Drawing.Point(634, 47)
        Me.optSexoM.Name = "optSexoM"
        Me.optSexoM.Size = New System.Drawing.Size(73, 17)
        Me.optSexoM.TabIndex = 20
        Me.optSexoM.Text = "Masculino"
        Me.optSexoM.UseVisualStyleBackColor = True
        '
        'lblSexo
        '
        Me.lblSexo.AutoSize = True
        Me.lblSexo.LabelAsoc = Nothing
        Me.lblSexo.Location = New System.Drawing.Point(495, 49)
        Me.lblSexo.Name = "lblSexo"
        Me.lblSexo.Size = New System.Drawing.Size(31, 13)
        Me.lblSexo.TabIndex = 18
        Me.lblSexo.Text = "Sexo"
        '
        'optSexoF
        '
        Me.optSexoF.AutoSize = True
        Me.optSexoF.BindearPropiedadControl = Nothing
        Me.optSexoF.BindearPropiedadEntidad = Nothing
        Me.optSexoF.Checked = True
        Me.optSexoF.ForeColorFocus = System.Drawing.Color.Red
        Me.optSexoF.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.optSexoF.IsPK = False
        Me.optSexoF.IsRequired = False
        Me.optSexoF.Key = Nothing
        Me.optSexoF.LabelAsoc = Me.lblSexo
        Me.optSexoF.Location = New System.Drawing.Point(555, 47)
        Me.optSexoF.Name = "optSexoF"
        Me.optSexoF.Size = New System.Drawing.Size(71, 17)
        Me.optSexoF.TabIndex = 19
        Me.optSexoF.TabStop = True
        Me.optSexoF.Text = "Femenino"
        Me.optSexoF.UseVisualStyleBackColor = True
        '
        'cboProfesion
        '
        Me.cboProfesion.BindearPropiedadControl = "SelectedValue"
        Me.cboProfesion.BindearPropiedadEntidad = "Profesion.idProfesion"
        Me.cboProfesion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProfesion.Enabled = False
        Me.cboProfesion.ForeColorFocus = System.Drawing.Color.Red
        Me.cboProfesion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboProfesion.FormattingEnabled = True
        Me.cboProfesion.IsPK = False
        Me.cboProfesion.IsRequired = False
        Me.cboProfesion.Key = Nothing
        Me.cboProfesion.LabelAsoc = Nothing
        Me.cboProfesion.Location = New System.Drawing.Point(578, 106)
        Me.cboProfesion.Name = "cboProfesion"
        Me.cboProfesion.Size = New System.Drawing.Size(218, 21)
        Me.cboProfesion.TabIndex = 28
        '
        'dtpFechaAlta
        '
        Me.dtpFechaAlta.BindearPropiedadControl = "Value"
        Me.dtpFechaAlta.BindearPropiedadEntidad = "FechaAlta"
        Me.dtpFechaAlta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaAlta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaAlta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaAlta.IsPK = False
        Me.dtpFechaAlta.IsRequired = True
        Me.dtpFechaAlta.Key = ""
        Me.dtpFechaAlta.LabelAsoc = Me.lblFechaAlta
        Me.dtpFechaAlta.Location = New System.Drawing.Point(555, 15)
        Me.dtpFechaAlta.Name = "dtpFechaAlta"
        Me.dtpFechaAlta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaAlta.TabIndex = 15
        '
        'lblFechaAlta
        '
        Me.lblFechaAlta.AutoSize = True
        Me.lblFechaAlta.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFechaAlta.LabelAsoc = Nothing
        Me.lblFechaAlta.Location = New System.Drawing.Point(495, 19)
        Me.lblFechaAlta.Name = "lblFechaAlta"
        Me.lblFechaAlta.Size = New System.Drawing.Size(25, 13)
        Me.lblFechaAlta.TabIndex = 14
        Me.lblFechaAlta.Text = "Alta"
        '
        'lblFechaNacimiento
        '
        Me.lblFechaNacimiento.AutoSize = True
        Me.lblFechaNacimiento.LabelAsoc = Nothing
        Me.lblFechaNacimiento.Location = New System.Drawing.Point(664, 19)
        Me.lblFechaNacimiento.Name = "lblFechaNacimiento"
        Me.lblFechaNacimiento.Size = New System.Drawing.Size(63, 13)
        Me.lblFechaNacimiento.TabIndex = 16
        Me.lblFechaNacimiento.Text = "Fecha Nac."
        '
        'dtpFechaNacimiento
        '
        Me.dtpFechaNacimiento.BindearPropiedadControl = "Value"
        Me.dtpFechaNacimiento.BindearPropiedadEntidad = "FechaNacimiento"
        Me.dtpFechaNacimiento.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaNacimiento.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaNacimiento.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaNacimiento.IsPK = False
        Me.dtpFechaNacimiento.IsRequired = True
        Me.dtpFechaNacimiento.Key = ""
        Me.dtpFechaNacimiento.LabelAsoc = Me.lblFechaNacimiento
        Me.dtpFechaNacimiento.Location = New System.Drawing.Point(733, 15)
        Me.dtpFechaNacimiento.Name = "dtpFechaNacimiento"
        Me.dtpFechaNacimiento.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaNacimiento.TabIndex = 17
        '
        'lnkLocalidad
        '
        Me.lnkLocalidad.AutoSize = True
        Me.lnkLocalidad.Location = New System.Drawing.Point(10, 49)
        Me.lnkLocalidad.Name = "lnkLocalidad"
        Me.lnkLocalidad.Size = New System.Drawing.Size(53, 13)
        Me.lnkLocalidad.TabIndex = 2
        Me.lnkLocalidad.TabStop = True
        Me.lnkLocalidad.Text = "Localidad"
        '
        'bscCodigoLocalidad
        '
        Me.bscCodigoLocalidad.AyudaAncho = 608
        Me.bscCodigoLocalidad.BindearPropiedadControl = "Text"
        Me.bscCodigoLocalidad.BindearPropiedadEntidad = "Localidad.IdLocalidad"
        Me.bscCodigoLocalidad.ColumnasAlineacion = Nothing
        Me.bscCodigoLocalidad.ColumnasAncho = Nothing
        Me.bscCodigoLocalidad.ColumnasFormato = Nothing
        Me.bscCodigoLocalidad.ColumnasOcultas = Nothing
        Me.bscCodigoLocalidad.ColumnasTitulos = Nothing
        Me.bscCodigoLocalidad.Datos = Nothing
        Me.bscCodigoLocalidad.FilaDevuelta = Nothing
        Me.bscCodigoLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoLocalidad.IsDecimal = False
        Me.bscCodigoLocalidad.IsNumber = False
        Me.bscCodigoLocalidad.IsPK = False
        Me.bscCodigoLocalidad.IsRequired = False
        Me.bscCodigoLocalidad.Key = ""
        Me.bscCodigoLocalidad.LabelAsoc = Nothing
        Me.bscCodigoLocalidad.Location = New System.Drawing.Point(68, 45)
        Me.bscCodigoLocalidad.MaxLengh = "32767"
        Me.bscCodigoLocalidad.Name = "bscCodigoLocalidad"
        Me.bscCodigoLocalidad.Permitido = True
        Me.bscCodigoLocalidad.Selecciono = False
        Me.bscCodigoLocalidad.Size = New System.Drawing.Size(94, 20)
        Me.bscCodigoLocalidad.TabIndex = 3
        Me.bscCodigoLocalidad.Titulo = Nothing
        '
        'bscNombreLocalidad
        '
        Me.bscNombreLocalidad.AyudaAncho = 608
        Me.bscNombreLocalidad.BindearPropiedadControl = Nothing
        Me.bscNombreLocalidad.BindearPropiedadEntidad = Nothing
        Me.bscNombreLocalidad.ColumnasAlineacion = Nothing
        Me.bscNombreLocalidad.ColumnasAncho = Nothing
        Me.bscNombreLocalidad.ColumnasFormato = Nothing
        Me.bscNombreLocalidad.ColumnasOcultas = Nothing
        Me.bscNombreLocalidad.ColumnasTitulos = Nothing
        Me.bscNombreLocalidad.Datos = Nothing
        Me.bscNombreLocalidad.FilaDevuelta = Nothing
        Me.bscNombreLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreLocalidad.IsDecimal = False
        Me.bscNombreLocalidad.IsNumber = False
        Me.bscNombreLocalidad.IsPK = False
        Me.bscNombreLocalidad.IsRequired = False
        Me.bscNombreLocalidad.Key = ""
        Me.bscNombreLocalidad.LabelAsoc = Nothing
        Me.bscNombreLocalidad.Location = New System.Drawing.Point(168, 45)
        Me.bscNombreLocalidad.MaxLengh = "32767"
        Me.bscNombreLocalidad.Name = "bscNombreLocalidad"
        Me.bscNombreLocalidad.Permitido = True
        Me.bscNombreLocalidad.Selecciono = False
        Me.bscNombreLocalidad.Size = New System.Drawing.Size(263, 20)
        Me.bscNombreLocalidad.TabIndex = 4
        Me.bscNombreLocalidad.Titulo = Nothing
        '
        'txtDireccion
        '
        Me.txtDireccion.BindearPropiedadControl = "Text"
        Me.txtDireccion.BindearPropiedadEntidad = "Direccion"
        Me.txtDireccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDireccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDireccion.Formato = ""
        Me.txtDireccion.IsDecimal = False
        Me.txtDireccion.IsNumber = False
        Me.txtDireccion.IsPK = False
        Me.txtDireccion.IsRequired = True
        Me.txtDireccion.Key = ""
        Me.txtDireccion.LabelAsoc = Me.lblDireccion
        Me.txtDireccion.Location = New System.Drawing.Point(68, 15)
        Me.txtDireccion.MaxLength = 25
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(231, 20)
        Me.txtDireccion.TabIndex = 1
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDireccion.LabelAsoc = Nothing
        Me.lblDireccion.Location = New System.Drawing.Point(10, 19)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(52, 13)
        Me.lblDireccion.TabIndex = 0
        Me.lblDireccion.Text = "Dirección"
        '
        'txtEmail
        '
        Me.txtEmail.BindearPropiedadControl = "Text"
        Me.txtEmail.BindearPropiedadEntidad = "CorreoElectronico"
        Me.txtEmail.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEmail.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEmail.Formato = ""
        Me.txtEmail.IsDecimal = False
        Me.txtEmail.IsNumber = False
        Me.txtEmail.IsPK = False
        Me.txtEmail.IsRequired = False
        Me.txtEmail.Key = ""
        Me.txtEmail.LabelAsoc = Me.lblEmail
        Me.txtEmail.Location = New System.Drawing.Point(69, 133)
        Me.txtEmail.MaxLength = 70
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(362, 20)
        Me.txtEmail.TabIndex = 10
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.LabelAsoc = Nothing
        Me.lblEmail.Location = New System.Drawing.Point(10, 137)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(35, 13)
        Me.lblEmail.TabIndex = 9
        Me.lblEmail.Text = "E-mail"
        '
        'txtTelefono
        '
        Me.txtTelefono.BindearPropiedadControl = "Text"
        Me.txtTelefono.BindearPropiedadEntidad = "Telefono"
        Me.txtTelefono.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTelefono.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTelefono.Formato = ""
        Me.txtTelefono.IsDecimal = False
        Me.txtTelefono.IsNumber = False
        Me.txtTelefono.IsPK = False
        Me.txtTelefono.IsRequired = False
        Me.txtTelefono.Key = ""
        Me.txtTelefono.LabelAsoc = Me.lblTelefono
        Me.txtTelefono.Location = New System.Drawing.Point(69, 77)
        Me.txtTelefono.MaxLength = 15
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(230, 20)
        Me.txtTelefono.TabIndex = 6
        '
        'lblTelefono
        '
        Me.lblTelefono.AutoSize = True
        Me.lblTelefono.LabelAsoc = Nothing
        Me.lblTelefono.Location = New System.Drawing.Point(9, 81)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono.TabIndex = 5
        Me.lblTelefono.Text = "Teléfono"
        '
        'txtCelular
        '
        Me.txtCelular.BindearPropiedadControl = "Text"
        Me.txtCelular.BindearPropiedadEntidad = "Celular"
        Me.txtCelular.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCelular.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCelular.Formato = ""
        Me.txtCelular.IsDecimal = False
        Me.txtCelular.IsNumber = False
        Me.txtCelular.IsPK = False
        Me.txtCelular.IsRequired = False
        Me.txtCelular.Key = ""
        Me.txtCelular.LabelAsoc = Me.lblCelular
        Me.txtCelular.Location = New System.Drawing.Point(68, 106)
        Me.txtCelular.MaxLength = 15
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Size = New System.Drawing.Size(231, 20)
        Me.txtCelular.TabIndex = 8
        '
        'lblCelular
        '
        Me.lblCelular.AutoSize = True
        Me.lblCelular.LabelAsoc = Nothing
        Me.lblCelular.Location = New System.Drawing.Point(10, 110)
        Me.lblCelular.Name = "lblCelular"
        Me.lblCelular.Size = New System.Drawing.Size(39, 13)
        Me.lblCelular.TabIndex = 7
        Me.lblCelular.Text = "Celular"
        '
        'tbpFoto
        '
        Me.tbpFoto.BackColor = System.Drawing.SystemColors.Control
        Me.tbpFoto.Controls.Add(Me.btnLimpiarImagen)
        Me.tbpFoto.Controls.Add(Me.btnBuscarImagen)
        Me.tbpFoto.Controls.Add(Me.pcbFoto)
        Me.tbpFoto.Location = New System.Drawing.Point(4, 22)
        Me.tbpFoto.Name = "tbpFoto"
        Me.tbpFoto.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpFoto.Size = New System.Drawing.Size(839, 407)
        Me.tbpFoto.TabIndex = 2
        Me.tbpFoto.Text = "Foto"
        '
        'btnLimpiarImagen
        '
        Me.btnLimpiarImagen.Location = New System.Drawing.Point(53, 203)
        Me.btnLimpiarImagen.Name = "btnLimpiarImagen"
        Me.btnLimpiarImagen.Size = New System.Drawing.Size(111, 33)
        Me.btnLimpiarImagen.TabIndex = 3
        Me.btnLimpiarImagen.Text = "&Limpiar imagen"
        Me.btnLimpiarImagen.UseVisualStyleBackColor = True
        '
        'btnBuscarImagen
        '
        Me.btnBuscarImagen.Location = New System.Drawing.Point(6, 6)
        Me.btnBuscarImagen.Name = "btnBuscarImagen"
        Me.btnBuscarImagen.Size = New System.Drawing.Size(158, 33)
        Me.btnBuscarImagen.TabIndex = 2
        Me.btnBuscarImagen.Text = "&Buscar imagen"
        Me.btnBuscarImagen.UseVisualStyleBackColor = True
        '
        'pcbFoto
        '
        Me.pcbFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFoto.Location = New System.Drawing.Point(170, 6)
        Me.pcbFoto.Name = "pcbFoto"
        Me.pcbFoto.Size = New System.Drawing.Size(284, 230)
        Me.pcbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFoto.TabIndex = 0
        Me.pcbFoto.TabStop = False
        '
        'tbpOtros
        '
        Me.tbpOtros.BackColor = System.Drawing.SystemColors.Control
        Me.tbpOtros.Controls.Add(Me.txtObservacion)
        Me.tbpOtros.Controls.Add(Me.lblObservacion)
        Me.tbpOtros.Location = New System.Drawing.Point(4, 22)
        Me.tbpOtros.Name = "tbpOtros"
        Me.tbpOtros.Size = New System.Drawing.Size(839, 407)
        Me.tbpOtros.TabIndex = 5
        Me.tbpOtros.Text = "Otros"
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Observacion"
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Me.lblObservacion
        Me.txtObservacion.Location = New System.Drawing.Point(28, 47)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(416, 72)
        Me.txtObservacion.TabIndex = 14
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblObservacion.LabelAsoc = Nothing
        Me.lblObservacion.Location = New System.Drawing.Point(25, 31)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacion.TabIndex = 13
        Me.lblObservacion.Text = "Observación"
        '
        'tbpFamiliar
        '
        Me.tbpFamiliar.BackColor = System.Drawing.SystemColors.Control
        Me.tbpFamiliar.Controls.Add(Me.ToolStrip2)
        Me.tbpFamiliar.Controls.Add(Me.chbTitular)
        Me.tbpFamiliar.Controls.Add(Me.pnlGrupoFamiliar)
        Me.tbpFamiliar.Controls.Add(Me.pnlTitular)
        Me.tbpFamiliar.Location = New System.Drawing.Point(4, 22)
        Me.tbpFamiliar.Name = "tbpFamiliar"
        Me.tbpFamiliar.Size = New System.Drawing.Size(839, 407)
        Me.tbpFamiliar.TabIndex = 6
        Me.tbpFamiliar.Text = "Grupo Familiar"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbImprimirCredencial})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(839, 31)
        Me.ToolStrip2.TabIndex = 46
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbImprimirCredencial
        '
        Me.tsbImprimirCredencial.Image = My.Resources.Resources.id_card2
        Me.tsbImprimirCredencial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimirCredencial.Name = "tsbImprimirCredencial"
        Me.tsbImprimirCredencial.Size = New System.Drawing.Size(122, 28)
        Me.tsbImprimirCredencial.Text = " Imprimir Carnet"
        '
        'chbTitular
        '
        Me.chbTitular.AutoSize = True
        Me.chbTitular.BindearPropiedadControl = ""
        Me.chbTitular.BindearPropiedadEntidad = ""
        Me.chbTitular.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTitular.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTitular.IsPK = False
        Me.chbTitular.IsRequired = False
        Me.chbTitular.Key = Nothing
        Me.chbTitular.LabelAsoc = Nothing
        Me.chbTitular.Location = New System.Drawing.Point(16, 32)
        Me.chbTitular.Name = "chbTitular"
        Me.chbTitular.Size = New System.Drawing.Size(55, 17)
        Me.chbTitular.TabIndex = 1
        Me.chbTitular.Text = "Titular"
        Me.chbTitular.UseVisualStyleBackColor = True
        '
        'pnlGrupoFamiliar
        '
        Me.pnlGrupoFamiliar.Controls.Add(Me.dgvGrupoFamiliar)
        Me.pnlGrupoFamiliar.Controls.Add(Me.pnlCargaGrupoFamiliar)
        Me.pnlGrupoFamiliar.Location = New System.Drawing.Point(8, 63)
        Me.pnlGrupoFamiliar.Name = "pnlGrupoFamiliar"
        Me.pnlGrupoFamiliar.Size = New System.Drawing.Size(828, 337)
        Me.pnlGrupoFamiliar.TabIndex = 45
        '
        'dgvGrupoFamiliar
        '
        Me.dgvGrupoFamiliar.AllowUserToAddRows = False
        Me.dgvGrupoFamiliar.AllowUserToDeleteRows = False
        Me.dgvGrupoFamiliar.AllowUserToResizeColumns = False
        Me.dgvGrupoFamiliar.AllowUserToResizeRows = False
        Me.dgvGrupoFamiliar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvGrupoFamiliar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvGrupoFamiliar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGrupoFamiliar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGrupoFamiliar.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvGrupoFamiliar.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvGrupoFamiliar.Location = New System.Drawing.Point(3, 46)
        Me.dgvGrupoFamiliar.Name = "dgvGrupoFamiliar"
        Me.dgvGrupoFamiliar.ReadOnly = True
        Me.dgvGrupoFamiliar.RowHeadersVisible = False
        Me.dgvGrupoFamiliar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvGrupoFamiliar.Size = New System.Drawing.Size(822, 288)
        Me.dgvGrupoFamiliar.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "IdSocio"
        Me.DataGridViewTextBoxColumn1.HeaderText = "IdSocio"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CodigoSocio"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Codigo Socio"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "TipoDocSocio"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tipo Doc."
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 90
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "NroDocSocio"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Nro Doc"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 90
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "NombreSocio"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Nombre Socio"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'pnlCargaGrupoFamiliar
        '
        Me.pnlCargaGrupoFamiliar.Controls.Add(Me.bscCodigoGrupoFamiliar)
        Me.pnlCargaGrupoFamiliar.Controls.Add(Me.bscNombreGrupoFamiliar)
        Me.pnlCargaGrupoFamiliar.Controls.Add(Me.lblGrupoFamiliar)
        Me.pnlCargaGrupoFamiliar.Controls.Add(Me.btnInsertarGrupoFamiliar)
        Me.pnlCargaGrupoFamiliar.Controls.Add(Me.btnBorrarGrupoFamiliar)
        Me.pnlCargaGrupoFamiliar.Controls.Add(Me.btnLimpiarGrupoFamiliar)
        Me.pnlCargaGrupoFamiliar.Controls.Add(Me.Button1)
        Me.pnlCargaGrupoFamiliar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlCargaGrupoFamiliar.Location = New System.Drawing.Point(0, 0)
        Me.pnlCargaGrupoFamiliar.Name = "pnlCargaGrupoFamiliar"
        Me.pnlCargaGrupoFamiliar.Size = New System.Drawing.Size(828, 44)
        Me.pnlCargaGrupoFamiliar.TabIndex = 0
        '
        'bscCodigoGrupoFamiliar
        '
        Me.bscCodigoGrupoFamiliar.ActivarFiltroEnGrilla = True
        Me.bscCodigoGrupoFamiliar.BindearPropiedadControl = Nothing
        Me.bscCodigoGrupoFamiliar.BindearPropiedadEntidad = Nothing
        Me.bscCodigoGrupoFamiliar.ConfigBuscador = Nothing
        Me.bscCodigoGrupoFamiliar.Datos = Nothing
        Me.bscCodigoGrupoFamiliar.FilaDevuelta = Nothing
        Me.bscCodigoGrupoFamiliar.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoGrupoFamiliar.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoGrupoFamiliar.IsDecimal = False
        Me.bscCodigoGrupoFamiliar.IsNumber = False
        Me.bscCodigoGrupoFamiliar.IsPK = False
        Me.bscCodigoGrupoFamiliar.IsRequired = False
        Me.bscCodigoGrupoFamiliar.Key = ""
        Me.bscCodigoGrupoFamiliar.LabelAsoc = Nothing
        Me.bscCodigoGrupoFamiliar.Location = New System.Drawing.Point(120, 12)
        Me.bscCodigoGrupoFamiliar.MaxLengh = "32767"
        Me.bscCodigoGrupoFamiliar.Name = "bscCodigoGrupoFamiliar"
        Me.bscCodigoGrupoFamiliar.Permitido = True
        Me.bscCodigoGrupoFamiliar.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscCodigoGrupoFamiliar.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscCodigoGrupoFamiliar.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscCodigoGrupoFamiliar.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscCodigoGrupoFamiliar.Selecciono = False
        Me.bscCodigoGrupoFamiliar.Size = New System.Drawing.Size(107, 20)
        Me.bscCodigoGrupoFamiliar.TabIndex = 2
        '
        'bscNombreGrupoFamiliar
        '
        Me.bscNombreGrupoFamiliar.ActivarFiltroEnGrilla = True
        Me.bscNombreGrupoFamiliar.BindearPropiedadControl = Nothing
        Me.bscNombreGrupoFamiliar.BindearPropiedadEntidad = Nothing
        Me.bscNombreGrupoFamiliar.ConfigBuscador = Nothing
        Me.bscNombreGrupoFamiliar.Datos = Nothing
        Me.bscNombreGrupoFamiliar.FilaDevuelta = Nothing
        Me.bscNombreGrupoFamiliar.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreGrupoFamiliar.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreGrupoFamiliar.IsDecimal = False
        Me.bscNombreGrupoFamiliar.IsNumber = False
        Me.bscNombreGrupoFamiliar.IsPK = False
        Me.bscNombreGrupoFamiliar.IsRequired = False
        Me.bscNombreGrupoFamiliar.Key = ""
        Me.bscNombreGrupoFamiliar.LabelAsoc = Nothing
        Me.bscNombreGrupoFamiliar.Location = New System.Drawing.Point(233, 12)
        Me.bscNombreGrupoFamiliar.MaxLengh = "32767"
        Me.bscNombreGrupoFamiliar.Name = "bscNombreGrupoFamiliar"
        Me.bscNombreGrupoFamiliar.Permitido = True
        Me.bscNombreGrupoFamiliar.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscNombreGrupoFamiliar.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscNombreGrupoFamiliar.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscNombreGrupoFamiliar.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscNombreGrupoFamiliar.Selecciono = False
        Me.bscNombreGrupoFamiliar.Size = New System.Drawing.Size(308, 20)
        Me.bscNombreGrupoFamiliar.TabIndex = 3
        '
        'lblGrupoFamiliar
        '
        Me.lblGrupoFamiliar.AutoSize = True
        Me.lblGrupoFamiliar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGrupoFamiliar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblGrupoFamiliar.LabelAsoc = Nothing
        Me.lblGrupoFamiliar.Location = New System.Drawing.Point(40, 14)
        Me.lblGrupoFamiliar.Name = "lblGrupoFamiliar"
        Me.lblGrupoFamiliar.Size = New System.Drawing.Size(74, 13)
        Me.lblGrupoFamiliar.TabIndex = 1
        Me.lblGrupoFamiliar.Text = "Grupo Familiar"
        '
        'btnInsertarGrupoFamiliar
        '
        Me.btnInsertarGrupoFamiliar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.btnInsertarGrupoFamiliar.Image = CType(resources.GetObject("btnInsertarGrupoFamiliar.Image"), System.Drawing.Image)
        Me.btnInsertarGrupoFamiliar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnInsertarGrupoFamiliar.Location = New System.Drawing.Point(547, 3)
        Me.btnInsertarGrupoFamiliar.Name = "btnInsertarGrupoFamiliar"
        Me.btnInsertarGrupoFamiliar.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertarGrupoFamiliar.TabIndex = 4
        Me.btnInsertarGrupoFamiliar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertarGrupoFamiliar.UseVisualStyleBackColor = True
        '
        'btnBorrarGrupoFamiliar
        '
        Me.btnBorrarGrupoFamiliar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
        Me.btnBorrarGrupoFamiliar.Image = CType(resources.GetObject("btnBorrarGrupoFamiliar.Image"), System.Drawing.Image)
        Me.btnBorrarGrupoFamiliar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnBorrarGrupoFamiliar.Location = New System.Drawing.Point(588, 3)
        Me.btnBorrarGrupoFamiliar.Name = "btnBorrarGrupoFamiliar"
        Me.btnBorrarGrupoFamiliar.Size = New System.Drawing.Size(37, 37)
        Me.btnBorrarGrupoFamiliar.TabIndex = 5
        Me.btnBorrarGrupoFamiliar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBorrarGrupoFamiliar.UseVisualStyleBackColor = True
        '
        'btnLimpiarGrupoFamiliar
        '
        Me.btnLimpiarGrupoFamiliar.Image = CType(resources.GetObject("btnLimpiarGrupoFamiliar.Image"), System.Drawing.Image)
        Me.btnLimpiarGrupoFamiliar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLimpiarGrupoFamiliar.Location = New System.Drawing.Point(7, 6)
        Me.btnLimpiarGrupoFamiliar.Name = "btnLimpiarGrupoFamiliar"
        Me.btnLimpiarGrupoFamiliar.Size = New System.Drawing.Size(30, 30)
        Me.btnLimpiarGrupoFamiliar.TabIndex = 0
        Me.btnLimpiarGrupoFamiliar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnLimpiarGrupoFamiliar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(875, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 20)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Consultar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pnlTitular
        '
        Me.pnlTitular.Controls.Add(Me.bscCodigoTitular)
        Me.pnlTitular.Controls.Add(Me.bscNombreTitular)
        Me.pnlTitular.Enabled = False
        Me.pnlTitular.Location = New System.Drawing.Point(8, 26)
        Me.pnlTitular.Name = "pnlTitular"
        Me.pnlTitular.Size = New System.Drawing.Size(510, 31)
        Me.pnlTitular.TabIndex = 0
        '
        'bscCodigoTitular
        '
        Me.bscCodigoTitular.ActivarFiltroEnGrilla = True
        Me.bscCodigoTitular.BindearPropiedadControl = Nothing
        Me.bscCodigoTitular.BindearPropiedadEntidad = Nothing
        Me.bscCodigoTitular.ConfigBuscador = Nothing
        Me.bscCodigoTitular.Datos = Nothing
        Me.bscCodigoTitular.FilaDevuelta = Nothing
        Me.bscCodigoTitular.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoTitular.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoTitular.IsDecimal = False
        Me.bscCodigoTitular.IsNumber = False
        Me.bscCodigoTitular.IsPK = False
        Me.bscCodigoTitular.IsRequired = False
        Me.bscCodigoTitular.Key = ""
        Me.bscCodigoTitular.LabelAsoc = Nothing
        Me.bscCodigoTitular.Location = New System.Drawing.Point(68, 5)
        Me.bscCodigoTitular.MaxLengh = "32767"
        Me.bscCodigoTitular.Name = "bscCodigoTitular"
        Me.bscCodigoTitular.Permitido = True
        Me.bscCodigoTitular.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscCodigoTitular.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscCodigoTitular.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscCodigoTitular.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscCodigoTitular.Selecciono = False
        Me.bscCodigoTitular.Size = New System.Drawing.Size(107, 20)
        Me.bscCodigoTitular.TabIndex = 0
        '
        'bscNombreTitular
        '
        Me.bscNombreTitular.ActivarFiltroEnGrilla = True
        Me.bscNombreTitular.BindearPropiedadControl = Nothing
        Me.bscNombreTitular.BindearPropiedadEntidad = Nothing
        Me.bscNombreTitular.ConfigBuscador = Nothing
        Me.bscNombreTitular.Datos = Nothing
        Me.bscNombreTitular.FilaDevuelta = Nothing
        Me.bscNombreTitular.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreTitular.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreTitular.IsDecimal = False
        Me.bscNombreTitular.IsNumber = False
        Me.bscNombreTitular.IsPK = False
        Me.bscNombreTitular.IsRequired = False
        Me.bscNombreTitular.Key = ""
        Me.bscNombreTitular.LabelAsoc = Nothing
        Me.bscNombreTitular.Location = New System.Drawing.Point(181, 5)
        Me.bscNombreTitular.MaxLengh = "32767"
        Me.bscNombreTitular.Name = "bscNombreTitular"
        Me.bscNombreTitular.Permitido = True
        Me.bscNombreTitular.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscNombreTitular.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscNombreTitular.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscNombreTitular.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscNombreTitular.Selecciono = False
        Me.bscNombreTitular.Size = New System.Drawing.Size(328, 20)
        Me.bscNombreTitular.TabIndex = 1
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg"
        '
        'SociosDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(863, 543)
        Me.Controls.Add(Me.txtCodigoSocio)
        Me.Controls.Add(Me.lblNroDoc)
        Me.Controls.Add(Me.lblNombre)
        Me.Controls.Add(Me.txtNombreSocio)
        Me.Controls.Add(Me.tbcDetalle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SociosDetalle"
        Me.Text = "Socio"
        Me.Controls.SetChildIndex(Me.tbcDetalle, 0)
        Me.Controls.SetChildIndex(Me.txtNombreSocio, 0)
        Me.Controls.SetChildIndex(Me.lblNombre, 0)
        Me.Controls.SetChildIndex(Me.lblNroDoc, 0)
        Me.Controls.SetChildIndex(Me.txtCodigoSocio, 0)
        Me.Controls.SetChildIndex(Me.btnAplicar, 0)
        Me.Controls.SetChildIndex(Me.btnCopiar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.tbcDetalle.ResumeLayout(False)
        Me.tbpDatos.ResumeLayout(False)
        Me.tbpDatos.PerformLayout()
        Me.grbDebitoDirecto.ResumeLayout(False)
        Me.grbDebitoDirecto.PerformLayout()
        Me.grbCategorias.ResumeLayout(False)
        Me.grbCategorias.PerformLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpFoto.ResumeLayout(False)
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpOtros.ResumeLayout(False)
        Me.tbpOtros.PerformLayout()
        Me.tbpFamiliar.ResumeLayout(False)
        Me.tbpFamiliar.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.pnlGrupoFamiliar.ResumeLayout(False)
        CType(Me.dgvGrupoFamiliar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCargaGrupoFamiliar.ResumeLayout(False)
        Me.pnlCargaGrupoFamiliar.PerformLayout()
        Me.pnlTitular.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
