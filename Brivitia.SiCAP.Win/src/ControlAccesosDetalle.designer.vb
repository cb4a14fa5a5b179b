Imports Brivitia.Win

Namespace Brivitia.SiCAP.Win
Partial Class ControlAccesosDetalle
    Inherits Brivitia.SiCAP.Win.BaseDetalle

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ControlAccesosDetalle))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblPorteria = New Brivitia.Controles.Label()
        Me.dtpFechaHoraIngreso = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaIngreso = New Brivitia.Controles.Label()
        Me.cmbPorteria = New Brivitia.Controles.ComboBox()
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
        Me.txtCantidad = New Brivitia.Controles.TextBox()
        Me.lblCantidadPersonas = New Brivitia.Controles.Label()
        Me.grbDatosVisitante = New System.Windows.Forms.GroupBox()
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
        Me.colTipoDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNroDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFoto = New System.Windows.Forms.DataGridViewImageColumn()
        Me.colFechaUltimoAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipoDocVisitante = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.pcbFotoVisitante = New System.Windows.Forms.PictureBox()
        Me.bscNroDocVisitante = New Brivitia.Controles.Buscador()
        Me.lblNroDocVisitante = New Brivitia.Controles.Label()
        Me.bscVisitaNombre = New Brivitia.Controles.Buscador()
        Me.lblNombreVisitante = New Brivitia.Controles.Label()
        Me.cmbTipoDocVisita = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocVisitante = New Brivitia.Controles.Label()
        Me.grbPropietario = New System.Windows.Forms.GroupBox()
        Me.bscPropietarioNroDoc = New Brivitia.Controles.Buscador()
        Me.lblPropietarioNroDoc = New Brivitia.Controles.Label()
        Me.cmbPropietarioTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblPropietarioTipoDoc = New Brivitia.Controles.Label()
        Me.bscPropietarioCodigo = New Brivitia.Controles.Buscador2()
        Me.bscPropietarioCliente = New Brivitia.Controles.Buscador2()
        Me.txtPropietarioCelular = New Brivitia.Controles.TextBox()
        Me.lblPropietarioCelular = New Brivitia.Controles.Label()
        Me.pcbFotoPropietario = New System.Windows.Forms.PictureBox()
        Me.txtPropietarioTelefono = New Brivitia.Controles.TextBox()
        Me.lblPropietarioTelefono = New Brivitia.Controles.Label()
        Me.txtPropietarioLotes = New Brivitia.Controles.TextBox()
        Me.lblPropietarioLotes = New Brivitia.Controles.Label()
        Me.lblPropietarioCodigo = New Brivitia.Controles.Label()
        Me.lblPropietarioNombre = New Brivitia.Controles.Label()
        Me.grbAcceso = New System.Windows.Forms.GroupBox()
        Me.lblTipoAcceso = New Brivitia.Controles.Label()
        Me.cmbTipoAcceso = New Brivitia.Controles.ComboBox()
        Me.grbObservaciones = New System.Windows.Forms.GroupBox()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbNuevoVisitante = New System.Windows.Forms.ToolStripButton()
        Me.tsbNuevoVehiculo = New System.Windows.Forms.ToolStripButton()
        Me.tsbRegistrarSalida = New System.Windows.Forms.ToolStripButton()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.grbAutorizado = New System.Windows.Forms.GroupBox()
        Me.bscCodigoAutorizante = New Brivitia.Controles.Buscador()
        Me.lblNroDocAutorizante = New Brivitia.Controles.Label()
        Me.bscNombreAutorizante = New Brivitia.Controles.Buscador()
        Me.lblNombreAutorizante = New Brivitia.Controles.Label()
        Me.grbEntrevistado = New System.Windows.Forms.GroupBox()
        Me.bscNroDocEntrevistante = New Brivitia.Controles.Buscador()
        Me.lblNroDocEntrevistante = New Brivitia.Controles.Label()
        Me.cmbTipoDocEntrevistante = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocEntrevistante = New Brivitia.Controles.Label()
        Me.bscNombreEntrevistante = New Brivitia.Controles.Buscador()
        Me.lblNombreEntrevistante = New Brivitia.Controles.Label()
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
        Me.btnAceptar.Location = New System.Drawing.Point(710, 538)
        Me.btnAceptar.Size = New System.Drawing.Size(106, 40)
        Me.btnAceptar.TabIndex = 7
        Me.btnAceptar.Text = "&Grabar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(829, 577)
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
        Me.dtpFechaHoraIngreso.Location = New System.Drawing.Point(497, 15)
        Me.dtpFechaHoraIngreso.Name = "dtpFechaHoraIngreso"
        Me.dtpFechaHoraIngreso.Size = New System.Drawing.Size(119, 20)
        Me.dtpFechaHoraIngreso.TabIndex = 2
        '
        'lblFechaIngreso
        '
        Me.lblFechaIngreso.AutoSize = True
        Me.lblFechaIngreso.LabelAsoc = Nothing
        Me.lblFechaIngreso.Location = New System.Drawing.Point(449, 19)
        Me.lblFechaIngreso.Name = "lblFechaIngreso"
        Me.lblFechaIngreso.Size = New System.Drawing.Size(42, 13)
        Me.lblFechaIngreso.TabIndex = 3
        Me.lblFechaIngreso.Text = "Ingreso"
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
        Me.grbDatosVehiculo.Location = New System.Drawing.Point(9, 35)
        Me.grbDatosVehiculo.Name = "grbDatosVehiculo"
        Me.grbDatosVehiculo.Size = New System.Drawing.Size(217, 173)
        Me.grbDatosVehiculo.TabIndex = 0
        Me.grbDatosVehiculo.TabStop = False
        Me.grbDatosVehiculo.Text = "Datos del Vehiculo"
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
        Me.bscPatente.BindearPropiedadEntidad = "PatenteVehiculo"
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
        'txtCantidad
        '
        Me.txtCantidad.BindearPropiedadControl = "text"
        Me.txtCantidad.BindearPropiedadEntidad = "CantidadPersonas"
        Me.txtCantidad.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCantidad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCantidad.Formato = "#0.00"
        Me.txtCantidad.IsDecimal = False
        Me.txtCantidad.IsNumber = True
        Me.txtCantidad.IsPK = False
        Me.txtCantidad.IsRequired = False
        Me.txtCantidad.Key = ""
        Me.txtCantidad.LabelAsoc = Nothing
        Me.txtCantidad.Location = New System.Drawing.Point(746, 15)
        Me.txtCantidad.MaxLength = 2
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(55, 20)
        Me.txtCantidad.TabIndex = 0
        Me.txtCantidad.Text = "1"
        Me.txtCantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCantidadPersonas
        '
        Me.lblCantidadPersonas.LabelAsoc = Nothing
        Me.lblCantidadPersonas.Location = New System.Drawing.Point(627, 15)
        Me.lblCantidadPersonas.Name = "lblCantidadPersonas"
        Me.lblCantidadPersonas.Size = New System.Drawing.Size(125, 21)
        Me.lblCantidadPersonas.TabIndex = 1
        Me.lblCantidadPersonas.Text = "Cantidad de personas"
        Me.lblCantidadPersonas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grbDatosVisitante
        '
        Me.grbDatosVisitante.Controls.Add(Me.grbSolicitaDatosCarga)
        Me.grbDatosVisitante.Controls.Add(Me.btnEliminarVisitante)
        Me.grbDatosVisitante.Controls.Add(Me.btnInsertarVisitante)
        Me.grbDatosVisitante.Controls.Add(Me.dgvVisitantes)
        Me.grbDatosVisitante.Controls.Add(Me.pcbFotoVisitante)
        Me.grbDatosVisitante.Controls.Add(Me.bscNroDocVisitante)
        Me.grbDatosVisitante.Controls.Add(Me.bscVisitaNombre)
        Me.grbDatosVisitante.Controls.Add(Me.lblNroDocVisitante)
        Me.grbDatosVisitante.Controls.Add(Me.cmbTipoDocVisita)
        Me.grbDatosVisitante.Controls.Add(Me.lblTipoDocVisitante)
        Me.grbDatosVisitante.Controls.Add(Me.lblNombreVisitante)
        Me.grbDatosVisitante.Location = New System.Drawing.Point(9, 266)
        Me.grbDatosVisitante.Name = "grbDatosVisitante"
        Me.grbDatosVisitante.Size = New System.Drawing.Size(630, 235)
        Me.grbDatosVisitante.TabIndex = 3
        Me.grbDatosVisitante.TabStop = False
        Me.grbDatosVisitante.Text = "Datos de los Visitantes"
        '
        'grbSolicitaDatosCarga
        '
        Me.grbSolicitaDatosCarga.Controls.Add(Me.txtKilos)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.lblKilos)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.txtCarga)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.lblCarga)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.txtNroRemito)
        Me.grbSolicitaDatosCarga.Controls.Add(Me.lblNroRemito)
        Me.grbSolicitaDatosCarga.Location = New System.Drawing.Point(9, 197)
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
        Me.btnEliminarVisitante.Location = New System.Drawing.Point(371, 29)
        Me.btnEliminarVisitante.Name = "btnEliminarVisitante"
        Me.btnEliminarVisitante.Size = New System.Drawing.Size(37, 37)
        Me.btnEliminarVisitante.TabIndex = 7
        Me.btnEliminarVisitante.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEliminarVisitante.UseVisualStyleBackColor = True
        '
        'btnInsertarVisitante
        '
        Me.btnInsertarVisitante.Image = CType(resources.GetObject("btnInsertarVisitante.Image"), System.Drawing.Image)
        Me.btnInsertarVisitante.Location = New System.Drawing.Point(334, 29)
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVisitantes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvVisitantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVisitantes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTipoDoc, Me.colNroDoc, Me.colNombre, Me.colFoto, Me.colFechaUltimoAcceso, Me.colTipoDocVisitante, Me.colUsuario, Me.colPassword, Me.colIdSucursal, Me.colFechaNacimiento, Me.colDireccion, Me.colIdLocalidad, Me.Localidad, Me.colCelular, Me.colTelefono, Me.colCorreoElectronico, Me.colObservacion, Me.colFechaAlta})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVisitantes.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvVisitantes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvVisitantes.Location = New System.Drawing.Point(14, 73)
        Me.dgvVisitantes.Name = "dgvVisitantes"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvVisitantes.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvVisitantes.RowHeadersVisible = False
        Me.dgvVisitantes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVisitantes.Size = New System.Drawing.Size(394, 126)
        Me.dgvVisitantes.TabIndex = 8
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
        Me.colNroDoc.DataPropertyName = "NroDocVisitante"
        Me.colNroDoc.HeaderText = "Nro. Doc."
        Me.colNroDoc.Name = "colNroDoc"
        Me.colNroDoc.ReadOnly = True
        Me.colNroDoc.Width = 90
        '
        'colNombre
        '
        Me.colNombre.DataPropertyName = "NombreVisitante"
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
        'colTipoDocVisitante
        '
        Me.colTipoDocVisitante.DataPropertyName = "TipoDocVisitante"
        Me.colTipoDocVisitante.HeaderText = "TipoDocVisitante"
        Me.colTipoDocVisitante.Name = "colTipoDocVisitante"
        Me.colTipoDocVisitante.Visible = False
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
        'pcbFotoVisitante
        '
        Me.pcbFotoVisitante.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFotoVisitante.Location = New System.Drawing.Point(414, 18)
        Me.pcbFotoVisitante.Name = "pcbFotoVisitante"
        Me.pcbFotoVisitante.Size = New System.Drawing.Size(206, 181)
        Me.pcbFotoVisitante.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFotoVisitante.TabIndex = 7
        Me.pcbFotoVisitante.TabStop = False
        '
        'bscNroDocVisitante
        '
        Me.bscNroDocVisitante.AyudaAncho = 608
        Me.bscNroDocVisitante.BindearPropiedadControl = ""
        Me.bscNroDocVisitante.BindearPropiedadEntidad = ""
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
        Me.bscNroDocVisitante.LabelAsoc = Me.lblNroDocVisitante
        Me.bscNroDocVisitante.Location = New System.Drawing.Point(187, 19)
        Me.bscNroDocVisitante.MaxLengh = "32767"
        Me.bscNroDocVisitante.Name = "bscNroDocVisitante"
        Me.bscNroDocVisitante.Permitido = True
        Me.bscNroDocVisitante.Selecciono = False
        Me.bscNroDocVisitante.Size = New System.Drawing.Size(141, 20)
        Me.bscNroDocVisitante.TabIndex = 3
        Me.bscNroDocVisitante.Titulo = Nothing
        '
        'lblNroDocVisitante
        '
        Me.lblNroDocVisitante.AutoSize = True
        Me.lblNroDocVisitante.LabelAsoc = Nothing
        Me.lblNroDocVisitante.Location = New System.Drawing.Point(137, 23)
        Me.lblNroDocVisitante.Name = "lblNroDocVisitante"
        Me.lblNroDocVisitante.Size = New System.Drawing.Size(53, 13)
        Me.lblNroDocVisitante.TabIndex = 2
        Me.lblNroDocVisitante.Text = "Nro. Doc."
        '
        'bscVisitaNombre
        '
        Me.bscVisitaNombre.AyudaAncho = 608
        Me.bscVisitaNombre.BindearPropiedadControl = ""
        Me.bscVisitaNombre.BindearPropiedadEntidad = ""
        Me.bscVisitaNombre.ColumnasAlineacion = Nothing
        Me.bscVisitaNombre.ColumnasAncho = Nothing
        Me.bscVisitaNombre.ColumnasFormato = Nothing
        Me.bscVisitaNombre.ColumnasOcultas = Nothing
        Me.bscVisitaNombre.ColumnasTitulos = Nothing
        Me.bscVisitaNombre.Datos = Nothing
        Me.bscVisitaNombre.FilaDevuelta = Nothing
        Me.bscVisitaNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscVisitaNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscVisitaNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscVisitaNombre.IsDecimal = False
        Me.bscVisitaNombre.IsNumber = False
        Me.bscVisitaNombre.IsPK = True
        Me.bscVisitaNombre.IsRequired = False
        Me.bscVisitaNombre.Key = ""
        Me.bscVisitaNombre.LabelAsoc = Me.lblNombreVisitante
        Me.bscVisitaNombre.Location = New System.Drawing.Point(64, 46)
        Me.bscVisitaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscVisitaNombre.MaxLengh = "32767"
        Me.bscVisitaNombre.Name = "bscVisitaNombre"
        Me.bscVisitaNombre.Permitido = True
        Me.bscVisitaNombre.Selecciono = False
        Me.bscVisitaNombre.Size = New System.Drawing.Size(263, 20)
        Me.bscVisitaNombre.TabIndex = 5
        Me.bscVisitaNombre.Titulo = Nothing
        '
        'lblNombreVisitante
        '
        Me.lblNombreVisitante.AutoSize = True
        Me.lblNombreVisitante.LabelAsoc = Nothing
        Me.lblNombreVisitante.Location = New System.Drawing.Point(14, 50)
        Me.lblNombreVisitante.Name = "lblNombreVisitante"
        Me.lblNombreVisitante.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreVisitante.TabIndex = 4
        Me.lblNombreVisitante.Text = "Nombre"
        '
        'cmbTipoDocVisita
        '
        Me.cmbTipoDocVisita.BindearPropiedadControl = ""
        Me.cmbTipoDocVisita.BindearPropiedadEntidad = ""
        Me.cmbTipoDocVisita.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocVisita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocVisita.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocVisita.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocVisita.FormattingEnabled = True
        Me.cmbTipoDocVisita.IsPK = True
        Me.cmbTipoDocVisita.IsRequired = False
        Me.cmbTipoDocVisita.Key = Nothing
        Me.cmbTipoDocVisita.LabelAsoc = Me.lblTipoDocVisitante
        Me.cmbTipoDocVisita.Location = New System.Drawing.Point(64, 19)
        Me.cmbTipoDocVisita.Name = "cmbTipoDocVisita"
        Me.cmbTipoDocVisita.Size = New System.Drawing.Size(73, 21)
        Me.cmbTipoDocVisita.TabIndex = 1
        Me.cmbTipoDocVisita.TabStop = False
        '
        'lblTipoDocVisitante
        '
        Me.lblTipoDocVisitante.AutoSize = True
        Me.lblTipoDocVisitante.LabelAsoc = Nothing
        Me.lblTipoDocVisitante.Location = New System.Drawing.Point(11, 23)
        Me.lblTipoDocVisitante.Name = "lblTipoDocVisitante"
        Me.lblTipoDocVisitante.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocVisitante.TabIndex = 0
        Me.lblTipoDocVisitante.Text = "Tipo Doc."
        '
        'grbPropietario
        '
        Me.grbPropietario.Controls.Add(Me.bscPropietarioNroDoc)
        Me.grbPropietario.Controls.Add(Me.lblPropietarioNroDoc)
        Me.grbPropietario.Controls.Add(Me.cmbPropietarioTipoDoc)
        Me.grbPropietario.Controls.Add(Me.lblPropietarioTipoDoc)
        Me.grbPropietario.Controls.Add(Me.bscPropietarioCodigo)
        Me.grbPropietario.Controls.Add(Me.bscPropietarioCliente)
        Me.grbPropietario.Controls.Add(Me.txtPropietarioCelular)
        Me.grbPropietario.Controls.Add(Me.lblPropietarioCelular)
        Me.grbPropietario.Controls.Add(Me.pcbFotoPropietario)
        Me.grbPropietario.Controls.Add(Me.txtPropietarioTelefono)
        Me.grbPropietario.Controls.Add(Me.lblPropietarioTelefono)
        Me.grbPropietario.Controls.Add(Me.txtPropietarioLotes)
        Me.grbPropietario.Controls.Add(Me.lblPropietarioLotes)
        Me.grbPropietario.Controls.Add(Me.lblPropietarioCodigo)
        Me.grbPropietario.Controls.Add(Me.lblPropietarioNombre)
        Me.grbPropietario.Location = New System.Drawing.Point(232, 36)
        Me.grbPropietario.Name = "grbPropietario"
        Me.grbPropietario.Size = New System.Drawing.Size(591, 172)
        Me.grbPropietario.TabIndex = 1
        Me.grbPropietario.TabStop = False
        Me.grbPropietario.Text = "Propietario"
        '
        'bscPropietarioNroDoc
        '
        Me.bscPropietarioNroDoc.AyudaAncho = 608
        Me.bscPropietarioNroDoc.BindearPropiedadControl = ""
        Me.bscPropietarioNroDoc.BindearPropiedadEntidad = ""
        Me.bscPropietarioNroDoc.ColumnasAlineacion = Nothing
        Me.bscPropietarioNroDoc.ColumnasAncho = Nothing
        Me.bscPropietarioNroDoc.ColumnasFormato = Nothing
        Me.bscPropietarioNroDoc.ColumnasOcultas = Nothing
        Me.bscPropietarioNroDoc.ColumnasTitulos = Nothing
        Me.bscPropietarioNroDoc.Datos = Nothing
        Me.bscPropietarioNroDoc.FilaDevuelta = Nothing
        Me.bscPropietarioNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPropietarioNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPropietarioNroDoc.IsDecimal = False
        Me.bscPropietarioNroDoc.IsNumber = True
        Me.bscPropietarioNroDoc.IsPK = False
        Me.bscPropietarioNroDoc.IsRequired = False
        Me.bscPropietarioNroDoc.Key = ""
        Me.bscPropietarioNroDoc.LabelAsoc = Me.lblPropietarioNroDoc
        Me.bscPropietarioNroDoc.Location = New System.Drawing.Point(169, 18)
        Me.bscPropietarioNroDoc.MaxLengh = "32767"
        Me.bscPropietarioNroDoc.Name = "bscPropietarioNroDoc"
        Me.bscPropietarioNroDoc.Permitido = True
        Me.bscPropietarioNroDoc.Selecciono = False
        Me.bscPropietarioNroDoc.Size = New System.Drawing.Size(132, 20)
        Me.bscPropietarioNroDoc.TabIndex = 3
        Me.bscPropietarioNroDoc.Titulo = Nothing
        '
        'lblPropietarioNroDoc
        '
        Me.lblPropietarioNroDoc.AutoSize = True
        Me.lblPropietarioNroDoc.LabelAsoc = Nothing
        Me.lblPropietarioNroDoc.Location = New System.Drawing.Point(120, 21)
        Me.lblPropietarioNroDoc.Name = "lblPropietarioNroDoc"
        Me.lblPropietarioNroDoc.Size = New System.Drawing.Size(53, 13)
        Me.lblPropietarioNroDoc.TabIndex = 2
        Me.lblPropietarioNroDoc.Text = "Nro. Doc."
        '
        'cmbPropietarioTipoDoc
        '
        Me.cmbPropietarioTipoDoc.BindearPropiedadControl = ""
        Me.cmbPropietarioTipoDoc.BindearPropiedadEntidad = ""
        Me.cmbPropietarioTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPropietarioTipoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPropietarioTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPropietarioTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPropietarioTipoDoc.FormattingEnabled = True
        Me.cmbPropietarioTipoDoc.IsPK = False
        Me.cmbPropietarioTipoDoc.IsRequired = False
        Me.cmbPropietarioTipoDoc.Key = Nothing
        Me.cmbPropietarioTipoDoc.LabelAsoc = Me.lblPropietarioTipoDoc
        Me.cmbPropietarioTipoDoc.Location = New System.Drawing.Point(66, 17)
        Me.cmbPropietarioTipoDoc.Name = "cmbPropietarioTipoDoc"
        Me.cmbPropietarioTipoDoc.Size = New System.Drawing.Size(50, 21)
        Me.cmbPropietarioTipoDoc.TabIndex = 1
        Me.cmbPropietarioTipoDoc.TabStop = False
        '
        'lblPropietarioTipoDoc
        '
        Me.lblPropietarioTipoDoc.AutoSize = True
        Me.lblPropietarioTipoDoc.LabelAsoc = Nothing
        Me.lblPropietarioTipoDoc.Location = New System.Drawing.Point(13, 21)
        Me.lblPropietarioTipoDoc.Name = "lblPropietarioTipoDoc"
        Me.lblPropietarioTipoDoc.Size = New System.Drawing.Size(54, 13)
        Me.lblPropietarioTipoDoc.TabIndex = 0
        Me.lblPropietarioTipoDoc.Text = "Tipo Doc."
        '
        'bscPropietarioCodigo
        '
        Me.bscPropietarioCodigo.ActivarFiltroEnGrilla = True
        Me.bscPropietarioCodigo.BindearPropiedadControl = ""
        Me.bscPropietarioCodigo.BindearPropiedadEntidad = ""
        Me.bscPropietarioCodigo.ConfigBuscador = Nothing
        Me.bscPropietarioCodigo.Datos = Nothing
        Me.bscPropietarioCodigo.FilaDevuelta = Nothing
        Me.bscPropietarioCodigo.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPropietarioCodigo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPropietarioCodigo.IsDecimal = False
        Me.bscPropietarioCodigo.IsNumber = True
        Me.bscPropietarioCodigo.IsPK = False
        Me.bscPropietarioCodigo.IsRequired = False
        Me.bscPropietarioCodigo.Key = ""
        Me.bscPropietarioCodigo.LabelAsoc = Nothing
        Me.bscPropietarioCodigo.Location = New System.Drawing.Point(328, 17)
        Me.bscPropietarioCodigo.MaxLengh = "32767"
        Me.bscPropietarioCodigo.Name = "bscPropietarioCodigo"
        Me.bscPropietarioCodigo.Permitido = True
        Me.bscPropietarioCodigo.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscPropietarioCodigo.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscPropietarioCodigo.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscPropietarioCodigo.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscPropietarioCodigo.Selecciono = False
        Me.bscPropietarioCodigo.Size = New System.Drawing.Size(81, 23)
        Me.bscPropietarioCodigo.TabIndex = 5
        '
        'bscPropietarioCliente
        '
        Me.bscPropietarioCliente.ActivarFiltroEnGrilla = True
        Me.bscPropietarioCliente.AutoSize = True
        Me.bscPropietarioCliente.BindearPropiedadControl = Nothing
        Me.bscPropietarioCliente.BindearPropiedadEntidad = Nothing
        Me.bscPropietarioCliente.ConfigBuscador = Nothing
        Me.bscPropietarioCliente.Datos = Nothing
        Me.bscPropietarioCliente.FilaDevuelta = Nothing
        Me.bscPropietarioCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscPropietarioCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPropietarioCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPropietarioCliente.IsDecimal = False
        Me.bscPropietarioCliente.IsNumber = False
        Me.bscPropietarioCliente.IsPK = False
        Me.bscPropietarioCliente.IsRequired = False
        Me.bscPropietarioCliente.Key = ""
        Me.bscPropietarioCliente.LabelAsoc = Nothing
        Me.bscPropietarioCliente.Location = New System.Drawing.Point(66, 44)
        Me.bscPropietarioCliente.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPropietarioCliente.MaxLengh = "32767"
        Me.bscPropietarioCliente.Name = "bscPropietarioCliente"
        Me.bscPropietarioCliente.Permitido = True
        Me.bscPropietarioCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscPropietarioCliente.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscPropietarioCliente.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscPropietarioCliente.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscPropietarioCliente.Selecciono = False
        Me.bscPropietarioCliente.Size = New System.Drawing.Size(342, 23)
        Me.bscPropietarioCliente.TabIndex = 7
        '
        'txtPropietarioCelular
        '
        Me.txtPropietarioCelular.BindearPropiedadControl = "Text"
        Me.txtPropietarioCelular.BindearPropiedadEntidad = "Celular"
        Me.txtPropietarioCelular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPropietarioCelular.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPropietarioCelular.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPropietarioCelular.Formato = ""
        Me.txtPropietarioCelular.IsDecimal = False
        Me.txtPropietarioCelular.IsNumber = False
        Me.txtPropietarioCelular.IsPK = False
        Me.txtPropietarioCelular.IsRequired = False
        Me.txtPropietarioCelular.Key = ""
        Me.txtPropietarioCelular.LabelAsoc = Me.lblPropietarioCelular
        Me.txtPropietarioCelular.Location = New System.Drawing.Point(66, 98)
        Me.txtPropietarioCelular.Name = "txtPropietarioCelular"
        Me.txtPropietarioCelular.ReadOnly = True
        Me.txtPropietarioCelular.Size = New System.Drawing.Size(343, 20)
        Me.txtPropietarioCelular.TabIndex = 11
        Me.txtPropietarioCelular.TabStop = False
        '
        'lblPropietarioCelular
        '
        Me.lblPropietarioCelular.AutoSize = True
        Me.lblPropietarioCelular.LabelAsoc = Nothing
        Me.lblPropietarioCelular.Location = New System.Drawing.Point(15, 105)
        Me.lblPropietarioCelular.Name = "lblPropietarioCelular"
        Me.lblPropietarioCelular.Size = New System.Drawing.Size(39, 13)
        Me.lblPropietarioCelular.TabIndex = 10
        Me.lblPropietarioCelular.Text = "Celular"
        '
        'pcbFotoPropietario
        '
        Me.pcbFotoPropietario.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFotoPropietario.Location = New System.Drawing.Point(415, 17)
        Me.pcbFotoPropietario.Name = "pcbFotoPropietario"
        Me.pcbFotoPropietario.Size = New System.Drawing.Size(170, 146)
        Me.pcbFotoPropietario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFotoPropietario.TabIndex = 11
        Me.pcbFotoPropietario.TabStop = False
        '
        'txtPropietarioTelefono
        '
        Me.txtPropietarioTelefono.BindearPropiedadControl = "Text"
        Me.txtPropietarioTelefono.BindearPropiedadEntidad = "Telefono"
        Me.txtPropietarioTelefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPropietarioTelefono.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPropietarioTelefono.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPropietarioTelefono.Formato = ""
        Me.txtPropietarioTelefono.IsDecimal = False
        Me.txtPropietarioTelefono.IsNumber = False
        Me.txtPropietarioTelefono.IsPK = False
        Me.txtPropietarioTelefono.IsRequired = False
        Me.txtPropietarioTelefono.Key = ""
        Me.txtPropietarioTelefono.LabelAsoc = Me.lblPropietarioTelefono
        Me.txtPropietarioTelefono.Location = New System.Drawing.Point(66, 72)
        Me.txtPropietarioTelefono.Name = "txtPropietarioTelefono"
        Me.txtPropietarioTelefono.ReadOnly = True
        Me.txtPropietarioTelefono.Size = New System.Drawing.Size(342, 20)
        Me.txtPropietarioTelefono.TabIndex = 9
        Me.txtPropietarioTelefono.TabStop = False
        '
        'lblPropietarioTelefono
        '
        Me.lblPropietarioTelefono.AutoSize = True
        Me.lblPropietarioTelefono.LabelAsoc = Nothing
        Me.lblPropietarioTelefono.Location = New System.Drawing.Point(14, 79)
        Me.lblPropietarioTelefono.Name = "lblPropietarioTelefono"
        Me.lblPropietarioTelefono.Size = New System.Drawing.Size(49, 13)
        Me.lblPropietarioTelefono.TabIndex = 8
        Me.lblPropietarioTelefono.Text = "Telefono"
        '
        'txtPropietarioLotes
        '
        Me.txtPropietarioLotes.BindearPropiedadControl = ""
        Me.txtPropietarioLotes.BindearPropiedadEntidad = ""
        Me.txtPropietarioLotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPropietarioLotes.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPropietarioLotes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPropietarioLotes.Formato = ""
        Me.txtPropietarioLotes.IsDecimal = False
        Me.txtPropietarioLotes.IsNumber = False
        Me.txtPropietarioLotes.IsPK = False
        Me.txtPropietarioLotes.IsRequired = False
        Me.txtPropietarioLotes.Key = ""
        Me.txtPropietarioLotes.LabelAsoc = Me.lblPropietarioLotes
        Me.txtPropietarioLotes.Location = New System.Drawing.Point(66, 124)
        Me.txtPropietarioLotes.Name = "txtPropietarioLotes"
        Me.txtPropietarioLotes.ReadOnly = True
        Me.txtPropietarioLotes.Size = New System.Drawing.Size(343, 20)
        Me.txtPropietarioLotes.TabIndex = 13
        Me.txtPropietarioLotes.TabStop = False
        '
        'lblPropietarioLotes
        '
        Me.lblPropietarioLotes.AutoSize = True
        Me.lblPropietarioLotes.LabelAsoc = Nothing
        Me.lblPropietarioLotes.Location = New System.Drawing.Point(15, 131)
        Me.lblPropietarioLotes.Name = "lblPropietarioLotes"
        Me.lblPropietarioLotes.Size = New System.Drawing.Size(38, 13)
        Me.lblPropietarioLotes.TabIndex = 12
        Me.lblPropietarioLotes.Text = "Lote/s"
        '
        'lblPropietarioCodigo
        '
        Me.lblPropietarioCodigo.AutoSize = True
        Me.lblPropietarioCodigo.LabelAsoc = Nothing
        Me.lblPropietarioCodigo.Location = New System.Drawing.Point(300, 21)
        Me.lblPropietarioCodigo.Name = "lblPropietarioCodigo"
        Me.lblPropietarioCodigo.Size = New System.Drawing.Size(29, 13)
        Me.lblPropietarioCodigo.TabIndex = 4
        Me.lblPropietarioCodigo.Text = "Cód."
        '
        'lblPropietarioNombre
        '
        Me.lblPropietarioNombre.AutoSize = True
        Me.lblPropietarioNombre.LabelAsoc = Nothing
        Me.lblPropietarioNombre.Location = New System.Drawing.Point(15, 46)
        Me.lblPropietarioNombre.Name = "lblPropietarioNombre"
        Me.lblPropietarioNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblPropietarioNombre.TabIndex = 6
        Me.lblPropietarioNombre.Text = "Nombre"
        '
        'grbAcceso
        '
        Me.grbAcceso.Controls.Add(Me.txtCantidad)
        Me.grbAcceso.Controls.Add(Me.lblTipoAcceso)
        Me.grbAcceso.Controls.Add(Me.cmbTipoAcceso)
        Me.grbAcceso.Controls.Add(Me.lblCantidadPersonas)
        Me.grbAcceso.Controls.Add(Me.cmbPorteria)
        Me.grbAcceso.Controls.Add(Me.lblPorteria)
        Me.grbAcceso.Controls.Add(Me.dtpFechaHoraIngreso)
        Me.grbAcceso.Controls.Add(Me.lblFechaIngreso)
        Me.grbAcceso.Location = New System.Drawing.Point(9, 214)
        Me.grbAcceso.Name = "grbAcceso"
        Me.grbAcceso.Size = New System.Drawing.Size(814, 46)
        Me.grbAcceso.TabIndex = 2
        Me.grbAcceso.TabStop = False
        Me.grbAcceso.Text = "Acceso"
        '
        'lblTipoAcceso
        '
        Me.lblTipoAcceso.AutoSize = True
        Me.lblTipoAcceso.LabelAsoc = Nothing
        Me.lblTipoAcceso.Location = New System.Drawing.Point(216, 19)
        Me.lblTipoAcceso.Name = "lblTipoAcceso"
        Me.lblTipoAcceso.Size = New System.Drawing.Size(67, 13)
        Me.lblTipoAcceso.TabIndex = 5
        Me.lblTipoAcceso.Text = "Tipo Acceso"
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
        Me.cmbTipoAcceso.IsPK = True
        Me.cmbTipoAcceso.IsRequired = True
        Me.cmbTipoAcceso.Key = Nothing
        Me.cmbTipoAcceso.LabelAsoc = Me.lblTipoAcceso
        Me.cmbTipoAcceso.Location = New System.Drawing.Point(289, 15)
        Me.cmbTipoAcceso.Name = "cmbTipoAcceso"
        Me.cmbTipoAcceso.Size = New System.Drawing.Size(140, 21)
        Me.cmbTipoAcceso.TabIndex = 4
        '
        'grbObservaciones
        '
        Me.grbObservaciones.Controls.Add(Me.txtObservacion)
        Me.grbObservaciones.Location = New System.Drawing.Point(647, 266)
        Me.grbObservaciones.Name = "grbObservaciones"
        Me.grbObservaciones.Size = New System.Drawing.Size(176, 235)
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
        Me.txtObservacion.Size = New System.Drawing.Size(165, 207)
        Me.txtObservacion.TabIndex = 0
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNuevoVisitante, Me.tsbNuevoVehiculo, Me.tsbRegistrarSalida, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(828, 29)
        Me.tstBarra.TabIndex = 8
        '
        'tsbNuevoVisitante
        '
        Me.tsbNuevoVisitante.Image = My.Resources.Resources.businessman2
        Me.tsbNuevoVisitante.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevoVisitante.Name = "tsbNuevoVisitante"
        Me.tsbNuevoVisitante.Size = New System.Drawing.Size(116, 26)
        Me.tsbNuevoVisitante.Text = "Nuevo Visitante"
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
        Me.tsbRegistrarSalida.Image = My.Resources.Resources.navigate_right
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
        Me.grbAutorizado.Controls.Add(Me.bscCodigoAutorizante)
        Me.grbAutorizado.Controls.Add(Me.bscNombreAutorizante)
        Me.grbAutorizado.Controls.Add(Me.lblNroDocAutorizante)
        Me.grbAutorizado.Controls.Add(Me.lblNombreAutorizante)
        Me.grbAutorizado.Location = New System.Drawing.Point(9, 507)
        Me.grbAutorizado.Name = "grbAutorizado"
        Me.grbAutorizado.Size = New System.Drawing.Size(339, 71)
        Me.grbAutorizado.TabIndex = 5
        Me.grbAutorizado.TabStop = False
        Me.grbAutorizado.Text = "Autorizado por..."
        '
        'bscCodigoAutorizante
        '
        Me.bscCodigoAutorizante.AyudaAncho = 608
        Me.bscCodigoAutorizante.BindearPropiedadControl = "Text"
        Me.bscCodigoAutorizante.BindearPropiedadEntidad = "PropietarioAutorizante.idCliente"
        Me.bscCodigoAutorizante.ColumnasAlineacion = Nothing
        Me.bscCodigoAutorizante.ColumnasAncho = Nothing
        Me.bscCodigoAutorizante.ColumnasFormato = Nothing
        Me.bscCodigoAutorizante.ColumnasOcultas = Nothing
        Me.bscCodigoAutorizante.ColumnasTitulos = Nothing
        Me.bscCodigoAutorizante.Datos = Nothing
        Me.bscCodigoAutorizante.FilaDevuelta = Nothing
        Me.bscCodigoAutorizante.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoAutorizante.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoAutorizante.IsDecimal = False
        Me.bscCodigoAutorizante.IsNumber = True
        Me.bscCodigoAutorizante.IsPK = True
        Me.bscCodigoAutorizante.IsRequired = False
        Me.bscCodigoAutorizante.Key = ""
        Me.bscCodigoAutorizante.LabelAsoc = Me.lblNroDocAutorizante
        Me.bscCodigoAutorizante.Location = New System.Drawing.Point(61, 16)
        Me.bscCodigoAutorizante.MaxLengh = "32767"
        Me.bscCodigoAutorizante.Name = "bscCodigoAutorizante"
        Me.bscCodigoAutorizante.Permitido = True
        Me.bscCodigoAutorizante.Selecciono = False
        Me.bscCodigoAutorizante.Size = New System.Drawing.Size(266, 20)
        Me.bscCodigoAutorizante.TabIndex = 3
        Me.bscCodigoAutorizante.Titulo = Nothing
        '
        'lblNroDocAutorizante
        '
        Me.lblNroDocAutorizante.AutoSize = True
        Me.lblNroDocAutorizante.LabelAsoc = Nothing
        Me.lblNroDocAutorizante.Location = New System.Drawing.Point(11, 19)
        Me.lblNroDocAutorizante.Name = "lblNroDocAutorizante"
        Me.lblNroDocAutorizante.Size = New System.Drawing.Size(40, 13)
        Me.lblNroDocAutorizante.TabIndex = 2
        Me.lblNroDocAutorizante.Text = "Código"
        '
        'bscNombreAutorizante
        '
        Me.bscNombreAutorizante.AyudaAncho = 608
        Me.bscNombreAutorizante.BindearPropiedadControl = "Text"
        Me.bscNombreAutorizante.BindearPropiedadEntidad = "PropietarioAutorizante.NombreCliente"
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
        Me.bscNombreAutorizante.Size = New System.Drawing.Size(266, 20)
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
        'grbEntrevistado
        '
        Me.grbEntrevistado.Controls.Add(Me.bscNroDocEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.lblNroDocEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.cmbTipoDocEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.lblTipoDocEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.bscNombreEntrevistante)
        Me.grbEntrevistado.Controls.Add(Me.lblNombreEntrevistante)
        Me.grbEntrevistado.Location = New System.Drawing.Point(354, 507)
        Me.grbEntrevistado.Name = "grbEntrevistado"
        Me.grbEntrevistado.Size = New System.Drawing.Size(338, 71)
        Me.grbEntrevistado.TabIndex = 6
        Me.grbEntrevistado.TabStop = False
        Me.grbEntrevistado.Text = "Entrevistado por..."
        '
        'bscNroDocEntrevistante
        '
        Me.bscNroDocEntrevistante.AyudaAncho = 608
        Me.bscNroDocEntrevistante.BindearPropiedadControl = "Text"
        Me.bscNroDocEntrevistante.BindearPropiedadEntidad = "VisitanteEntrevistante.NroDocVisitante"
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
        'cmbTipoDocEntrevistante
        '
        Me.cmbTipoDocEntrevistante.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocEntrevistante.BindearPropiedadEntidad = "VisitanteEntrevistante.TipoDocVisitante.TipoDocumento"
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
        Me.bscNombreEntrevistante.BindearPropiedadEntidad = "VisitanteEntrevistante.NombreVisitante"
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
        Me.bscNombreEntrevistante.Size = New System.Drawing.Size(266, 20)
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
        'ControlAccesosDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(828, 582)
        Me.Controls.Add(Me.grbAcceso)
        Me.Controls.Add(Me.grbDatosVisitante)
        Me.Controls.Add(Me.grbEntrevistado)
        Me.Controls.Add(Me.grbAutorizado)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.grbObservaciones)
        Me.Controls.Add(Me.grbDatosVehiculo)
        Me.Controls.Add(Me.grbPropietario)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ControlAccesosDetalle"
        Me.Text = "Control de Accesos por Vehiculos"
        Me.Controls.SetChildIndex(Me.btnCopiar, 0)
        Me.Controls.SetChildIndex(Me.btnAplicar, 0)
        Me.Controls.SetChildIndex(Me.grbPropietario, 0)
        Me.Controls.SetChildIndex(Me.grbDatosVehiculo, 0)
        Me.Controls.SetChildIndex(Me.grbObservaciones, 0)
        Me.Controls.SetChildIndex(Me.tstBarra, 0)
        Me.Controls.SetChildIndex(Me.grbAutorizado, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.grbEntrevistado, 0)
        Me.Controls.SetChildIndex(Me.grbDatosVisitante, 0)
        Me.Controls.SetChildIndex(Me.grbAcceso, 0)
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
