Imports Brivitia.Entidades
Imports Brivitia.CysaBex.Cliente
Imports Brivitia.CysaBex.Entidades
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Brivitia.Reglas

Partial Public Class ClientesDetalle
    Inherits BaseDetalle

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grbUbicacion = New System.Windows.Forms.GroupBox()
        Me.txtClaveWeb = New Brivitia.Controles.TextBox()
        Me.lblClaveWeb = New Brivitia.Controles.Label()
        Me.txtFacebook = New Brivitia.Controles.TextBox()
        Me.lblFacebook = New Brivitia.Controles.Label()
        Me.bscCodigoLocalidad = New Brivitia.Controles.Buscador()
        Me.lnkLocalidad = New Brivitia.Controles.LinkLabel()
        Me.txtDireccion = New Brivitia.Controles.TextBox()
        Me.lblDireccion = New Brivitia.Controles.Label()
        Me.bscNombreLocalidad = New Brivitia.Controles.Buscador()
        Me.txtTelefono = New Brivitia.Controles.TextBox()
        Me.lblTelefono = New Brivitia.Controles.Label()
        Me.txtCorreoElectronico = New Brivitia.Controles.TextBox()
        Me.lblCorreoElectronico = New Brivitia.Controles.Label()
        Me.txtCelular = New Brivitia.Controles.TextBox()
        Me.lblCelular = New Brivitia.Controles.Label()
        Me.grbDatosPersonales = New System.Windows.Forms.GroupBox()
        Me.cmbTarTarjeta = New Brivitia.Controles.ComboBox()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.txtNroTarjeta = New Brivitia.Controles.TextBox()
        Me.lblNumeroCuentaBancaria = New Brivitia.Controles.Label()
        Me.txtNivelAutorizacion = New Brivitia.Controles.TextBox()
        Me.lblNivelAutorizacion = New Brivitia.Controles.Label()
        Me.bscCodigoClienteCtaCte = New Brivitia.Controles.Buscador()
        Me.lblCodigoCliente = New Brivitia.Controles.Label()
        Me.chkCuentaBancariaGroup = New System.Windows.Forms.CheckBox()
        Me.Label4 = New Brivitia.Controles.Label()
        Me.bscNombreClienteCtaCte = New Brivitia.Controles.Buscador()
        Me.lblNombre = New Brivitia.Controles.Label()
        Me.chbClienteCtaCte = New Brivitia.Controles.CheckBox()
        Me.Label5 = New Brivitia.Controles.Label()
        Me.lblCobrador = New Brivitia.Controles.Label()
        Me.cboCobrador = New Brivitia.Controles.ComboBox()
        Me.grbCuentaBancaria = New System.Windows.Forms.GroupBox()
        Me.Label6 = New Brivitia.Controles.Label()
        Me.txtCuitCtaBancaria = New Brivitia.Controles.TextBox()
        Me.txtNumeroCuentaBancaria = New Brivitia.Controles.TextBox()
        Me.cmbCuentaBancariaClase = New Brivitia.Controles.ComboBox()
        Me.lblCuentaBancariaClase = New Brivitia.Controles.Label()
        Me.txtCBU = New Brivitia.Controles.TextBox()
        Me.lblCBU = New Brivitia.Controles.Label()
        Me.cmbBanco = New Brivitia.Controles.ComboBox()
        Me.lblBanco = New Brivitia.Controles.Label()
        Me.lblSaldoAcciones = New Brivitia.Controles.Label()
        Me.txtSaldoAcciones = New Brivitia.Controles.TextBox()
        Me.lblAccionesAdquiridas = New Brivitia.Controles.Label()
        Me.txtAccionesAdquiridas = New Brivitia.Controles.TextBox()
        Me.txtEstado = New Brivitia.Controles.TextBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.lblCamasAsignadas = New Brivitia.Controles.Label()
        Me.txtCamasAsignadas = New Brivitia.Controles.TextBox()
        Me.optTPJuridica = New System.Windows.Forms.RadioButton()
        Me.lblOrden = New System.Windows.Forms.Label()
        Me.optTPFisica = New System.Windows.Forms.RadioButton()
        Me.dtpFechaFirmaMandato = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaFirmaMandato = New Brivitia.Controles.Label()
        Me.dtpFechaAlta = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaAlta = New Brivitia.Controles.Label()
        Me.cmbCategorias = New Brivitia.Controles.ComboBox()
        Me.lblCategoria = New Brivitia.Controles.Label()
        Me.txtNombre = New Brivitia.Controles.TextBox()
        Me.imgIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.tbcDetalle = New System.Windows.Forms.TabControl()
        Me.tbpDatos = New System.Windows.Forms.TabPage()
        Me.grpContabilidad = New System.Windows.Forms.GroupBox()
        Me.UcCuentas1 = New Brivitia.Win.ucCuentas()
        Me.chkMantenerAbierta = New System.Windows.Forms.CheckBox()
        Me.tbpTPFisica = New System.Windows.Forms.TabPage()
        Me.grbTPFisica = New System.Windows.Forms.GroupBox()
        Me.lblCuitTPFisica = New Brivitia.Controles.Label()
        Me.txtCuitTPFisica = New Brivitia.Controles.TextBox()
        Me.grbConyuge = New System.Windows.Forms.GroupBox()
        Me.bscCodigoClienteConyuge = New Brivitia.Controles.Buscador()
        Me.lblCodigoClienteConyuge = New Brivitia.Controles.Label()
        Me.bscNombreClienteConyuge = New Brivitia.Controles.Buscador()
        Me.lblNombreClienteConyuge = New Brivitia.Controles.Label()
        Me.chbClienteConyuge = New System.Windows.Forms.CheckBox()
        Me.cmbNacionalidad = New Brivitia.Controles.ComboBox()
        Me.lblNacionalidad = New Brivitia.Controles.Label()
        Me.cmbEstadoCivil = New Brivitia.Controles.ComboBox()
        Me.lblEstadoCivil = New Brivitia.Controles.Label()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.txtNroDoc = New Brivitia.Controles.TextBox()
        Me.dtpFechaNacimiento = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaNacimiento = New Brivitia.Controles.Label()
        Me.txtApellidoMaterno = New Brivitia.Controles.TextBox()
        Me.lblApellidoMaterno = New Brivitia.Controles.Label()
        Me.tbpTPJuridica = New System.Windows.Forms.TabPage()
        Me.grbTPJuridica = New System.Windows.Forms.GroupBox()
        Me.dtpFechaDesignacionGerente = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaDesignacionGerente = New Brivitia.Controles.Label()
        Me.dtpFechaContratoSocial = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaContratoSocial = New Brivitia.Controles.Label()
        Me.dtpFechaPoder = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaPoder = New Brivitia.Controles.Label()
        Me.dtpFechaActaDistribucionCargos = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaActaDistribucionCargos = New Brivitia.Controles.Label()
        Me.dtpFechaEstatudo = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaEstatudo = New Brivitia.Controles.Label()
        Me.lblCuitTPJuridica = New Brivitia.Controles.Label()
        Me.txtCuitTPJuridica = New Brivitia.Controles.TextBox()
        Me.dtpFechaInicioActidades = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaInicioActidades = New Brivitia.Controles.Label()
        Me.cmbTipoSociedad = New Brivitia.Controles.ComboBox()
        Me.lblTipoSociedad = New Brivitia.Controles.Label()
        Me.txtNombreDeFantasia = New Brivitia.Controles.TextBox()
        Me.lblNombreDeFantasia = New Brivitia.Controles.Label()
        Me.cmbCategoriaFiscal = New Brivitia.Controles.ComboBox()
        Me.lblCategoriaFiscal = New Brivitia.Controles.Label()
        Me.tbpUbicacion = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtDireccion0 = New Brivitia.Controles.TextBox()
        Me.lblDireccion0 = New Brivitia.Controles.Label()
        Me.bscNombreLocalidad0 = New Brivitia.Controles.Buscador()
        Me.lnkLocalidad0 = New Brivitia.Controles.LinkLabel()
        Me.bscCodigoLocalidad0 = New Brivitia.Controles.Buscador()
        Me.tbpImpuestos = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gpbTiposDeExension = New System.Windows.Forms.GroupBox()
        Me.cmbTiposDeExension = New Brivitia.Controles.ComboBox()
        Me.lblTipoDeExension = New Brivitia.Controles.Label()
        Me.TextBox3 = New Brivitia.Controles.TextBox()
        Me.lblExensionNumeroCertificadoPropio = New Brivitia.Controles.Label()
        Me.txtExencionNumeroCertificado = New Brivitia.Controles.TextBox()
        Me.lblExencionNumeroCertificado = New Brivitia.Controles.Label()
        Me.lblExensionAnio = New Brivitia.Controles.Label()
        Me.txtExensionAnio = New Brivitia.Controles.TextBox()
        Me.gpbActividades = New System.Windows.Forms.GroupBox()
        Me.btnRefresh = New Brivitia.Controles.Button()
        Me.bscActividades = New Brivitia.Controles.Buscador()
        Me.lblProvincia = New Brivitia.Controles.Label()
        Me.dgvDetalle = New Brivitia.Controles.DataGridView()
        Me.IdCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreProvincia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreActividad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Porcentaje = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmbProvincia = New Brivitia.Controles.ComboBox()
        Me.btnInsertar = New Brivitia.Controles.Button()
        Me.txtPorcentaje = New Brivitia.Controles.TextBox()
        Me.lblDescuentoRecargoPorc1 = New Brivitia.Controles.Label()
        Me.btnEliminar = New Brivitia.Controles.Button()
        Me.lblActividad = New Brivitia.Controles.Label()
        Me.rbtConvMultilateral = New Brivitia.Controles.RadioButton()
        Me.rbtLocal = New Brivitia.Controles.RadioButton()
        Me.chbInscriptoIB = New Brivitia.Controles.CheckBox()
        Me.cmbCondicionIngresosBrutos = New Brivitia.Controles.ComboBox()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.cmbCondicionGanancias = New Brivitia.Controles.ComboBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.txtIngresosBrutos = New Brivitia.Controles.TextBox()
        Me.lblIngresosBrutos = New Brivitia.Controles.Label()
        Me.tbpOtros = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtSiMovilClave = New Brivitia.Controles.TextBox()
        Me.lblSiMovilClave = New Brivitia.Controles.Label()
        Me.txtSiMovilIdUsuario = New Brivitia.Controles.TextBox()
        Me.lblSiMovilIdUsuario = New Brivitia.Controles.Label()
        Me.grbOtros = New System.Windows.Forms.GroupBox()
        Me.lblCuentaCaracteres = New Brivitia.Controles.Label()
        Me.txtIdentificacionCredencial = New Brivitia.Controles.TextBox()
        Me.lblIdentificacionCredencial = New Brivitia.Controles.Label()
        Me.dtpFechaVtoCarnet = New Brivitia.Controles.DateTimePicker()
        Me.Label7 = New Brivitia.Controles.Label()
        Me.chbComprobanteFacturacion = New Brivitia.Controles.CheckBox()
        Me.cmbTiposComprobantes = New Brivitia.Controles.ComboBox()
        Me.lblNumeroCarnet = New Brivitia.Controles.Label()
        Me.txtNumeroCarnet = New Brivitia.Controles.TextBox()
        Me.cmbTipoTimonel = New Brivitia.Controles.ComboBox()
        Me.lblTipoTimonel = New Brivitia.Controles.Label()
        Me.chbTimonel = New Brivitia.Controles.CheckBox()
        Me.txtNotificacion = New Brivitia.Controles.TextBox()
        Me.lblNotificacion = New Brivitia.Controles.Label()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.lblObservacion = New Brivitia.Controles.Label()
        Me.tbpFoto = New System.Windows.Forms.TabPage()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.tsbImprimirCredencial = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dtpFechaVtoCredencial = New Brivitia.Controles.DateTimePicker()
        Me.chbFechaVtoCredencial = New Brivitia.Controles.CheckBox()
        Me.pcbFoto = New System.Windows.Forms.PictureBox()
        Me.btnLimpiarImagen = New Brivitia.Controles.Button()
        Me.btnBuscarImagen = New Brivitia.Controles.Button()
        Me.tbpEmbarcacion = New System.Windows.Forms.TabPage()
        Me.tspMenuEmbarcaciones = New System.Windows.Forms.ToolStrip()
        Me.tsbAgregarEmbarcacion = New System.Windows.Forms.ToolStripButton()
        Me.tsbEliminarEmbarcacion = New System.Windows.Forms.ToolStripButton()
        Me.dgvEmbarcaciones = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tbpAccion = New System.Windows.Forms.TabPage()
        Me.tspMenuAcciones = New System.Windows.Forms.ToolStrip()
        Me.tsbAgregarAccion = New System.Windows.Forms.ToolStripButton()
        Me.tsbEliminarAccion = New System.Windows.Forms.ToolStripButton()
        Me.dgvAcciones = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.tbpCama = New System.Windows.Forms.TabPage()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbAgregarCama = New System.Windows.Forms.ToolStripButton()
        Me.tsbEliminarCama = New System.Windows.Forms.ToolStripButton()
        Me.dgvCamas = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.grbClave = New System.Windows.Forms.GroupBox()
        Me.chbActivo = New Brivitia.Controles.CheckBox()
        Me.txtCodigoCliente = New Brivitia.Controles.TextBox()
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
        Me.chbEsClienteGenerico = New Brivitia.Controles.CheckBox()
        Me.chbRecibeNotificaciones = New Brivitia.Controles.CheckBox()
        Me.chbPublicarEnWeb = New Brivitia.Controles.CheckBox()
        Me.grbUbicacion.SuspendLayout
        Me.grbDatosPersonales.SuspendLayout
        Me.grbCuentaBancaria.SuspendLayout
        Me.tbcDetalle.SuspendLayout
        Me.tbpDatos.SuspendLayout
        Me.grpContabilidad.SuspendLayout
        Me.tbpTPFisica.SuspendLayout
        Me.grbTPFisica.SuspendLayout
        Me.grbConyuge.SuspendLayout
        Me.tbpTPJuridica.SuspendLayout
        Me.grbTPJuridica.SuspendLayout
        Me.tbpUbicacion.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.tbpImpuestos.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.gpbTiposDeExension.SuspendLayout
        Me.gpbActividades.SuspendLayout
        CType(Me.dgvDetalle,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tbpOtros.SuspendLayout
        Me.GroupBox6.SuspendLayout
        Me.grbOtros.SuspendLayout
        Me.tbpFoto.SuspendLayout
        Me.ToolStrip2.SuspendLayout
        Me.Panel1.SuspendLayout
        CType(Me.pcbFoto,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tbpEmbarcacion.SuspendLayout
        Me.tspMenuEmbarcaciones.SuspendLayout
        CType(Me.dgvEmbarcaciones,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tbpAccion.SuspendLayout
        Me.tspMenuAcciones.SuspendLayout
        CType(Me.dgvAcciones,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tbpCama.SuspendLayout
        Me.ToolStrip1.SuspendLayout
        CType(Me.dgvCamas,System.ComponentModel.ISupportInitialize).BeginInit
        Me.grbClave.SuspendLayout
        Me.SuspendLayout
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(451, 501)
        Me.btnAceptar.TabIndex = 5
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(547, 501)
        Me.btnCancelar.TabIndex = 6
        '
        'grbUbicacion
        '
        Me.grbUbicacion.Controls.Add(Me.txtClaveWeb)
        Me.grbUbicacion.Controls.Add(Me.lblClaveWeb)
        Me.grbUbicacion.Controls.Add(Me.txtFacebook)
        Me.grbUbicacion.Controls.Add(Me.lblFacebook)
        Me.grbUbicacion.Controls.Add(Me.bscCodigoLocalidad)
        Me.grbUbicacion.Controls.Add(Me.lnkLocalidad)
        Me.grbUbicacion.Controls.Add(Me.txtDireccion)
        Me.grbUbicacion.Controls.Add(Me.lblDireccion)
        Me.grbUbicacion.Controls.Add(Me.bscNombreLocalidad)
        Me.grbUbicacion.Controls.Add(Me.txtTelefono)
        Me.grbUbicacion.Controls.Add(Me.lblTelefono)
        Me.grbUbicacion.Controls.Add(Me.txtCorreoElectronico)
        Me.grbUbicacion.Controls.Add(Me.lblCorreoElectronico)
        Me.grbUbicacion.Controls.Add(Me.txtCelular)
        Me.grbUbicacion.Controls.Add(Me.lblCelular)
        Me.grbUbicacion.Location = New System.Drawing.Point(6, 6)
        Me.grbUbicacion.Name = "grbUbicacion"
        Me.grbUbicacion.Size = New System.Drawing.Size(605, 204)
        Me.grbUbicacion.TabIndex = 0
        Me.grbUbicacion.TabStop = false
        Me.grbUbicacion.Text = "Domicilio Fiscal"
        '
        'txtClaveWeb
        '
        Me.txtClaveWeb.BindearPropiedadControl = "Text"
        Me.txtClaveWeb.BindearPropiedadEntidad = "ClaveWeb"
        Me.txtClaveWeb.ForeColorFocus = System.Drawing.Color.Red
        Me.txtClaveWeb.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtClaveWeb.Formato = ""
        Me.txtClaveWeb.IsDecimal = false
        Me.txtClaveWeb.IsNumber = false
        Me.txtClaveWeb.IsPK = false
        Me.txtClaveWeb.IsRequired = false
        Me.txtClaveWeb.Key = Nothing
        Me.txtClaveWeb.LabelAsoc = Me.lblClaveWeb
        Me.txtClaveWeb.Location = New System.Drawing.Point(65, 172)
        Me.txtClaveWeb.MaxLength = 50
        Me.txtClaveWeb.Name = "txtClaveWeb"
        Me.txtClaveWeb.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveWeb.Size = New System.Drawing.Size(133, 20)
        Me.txtClaveWeb.TabIndex = 14
        '
        'lblClaveWeb
        '
        Me.lblClaveWeb.AutoSize = true
        Me.lblClaveWeb.LabelAsoc = Nothing
        Me.lblClaveWeb.Location = New System.Drawing.Point(6, 176)
        Me.lblClaveWeb.Name = "lblClaveWeb"
        Me.lblClaveWeb.Size = New System.Drawing.Size(60, 13)
        Me.lblClaveWeb.TabIndex = 13
        Me.lblClaveWeb.Text = "Clave Web"
        '
        'txtFacebook
        '
        Me.txtFacebook.BindearPropiedadControl = ""
        Me.txtFacebook.BindearPropiedadEntidad = ""
        Me.txtFacebook.ForeColorFocus = System.Drawing.Color.Red
        Me.txtFacebook.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtFacebook.Formato = ""
        Me.txtFacebook.IsDecimal = false
        Me.txtFacebook.IsNumber = false
        Me.txtFacebook.IsPK = false
        Me.txtFacebook.IsRequired = false
        Me.txtFacebook.Key = Nothing
        Me.txtFacebook.LabelAsoc = Me.lblFacebook
        Me.txtFacebook.Location = New System.Drawing.Point(65, 146)
        Me.txtFacebook.MaxLength = 100
        Me.txtFacebook.Name = "txtFacebook"
        Me.txtFacebook.Size = New System.Drawing.Size(472, 20)
        Me.txtFacebook.TabIndex = 12
        '
        'lblFacebook
        '
        Me.lblFacebook.AutoSize = true
        Me.lblFacebook.LabelAsoc = Nothing
        Me.lblFacebook.Location = New System.Drawing.Point(6, 150)
        Me.lblFacebook.Name = "lblFacebook"
        Me.lblFacebook.Size = New System.Drawing.Size(55, 13)
        Me.lblFacebook.TabIndex = 11
        Me.lblFacebook.Text = "Facebook"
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
        Me.bscCodigoLocalidad.IsDecimal = false
        Me.bscCodigoLocalidad.IsNumber = false
        Me.bscCodigoLocalidad.IsPK = false
        Me.bscCodigoLocalidad.IsRequired = false
        Me.bscCodigoLocalidad.Key = ""
        Me.bscCodigoLocalidad.LabelAsoc = Nothing
        Me.bscCodigoLocalidad.Location = New System.Drawing.Point(65, 43)
        Me.bscCodigoLocalidad.MaxLengh = "32767"
        Me.bscCodigoLocalidad.Name = "bscCodigoLocalidad"
        Me.bscCodigoLocalidad.Permitido = true
        Me.bscCodigoLocalidad.Selecciono = false
        Me.bscCodigoLocalidad.Size = New System.Drawing.Size(85, 20)
        Me.bscCodigoLocalidad.TabIndex = 3
        Me.bscCodigoLocalidad.Titulo = Nothing
        '
        'lnkLocalidad
        '
        Me.lnkLocalidad.AutoSize = true
        Me.lnkLocalidad.Location = New System.Drawing.Point(6, 47)
        Me.lnkLocalidad.Name = "lnkLocalidad"
        Me.lnkLocalidad.Size = New System.Drawing.Size(53, 13)
        Me.lnkLocalidad.TabIndex = 2
        Me.lnkLocalidad.TabStop = true
        Me.lnkLocalidad.Text = "Localidad"
        '
        'txtDireccion
        '
        Me.txtDireccion.BindearPropiedadControl = "Text"
        Me.txtDireccion.BindearPropiedadEntidad = "Direccion"
        Me.txtDireccion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDireccion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDireccion.Formato = ""
        Me.txtDireccion.IsDecimal = false
        Me.txtDireccion.IsNumber = false
        Me.txtDireccion.IsPK = false
        Me.txtDireccion.IsRequired = true
        Me.txtDireccion.Key = ""
        Me.txtDireccion.LabelAsoc = Me.lblDireccion
        Me.txtDireccion.Location = New System.Drawing.Point(65, 17)
        Me.txtDireccion.MaxLength = 100
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(472, 20)
        Me.txtDireccion.TabIndex = 0
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = true
        Me.lblDireccion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDireccion.LabelAsoc = Nothing
        Me.lblDireccion.Location = New System.Drawing.Point(6, 21)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(52, 13)
        Me.lblDireccion.TabIndex = 1
        Me.lblDireccion.Text = "Direccion"
        '
        'bscNombreLocalidad
        '
        Me.bscNombreLocalidad.AyudaAncho = 608
        Me.bscNombreLocalidad.BindearPropiedadControl = ""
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
        Me.bscNombreLocalidad.IsDecimal = false
        Me.bscNombreLocalidad.IsNumber = false
        Me.bscNombreLocalidad.IsPK = false
        Me.bscNombreLocalidad.IsRequired = false
        Me.bscNombreLocalidad.Key = ""
        Me.bscNombreLocalidad.LabelAsoc = Nothing
        Me.bscNombreLocalidad.Location = New System.Drawing.Point(155, 43)
        Me.bscNombreLocalidad.MaxLengh = "32767"
        Me.bscNombreLocalidad.Name = "bscNombreLocalidad"
        Me.bscNombreLocalidad.Permitido = true
        Me.bscNombreLocalidad.Selecciono = false
        Me.bscNombreLocalidad.Size = New System.Drawing.Size(300, 20)
        Me.bscNombreLocalidad.TabIndex = 4
        Me.bscNombreLocalidad.Titulo = Nothing
        '
        'txtTelefono
        '
        Me.txtTelefono.BindearPropiedadControl = "Text"
        Me.txtTelefono.BindearPropiedadEntidad = "Telefono"
        Me.txtTelefono.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTelefono.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTelefono.Formato = ""
        Me.txtTelefono.IsDecimal = false
        Me.txtTelefono.IsNumber = false
        Me.txtTelefono.IsPK = false
        Me.txtTelefono.IsRequired = false
        Me.txtTelefono.Key = Nothing
        Me.txtTelefono.LabelAsoc = Me.lblTelefono
        Me.txtTelefono.Location = New System.Drawing.Point(65, 69)
        Me.txtTelefono.MaxLength = 100
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(472, 20)
        Me.txtTelefono.TabIndex = 6
        '
        'lblTelefono
        '
        Me.lblTelefono.AutoSize = true
        Me.lblTelefono.LabelAsoc = Nothing
        Me.lblTelefono.Location = New System.Drawing.Point(6, 73)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono.TabIndex = 5
        Me.lblTelefono.Text = "Telefono"
        '
        'txtCorreoElectronico
        '
        Me.txtCorreoElectronico.BindearPropiedadControl = "Text"
        Me.txtCorreoElectronico.BindearPropiedadEntidad = "CorreoElectronico"
        Me.txtCorreoElectronico.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCorreoElectronico.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCorreoElectronico.Formato = ""
        Me.txtCorreoElectronico.IsDecimal = false
        Me.txtCorreoElectronico.IsNumber = false
        Me.txtCorreoElectronico.IsPK = false
        Me.txtCorreoElectronico.IsRequired = false
        Me.txtCorreoElectronico.Key = Nothing
        Me.txtCorreoElectronico.LabelAsoc = Me.lblCorreoElectronico
        Me.txtCorreoElectronico.Location = New System.Drawing.Point(65, 120)
        Me.txtCorreoElectronico.MaxLength = 100
        Me.txtCorreoElectronico.Name = "txtCorreoElectronico"
        Me.txtCorreoElectronico.Size = New System.Drawing.Size(472, 20)
        Me.txtCorreoElectronico.TabIndex = 10
        '
        'lblCorreoElectronico
        '
        Me.lblCorreoElectronico.AutoSize = true
        Me.lblCorreoElectronico.LabelAsoc = Nothing
        Me.lblCorreoElectronico.Location = New System.Drawing.Point(6, 124)
        Me.lblCorreoElectronico.Name = "lblCorreoElectronico"
        Me.lblCorreoElectronico.Size = New System.Drawing.Size(36, 13)
        Me.lblCorreoElectronico.TabIndex = 9
        Me.lblCorreoElectronico.Text = "E-Mail"
        '
        'txtCelular
        '
        Me.txtCelular.BindearPropiedadControl = "Text"
        Me.txtCelular.BindearPropiedadEntidad = "Celular"
        Me.txtCelular.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCelular.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCelular.Formato = ""
        Me.txtCelular.IsDecimal = false
        Me.txtCelular.IsNumber = false
        Me.txtCelular.IsPK = false
        Me.txtCelular.IsRequired = false
        Me.txtCelular.Key = Nothing
        Me.txtCelular.LabelAsoc = Me.lblCelular
        Me.txtCelular.Location = New System.Drawing.Point(65, 95)
        Me.txtCelular.MaxLength = 100
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.Size = New System.Drawing.Size(472, 20)
        Me.txtCelular.TabIndex = 8
        '
        'lblCelular
        '
        Me.lblCelular.AutoSize = true
        Me.lblCelular.LabelAsoc = Nothing
        Me.lblCelular.Location = New System.Drawing.Point(6, 99)
        Me.lblCelular.Name = "lblCelular"
        Me.lblCelular.Size = New System.Drawing.Size(39, 13)
        Me.lblCelular.TabIndex = 7
        Me.lblCelular.Text = "Celular"
        '
        'grbDatosPersonales
        '
        Me.grbDatosPersonales.Controls.Add(Me.cmbTarTarjeta)
        Me.grbDatosPersonales.Controls.Add(Me.Label3)
        Me.grbDatosPersonales.Controls.Add(Me.txtNroTarjeta)
        Me.grbDatosPersonales.Controls.Add(Me.txtNivelAutorizacion)
        Me.grbDatosPersonales.Controls.Add(Me.lblNivelAutorizacion)
        Me.grbDatosPersonales.Controls.Add(Me.bscCodigoClienteCtaCte)
        Me.grbDatosPersonales.Controls.Add(Me.chkCuentaBancariaGroup)
        Me.grbDatosPersonales.Controls.Add(Me.Label4)
        Me.grbDatosPersonales.Controls.Add(Me.bscNombreClienteCtaCte)
        Me.grbDatosPersonales.Controls.Add(Me.chbClienteCtaCte)
        Me.grbDatosPersonales.Controls.Add(Me.Label5)
        Me.grbDatosPersonales.Controls.Add(Me.lblCobrador)
        Me.grbDatosPersonales.Controls.Add(Me.cboCobrador)
        Me.grbDatosPersonales.Controls.Add(Me.grbCuentaBancaria)
        Me.grbDatosPersonales.Controls.Add(Me.lblSaldoAcciones)
        Me.grbDatosPersonales.Controls.Add(Me.txtSaldoAcciones)
        Me.grbDatosPersonales.Controls.Add(Me.lblAccionesAdquiridas)
        Me.grbDatosPersonales.Controls.Add(Me.txtAccionesAdquiridas)
        Me.grbDatosPersonales.Controls.Add(Me.txtEstado)
        Me.grbDatosPersonales.Controls.Add(Me.lblEstado)
        Me.grbDatosPersonales.Controls.Add(Me.lblCamasAsignadas)
        Me.grbDatosPersonales.Controls.Add(Me.txtCamasAsignadas)
        Me.grbDatosPersonales.Controls.Add(Me.optTPJuridica)
        Me.grbDatosPersonales.Controls.Add(Me.lblOrden)
        Me.grbDatosPersonales.Controls.Add(Me.optTPFisica)
        Me.grbDatosPersonales.Controls.Add(Me.dtpFechaFirmaMandato)
        Me.grbDatosPersonales.Controls.Add(Me.lblFechaFirmaMandato)
        Me.grbDatosPersonales.Controls.Add(Me.dtpFechaAlta)
        Me.grbDatosPersonales.Controls.Add(Me.lblFechaAlta)
        Me.grbDatosPersonales.Controls.Add(Me.cmbCategorias)
        Me.grbDatosPersonales.Controls.Add(Me.lblCategoria)
        Me.grbDatosPersonales.Location = New System.Drawing.Point(6, 6)
        Me.grbDatosPersonales.Name = "grbDatosPersonales"
        Me.grbDatosPersonales.Size = New System.Drawing.Size(605, 310)
        Me.grbDatosPersonales.TabIndex = 0
        Me.grbDatosPersonales.TabStop = false
        '
        'cmbTarTarjeta
        '
        Me.cmbTarTarjeta.BindearPropiedadControl = "SelectedValue"
        Me.cmbTarTarjeta.BindearPropiedadEntidad = "IdTarjeta"
        Me.cmbTarTarjeta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTarTarjeta.Enabled = false
        Me.cmbTarTarjeta.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTarTarjeta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTarTarjeta.FormattingEnabled = true
        Me.cmbTarTarjeta.IsPK = false
        Me.cmbTarTarjeta.IsRequired = false
        Me.cmbTarTarjeta.Key = Nothing
        Me.cmbTarTarjeta.LabelAsoc = Nothing
        Me.cmbTarTarjeta.Location = New System.Drawing.Point(78, 245)
        Me.cmbTarTarjeta.Name = "cmbTarTarjeta"
        Me.cmbTarTarjeta.Size = New System.Drawing.Size(150, 21)
        Me.cmbTarTarjeta.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.LabelAsoc = Nothing
        Me.Label3.Location = New System.Drawing.Point(280, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Nro. Tarjeta"
        '
        'txtNroTarjeta
        '
        Me.txtNroTarjeta.BindearPropiedadControl = "Text"
        Me.txtNroTarjeta.BindearPropiedadEntidad = "NroTarjeta"
        Me.txtNroTarjeta.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroTarjeta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroTarjeta.Formato = ""
        Me.txtNroTarjeta.IsDecimal = false
        Me.txtNroTarjeta.IsNumber = true
        Me.txtNroTarjeta.IsPK = false
        Me.txtNroTarjeta.IsRequired = false
        Me.txtNroTarjeta.Key = ""
        Me.txtNroTarjeta.LabelAsoc = Me.lblNumeroCuentaBancaria
        Me.txtNroTarjeta.Location = New System.Drawing.Point(347, 245)
        Me.txtNroTarjeta.MaxLength = 16
        Me.txtNroTarjeta.Name = "txtNroTarjeta"
        Me.txtNroTarjeta.Size = New System.Drawing.Size(181, 20)
        Me.txtNroTarjeta.TabIndex = 25
        '
        'lblNumeroCuentaBancaria
        '
        Me.lblNumeroCuentaBancaria.AutoSize = true
        Me.lblNumeroCuentaBancaria.LabelAsoc = Nothing
        Me.lblNumeroCuentaBancaria.Location = New System.Drawing.Point(226, 62)
        Me.lblNumeroCuentaBancaria.Name = "lblNumeroCuentaBancaria"
        Me.lblNumeroCuentaBancaria.Size = New System.Drawing.Size(41, 13)
        Me.lblNumeroCuentaBancaria.TabIndex = 6
        Me.lblNumeroCuentaBancaria.Text = "Cuenta"
        '
        'txtNivelAutorizacion
        '
        Me.txtNivelAutorizacion.BindearPropiedadControl = "Text"
        Me.txtNivelAutorizacion.BindearPropiedadEntidad = "NivelAutorizacion"
        Me.txtNivelAutorizacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNivelAutorizacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNivelAutorizacion.Formato = ""
        Me.txtNivelAutorizacion.IsDecimal = false
        Me.txtNivelAutorizacion.IsNumber = true
        Me.txtNivelAutorizacion.IsPK = false
        Me.txtNivelAutorizacion.IsRequired = true
        Me.txtNivelAutorizacion.Key = ""
        Me.txtNivelAutorizacion.LabelAsoc = Me.lblNivelAutorizacion
        Me.txtNivelAutorizacion.Location = New System.Drawing.Point(539, 40)
        Me.txtNivelAutorizacion.MaxLength = 12
        Me.txtNivelAutorizacion.Name = "txtNivelAutorizacion"
        Me.txtNivelAutorizacion.Size = New System.Drawing.Size(42, 20)
        Me.txtNivelAutorizacion.TabIndex = 8
        Me.txtNivelAutorizacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNivelAutorizacion
        '
        Me.lblNivelAutorizacion.AutoSize = true
        Me.lblNivelAutorizacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNivelAutorizacion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNivelAutorizacion.LabelAsoc = Nothing
        Me.lblNivelAutorizacion.Location = New System.Drawing.Point(424, 43)
        Me.lblNivelAutorizacion.Name = "lblNivelAutorizacion"
        Me.lblNivelAutorizacion.Size = New System.Drawing.Size(107, 13)
        Me.lblNivelAutorizacion.TabIndex = 7
        Me.lblNivelAutorizacion.Text = "Nivel de Autorización"
        '
        'bscCodigoClienteCtaCte
        '
        Me.bscCodigoClienteCtaCte.AyudaAncho = 608
        Me.bscCodigoClienteCtaCte.BindearPropiedadControl = Nothing
        Me.bscCodigoClienteCtaCte.BindearPropiedadEntidad = Nothing
        Me.bscCodigoClienteCtaCte.ColumnasAlineacion = Nothing
        Me.bscCodigoClienteCtaCte.ColumnasAncho = Nothing
        Me.bscCodigoClienteCtaCte.ColumnasFormato = Nothing
        Me.bscCodigoClienteCtaCte.ColumnasOcultas = Nothing
        Me.bscCodigoClienteCtaCte.ColumnasTitulos = Nothing
        Me.bscCodigoClienteCtaCte.Datos = Nothing
        Me.bscCodigoClienteCtaCte.Enabled = false
        Me.bscCodigoClienteCtaCte.FilaDevuelta = Nothing
        Me.bscCodigoClienteCtaCte.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoClienteCtaCte.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoClienteCtaCte.IsDecimal = false
        Me.bscCodigoClienteCtaCte.IsNumber = true
        Me.bscCodigoClienteCtaCte.IsPK = false
        Me.bscCodigoClienteCtaCte.IsRequired = false
        Me.bscCodigoClienteCtaCte.Key = ""
        Me.bscCodigoClienteCtaCte.LabelAsoc = Me.lblCodigoCliente
        Me.bscCodigoClienteCtaCte.Location = New System.Drawing.Point(120, 284)
        Me.bscCodigoClienteCtaCte.MaxLengh = "32767"
        Me.bscCodigoClienteCtaCte.Name = "bscCodigoClienteCtaCte"
        Me.bscCodigoClienteCtaCte.Permitido = true
        Me.bscCodigoClienteCtaCte.Selecciono = false
        Me.bscCodigoClienteCtaCte.Size = New System.Drawing.Size(123, 23)
        Me.bscCodigoClienteCtaCte.TabIndex = 28
        Me.bscCodigoClienteCtaCte.Titulo = Nothing
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.AutoSize = true
        Me.lblCodigoCliente.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodigoCliente.LabelAsoc = Nothing
        Me.lblCodigoCliente.Location = New System.Drawing.Point(17, 10)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoCliente.TabIndex = 1
        Me.lblCodigoCliente.Text = "Codigo"
        '
        'chkCuentaBancariaGroup
        '
        Me.chkCuentaBancariaGroup.AutoSize = true
        Me.chkCuentaBancariaGroup.Location = New System.Drawing.Point(14, 123)
        Me.chkCuentaBancariaGroup.Name = "chkCuentaBancariaGroup"
        Me.chkCuentaBancariaGroup.Size = New System.Drawing.Size(105, 17)
        Me.chkCuentaBancariaGroup.TabIndex = 19
        Me.chkCuentaBancariaGroup.Text = "Cuenta Bancaria"
        Me.chkCuentaBancariaGroup.UseVisualStyleBackColor = true
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.LabelAsoc = Nothing
        Me.Label4.Location = New System.Drawing.Point(118, 269)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Codigo"
        '
        'bscNombreClienteCtaCte
        '
        Me.bscNombreClienteCtaCte.AutoSize = true
        Me.bscNombreClienteCtaCte.AyudaAncho = 608
        Me.bscNombreClienteCtaCte.BindearPropiedadControl = Nothing
        Me.bscNombreClienteCtaCte.BindearPropiedadEntidad = Nothing
        Me.bscNombreClienteCtaCte.ColumnasAlineacion = Nothing
        Me.bscNombreClienteCtaCte.ColumnasAncho = Nothing
        Me.bscNombreClienteCtaCte.ColumnasFormato = Nothing
        Me.bscNombreClienteCtaCte.ColumnasOcultas = Nothing
        Me.bscNombreClienteCtaCte.ColumnasTitulos = Nothing
        Me.bscNombreClienteCtaCte.Datos = Nothing
        Me.bscNombreClienteCtaCte.Enabled = false
        Me.bscNombreClienteCtaCte.FilaDevuelta = Nothing
        Me.bscNombreClienteCtaCte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bscNombreClienteCtaCte.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreClienteCtaCte.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreClienteCtaCte.IsDecimal = false
        Me.bscNombreClienteCtaCte.IsNumber = false
        Me.bscNombreClienteCtaCte.IsPK = false
        Me.bscNombreClienteCtaCte.IsRequired = false
        Me.bscNombreClienteCtaCte.Key = ""
        Me.bscNombreClienteCtaCte.LabelAsoc = Me.lblNombre
        Me.bscNombreClienteCtaCte.Location = New System.Drawing.Point(246, 285)
        Me.bscNombreClienteCtaCte.Margin = New System.Windows.Forms.Padding(4)
        Me.bscNombreClienteCtaCte.MaxLengh = "32767"
        Me.bscNombreClienteCtaCte.Name = "bscNombreClienteCtaCte"
        Me.bscNombreClienteCtaCte.Permitido = true
        Me.bscNombreClienteCtaCte.Selecciono = false
        Me.bscNombreClienteCtaCte.Size = New System.Drawing.Size(285, 23)
        Me.bscNombreClienteCtaCte.TabIndex = 30
        Me.bscNombreClienteCtaCte.Titulo = Nothing
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = true
        Me.lblNombre.LabelAsoc = Nothing
        Me.lblNombre.Location = New System.Drawing.Point(118, 12)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 3
        Me.lblNombre.Text = "Nombre"
        '
        'chbClienteCtaCte
        '
        Me.chbClienteCtaCte.AutoSize = true
        Me.chbClienteCtaCte.BindearPropiedadControl = Nothing
        Me.chbClienteCtaCte.BindearPropiedadEntidad = Nothing
        Me.chbClienteCtaCte.ForeColorFocus = System.Drawing.Color.Red
        Me.chbClienteCtaCte.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbClienteCtaCte.IsPK = false
        Me.chbClienteCtaCte.IsRequired = false
        Me.chbClienteCtaCte.Key = Nothing
        Me.chbClienteCtaCte.LabelAsoc = Nothing
        Me.chbClienteCtaCte.Location = New System.Drawing.Point(15, 285)
        Me.chbClienteCtaCte.Name = "chbClienteCtaCte"
        Me.chbClienteCtaCte.Size = New System.Drawing.Size(102, 17)
        Me.chbClienteCtaCte.TabIndex = 26
        Me.chbClienteCtaCte.Text = "Cliente Cta. Cte."
        Me.chbClienteCtaCte.UseVisualStyleBackColor = true
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.LabelAsoc = Nothing
        Me.Label5.Location = New System.Drawing.Point(243, 269)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Nombre"
        '
        'lblCobrador
        '
        Me.lblCobrador.AutoSize = true
        Me.lblCobrador.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCobrador.LabelAsoc = Nothing
        Me.lblCobrador.Location = New System.Drawing.Point(13, 223)
        Me.lblCobrador.Name = "lblCobrador"
        Me.lblCobrador.Size = New System.Drawing.Size(50, 13)
        Me.lblCobrador.TabIndex = 20
        Me.lblCobrador.Text = "Cobrador"
        '
        'cboCobrador
        '
        Me.cboCobrador.BindearPropiedadControl = "SelectedValue"
        Me.cboCobrador.BindearPropiedadEntidad = "IdCobrador"
        Me.cboCobrador.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCobrador.ForeColorFocus = System.Drawing.Color.Red
        Me.cboCobrador.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cboCobrador.FormattingEnabled = true
        Me.cboCobrador.IsPK = false
        Me.cboCobrador.IsRequired = true
        Me.cboCobrador.Key = Nothing
        Me.cboCobrador.LabelAsoc = Me.lblCobrador
        Me.cboCobrador.Location = New System.Drawing.Point(78, 219)
        Me.cboCobrador.Name = "cboCobrador"
        Me.cboCobrador.Size = New System.Drawing.Size(181, 21)
        Me.cboCobrador.TabIndex = 21
        '
        'grbCuentaBancaria
        '
        Me.grbCuentaBancaria.Controls.Add(Me.Label6)
        Me.grbCuentaBancaria.Controls.Add(Me.txtCuitCtaBancaria)
        Me.grbCuentaBancaria.Controls.Add(Me.txtNumeroCuentaBancaria)
        Me.grbCuentaBancaria.Controls.Add(Me.lblNumeroCuentaBancaria)
        Me.grbCuentaBancaria.Controls.Add(Me.cmbCuentaBancariaClase)
        Me.grbCuentaBancaria.Controls.Add(Me.lblCuentaBancariaClase)
        Me.grbCuentaBancaria.Controls.Add(Me.txtCBU)
        Me.grbCuentaBancaria.Controls.Add(Me.lblCBU)
        Me.grbCuentaBancaria.Controls.Add(Me.cmbBanco)
        Me.grbCuentaBancaria.Controls.Add(Me.lblBanco)
        Me.grbCuentaBancaria.Location = New System.Drawing.Point(11, 122)
        Me.grbCuentaBancaria.Name = "grbCuentaBancaria"
        Me.grbCuentaBancaria.Size = New System.Drawing.Size(588, 93)
        Me.grbCuentaBancaria.TabIndex = 17
        Me.grbCuentaBancaria.TabStop = false
        Me.grbCuentaBancaria.Text = "Cuenta Bancaria"
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.LabelAsoc = Nothing
        Me.Label6.Location = New System.Drawing.Point(457, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "CUIT"
        '
        'txtCuitCtaBancaria
        '
        Me.txtCuitCtaBancaria.BindearPropiedadControl = "Text"
        Me.txtCuitCtaBancaria.BindearPropiedadEntidad = "CUITCTABANCARIA"
        Me.txtCuitCtaBancaria.Enabled = false
        Me.txtCuitCtaBancaria.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCuitCtaBancaria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCuitCtaBancaria.Formato = ""
        Me.txtCuitCtaBancaria.IsDecimal = false
        Me.txtCuitCtaBancaria.IsNumber = true
        Me.txtCuitCtaBancaria.IsPK = false
        Me.txtCuitCtaBancaria.IsRequired = false
        Me.txtCuitCtaBancaria.Key = ""
        Me.txtCuitCtaBancaria.LabelAsoc = Me.Label6
        Me.txtCuitCtaBancaria.Location = New System.Drawing.Point(492, 59)
        Me.txtCuitCtaBancaria.MaxLength = 11
        Me.txtCuitCtaBancaria.Name = "txtCuitCtaBancaria"
        Me.txtCuitCtaBancaria.Size = New System.Drawing.Size(92, 20)
        Me.txtCuitCtaBancaria.TabIndex = 9
        Me.txtCuitCtaBancaria.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNumeroCuentaBancaria
        '
        Me.txtNumeroCuentaBancaria.BindearPropiedadControl = "Text"
        Me.txtNumeroCuentaBancaria.BindearPropiedadEntidad = "NumeroCuentaBancaria"
        Me.txtNumeroCuentaBancaria.Enabled = false
        Me.txtNumeroCuentaBancaria.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumeroCuentaBancaria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumeroCuentaBancaria.Formato = ""
        Me.txtNumeroCuentaBancaria.IsDecimal = false
        Me.txtNumeroCuentaBancaria.IsNumber = true
        Me.txtNumeroCuentaBancaria.IsPK = false
        Me.txtNumeroCuentaBancaria.IsRequired = false
        Me.txtNumeroCuentaBancaria.Key = ""
        Me.txtNumeroCuentaBancaria.LabelAsoc = Me.lblNumeroCuentaBancaria
        Me.txtNumeroCuentaBancaria.Location = New System.Drawing.Point(272, 58)
        Me.txtNumeroCuentaBancaria.MaxLength = 20
        Me.txtNumeroCuentaBancaria.Name = "txtNumeroCuentaBancaria"
        Me.txtNumeroCuentaBancaria.Size = New System.Drawing.Size(181, 20)
        Me.txtNumeroCuentaBancaria.TabIndex = 7
        '
        'cmbCuentaBancariaClase
        '
        Me.cmbCuentaBancariaClase.BindearPropiedadControl = "SelectedValue"
        Me.cmbCuentaBancariaClase.BindearPropiedadEntidad = "CuentaBancariaClase.IdCuentaBancariaClase"
        Me.cmbCuentaBancariaClase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCuentaBancariaClase.Enabled = false
        Me.cmbCuentaBancariaClase.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCuentaBancariaClase.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCuentaBancariaClase.FormattingEnabled = true
        Me.cmbCuentaBancariaClase.IsPK = false
        Me.cmbCuentaBancariaClase.IsRequired = false
        Me.cmbCuentaBancariaClase.Key = Nothing
        Me.cmbCuentaBancariaClase.LabelAsoc = Me.lblCuentaBancariaClase
        Me.cmbCuentaBancariaClase.Location = New System.Drawing.Point(39, 58)
        Me.cmbCuentaBancariaClase.Name = "cmbCuentaBancariaClase"
        Me.cmbCuentaBancariaClase.Size = New System.Drawing.Size(152, 21)
        Me.cmbCuentaBancariaClase.TabIndex = 5
        '
        'lblCuentaBancariaClase
        '
        Me.lblCuentaBancariaClase.AutoSize = true
        Me.lblCuentaBancariaClase.LabelAsoc = Nothing
        Me.lblCuentaBancariaClase.Location = New System.Drawing.Point(5, 62)
        Me.lblCuentaBancariaClase.Name = "lblCuentaBancariaClase"
        Me.lblCuentaBancariaClase.Size = New System.Drawing.Size(33, 13)
        Me.lblCuentaBancariaClase.TabIndex = 4
        Me.lblCuentaBancariaClase.Text = "Clase"
        '
        'txtCBU
        '
        Me.txtCBU.BindearPropiedadControl = "Text"
        Me.txtCBU.BindearPropiedadEntidad = "CBU"
        Me.txtCBU.Enabled = false
        Me.txtCBU.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCBU.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCBU.Formato = ""
        Me.txtCBU.IsDecimal = false
        Me.txtCBU.IsNumber = true
        Me.txtCBU.IsPK = false
        Me.txtCBU.IsRequired = false
        Me.txtCBU.Key = ""
        Me.txtCBU.LabelAsoc = Me.lblCBU
        Me.txtCBU.Location = New System.Drawing.Point(38, 24)
        Me.txtCBU.MaxLength = 22
        Me.txtCBU.Name = "txtCBU"
        Me.txtCBU.Size = New System.Drawing.Size(181, 20)
        Me.txtCBU.TabIndex = 1
        '
        'lblCBU
        '
        Me.lblCBU.AutoSize = true
        Me.lblCBU.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCBU.LabelAsoc = Nothing
        Me.lblCBU.Location = New System.Drawing.Point(5, 28)
        Me.lblCBU.Name = "lblCBU"
        Me.lblCBU.Size = New System.Drawing.Size(29, 13)
        Me.lblCBU.TabIndex = 0
        Me.lblCBU.Text = "CBU"
        '
        'cmbBanco
        '
        Me.cmbBanco.BindearPropiedadControl = "SelectedValue"
        Me.cmbBanco.BindearPropiedadEntidad = "Banco.IdBanco"
        Me.cmbBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBanco.Enabled = false
        Me.cmbBanco.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbBanco.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbBanco.FormattingEnabled = true
        Me.cmbBanco.IsPK = false
        Me.cmbBanco.IsRequired = false
        Me.cmbBanco.Key = Nothing
        Me.cmbBanco.LabelAsoc = Me.lblBanco
        Me.cmbBanco.Location = New System.Drawing.Point(274, 25)
        Me.cmbBanco.Name = "cmbBanco"
        Me.cmbBanco.Size = New System.Drawing.Size(181, 21)
        Me.cmbBanco.TabIndex = 3
        '
        'lblBanco
        '
        Me.lblBanco.AutoSize = true
        Me.lblBanco.LabelAsoc = Nothing
        Me.lblBanco.Location = New System.Drawing.Point(228, 29)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(38, 13)
        Me.lblBanco.TabIndex = 2
        Me.lblBanco.Text = "Banco"
        '
        'lblSaldoAcciones
        '
        Me.lblSaldoAcciones.AutoSize = true
        Me.lblSaldoAcciones.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSaldoAcciones.LabelAsoc = Nothing
        Me.lblSaldoAcciones.Location = New System.Drawing.Point(348, 73)
        Me.lblSaldoAcciones.Name = "lblSaldoAcciones"
        Me.lblSaldoAcciones.Size = New System.Drawing.Size(34, 13)
        Me.lblSaldoAcciones.TabIndex = 13
        Me.lblSaldoAcciones.Text = "Saldo"
        '
        'txtSaldoAcciones
        '
        Me.txtSaldoAcciones.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtSaldoAcciones.BindearPropiedadControl = "Text"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
