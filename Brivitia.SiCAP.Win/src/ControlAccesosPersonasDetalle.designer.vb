Namespace Brivitia.SiCAP.Win
Partial Class ControlAccesosPersonasDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ControlAccesosPersonasDetalle))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblPorteria = New Brivitia.Controles.Label()
        Me.dtpFechaHoraIngreso = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaIngreso = New Brivitia.Controles.Label()
        Me.grbDatosVehiculo = New System.Windows.Forms.GroupBox()
        Me.dtpFechaVencimientoSeguro = New Brivitia.Controles.DateTimePicker()
        Me.lblEstadoSeguro = New System.Windows.Forms.Label()
        Me.txtMarcaVehiculo = New Brivitia.Controles.TextBox()
        Me.lblMarcaVehiculo = New Brivitia.Controles.Label()
        Me.txtUltimoIngreso = New Brivitia.Controles.TextBox()
        Me.lblFechaUltimoIngreso = New Brivitia.Controles.Label()
        Me.txtColorVehiculo = New Brivitia.Controles.TextBox()
        Me.lblColorVehiculo = New Brivitia.Controles.Label()
        Me.txtModeloVehiculo = New Brivitia.Controles.TextBox()
        Me.lblModeloVehiculo = New Brivitia.Controles.Label()
        Me.bscPatente = New Brivitia.Controles.Buscador()
        Me.lblPatenteVehiculo = New Brivitia.Controles.Label()
        Me.grbDatosVisitante = New System.Windows.Forms.GroupBox()
        Me.btnLimpiarImagen = New Brivitia.Controles.Button()
        Me.chbCaminando = New Brivitia.Controles.CheckBox()
        Me.btnBuscarImagen = New Brivitia.Controles.Button()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.bscNroDocPersona = New Brivitia.Controles.Buscador()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.bscPersonaNombre = New Brivitia.Controles.Buscador()
        Me.lblTipoAcceso = New Brivitia.Controles.Label()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.grbSolicitaDatosCarga = New System.Windows.Forms.GroupBox()
        Me.txtKilos = New Brivitia.Controles.TextBox()
        Me.lblKilos = New Brivitia.Controles.Label()
        Me.txtCarga = New Brivitia.Controles.TextBox()
        Me.lblCarga = New Brivitia.Controles.Label()
        Me.txtNroRemito = New Brivitia.Controles.TextBox()
        Me.lblNroRemito = New Brivitia.Controles.Label()
        Me.btnEliminarVisitante = New Brivitia.Controles.Button()
        Me.btnInsertarVisitante = New Brivitia.Controles.Button()
        Me.dgvVisitantes = New Brivitia.Controles.DataGridView()
        Me.pcbFotoVisitante = New System.Windows.Forms.PictureBox()
        Me.grbPropietario = New System.Windows.Forms.GroupBox()
        Me.bscCodigoPropietario = New Brivitia.Controles.Buscador()
        Me.lblNroDocPropietario = New Brivitia.Controles.Label()
        Me.lblTipoDocPropietario = New Brivitia.Controles.Label()
        Me.btnLimpiarImagenProp = New Brivitia.Controles.Button()
        Me.btnBuscarImagenProp = New Brivitia.Controles.Button()
        Me.txtCelular = New Brivitia.Controles.TextBox()
        Me.lblCelular = New Brivitia.Controles.Label()
        Me.pcbFotoPropietario = New System.Windows.Forms.PictureBox()
        Me.txtTelefonoPropietario = New Brivitia.Controles.TextBox()
        Me.lblTelefonoPropietario = New Brivitia.Controles.Label()
        Me.txtLotes = New Brivitia.Controles.TextBox()
        Me.lblLotes = New Brivitia.Controles.Label()
        Me.bscPropietarioNombre = New Brivitia.Controles.Buscador()
        Me.lblNombrePropietario = New Brivitia.Controles.Label()
        Me.grbAcceso = New System.Windows.Forms.GroupBox()
        Me.grbObservaciones = New System.Windows.Forms.GroupBox()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbGrabarEntrada = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbNuevoVisitante = New System.Windows.Forms.ToolStripButton()
        Me.tsbNuevoVehiculo = New System.Windows.Forms.ToolStripButton()
        Me.tsbRegistrarSalida = New System.Windows.Forms.ToolStripButton()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.grbAutorizado = New System.Windows.Forms.GroupBox()
        Me.bscNroDocAutorizante = New Brivitia.Controles.Buscador()
        Me.lblNroDocAutorizante = New Brivitia.Controles.Label()
        Me.bscNombreAutorizante = New Brivitia.Controles.Buscador()
        Me.lblNombreAutorizante = New Brivitia.Controles.Label()
        Me.lblTipoDocAutorizante = New Brivitia.Controles.Label()
        Me.grbEntrevistado = New System.Windows.Forms.GroupBox()
        Me.bscNroDocEntrevistante = New Brivitia.Controles.Buscador()
        Me.lblNroDocEntrevistante = New Brivitia.Controles.Label()
        Me.lblTipoDocEntrevistante = New Brivitia.Controles.Label()
        Me.bscNombreEntrevistante = New Brivitia.Controles.Buscador()
        Me.lblNombreEntrevistante = New Brivitia.Controles.Label()
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
        Me.tlpInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmbPorteria = New Brivitia.Controles.ComboBox()
        Me.cmbTipoAcceso = New Brivitia.Controles.ComboBox()
        Me.cmbTipoDocPersona = New Brivitia.Controles.ComboBox()
        Me.cmbTipoDocEntrevistante = New Brivitia.Controles.ComboBox()
        Me.cmbTipoDocAutorizante = New Brivitia.Controles.ComboBox()
        Me.cmbTipoDocPropietario = New Brivitia.Controles.ComboBox()
        Me.colTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFoto = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colFechaUltimoAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFechaNacimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDireccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIdLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Localidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCelular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCorreoElectronico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colObservacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFechaAlta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Proveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Activo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocPersona = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreTipoAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idAreaComun = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaVtoInduccSeguridad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.idProveedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbDatosVehiculo.SuspendLayout()
        Me.grbDatosVisitante.SuspendLayout()
        Me.grbSolicitaDatosCarga.SuspendLayout()
        CType(Me.dgvVisitantes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcbFotoVisitante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbPropietario.SuspendLayout()
        CType(Me.pcbFotoPropietario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbAcceso.SuspendLayout()
        Me.grbObservaciones.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.grbAutorizado.SuspendLayout()
        Me.grbEntrevistado.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Image = My.Resources.Resources.diskette_32
        Me.btnAceptar.ImageIndex = -1
        Me.btnAceptar.ImageList = Nothing
        Me.btnAceptar.Location = New System.Drawing.Point(792, 562)
        Me.btnAceptar.Size = New System.Drawing.Size(106, 40)
        Me.btnAceptar.TabIndex = 7
        Me.btnAceptar.Text = "&Grabar"
        Me.btnAceptar.Visible = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(929, 629)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Visible = False
        '
        'lblPorteria
        '
        Me.lblPorteria.AutoSize = True
        Me.lblPorteria.LabelAsoc = Nothing
        Me.lblPorteria.Location = New System.Drawing.Point(6, 19)
        Me.lblPorteria.Name = "lblPorteria"
        Me.lblPorteria.Size = New System.Drawing.Size(45, 13)
        Me.lblPorteria.TabIndex = 7
        Me.lblPorteria.Text = "Portería"
        '
        'dtpFechaHoraIngreso
        '
        Me.dtpFechaHoraIngreso.BindearPropiedadControl = "Value"
        Me.dtpFechaHoraIngreso.BindearPropiedadEntidad = "FechaIngreso"
        Me.dtpFechaHoraIngreso.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpFechaHoraIngreso.Enabled = False
        Me.dtpFechaHoraIngreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaHoraIngreso.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHoraIngreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHoraIngreso.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHoraIngreso.IsPK = False
        Me.dtpFechaHoraIngreso.IsRequired = False
        Me.dtpFechaHoraIngreso.Key = ""
        Me.dtpFechaHoraIngreso.LabelAsoc = Me.lblFechaIngreso
        Me.dtpFechaHoraIngreso.Location = New System.Drawing.Point(259, 15)
        Me.dtpFechaHoraIngreso.Name = "dtpFechaHoraIngreso"
        Me.dtpFechaHoraIngreso.Size = New System.Drawing.Size(125, 20)
        Me.dtpFechaHoraIngreso.TabIndex = 2
        '
        'lblFechaIngreso
        '
        Me.lblFechaIngreso.AutoSize = True
        Me.lblFechaIngreso.LabelAsoc = Nothing
        Me.lblFechaIngreso.Location = New System.Drawing.Point(211, 19)
        Me.lblFechaIngreso.Name = "lblFechaIngreso"
        Me.lblFechaIngreso.Size = New System.Drawing.Size(42, 13)
        Me.lblFechaIngreso.TabIndex = 3
        Me.lblFechaIngreso.Text = "Ingreso"
        '
        'grbDatosVehiculo
        '
        Me.grbDatosVehiculo.Controls.Add(Me.dtpFechaVencimientoSeguro)
        Me.grbDatosVehiculo.Controls.Add(Me.lblEstadoSeguro)
        Me.grbDatosVehiculo.Controls.Add(Me.txtMarcaVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblMarcaVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.txtUltimoIngreso)
        Me.grbDatosVehiculo.Controls.Add(Me.lblFechaUltimoIngreso)
        Me.grbDatosVehiculo.Controls.Add(Me.txtColorVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.txtModeloVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblColorVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblModeloVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.bscPatente)
        Me.grbDatosVehiculo.Controls.Add(Me.lblPatenteVehiculo)
        Me.grbDatosVehiculo.Location = New System.Drawing.Point(4, 329)
        Me.grbDatosVehiculo.Name = "grbDatosVehiculo"
        Me.grbDatosVehiculo.Size = New System.Drawing.Size(228, 173)
        Me.grbDatosVehiculo.TabIndex = 1
        Me.grbDatosVehiculo.TabStop = False
        Me.grbDatosVehiculo.Text = "Datos del Vehiculo (F10)"
        '
        'dtpFechaVencimientoSeguro
        '
        Me.dtpFechaVencimientoSeguro.BindearPropiedadControl = "Value"
        Me.dtpFechaVencimientoSeguro.BindearPropiedadEntidad = "VencimientoSeguro"
        Me.dtpFechaVencimientoSeguro.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVencimientoSeguro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaVencimientoSeguro.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVencimientoSeguro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVencimientoSeguro.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVencimientoSeguro.IsPK = False
        Me.dtpFechaVencimientoSeguro.IsRequired = False
        Me.dtpFechaVencimientoSeguro.Key = ""
        Me.dtpFechaVencimientoSeguro.LabelAsoc = Nothing
        Me.dtpFechaVencimientoSeguro.Location = New System.Drawing.Point(95, 122)
        Me.dtpFechaVencimientoSeguro.Name = "dtpFechaVencimientoSeguro"
        Me.dtpFechaVencimientoSeguro.Size = New System.Drawing.Size(84, 20)
        Me.dtpFechaVencimientoSeguro.TabIndex = 4
        '
        'lblEstadoSeguro
        '
        Me.lblEstadoSeguro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEstadoSeguro.Location = New System.Drawing.Point(11, 118)
        Me.lblEstadoSeguro.Name = "lblEstadoSeguro"
        Me.lblEstadoSeguro.Size = New System.Drawing.Size(78, 30)
        Me.lblEstadoSeguro.TabIndex = 10
        Me.lblEstadoSeguro.Text = "Vencimiento Seguro"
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
        Me.txtMarcaVehiculo.Location = New System.Drawing.Point(61, 69)
        Me.txtMarcaVehiculo.Name = "txtMarcaVehiculo"
        Me.txtMarcaVehiculo.ReadOnly = True
        Me.txtMarcaVehiculo.Size = New System.Drawing.Size(140, 20)
        Me.txtMarcaVehiculo.TabIndex = 2
        Me.txtMarcaVehiculo.TabStop = False
        '
        'lblMarcaVehiculo
        '
        Me.lblMarcaVehiculo.AutoSize = True
        Me.lblMarcaVehiculo.LabelAsoc = Nothing
        Me.lblMarcaVehiculo.Location = New System.Drawing.Point(11, 76)
        Me.lblMarcaVehiculo.Name = "lblMarcaVehiculo"
        Me.lblMarcaVehiculo.Size = New System.Drawing.Size(37, 13)
        Me.lblMarcaVehiculo.TabIndex = 8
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
        Me.txtUltimoIngreso.Location = New System.Drawing.Point(95, 147)
        Me.txtUltimoIngreso.MaxLength = 16
        Me.txtUltimoIngreso.Name = "txtUltimoIngreso"
        Me.txtUltimoIngreso.ReadOnly = True
        Me.txtUltimoIngreso.Size = New System.Drawing.Size(105, 20)
        Me.txtUltimoIngreso.TabIndex = 5
        Me.txtUltimoIngreso.TabStop = False
        Me.txtUltimoIngreso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFechaUltimoIngreso
        '
        Me.lblFechaUltimoIngreso.AutoSize = True
        Me.lblFechaUltimoIngreso.LabelAsoc = Nothing
        Me.lblFechaUltimoIngreso.Location = New System.Drawing.Point(8, 154)
        Me.lblFechaUltimoIngreso.Name = "lblFechaUltimoIngreso"
        Me.lblFechaUltimoIngreso.Size = New System.Drawing.Size(81, 13)
        Me.lblFechaUltimoIngreso.TabIndex = 11
        Me.lblFechaUltimoIngreso.Text = "Ingreso Anterior"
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
        Me.txtColorVehiculo.Location = New System.Drawing.Point(61, 93)
        Me.txtColorVehiculo.Name = "txtColorVehiculo"
        Me.txtColorVehiculo.ReadOnly = True
        Me.txtColorVehiculo.Size = New System.Drawing.Size(140, 20)
        Me.txtColorVehiculo.TabIndex = 3
        Me.txtColorVehiculo.TabStop = False
        '
        'lblColorVehiculo
        '
        Me.lblColorVehiculo.AutoSize = True
        Me.lblColorVehiculo.LabelAsoc = Nothing
        Me.lblColorVehiculo.Location = New System.Drawing.Point(11, 100)
        Me.lblColorVehiculo.Name = "lblColorVehiculo"
        Me.lblColorVehiculo.Size = New System.Drawing.Size(31, 13)
        Me.lblColorVehiculo.TabIndex = 9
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
        Me.txtModeloVehiculo.Location = New System.Drawing.Point(61, 45)
        Me.txtModeloVehiculo.Name = "txtModeloVehiculo"
        Me.txtModeloVehiculo.ReadOnly = True
        Me.txtModeloVehiculo.Size = New System.Drawing.Size(139, 20)
        Me.txtModeloVehiculo.TabIndex = 1
        Me.txtModeloVehiculo.TabStop = False
        '
        'lblModeloVehiculo
        '
        Me.lblModeloVehiculo.AutoSize = True
        Me.lblModeloVehiculo.LabelAsoc = Nothing
        Me.lblModeloVehiculo.Location = New System.Drawing.Point(11, 52)
        Me.lblModeloVehiculo.Name = "lblModeloVehiculo"
        Me.lblModeloVehiculo.Size = New System.Drawing.Size(42, 13)
        Me.lblModeloVehiculo.TabIndex = 7
        Me.lblModeloVehiculo.Text = "Modelo"
        '
        'bscPatente
        '
        Me.bscPatente.AyudaAncho = 608
        Me.bscPatente.BindearPropiedadControl = "Text"
        Me.bscPatente.BindearPropiedadEntidad = "PatenteVehiculoIngreso"
        Me.bscPatente.ColumnasAlineacion = Nothing
        Me.bscPatente.ColumnasAncho = Nothing
        Me.bscPatente.ColumnasFormato = Nothing
        Me.bscPatente.ColumnasOcultas = Nothing
        Me.bscPatente.ColumnasTitulos = Nothing
        Me.bscPatente.Datos = Nothing
        Me.bscPatente.FilaDevuelta = Nothing
        Me.bscPatente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPatente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPatente.IsDecimal = False
        Me.bscPatente.IsNumber = False
        Me.bscPatente.IsPK = True
        Me.bscPatente.IsRequired = True
        Me.bscPatente.Key = ""
        Me.bscPatente.LabelAsoc = Me.lblPatenteVehiculo
        Me.bscPatente.Location = New System.Drawing.Point(61, 19)
        Me.bscPatente.MaxLengh = "32767"
        Me.bscPatente.Name = "bscPatente"
        Me.bscPatente.Permitido = True
        Me.bscPatente.Selecciono = False
        Me.bscPatente.Size = New System.Drawing.Size(139, 20)
        Me.bscPatente.TabIndex = 0
        Me.bscPatente.Titulo = Nothing
        '
        'lblPatenteVehiculo
        '
        Me.lblPatenteVehiculo.AutoSize = True
        Me.lblPatenteVehiculo.LabelAsoc = Nothing
        Me.lblPatenteVehiculo.Location = New System.Drawing.Point(11, 26)
        Me.lblPatenteVehiculo.Name = "lblPatenteVehiculo"
        Me.lblPatenteVehiculo.Size = New System.Drawing.Size(44, 13)
        Me.lblPatenteVehiculo.TabIndex = 6
        Me.lblPatenteVehiculo.Text = "Patente"
        '
        'grbDatosVisitante
        '
        Me.grbDatosVisitante.Controls.Add(Me.btnLimpiarImagen)
        Me.grbDatosVisitante.Controls.Add(Me.chbCaminando)
        Me.grbDatosVisitante.Controls.Add(Me.btnBuscarImagen)
        Me.grbDatosVisitante.Controls.Add(Me.Label1)
        Me.grbDatosVisitante.Controls.Add(Me.bscNroDocPersona)
        Me.grbDatosVisitante.Controls.Add(Me.bscPersonaNombre)
        Me.grbDatosVisitante.Controls.Add(Me.lblTipoAcceso)
        Me.grbDatosVisitante.Controls.Add(Me.Label2)
        Me.grbDatosVisitante.Controls.Add(Me.cmbTipoAcceso)
        Me.grbDatosVisitante.Controls.Add(Me.cmbTipoDocPersona)
        Me.grbDatosVisitante.Controls.Add(Me.Label3)
        Me.grbDatosVisitante.Controls.Add(Me.grbSolicitaDatosCarga)
        Me.grbDatosVisitante.Controls.Add(Me.btnEliminarVisitante)
        Me.grbDatosVisitante.Controls.Add(Me.btnInsertarVisitante)
        Me.grbDatosVisitante.Controls.Add(Me.dgvVisitantes)
        Me.grbDatosVisitante.Controls.Add(Me.pcbFotoVisitante)
        Me.grbDatosVisitante.Location = New System.Drawing.Point(4, 84)
        Me.grbDatosVisitante.Name = "grbDatosVisitante"
        Me.grbDatosVisitante.Size = New System.Drawing.Size(912, 235)
        Me.grbDatosVisitante.TabIndex = 0
        Me.grbDatosVisitante.TabStop = False
        Me.grbDatosVisitante.Text = "Ingreso de Personas (F9)"
        '
        'btnLimpiarImagen
        '
        Me.btnLimpiarImagen.Enabled = False
        Me.btnLimpiarImagen.Image = My.Resources.Resources.webcam_remove_24
        Me.btnLimpiarImagen.Location = New System.Drawing.Point(869, 67)
        Me.btnLimpiarImagen.Name = "btnLimpiarImagen"
        Me.btnLimpiarImagen.Size = New System.Drawing.Size(38, 38)
        Me.btnLimpiarImagen.TabIndex = 10
        Me.btnLimpiarImagen.UseVisualStyleBackColor = True
        '
        'chbCaminando
        '
        Me.chbCaminando.AutoSize = True
        Me.chbCaminando.BindearPropiedadControl = "Checked"
        Me.chbCaminando.BindearPropiedadEntidad = "CaminandoIngreso"
        Me.chbCaminando.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCaminando.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCaminando.IsPK = False
        Me.chbCaminando.IsRequired = False
        Me.chbCaminando.Key = Nothing
        Me.chbCaminando.LabelAsoc = Nothing
        Me.chbCaminando.Location = New System.Drawing.Point(9, 211)
        Me.chbCaminando.Name = "chbCaminando"
        Me.chbCaminando.Size = New System.Drawing.Size(79, 17)
        Me.chbCaminando.TabIndex = 80
        Me.chbCaminando.Text = "Caminando"
        Me.chbCaminando.UseVisualStyleBackColor = True
        '
        'btnBuscarImagen
        '
        Me.btnBuscarImagen.Enabled = False
        Me.btnBuscarImagen.Image = My.Resources.Resources.webcam_save_24
        Me.btnBuscarImagen.Location = New System.Drawing.Point(869, 23)
        Me.btnBuscarImagen.Name = "btnBuscarImagen"
        Me.btnBuscarImagen.Size = New System.Drawing.Size(38, 38)
        Me.btnBuscarImagen.TabIndex = 9
        Me.btnBuscarImagen.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(187, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "Nombre"
        '
        'bscNroDocPersona
        '
        Me.bscNroDocPersona.AyudaAncho = 608
        Me.bscNroDocPersona.BindearPropiedadControl = "Text"
        Me.bscNroDocPersona.BindearPropiedadEntidad = "NroDocPersona"
        Me.bscNroDocPersona.ColumnasAlineacion = Nothing
        Me.bscNroDocPersona.ColumnasAncho = Nothing
        Me.bscNroDocPersona.ColumnasFormato = Nothing
        Me.bscNroDocPersona.ColumnasOcultas = Nothing
        Me.bscNroDocPersona.ColumnasTitulos = Nothing
        Me.bscNroDocPersona.Datos = Nothing
        Me.bscNroDocPersona.FilaDevuelta = Nothing
        Me.bscNroDocPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocPersona.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocPersona.IsDecimal = False
        Me.bscNroDocPersona.IsNumber = True
        Me.bscNroDocPersona.IsPK = False
        Me.bscNroDocPersona.IsRequired = False
        Me.bscNroDocPersona.Key = ""
        Me.bscNroDocPersona.LabelAsoc = Me.Label2
        Me.bscNroDocPersona.Location = New System.Drawing.Point(74, 40)
        Me.bscNroDocPersona.MaxLengh = "32767"
        Me.bscNroDocPersona.Name = "bscNroDocPersona"
        Me.bscNroDocPersona.Permitido = True
        Me.bscNroDocPersona.Selecciono = True
        Me.bscNroDocPersona.Size = New System.Drawing.Size(112, 20)
        Me.bscNroDocPersona.TabIndex = 77
        Me.bscNroDocPersona.Titulo = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.LabelAsoc = Nothing
        Me.Label2.Location = New System.Drawing.Point(68, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "Nro. Doc."
        '
        'bscPersonaNombre
        '
        Me.bscPersonaNombre.AyudaAncho = 608
        Me.bscPersonaNombre.BindearPropiedadControl = "Text"
        Me.bscPersonaNombre.BindearPropiedadEntidad = "NombrePersona"
        Me.bscPersonaNombre.ColumnasAlineacion = Nothing
        Me.bscPersonaNombre.ColumnasAncho = Nothing
        Me.bscPersonaNombre.ColumnasFormato = Nothing
        Me.bscPersonaNombre.ColumnasOcultas = Nothing
        Me.bscPersonaNombre.ColumnasTitulos = Nothing
        Me.bscPersonaNombre.Datos = Nothing
        Me.bscPersonaNombre.FilaDevuelta = Nothing
        Me.bscPersonaNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscPersonaNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPersonaNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPersonaNombre.IsDecimal = False
        Me.bscPersonaNombre.IsNumber = False
        Me.bscPersonaNombre.IsPK = False
        Me.bscPersonaNombre.IsRequired = False
        Me.bscPersonaNombre.Key = ""
        Me.bscPersonaNombre.LabelAsoc = Nothing
        Me.bscPersonaNombre.Location = New System.Drawing.Point(189, 40)
        Me.bscPersonaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPersonaNombre.MaxLengh = "32767"
        Me.bscPersonaNombre.Name = "bscPersonaNombre"
        Me.bscPersonaNombre.Permitido = True
        Me.bscPersonaNombre.Selecciono = False
        Me.bscPersonaNombre.Size = New System.Drawing.Size(272, 20)
        Me.bscPersonaNombre.TabIndex = 78
        Me.bscPersonaNombre.Titulo = Nothing
        '
        'lblTipoAcceso
        '
        Me.lblTipoAcceso.AutoSize = True
        Me.lblTipoAcceso.LabelAsoc = Nothing
        Me.lblTipoAcceso.Location = New System.Drawing.Point(465, 23)
        Me.lblTipoAcceso.Name = "lblTipoAcceso"
        Me.lblTipoAcceso.Size = New System.Drawing.Size(67, 13)
        Me.lblTipoAcceso.TabIndex = 5
        Me.lblTipoAcceso.Text = "Tipo Acceso"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.LabelAsoc = Nothing
        Me.Label3.Location = New System.Drawing.Point(13, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 74
        Me.Label3.Text = "Tip. Doc."
        '
        'grbSolicitaDatosCarga
        '
        Me.grbSolicitaDatosCarga.Controls.Add(Me.txtKilos)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.lblKilos)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.txtCarga)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.lblCarga)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.txtNroRemito)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.lblNroRemito)
        Me.grbSolicitaDatosCarga.Location = New System.Drawing.Point(237, 197)
        Me.grbSolicitaDatosCarga.Name = "grbSolicitaDatosCarga"
        Me.grbSolicitaDatosCarga.Size = New System.Drawing.Size(615, 34)
        Me.grbSolicitaDatosCarga.TabIndex = 15
        Me.grbSolicitaDatosCarga.TabStop = False
        '
        'txtKilos
        '
        Me.txtKilos.BindearPropiedadControl = "Text"
        Me.txtKilos.BindearPropiedadEntidad = "Kilos"
        Me.txtKilos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtKilos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtKilos.Formato = "#0.00"
        Me.txtKilos.IsDecimal = True
        Me.txtKilos.IsNumber = True
        Me.txtKilos.IsPK = True
        Me.txtKilos.IsRequired = False
        Me.txtKilos.Key = ""
        Me.txtKilos.LabelAsoc = Me.lblKilos
        Me.txtKilos.Location = New System.Drawing.Point(548, 10)
        Me.txtKilos.MaxLength = 10
        Me.txtKilos.Name = "txtKilos"
        Me.txtKilos.Size = New System.Drawing.Size(61, 20)
        Me.txtKilos.TabIndex = 20
        Me.txtKilos.Text = "0.00"
        Me.txtKilos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblKilos
        '
        Me.lblKilos.AutoSize = True
        Me.lblKilos.LabelAsoc = Nothing
        Me.lblKilos.Location = New System.Drawing.Point(518, 14)
        Me.lblKilos.Name = "lblKilos"
        Me.lblKilos.Size = New System.Drawing.Size(29, 13)
        Me.lblKilos.TabIndex = 19
        Me.lblKilos.Text = "Kilos"
        '
        'txtCarga
        '
        Me.txtCarga.BindearPropiedadControl = "Text"
        Me.txtCarga.BindearPropiedadEntidad = "Carga"
        Me.txtCarga.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCarga.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCarga.Formato = ""
        Me.txtCarga.IsDecimal = False
        Me.txtCarga.IsNumber = False
        Me.txtCarga.IsPK = True
        Me.txtCarga.IsRequired = False
        Me.txtCarga.Key = ""
        Me.txtCarga.LabelAsoc = Me.lblCarga
        Me.txtCarga.Location = New System.Drawing.Point(168, 10)
        Me.txtCarga.MaxLength = 100
        Me.txtCarga.Name = "txtCarga"
        Me.txtCarga.Size = New System.Drawing.Size(347, 20)
        Me.txtCarga.TabIndex = 18
        '
        'lblCarga
        '
        Me.lblCarga.AutoSize = True
        Me.lblCarga.LabelAsoc = Nothing
        Me.lblCarga.Location = New System.Drawing.Point(134, 14)
        Me.lblCarga.Name = "lblCarga"
        Me.lblCarga.Size = New System.Drawing.Size(35, 13)
        Me.lblCarga.TabIndex = 17
        Me.lblCarga.Text = "Carga"
        '
        'txtNroRemito
        '
        Me.txtNroRemito.BindearPropiedadControl = "Text"
        Me.txtNroRemito.BindearPropiedadEntidad = "NroRemito"
        Me.txtNroRemito.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroRemito.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroRemito.Formato = "#0.00"
        Me.txtNroRemito.IsDecimal = False
        Me.txtNroRemito.IsNumber = True
        Me.txtNroRemito.IsPK = True
        Me.txtNroRemito.IsRequired = False
        Me.txtNroRemito.Key = ""
        Me.txtNroRemito.LabelAsoc = Me.lblNroRemito
        Me.txtNroRemito.Location = New System.Drawing.Point(70, 10)
        Me.txtNroRemito.MaxLength = 10
        Me.txtNroRemito.Name = "txtNroRemito"
        Me.txtNroRemito.Size = New System.Drawing.Size(61, 20)
        Me.txtNroRemito.TabIndex = 16
        Me.txtNroRemito.Text = "0"
        Me.txtNroRemito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNroRemito
        '
        Me.lblNroRemito.AutoSize = True
        Me.lblNroRemito.LabelAsoc = Nothing
        Me.lblNroRemito.Location = New System.Drawing.Point(1, 14)
        Me.lblNroRemito.Name = "lblNroRemito"
        Me.lblNroRemito.Size = New System.Drawing.Size(63, 13)
        Me.lblNroRemito.TabIndex = 15
        Me.lblNroRemito.Text = "Nro. Remito"
        '
        'btnEliminarVisitante
        '
        Me.btnEliminarVisitante.Image = CType(resources.GetObject("btnEliminarVisitante.Image"), System.Drawing.Image)
        Me.btnEliminarVisitante.Location = New System.Drawing.Point(649, 24)
        Me.btnEliminarVisitante.Name = "btnEliminarVisitante"
        Me.btnEliminarVisitante.Size = New System.Drawing.Size(37, 37)
        Me.btnEliminarVisitante.TabIndex = 7
        Me.btnEliminarVisitante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminarVisitante.UseVisualStyleBackColor = True
        '
        'btnInsertarVisitante
        '
        Me.btnInsertarVisitante.Image = CType(resources.GetObject("btnInsertarVisitante.Image"), System.Drawing.Image)
        Me.btnInsertarVisitante.Location = New System.Drawing.Point(612, 24)
        Me.btnInsertarVisitante.Name = "btnInsertarVisitante"
        Me.btnInsertarVisitante.Size = New System.Drawing.Size(37, 37)
        Me.btnInsertarVisitante.TabIndex = 6
        Me.btnInsertarVisitante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnInsertarVisitante.UseVisualStyleBackColor = True
        '
        'dgvVisitantes
        '
        Me.dgvVisitantes.AllowUserToAddRows = False
        Me.dgvVisitantes.AllowUserToDeleteRows = False
        Me.dgvVisitantes.AllowUserToResizeRows = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVisitantes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvVisitantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVisitantes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipoDoc, Me.colNroDoc, Me.colNombre, Me.colFoto, Me.colFechaUltimoAcceso, Me.colUsuario, Me.colPassword, Me.colIdSucursal, Me.colFechaNacimiento, Me.colDireccion, Me.colIdLocalidad, Me.Localidad, Me.colCelular, Me.colTelefono, Me.colCorreoElectronico, Me.colObservacion, Me.colFechaAlta, Me.Proveedor, Me.TipoAcceso, Me.Activo, Me.TipoDocPersona, Me.NombreTipoAcceso, Me.idAreaComun, Me.FechaVtoInduccSeguridad, Me.idProveedor})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVisitantes.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvVisitantes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvVisitantes.Location = New System.Drawing.Point(14, 67)
        Me.dgvVisitantes.Name = "dgvVisitantes"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVisitantes.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvVisitantes.RowHeadersVisible = False
        Me.dgvVisitantes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVisitantes.Size = New System.Drawing.Size(672, 126)
        Me.dgvVisitantes.TabIndex = 8
        '
        'pcbFotoVisitante
        '
        Me.pcbFotoVisitante.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFotoVisitante.Location = New System.Drawing.Point(698, 23)
        Me.pcbFotoVisitante.Name = "pcbFotoVisitante"
        Me.pcbFotoVisitante.Size = New System.Drawing.Size(167, 168)
        Me.pcbFotoVisitante.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFotoVisitante.TabIndex = 7
        Me.pcbFotoVisitante.TabStop = False
        '
        'grbPropietario
        '
        Me.grbPropietario.Controls.Add(Me.bscCodigoPropietario)
        Me.grbPropietario.Controls.Add(Me.lblNroDocPropietario)
        Me.grbPropietario.Controls.Add(Me.cmbTipoDocPropietario)
        Me.grbPropietario.Controls.Add(Me.lblTipoDocPropietario)
        Me.grbPropietario.Controls.Add(Me.btnLimpiarImagenProp)
        Me.grbPropietario.Controls.Add(Me.btnBuscarImagenProp)
        Me.grbPropietario.Controls.Add(Me.txtCelular)
        Me.grbPropietario.Controls.Add(Me.lblCelular)
        Me.grbPropietario.Controls.Add(Me.pcbFotoPropietario)
        Me.grbPropietario.Controls.Add(Me.txtTelefonoPropietario)
        Me.grbPropietario.Controls.Add(Me.lblTelefonoPropietario)
        Me.grbPropietario.Controls.Add(Me.txtLotes)
        Me.grbPropietario.Controls.Add(Me.lblLotes)
        Me.grbPropietario.Controls.Add(Me.bscPropietarioNombre)
        Me.grbPropietario.Controls.Add(Me.lblNombrePropietario)
        Me.grbPropietario.Location = New System.Drawing.Point(238, 329)
        Me.grbPropietario.Name = "grbPropietario"
        Me.grbPropietario.Size = New System.Drawing.Size(678, 172)
        Me.grbPropietario.TabIndex = 2
        Me.grbPropietario.TabStop = False
        Me.grbPropietario.Text = "Propietario (F11)"
        '
        'bscCodigoPropietario
        '
        Me.bscCodigoPropietario.AyudaAncho = 608
        Me.bscCodigoPropietario.BindearPropiedadControl = ""
        Me.bscCodigoPropietario.BindearPropiedadEntidad = ""
        Me.bscCodigoPropietario.ColumnasAlineacion = Nothing
        Me.bscCodigoPropietario.ColumnasAncho = Nothing
        Me.bscCodigoPropietario.ColumnasFormato = Nothing
        Me.bscCodigoPropietario.ColumnasOcultas = Nothing
        Me.bscCodigoPropietario.ColumnasTitulos = Nothing
        Me.bscCodigoPropietario.Datos = Nothing
        Me.bscCodigoPropietario.FilaDevuelta = Nothing
        Me.bscCodigoPropietario.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoPropietario.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoPropietario.IsDecimal = False
        Me.bscCodigoPropietario.IsNumber = True
        Me.bscCodigoPropietario.IsPK = False
        Me.bscCodigoPropietario.IsRequired = False
        Me.bscCodigoPropietario.Key = ""
        Me.bscCodigoPropietario.LabelAsoc = Me.Label2
        Me.bscCodigoPropietario.Location = New System.Drawing.Point(295, 19)
        Me.bscCodigoPropietario.MaxLengh = "32767"
        Me.bscCodigoPropietario.Name = "bscCodigoPropietario"
        Me.bscCodigoPropietario.Permitido = True
        Me.bscCodigoPropietario.Selecciono = False
        Me.bscCodigoPropietario.Size = New System.Drawing.Size(112, 20)
        Me.bscCodigoPropietario.TabIndex = 78
        Me.bscCodigoPropietario.Titulo = Nothing
        '
        'lblNroDocPropietario
        '
        Me.lblNroDocPropietario.AutoSize = True
        Me.lblNroDocPropietario.LabelAsoc = Nothing
        Me.lblNroDocPropietario.Location = New System.Drawing.Point(204, 25)
        Me.lblNroDocPropietario.Name = "lblNroDocPropietario"
        Me.lblNroDocPropietario.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocPropietario.TabIndex = 16
        Me.lblNroDocPropietario.Text = "Nro. Documento"
        '
        'lblTipoDocPropietario
        '
        Me.lblTipoDocPropietario.AutoSize = True
        Me.lblTipoDocPropietario.LabelAsoc = Nothing
        Me.lblTipoDocPropietario.Location = New System.Drawing.Point(18, 25)
        Me.lblTipoDocPropietario.Name = "lblTipoDocPropietario"
        Me.lblTipoDocPropietario.Size = New System.Drawing.Size(86, 13)
        Me.lblTipoDocPropietario.TabIndex = 14
        Me.lblTipoDocPropietario.Text = "Tipo Documento"
        '
        'btnLimpiarImagenProp
        '
        Me.btnLimpiarImagenProp.Enabled = False
        Me.btnLimpiarImagenProp.Image = My.Resources.Resources.webcam_remove_24
        Me.btnLimpiarImagenProp.Location = New System.Drawing.Point(600, 57)
        Me.btnLimpiarImagenProp.Name = "btnLimpiarImagenProp"
        Me.btnLimpiarImagenProp.Size = New System.Drawing.Size(38, 38)
        Me.btnLimpiarImagenProp.TabIndex = 13
        Me.btnLimpiarImagenProp.UseVisualStyleBackColor = True
        '
        'btnBuscarImagenProp
        '
        Me.btnBuscarImagenProp.Enabled = False
        Me.btnBuscarImagenProp.Image = My.Resources.Resources.webcam_save_24
        Me.btnBuscarImagenProp.Location = New System.Drawing.Point(600, 13)
        Me.btnBuscarImagenProp.Name = "btnBuscarImagenProp"
        Me.btnBuscarImagenProp.Size = New System.Drawing.Size(38, 38)
        Me.btnBuscarImagenProp.TabIndex = 12
        Me.btnBuscarImagenProp.UseVisualStyleBackColor = True
        '
        'txtCelular
        '
        Me.txtCelular.BindearPropiedadControl = "Text"
        Me.txtCelular.BindearPropiedadEntidad = "Celular"
        Me.txtCelular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCelular.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCelular.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCelular.Formato = ""
        Me.txtCelular.IsDecimal = False
        Me.txtCelular.IsNumber = False
        Me.txtCelular.IsPK = False
        Me.txtCelular.IsRequired = False
        Me.txtCelular.Key = ""
        Me.txtCelular.LabelAsoc = Me.lblCelular
        Me.txtCelular.Location = New System.Drawing.Point(66, 98)
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.ReadOnly = True
        Me.txtCelular.Size = New System.Drawing.Size(343, 20)
        Me.txtCelular.TabIndex = 9
        Me.txtCelular.TabStop = False
        '
        'lblCelular
        '
        Me.lblCelular.AutoSize = True
        Me.lblCelular.LabelAsoc = Nothing
        Me.lblCelular.Location = New System.Drawing.Point(15, 105)
        Me.lblCelular.Name = "lblCelular"
        Me.lblCelular.Size = New System.Drawing.Size(39, 13)
        Me.lblCelular.TabIndex = 8
        Me.lblCelular.Text = "Celular"
        '
        'pcbFotoPropietario
        '
        Me.pcbFotoPropietario.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFotoPropietario.Location = New System.Drawing.Point(424, 14)
        Me.pcbFotoPropietario.Name = "pcbFotoPropietario"
        Me.pcbFotoPropietario.Size = New System.Drawing.Size(170, 149)
        Me.pcbFotoPropietario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFotoPropietario.TabIndex = 11
        Me.pcbFotoPropietario.TabStop = False
        '
        'txtTelefonoPropietario
        '
        Me.txtTelefonoPropietario.BindearPropiedadControl = "Text"
        Me.txtTelefonoPropietario.BindearPropiedadEntidad = "Telefono"
        Me.txtTelefonoPropietario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefonoPropietario.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTelefonoPropietario.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTelefonoPropietario.Formato = ""
        Me.txtTelefonoPropietario.IsDecimal = False
        Me.txtTelefonoPropietario.IsNumber = False
        Me.txtTelefonoPropietario.IsPK = False
        Me.txtTelefonoPropietario.IsRequired = False
        Me.txtTelefonoPropietario.Key = ""
        Me.txtTelefonoPropietario.LabelAsoc = Me.lblTelefonoPropietario
        Me.txtTelefonoPropietario.Location = New System.Drawing.Point(66, 72)
        Me.txtTelefonoPropietario.Name = "txtTelefonoPropietario"
        Me.txtTelefonoPropietario.ReadOnly = True
        Me.txtTelefonoPropietario.Size = New System.Drawing.Size(342, 20)
        Me.txtTelefonoPropietario.TabIndex = 7
        Me.txtTelefonoPropietario.TabStop = False
        '
        'lblTelefonoPropietario
        '
        Me.lblTelefonoPropietario.AutoSize = True
        Me.lblTelefonoPropietario.LabelAsoc = Nothing
        Me.lblTelefonoPropietario.Location = New System.Drawing.Point(14, 79)
        Me.lblTelefonoPropietario.Name = "lblTelefonoPropietario"
        Me.lblTelefonoPropietario.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefonoPropietario.TabIndex = 6
        Me.lblTelefonoPropietario.Text = "Telefono"
        '
        'txtLotes
        '
        Me.txtLotes.BindearPropiedadControl = ""
        Me.txtLotes.BindearPropiedadEntidad = ""
        Me.txtLotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLotes.ForeColorFocus = System.Drawing.Color.Red
        Me.txtLotes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtLotes.Formato = ""
        Me.txtLotes.IsDecimal = False
        Me.txtLotes.IsNumber = False
        Me.txtLotes.IsPK = False
        Me.txtLotes.IsRequired = False
        Me.txtLotes.Key = ""
        Me.txtLotes.LabelAsoc = Me.lblLotes
        Me.txtLotes.Location = New System.Drawing.Point(66, 124)
        Me.txtLotes.Name = "txtLotes"
        Me.txtLotes.ReadOnly = True
        Me.txtLotes.Size = New System.Drawing.Size(343, 20)
        Me.txtLotes.TabIndex = 11
        Me.txtLotes.TabStop = False
        '
        'lblLotes
        '
        Me.lblLotes.AutoSize = True
        Me.lblLotes.LabelAsoc = Nothing
        Me.lblLotes.Location = New System.Drawing.Point(15, 131)
        Me.lblLotes.Name = "lblLotes"
        Me.lblLotes.Size = New System.Drawing.Size(38, 13)
        Me.lblLotes.TabIndex = 10
        Me.lblLotes.Text = "Lote/s"
        '
        'bscPropietarioNombre
        '
        Me.bscPropietarioNombre.AyudaAncho = 608
        Me.bscPropietarioNombre.BindearPropiedadControl = ""
        Me.bscPropietarioNombre.BindearPropiedadEntidad = ""
        Me.bscPropietarioNombre.ColumnasAlineacion = Nothing
        Me.bscPropietarioNombre.ColumnasAncho = Nothing
        Me.bscPropietarioNombre.ColumnasFormato = Nothing
        Me.bscPropietarioNombre.ColumnasOcultas = Nothing
        Me.bscPropietarioNombre.ColumnasTitulos = Nothing
        Me.bscPropietarioNombre.Datos = Nothing
        Me.bscPropietarioNombre.FilaDevuelta = Nothing
        Me.bscPropietarioNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscPropietarioNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPropietarioNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPropietarioNombre.IsDecimal = False
        Me.bscPropietarioNombre.IsNumber = False
        Me.bscPropietarioNombre.IsPK = False
        Me.bscPropietarioNombre.IsRequired = False
        Me.bscPropietarioNombre.Key = ""
        Me.bscPropietarioNombre.LabelAsoc = Me.lblNombrePropietario
        Me.bscPropietarioNombre.Location = New System.Drawing.Point(66, 43)
        Me.bscPropietarioNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPropietarioNombre.MaxLengh = "32767"
        Me.bscPropietarioNombre.Name = "bscPropietarioNombre"
        Me.bscPropietarioNombre.Permitido = True
        Me.bscPropietarioNombre.Selecciono = False
        Me.bscPropietarioNombre.Size = New System.Drawing.Size(342, 20)
        Me.bscPropietarioNombre.TabIndex = 5
        Me.bscPropietarioNombre.Titulo = Nothing
        '
        'lblNombrePropietario
        '
        Me.lblNombrePropietario.AutoSize = True
        Me.lblNombrePropietario.LabelAsoc = Nothing
        Me.lblNombrePropietario.Location = New System.Drawing.Point(15, 46)
        Me.lblNombrePropietario.Name = "lblNombrePropietario"
        Me.lblNombrePropietario.Size = New System.Drawing.Size(44, 13)
        Me.lblNombrePropietario.TabIndex = 4
        Me.lblNombrePropietario.Text = "Nombre"
        '
        'grbAcceso
        '
        Me.grbAcceso.Controls.Add(Me.cmbPorteria)
        Me.grbAcceso.Controls.Add(Me.lblPorteria)
        Me.grbAcceso.Controls.Add(Me.dtpFechaHoraIngreso)
        Me.grbAcceso.Controls.Add(Me.lblFechaIngreso)
        Me.grbAcceso.Location = New System.Drawing.Point(4, 32)
        Me.grbAcceso.Name = "grbAcceso"
        Me.grbAcceso.Size = New System.Drawing.Size(912, 46)
        Me.grbAcceso.TabIndex = 2
        Me.grbAcceso.TabStop = False
        Me.grbAcceso.Text = "Acceso"
        '
        'grbObservaciones
        '
        Me.grbObservaciones.Controls.Add(Me.txtObservacion)
        Me.grbObservaciones.Location = New System.Drawing.Point(9, 584)
        Me.grbObservaciones.Name = "grbObservaciones"
        Me.grbObservaciones.Size = New System.Drawing.Size(907, 49)
        Me.grbObservaciones.TabIndex = 4
        Me.grbObservaciones.TabStop = False
        Me.grbObservaciones.Text = "Observaciones"
        '
        'txtObservacion
        '
        Me.txtObservacion.BindearPropiedadControl = "Text"
        Me.txtObservacion.BindearPropiedadEntidad = "Comentarios"
        Me.txtObservacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion.Formato = ""
        Me.txtObservacion.IsDecimal = False
        Me.txtObservacion.IsNumber = False
        Me.txtObservacion.IsPK = False
        Me.txtObservacion.IsRequired = False
        Me.txtObservacion.Key = ""
        Me.txtObservacion.LabelAsoc = Nothing
        Me.txtObservacion.Location = New System.Drawing.Point(6, 18)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(891, 27)
        Me.txtObservacion.TabIndex = 0
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbGrabarEntrada, Me.ToolStripSeparator1, Me.tsbNuevoVisitante, Me.tsbNuevoVehiculo, Me.tsbRegistrarSalida, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(928, 29)
        Me.tstBarra.TabIndex = 8
        '
        'tsbGrabarEntrada
        '
        Me.tsbGrabarEntrada.Image = My.Resources.Resources.diskette_32
        Me.tsbGrabarEntrada.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabarEntrada.Name = "tsbGrabarEntrada"
        Me.tsbGrabarEntrada.Size = New System.Drawing.Size(111, 26)
        Me.tsbGrabarEntrada.Text = "Grabar Entrada"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbNuevoVisitante
        '
        Me.tsbNuevoVisitante.Image = My.Resources.Resources.businessman2
        Me.tsbNuevoVisitante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevoVisitante.Name = "tsbNuevoVisitante"
        Me.tsbNuevoVisitante.Size = New System.Drawing.Size(112, 26)
        Me.tsbNuevoVisitante.Text = "Nueva Persona"
        '
        'tsbNuevoVehiculo
        '
        Me.tsbNuevoVehiculo.Image = CType(resources.GetObject("tsbNuevoVehiculo.Image"), System.Drawing.Image)
        Me.tsbNuevoVehiculo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevoVehiculo.Name = "tsbNuevoVehiculo"
        Me.tsbNuevoVehiculo.Size = New System.Drawing.Size(116, 26)
        Me.tsbNuevoVehiculo.Text = "Nuevo Vehiculo"
        '
        'tsbRegistrarSalida
        '
        Me.tsbRegistrarSalida.Image = My.Resources.Resources.next_32
        Me.tsbRegistrarSalida.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRegistrarSalida.Name = "tsbRegistrarSalida"
        Me.tsbRegistrarSalida.Size = New System.Drawing.Size(113, 26)
        Me.tsbRegistrarSalida.Text = "Registrar Salida"
        '
        'tsbCerrar
        '
        Me.tsbCerrar.Image = My.Resources.Resources.close_b_32
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'grbAutorizado
        '
        Me.grbAutorizado.Controls.Add(Me.bscNroDocAutorizante)
        Me.grbAutorizado.Controls.Add(Me.bscNombreAutorizante)
        Me.grbAutorizado.Controls.Add(Me.lblNroDocAutorizante)
        Me.grbAutorizado.Controls.Add(Me.cmbTipoDocAutorizante)
        Me.grbAutorizado.Controls.Add(Me.lblTipoDocAutorizante)
        Me.grbAutorizado.Controls.Add(Me.lblNombreAutorizante)
        Me.grbAutorizado.Location = New System.Drawing.Point(9, 507)
        Me.grbAutorizado.Name = "grbAutorizado"
        Me.grbAutorizado.Size = New System.Drawing.Size(471, 71)
        Me.grbAutorizado.TabIndex = 5
        Me.grbAutorizado.TabStop = False
        Me.grbAutorizado.Text = "Autorizado por..."
        '
        'bscNroDocAutorizante
        '
        Me.bscNroDocAutorizante.AyudaAncho = 608
        Me.bscNroDocAutorizante.BindearPropiedadControl = "Text"
        Me.bscNroDocAutorizante.BindearPropiedadEntidad = "Autorizante.NroDocPersona"
        Me.bscNroDocAutorizante.ColumnasAlineacion = Nothing
        Me.bscNroDocAutorizante.ColumnasAncho = Nothing
        Me.bscNroDocAutorizante.ColumnasFormato = Nothing
        Me.bscNroDocAutorizante.ColumnasOcultas = Nothing
        Me.bscNroDocAutorizante.ColumnasTitulos = Nothing
        Me.bscNroDocAutorizante.Datos = Nothing
        Me.bscNroDocAutorizante.FilaDevuelta = Nothing
        Me.bscNroDocAutorizante.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocAutorizante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocAutorizante.IsDecimal = False
        Me.bscNroDocAutorizante.IsNumber = True
        Me.bscNroDocAutorizante.IsPK = True
        Me.bscNroDocAutorizante.IsRequired = False
        Me.bscNroDocAutorizante.Key = ""
        Me.bscNroDocAutorizante.LabelAsoc = Me.lblNroDocAutorizante
        Me.bscNroDocAutorizante.Location = New System.Drawing.Point(196, 15)
        Me.bscNroDocAutorizante.MaxLengh = "32767"
        Me.bscNroDocAutorizante.Name = "bscNroDocAutorizante"
        Me.bscNroDocAutorizante.Permitido = True
        Me.bscNroDocAutorizante.Selecciono = False
        Me.bscNroDocAutorizante.Size = New System.Drawing.Size(132, 20)
        Me.bscNroDocAutorizante.TabIndex = 3
        Me.bscNroDocAutorizante.Titulo = Nothing
        '
        'lblNroDocAutorizante
        '
        Me.lblNroDocAutorizante.AutoSize = True
        Me.lblNroDocAutorizante.LabelAsoc = Nothing
        Me.lblNroDocAutorizante.Location = New System.Drawing.Point(147, 19)
        Me.lblNroDocAutorizante.Name = "lblNroDocAutorizante"
        Me.lblNroDocAutorizante.Size = New System.Drawing.Size(53, 13)
        Me.lblNroDocAutorizante.TabIndex = 2
        Me.lblNroDocAutorizante.Text = "Nro. Doc."
        '
        'bscNombreAutorizante
        '
        Me.bscNombreAutorizante.AyudaAncho = 608
        Me.bscNombreAutorizante.BindearPropiedadControl = "Text"
        Me.bscNombreAutorizante.BindearPropiedadEntidad = "Autorizante.NombrePersona"
        Me.bscNombreAutorizante.ColumnasAlineacion = Nothing
        Me.bscNombreAutorizante.ColumnasAncho = Nothing
        Me.bscNombreAutorizante.ColumnasFormato = Nothing
        Me.bscNombreAutorizante.ColumnasOcultas = Nothing
        Me.bscNombreAutorizante.ColumnasTitulos = Nothing
        Me.bscNombreAutorizante.Datos = Nothing
        Me.bscNombreAutorizante.FilaDevuelta = Nothing
        Me.bscNombreAutorizante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscNombreAutorizante.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreAutorizante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreAutorizante.IsDecimal = False
        Me.bscNombreAutorizante.IsNumber = False
        Me.bscNombreAutorizante.IsPK = True
        Me.bscNombreAutorizante.IsRequired = False
        Me.bscNombreAutorizante.Key = ""
        Me.bscNombreAutorizante.LabelAsoc = Me.lblNombreAutorizante
        Me.bscNombreAutorizante.Location = New System.Drawing.Point(61, 41)
        Me.bscNombreAutorizante.Margin = New System.Windows.Forms.Padding(4)
        Me.bscNombreAutorizante.MaxLengh = "32767"
        Me.bscNombreAutorizante.Name = "bscNombreAutorizante"
        Me.bscNombreAutorizante.Permitido = True
        Me.bscNombreAutorizante.Selecciono = False
        Me.bscNombreAutorizante.Size = New System.Drawing.Size(403, 20)
        Me.bscNombreAutorizante.TabIndex = 5
        Me.bscNombreAutorizante.Titulo = Nothing
        '
        'lblNombreAutorizante
        '
        Me.lblNombreAutorizante.AutoSize = True
        Me.lblNombreAutorizante.LabelAsoc = Nothing
        Me.lblNombreAutorizante.Location = New System.Drawing.Point(9, 45)
        Me.lblNombreAutorizante.Name = "lblNombreAutorizante"
        Me.lblNombreAutorizante.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreAutorizante.TabIndex = 4
        Me.lblNombreAutorizante.Text = "Nombre"
        '
        'lblTipoDocAutorizante
        '
        Me.lblTipoDocAutorizante.AutoSize = True
        Me.lblTipoDocAutorizante.LabelAsoc = Nothing
        Me.lblTipoDocAutorizante.Location = New System.Drawing.Point(6, 19)
        Me.lblTipoDocAutorizante.Name = "lblTipoDocAutorizante"
        Me.lblTipoDocAutorizante.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocAutorizante.TabIndex = 0
        Me.lblTipoDocAutorizante.Text = "Tipo Doc."
        '
        'grbEntrevistado
        '
        Me.grbEntrevistado.Controls.Add(Me.bscNroDocEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.lblNroDocEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.cmbTipoDocEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.lblTipoDocEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.bscNombreEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.lblNombreEntrevistante)
        Me.grbEntrevistado.Location = New System.Drawing.Point(486, 507)
        Me.grbEntrevistado.Name = "grbEntrevistado"
        Me.grbEntrevistado.Size = New System.Drawing.Size(430, 71)
        Me.grbEntrevistado.TabIndex = 6
        Me.grbEntrevistado.TabStop = False
        Me.grbEntrevistado.Text = "Entrevistado por..."
        '
        'bscNroDocEntrevistante
        '
        Me.bscNroDocEntrevistante.AyudaAncho = 608
        Me.bscNroDocEntrevistante.BindearPropiedadControl = "Text"
        Me.bscNroDocEntrevistante.BindearPropiedadEntidad = "Entrevistante.NroDocPersona"
        Me.bscNroDocEntrevistante.ColumnasAlineacion = Nothing
        Me.bscNroDocEntrevistante.ColumnasAncho = Nothing
        Me.bscNroDocEntrevistante.ColumnasFormato = Nothing
        Me.bscNroDocEntrevistante.ColumnasOcultas = Nothing
        Me.bscNroDocEntrevistante.ColumnasTitulos = Nothing
        Me.bscNroDocEntrevistante.Datos = Nothing
        Me.bscNroDocEntrevistante.FilaDevuelta = Nothing
        Me.bscNroDocEntrevistante.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocEntrevistante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocEntrevistante.IsDecimal = False
        Me.bscNroDocEntrevistante.IsNumber = True
        Me.bscNroDocEntrevistante.IsPK = True
        Me.bscNroDocEntrevistante.IsRequired = False
        Me.bscNroDocEntrevistante.Key = ""
        Me.bscNroDocEntrevistante.LabelAsoc = Me.lblNroDocEntrevistante
        Me.bscNroDocEntrevistante.Location = New System.Drawing.Point(200, 15)
        Me.bscNroDocEntrevistante.MaxLengh = "32767"
        Me.bscNroDocEntrevistante.Name = "bscNroDocEntrevistante"
        Me.bscNroDocEntrevistante.Permitido = True
        Me.bscNroDocEntrevistante.Selecciono = False
        Me.bscNroDocEntrevistante.Size = New System.Drawing.Size(132, 20)
        Me.bscNroDocEntrevistante.TabIndex = 7
        Me.bscNroDocEntrevistante.Titulo = Nothing
        '
        'lblNroDocEntrevistante
        '
        Me.lblNroDocEntrevistante.AutoSize = True
        Me.lblNroDocEntrevistante.LabelAsoc = Nothing
        Me.lblNroDocEntrevistante.Location = New System.Drawing.Point(151, 19)
        Me.lblNroDocEntrevistante.Name = "lblNroDocEntrevistante"
        Me.lblNroDocEntrevistante.Size = New System.Drawing.Size(53, 13)
        Me.lblNroDocEntrevistante.TabIndex = 6
        Me.lblNroDocEntrevistante.Text = "Nro. Doc."
        '
        'lblTipoDocEntrevistante
        '
        Me.lblTipoDocEntrevistante.AutoSize = True
        Me.lblTipoDocEntrevistante.LabelAsoc = Nothing
        Me.lblTipoDocEntrevistante.Location = New System.Drawing.Point(10, 19)
        Me.lblTipoDocEntrevistante.Name = "lblTipoDocEntrevistante"
        Me.lblTipoDocEntrevistante.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocEntrevistante.TabIndex = 4
        Me.lblTipoDocEntrevistante.Text = "Tipo Doc."
        '
        'bscNombreEntrevistante
        '
        Me.bscNombreEntrevistante.AyudaAncho = 608
        Me.bscNombreEntrevistante.BindearPropiedadControl = "Text"
        Me.bscNombreEntrevistante.BindearPropiedadEntidad = "Entrevistante.NombrePersona"
        Me.bscNombreEntrevistante.ColumnasAlineacion = Nothing
        Me.bscNombreEntrevistante.ColumnasAncho = Nothing
        Me.bscNombreEntrevistante.ColumnasFormato = Nothing
        Me.bscNombreEntrevistante.ColumnasOcultas = Nothing
        Me.bscNombreEntrevistante.ColumnasTitulos = Nothing
        Me.bscNombreEntrevistante.Datos = Nothing
        Me.bscNombreEntrevistante.FilaDevuelta = Nothing
        Me.bscNombreEntrevistante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscNombreEntrevistante.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreEntrevistante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreEntrevistante.IsDecimal = False
        Me.bscNombreEntrevistante.IsNumber = False
        Me.bscNombreEntrevistante.IsPK = True
        Me.bscNombreEntrevistante.IsRequired = False
        Me.bscNombreEntrevistante.Key = ""
        Me.bscNombreEntrevistante.LabelAsoc = Me.lblNombreEntrevistante
        Me.bscNombreEntrevistante.Location = New System.Drawing.Point(65, 41)
        Me.bscNombreEntrevistante.Margin = New System.Windows.Forms.Padding(4)
        Me.bscNombreEntrevistante.MaxLengh = "32767"
        Me.bscNombreEntrevistante.Name = "bscNombreEntrevistante"
        Me.bscNombreEntrevistante.Permitido = True
        Me.bscNombreEntrevistante.Selecciono = False
        Me.bscNombreEntrevistante.Size = New System.Drawing.Size(351, 20)
        Me.bscNombreEntrevistante.TabIndex = 1
        Me.bscNombreEntrevistante.Titulo = Nothing
        '
        'lblNombreEntrevistante
        '
        Me.lblNombreEntrevistante.AutoSize = True
        Me.lblNombreEntrevistante.LabelAsoc = Nothing
        Me.lblNombreEntrevistante.Location = New System.Drawing.Point(13, 45)
        Me.lblNombreEntrevistante.Name = "lblNombreEntrevistante"
        Me.lblNombreEntrevistante.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreEntrevistante.TabIndex = 0
        Me.lblNombreEntrevistante.Text = "Nombre"
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg"
        '
        'cmbPorteria
        '
        Me.cmbPorteria.BindearPropiedadControl = "SelectedValue"
        Me.cmbPorteria.BindearPropiedadEntidad = "PorteriaIngreso.IdPorteria"
        Me.cmbPorteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPorteria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPorteria.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPorteria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPorteria.FormattingEnabled = True
        Me.cmbPorteria.IsPK = False
        Me.cmbPorteria.IsRequired = True
        Me.cmbPorteria.Key = Nothing
        Me.cmbPorteria.LabelAsoc = Me.lblPorteria
        Me.cmbPorteria.Location = New System.Drawing.Point(53, 15)
        Me.cmbPorteria.Name = "cmbPorteria"
        Me.cmbPorteria.Size = New System.Drawing.Size(140, 21)
        Me.cmbPorteria.TabIndex = 6
        '
        'cmbTipoAcceso
        '
        Me.cmbTipoAcceso.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoAcceso.BindearPropiedadEntidad = "TipoAcceso.IdTipoAcceso"
        Me.cmbTipoAcceso.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoAcceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoAcceso.FormattingEnabled = True
        Me.cmbTipoAcceso.IsPK = False
        Me.cmbTipoAcceso.IsRequired = False
        Me.cmbTipoAcceso.Key = Nothing
        Me.cmbTipoAcceso.LabelAsoc = Me.lblTipoAcceso
        Me.cmbTipoAcceso.Location = New System.Drawing.Point(468, 39)
        Me.cmbTipoAcceso.Name = "cmbTipoAcceso"
        Me.cmbTipoAcceso.Size = New System.Drawing.Size(140, 21)
        Me.cmbTipoAcceso.TabIndex = 4
        '
        'cmbTipoDocPersona
        '
        Me.cmbTipoDocPersona.BindearPropiedadControl = ""
        Me.cmbTipoDocPersona.BindearPropiedadEntidad = ""
        Me.cmbTipoDocPersona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocPersona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocPersona.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocPersona.FormattingEnabled = True
        Me.cmbTipoDocPersona.IsPK = False
        Me.cmbTipoDocPersona.IsRequired = False
        Me.cmbTipoDocPersona.Key = Nothing
        Me.cmbTipoDocPersona.LabelAsoc = Me.Label3
        Me.cmbTipoDocPersona.Location = New System.Drawing.Point(15, 40)
        Me.cmbTipoDocPersona.Name = "cmbTipoDocPersona"
        Me.cmbTipoDocPersona.Size = New System.Drawing.Size(55, 21)
        Me.cmbTipoDocPersona.TabIndex = 75
        Me.cmbTipoDocPersona.TabStop = False
        '
        'cmbTipoDocEntrevistante
        '
        Me.cmbTipoDocEntrevistante.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocEntrevistante.BindearPropiedadEntidad = "Entrevistante.TipoDocPersona.TipoDocumento"
        Me.cmbTipoDocEntrevistante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocEntrevistante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocEntrevistante.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocEntrevistante.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocEntrevistante.FormattingEnabled = True
        Me.cmbTipoDocEntrevistante.IsPK = True
        Me.cmbTipoDocEntrevistante.IsRequired = False
        Me.cmbTipoDocEntrevistante.Key = Nothing
        Me.cmbTipoDocEntrevistante.LabelAsoc = Me.lblTipoDocEntrevistante
        Me.cmbTipoDocEntrevistante.Location = New System.Drawing.Point(65, 15)
        Me.cmbTipoDocEntrevistante.Name = "cmbTipoDocEntrevistante"
        Me.cmbTipoDocEntrevistante.Size = New System.Drawing.Size(81, 21)
        Me.cmbTipoDocEntrevistante.TabIndex = 5
        Me.cmbTipoDocEntrevistante.TabStop = False
        '
        'cmbTipoDocAutorizante
        '
        Me.cmbTipoDocAutorizante.BindearPropiedadControl = ""
        Me.cmbTipoDocAutorizante.BindearPropiedadEntidad = ""
        Me.cmbTipoDocAutorizante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocAutorizante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocAutorizante.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocAutorizante.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocAutorizante.FormattingEnabled = True
        Me.cmbTipoDocAutorizante.IsPK = True
        Me.cmbTipoDocAutorizante.IsRequired = False
        Me.cmbTipoDocAutorizante.Key = Nothing
        Me.cmbTipoDocAutorizante.LabelAsoc = Me.lblTipoDocAutorizante
        Me.cmbTipoDocAutorizante.Location = New System.Drawing.Point(61, 15)
        Me.cmbTipoDocAutorizante.Name = "cmbTipoDocAutorizante"
        Me.cmbTipoDocAutorizante.Size = New System.Drawing.Size(81, 21)
        Me.cmbTipoDocAutorizante.TabIndex = 1
        Me.cmbTipoDocAutorizante.TabStop = False
        '
        'cmbTipoDocPropietario
        '
        Me.cmbTipoDocPropietario.BindearPropiedadControl = ""
        Me.cmbTipoDocPropietario.BindearPropiedadEntidad = ""
        Me.cmbTipoDocPropietario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocPropietario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocPropietario.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocPropietario.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocPropietario.FormattingEnabled = True
        Me.cmbTipoDocPropietario.IsPK = False
        Me.cmbTipoDocPropietario.IsRequired = False
        Me.cmbTipoDocPropietario.Key = Nothing
        Me.cmbTipoDocPropietario.LabelAsoc = Me.lblTipoDocPropietario
        Me.cmbTipoDocPropietario.Location = New System.Drawing.Point(103, 18)
        Me.cmbTipoDocPropietario.Name = "cmbTipoDocPropietario"
        Me.cmbTipoDocPropietario.Size = New System.Drawing.Size(81, 21)
        Me.cmbTipoDocPropietario.TabIndex = 15
        Me.cmbTipoDocPropietario.TabStop = False
        '
        'colTipoDoc
        '
        Me.colTipoDoc.DataPropertyName = "TipoDocumento"
        Me.colTipoDoc.HeaderText = "Tipo Doc."
        Me.colTipoDoc.Name = "colTipoDoc"
        Me.colTipoDoc.ReadOnly = True
        Me.colTipoDoc.Visible = False
        Me.colTipoDoc.Width = 80
        '
        'colNroDoc
        '
        Me.colNroDoc.DataPropertyName = "NroDocPersona"
        Me.colNroDoc.HeaderText = "Nro. Doc."
        Me.colNroDoc.Name = "colNroDoc"
        Me.colNroDoc.ReadOnly = True
        Me.colNroDoc.Width = 90
        '
        'colNombre
        '
        Me.colNombre.DataPropertyName = "NombrePersona"
        Me.colNombre.HeaderText = "Nombre"
        Me.colNombre.Name = "colNombre"
        Me.colNombre.ReadOnly = True
        Me.colNombre.Width = 200
        '
        'colFoto
        '
        Me.colFoto.DataPropertyName = "Foto"
        Me.colFoto.HeaderText = "Foto"
        Me.colFoto.Name = "colFoto"
        Me.colFoto.ReadOnly = True
        Me.colFoto.Visible = False
        Me.colFoto.Width = 80
        '
        'colFechaUltimoAcceso
        '
        Me.colFechaUltimoAcceso.DataPropertyName = "FechaUltimoAcceso"
        Me.colFechaUltimoAcceso.HeaderText = "Ingreso anterior"
        Me.colFechaUltimoAcceso.Name = "colFechaUltimoAcceso"
        Me.colFechaUltimoAcceso.Visible = False
        Me.colFechaUltimoAcceso.Width = 110
        '
        'colUsuario
        '
        Me.colUsuario.DataPropertyName = "Usuario"
        Me.colUsuario.HeaderText = "Usuario"
        Me.colUsuario.Name = "colUsuario"
        Me.colUsuario.Visible = False
        '
        'colPassword
        '
        Me.colPassword.DataPropertyName = "Password"
        Me.colPassword.HeaderText = "Password"
        Me.colPassword.Name = "colPassword"
        Me.colPassword.Visible = False
        '
        'colIdSucursal
        '
        Me.colIdSucursal.DataPropertyName = "IdSucursal"
        Me.colIdSucursal.HeaderText = "IdSucursal"
        Me.colIdSucursal.Name = "colIdSucursal"
        Me.colIdSucursal.Visible = False
        '
        'colFechaNacimiento
        '
        Me.colFechaNacimiento.DataPropertyName = "FechaNacimiento"
        Me.colFechaNacimiento.HeaderText = "FechaNacimiento"
        Me.colFechaNacimiento.Name = "colFechaNacimiento"
        Me.colFechaNacimiento.Visible = False
        '
        'colDireccion
        '
        Me.colDireccion.DataPropertyName = "Direccion"
        Me.colDireccion.HeaderText = "Direccion"
        Me.colDireccion.Name = "colDireccion"
        Me.colDireccion.Visible = False
        '
        'colIdLocalidad
        '
        Me.colIdLocalidad.DataPropertyName = "IdLocalidad"
        Me.colIdLocalidad.HeaderText = "Cod.Postal"
        Me.colIdLocalidad.Name = "colIdLocalidad"
        Me.colIdLocalidad.Visible = False
        '
        'Localidad
        '
        Me.Localidad.DataPropertyName = "Localidad"
        Me.Localidad.HeaderText = "Localidad"
        Me.Localidad.Name = "Localidad"
        Me.Localidad.Visible = False
        '
        'colCelular
        '
        Me.colCelular.DataPropertyName = "Celular"
        Me.colCelular.HeaderText = "Celular"
        Me.colCelular.Name = "colCelular"
        '
        'colTelefono
        '
        Me.colTelefono.DataPropertyName = "Telefono"
        Me.colTelefono.HeaderText = "Telefono"
        Me.colTelefono.Name = "colTelefono"
        '
        'colCorreoElectronico
        '
        Me.colCorreoElectronico.DataPropertyName = "CorreoElectronico"
        Me.colCorreoElectronico.HeaderText = "CorreoElectronico"
        Me.colCorreoElectronico.Name = "colCorreoElectronico"
        Me.colCorreoElectronico.Visible = False
        '
        'colObservacion
        '
        Me.colObservacion.DataPropertyName = "Observacion"
        Me.colObservacion.HeaderText = "Observacion"
        Me.colObservacion.Name = "colObservacion"
        Me.colObservacion.Visible = False
        '
        'colFechaAlta
        '
        Me.colFechaAlta.DataPropertyName = "FechaAlta"
        Me.colFechaAlta.HeaderText = "FechaAlta"
        Me.colFechaAlta.Name = "colFechaAlta"
        Me.colFechaAlta.Visible = False
        '
        'Proveedor
        '
        Me.Proveedor.DataPropertyName = "Proveedor"
        Me.Proveedor.HeaderText = "Proveedor"
        Me.Proveedor.Name = "Proveedor"
        Me.Proveedor.Visible = False
        '
        'TipoAcceso
        '
        Me.TipoAcceso.DataPropertyName = "idTipoAcceso"
        Me.TipoAcceso.HeaderText = "Tipo Acceso"
        Me.TipoAcceso.Name = "TipoAcceso"
        Me.TipoAcceso.Visible = False
        '
        'Activo
        '
        Me.Activo.DataPropertyName = "Activo"
        Me.Activo.HeaderText = "Activo"
        Me.Activo.Name = "Activo"
        Me.Activo.Visible = False
        '
        'TipoDocPersona
        '
        Me.TipoDocPersona.DataPropertyName = "TipoDocPersona"
        Me.TipoDocPersona.HeaderText = "TipoDOcVisitante"
        Me.TipoDocPersona.Name = "TipoDocPersona"
        Me.TipoDocPersona.Visible = False
        '
        'NombreTipoAcceso
        '
        Me.NombreTipoAcceso.DataPropertyName = "NombreTipoAcceso"
        Me.NombreTipoAcceso.HeaderText = "Tipo Acceso"
        Me.NombreTipoAcceso.Name = "NombreTipoAcceso"
        '
        'idAreaComun
        '
        Me.idAreaComun.DataPropertyName = "idAreaComun"
        Me.idAreaComun.HeaderText = "idAreaComun"
        Me.idAreaComun.Name = "idAreaComun"
        Me.idAreaComun.Visible = False
        '
        'FechaVtoInduccSeguridad
        '
        Me.FechaVtoInduccSeguridad.DataPropertyName = "FechaVtoInduccSeguridad"
        Me.FechaVtoInduccSeguridad.HeaderText = "FechaVtoInduccSeguridad"
        Me.FechaVtoInduccSeguridad.Name = "FechaVtoInduccSeguridad"
        Me.FechaVtoInduccSeguridad.Visible = False
        '
        'idProveedor
        '
        Me.idProveedor.DataPropertyName = "idProveedor"
        Me.idProveedor.HeaderText = "idProveedor"
        Me.idProveedor.Name = "idProveedor"
        Me.idProveedor.Visible = False
        '
        'ControlAccesosPersonasDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(928, 634)
        Me.Controls.Add(Me.grbObservaciones)
        Me.Controls.Add(Me.grbAcceso)
        Me.Controls.Add(Me.grbDatosVisitante)
        Me.Controls.Add(Me.grbEntrevistado)
        Me.Controls.Add(Me.grbAutorizado)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbDatosVehiculo)
        Me.Controls.Add(Me.grbPropietario)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "ControlAccesosPersonasDetalle"
        Me.Text = "Control de Accesos por Personas"
        Me.Controls.SetChildIndex(Me.btnCopiar, 0)
        Me.Controls.SetChildIndex(Me.btnAplicar, 0)
        Me.Controls.SetChildIndex(Me.grbPropietario, 0)
        Me.Controls.SetChildIndex(Me.grbDatosVehiculo, 0)
        Me.Controls.SetChildIndex(Me.tstBarra, 0)
        Me.Controls.SetChildIndex(Me.grbAutorizado, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.grbEntrevistado, 0)
        Me.Controls.SetChildIndex(Me.grbDatosVisitante, 0)
        Me.Controls.SetChildIndex(Me.grbAcceso, 0)
        Me.Controls.SetChildIndex(Me.grbObservaciones, 0)
        Me.grbDatosVehiculo.ResumeLayout(False)
        Me.grbDatosVehiculo.PerformLayout()
        Me.grbDatosVisitante.ResumeLayout(False)
        Me.grbDatosVisitante.PerformLayout()
        Me.grbSolicitaDatosCarga.ResumeLayout(False)
        Me.grbSolicitaDatosCarga.PerformLayout()
        CType(Me.dgvVisitantes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcbFotoVisitante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbPropietario.ResumeLayout(False)
        Me.grbPropietario.PerformLayout()
        CType(Me.pcbFotoPropietario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbAcceso.ResumeLayout(False)
        Me.grbAcceso.PerformLayout()
        Me.grbObservaciones.ResumeLayout(False)
        Me.grbObservaciones.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbAutorizado.ResumeLayout(False)
        Me.grbAutorizado.PerformLayout()
        Me.grbEntrevistado.ResumeLayout(False)
        Me.grbEntrevistado.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
