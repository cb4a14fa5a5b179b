Namespace Brivitia.Dominios.Win
Partial Class GestionCuentasTasaDetalle
    Inherits Brivitia.Dominios.Win.BaseDetalle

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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionCuentasTasaDetalle))
        Me.grbDatosTitular = New System.Windows.Forms.GroupBox()
        Me.lblLocalidad = New Brivitia.Controles.Label()
        Me.txtDomicilio = New Brivitia.Controles.TextBox()
        Me.lblDomicilio = New Brivitia.Controles.Label()
        Me.txtContribuyente = New Brivitia.Controles.TextBox()
        Me.lblTitular = New Brivitia.Controles.Label()
        Me.txtNombre = New Brivitia.Controles.TextBox()
        Me.txtDomicilio2 = New Brivitia.Controles.TextBox()
        Me.lblDomicilio2 = New Brivitia.Controles.Label()
        Me.grbTenedorVehiculo = New System.Windows.Forms.GroupBox()
        Me.btnTelefono2 = New System.Windows.Forms.Button()
        Me.btnTelefono = New System.Windows.Forms.Button()
        Me.txtObservacionTelefonoTenedor2 = New Brivitia.Controles.TextBox()
        Me.lblTelefono2 = New Brivitia.Controles.Label()
        Me.txtObservacionTelefonoTenedor = New Brivitia.Controles.TextBox()
        Me.cmbTipoTelefonoTenedor2 = New Brivitia.Controles.ComboBox()
        Me.lblTelefono2Tenedor = New Brivitia.Controles.Label()
        Me.cmbTipoTelefonoTenedor = New Brivitia.Controles.ComboBox()
        Me.txtTelefono2Tenedor = New Brivitia.Controles.TextBox()
        Me.txtCorreoElectronicoTenedor = New Brivitia.Controles.TextBox()
        Me.lblCorreoElectronicoTenedor = New Brivitia.Controles.Label()
        Me.txtTelefono2 = New Brivitia.Controles.TextBox()
        Me.grbDatosVehiculo = New System.Windows.Forms.GroupBox()
        Me.Label4 = New Brivitia.Controles.Label()
        Me.TextBox4 = New Brivitia.Controles.TextBox()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.TextBox2 = New Brivitia.Controles.TextBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.TextBox1 = New Brivitia.Controles.TextBox()
        Me.TextBox5 = New Brivitia.Controles.TextBox()
        Me.Label5 = New Brivitia.Controles.Label()
        Me.TextBox3 = New Brivitia.Controles.TextBox()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.txtAnioVehiculo = New Brivitia.Controles.TextBox()
        Me.lblAnioVehiculo = New Brivitia.Controles.Label()
        Me.txtMarcaModelo = New Brivitia.Controles.TextBox()
        Me.lblMarcaModelo = New Brivitia.Controles.Label()
        Me.txtTotalDeuda = New Brivitia.Controles.TextBox()
        Me.lblTotalDeuda = New Brivitia.Controles.Label()
        Me.tbcGestAler = New System.Windows.Forms.TabControl()
        Me.tbpGestiones = New System.Windows.Forms.TabPage()
        Me.dgvGestiones = New Brivitia.Controles.DataGridView()
        Me.gFechaRealizado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gDescripcionGestion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gFechaUltimaModificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gIdGestion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gDato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gIdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdTipoImpuesto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdMunicipio1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gTipoNotificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnBorrarGestion = New Brivitia.Controles.Button()
        Me.btnInsertarGestion = New Brivitia.Controles.Button()
        Me.tbpAlertas = New System.Windows.Forms.TabPage()
        Me.chbOcultarAlertasPP = New System.Windows.Forms.CheckBox()
        Me.btnActDesact = New Brivitia.Controles.Button()
        Me.btnBorrarAlerta = New Brivitia.Controles.Button()
        Me.btnInsertarAlerta = New Brivitia.Controles.Button()
        Me.dgvAlertas = New Brivitia.Controles.DataGridView()
        Me.alFechaAlerta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alMotivoAlerta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alDesactivar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.alPrioridadAlta = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.alTitular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alPatenteVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alPassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alIdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alIdAlerta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alDato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alNombreLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.alTipoNotificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdTipoImpuesto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdMunicipio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbpDeudas = New System.Windows.Forms.TabPage()
        Me.dgvPlanPagos = New Brivitia.Controles.DataGridView()
        Me.ppPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppImporteAproximado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteActual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observaciones = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Actualizacion12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importe12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteAproximado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCarta1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCarta2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCarta3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaLiquidacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaUltimaModificacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaActualizadoAl = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCobro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppImporteCobrado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppDarDeBaja = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppIdPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppDato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppLocalidad2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppIdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppPassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Accion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Importa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cuenta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdTipoImpuesto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdMunicipio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdDeuda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNotificaciones = New Brivitia.Controles.Button()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbNuevo = New System.Windows.Forms.ToolStripButton()
        Me.tsbMail = New System.Windows.Forms.ToolStripButton()
        Me.grbObservaciones = New System.Windows.Forms.GroupBox()
        Me.txtObservacion2 = New Brivitia.Controles.TextBox()
        Me.lblObservacion2 = New Brivitia.Controles.Label()
        Me.txtObservacion1 = New Brivitia.Controles.TextBox()
        Me.lblObservacion1 = New Brivitia.Controles.Label()
        Me.lblPromesaDePagoActiva = New System.Windows.Forms.Label()
        Me.chbPeriodosPagos = New System.Windows.Forms.CheckBox()
        Me.grbDatosTitular.SuspendLayout()
        Me.grbTenedorVehiculo.SuspendLayout()
        Me.grbDatosVehiculo.SuspendLayout()
        Me.tbcGestAler.SuspendLayout()
        Me.tbpGestiones.SuspendLayout()
        CType(Me.dgvGestiones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpAlertas.SuspendLayout()
        CType(Me.dgvAlertas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpDeudas.SuspendLayout()
        CType(Me.dgvPlanPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.grbObservaciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(638, 660)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(5)
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(721, 660)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(5)
        '
        'btnCopiar
        '
        Me.btnCopiar.Location = New System.Drawing.Point(118, 209)
        Me.btnCopiar.Margin = New System.Windows.Forms.Padding(5)
        '
        'btnAplicar
        '
        Me.btnAplicar.Location = New System.Drawing.Point(61, 209)
        Me.btnAplicar.Margin = New System.Windows.Forms.Padding(5)
        '
        'grbDatosTitular
        '
        Me.grbDatosTitular.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDatosTitular.Controls.Add(Me.lblLocalidad)
        Me.grbDatosTitular.Controls.Add(Me.txtDomicilio)
        Me.grbDatosTitular.Controls.Add(Me.lblDomicilio)
        Me.grbDatosTitular.Controls.Add(Me.txtContribuyente)
        Me.grbDatosTitular.Controls.Add(Me.lblTitular)
        Me.grbDatosTitular.Controls.Add(Me.txtNombre)
        Me.grbDatosTitular.Controls.Add(Me.txtDomicilio2)
        Me.grbDatosTitular.Controls.Add(Me.lblDomicilio2)
        Me.grbDatosTitular.Location = New System.Drawing.Point(12, 37)
        Me.grbDatosTitular.Name = "grbDatosTitular"
        Me.grbDatosTitular.Size = New System.Drawing.Size(792, 70)
        Me.grbDatosTitular.TabIndex = 0
        Me.grbDatosTitular.TabStop = False
        Me.grbDatosTitular.Text = "Datos del Titular"
        '
        'lblLocalidad
        '
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.Location = New System.Drawing.Point(374, 41)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.Size = New System.Drawing.Size(72, 13)
        Me.lblLocalidad.TabIndex = 7
        Me.lblLocalidad.Text = "Código Postal"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.BindearPropiedadControl = "Text"
        Me.txtDomicilio.BindearPropiedadEntidad = "Calle2"
        Me.txtDomicilio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDomicilio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDomicilio.Formato = ""
        Me.txtDomicilio.IsDecimal = False
        Me.txtDomicilio.IsNumber = False
        Me.txtDomicilio.IsPK = False
        Me.txtDomicilio.IsRequired = False
        Me.txtDomicilio.Key = ""
        Me.txtDomicilio.LabelAsoc = Me.lblDomicilio
        Me.txtDomicilio.Location = New System.Drawing.Point(55, 43)
        Me.txtDomicilio.MaxLength = 50
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Size = New System.Drawing.Size(315, 20)
        Me.txtDomicilio.TabIndex = 2
        '
        'lblDomicilio
        '
        Me.lblDomicilio.AutoSize = True
        Me.lblDomicilio.Location = New System.Drawing.Point(6, 47)
        Me.lblDomicilio.Name = "lblDomicilio"
        Me.lblDomicilio.Size = New System.Drawing.Size(49, 13)
        Me.lblDomicilio.TabIndex = 4
        Me.lblDomicilio.Text = "Domicilio"
        '
        'txtContribuyente
        '
        Me.txtContribuyente.BindearPropiedadControl = "Text"
        Me.txtContribuyente.BindearPropiedadEntidad = "Nombre"
        Me.txtContribuyente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContribuyente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtContribuyente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtContribuyente.Formato = ""
        Me.txtContribuyente.IsDecimal = False
        Me.txtContribuyente.IsNumber = False
        Me.txtContribuyente.IsPK = False
        Me.txtContribuyente.IsRequired = False
        Me.txtContribuyente.Key = ""
        Me.txtContribuyente.LabelAsoc = Me.lblTitular
        Me.txtContribuyente.Location = New System.Drawing.Point(55, 19)
        Me.txtContribuyente.MaxLength = 50
        Me.txtContribuyente.Name = "txtContribuyente"
        Me.txtContribuyente.Size = New System.Drawing.Size(315, 20)
        Me.txtContribuyente.TabIndex = 0
        '
        'lblTitular
        '
        Me.lblTitular.AutoSize = True
        Me.lblTitular.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTitular.Location = New System.Drawing.Point(6, 23)
        Me.lblTitular.Name = "lblTitular"
        Me.lblTitular.Size = New System.Drawing.Size(44, 13)
        Me.lblTitular.TabIndex = 0
        Me.lblTitular.Text = "Nombre"
        '
        'txtNombre
        '
        Me.txtNombre.BindearPropiedadControl = "Text"
        Me.txtNombre.BindearPropiedadEntidad = "CP2"
        Me.txtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombre.Formato = ""
        Me.txtNombre.IsDecimal = False
        Me.txtNombre.IsNumber = False
        Me.txtNombre.IsPK = False
        Me.txtNombre.IsRequired = False
        Me.txtNombre.Key = ""
        Me.txtNombre.LabelAsoc = Nothing
        Me.txtNombre.Location = New System.Drawing.Point(446, 38)
        Me.txtNombre.MaxLength = 50
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(66, 20)
        Me.txtNombre.TabIndex = 0
        '
        'txtDomicilio2
        '
        Me.txtDomicilio2.BindearPropiedadControl = "Text"
        Me.txtDomicilio2.BindearPropiedadEntidad = "Localidad2"
        Me.txtDomicilio2.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDomicilio2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDomicilio2.Formato = ""
        Me.txtDomicilio2.IsDecimal = False
        Me.txtDomicilio2.IsNumber = False
        Me.txtDomicilio2.IsPK = False
        Me.txtDomicilio2.IsRequired = False
        Me.txtDomicilio2.Key = ""
        Me.txtDomicilio2.LabelAsoc = Me.lblDomicilio2
        Me.txtDomicilio2.Location = New System.Drawing.Point(565, 38)
        Me.txtDomicilio2.MaxLength = 50
        Me.txtDomicilio2.Name = "txtDomicilio2"
        Me.txtDomicilio2.Size = New System.Drawing.Size(99, 20)
        Me.txtDomicilio2.TabIndex = 2
        '
        'lblDomicilio2
        '
        Me.lblDomicilio2.AutoSize = True
        Me.lblDomicilio2.Location = New System.Drawing.Point(513, 42)
        Me.lblDomicilio2.Name = "lblDomicilio2"
        Me.lblDomicilio2.Size = New System.Drawing.Size(53, 13)
        Me.lblDomicilio2.TabIndex = 4
        Me.lblDomicilio2.Text = "Localidad"
        '
        'grbTenedorVehiculo
        '
        Me.grbTenedorVehiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbTenedorVehiculo.Controls.Add(Me.btnTelefono2)
        Me.grbTenedorVehiculo.Controls.Add(Me.btnTelefono)
        Me.grbTenedorVehiculo.Controls.Add(Me.txtObservacionTelefonoTenedor2)
        Me.grbTenedorVehiculo.Controls.Add(Me.txtObservacionTelefonoTenedor)
        Me.grbTenedorVehiculo.Controls.Add(Me.cmbTipoTelefonoTenedor2)
        Me.grbTenedorVehiculo.Controls.Add(Me.cmbTipoTelefonoTenedor)
        Me.grbTenedorVehiculo.Controls.Add(Me.txtTelefono2Tenedor)
        Me.grbTenedorVehiculo.Controls.Add(Me.lblTelefono2Tenedor)
        Me.grbTenedorVehiculo.Controls.Add(Me.txtCorreoElectronicoTenedor)
        Me.grbTenedorVehiculo.Controls.Add(Me.lblCorreoElectronicoTenedor)
        Me.grbTenedorVehiculo.Controls.Add(Me.txtTelefono2)
        Me.grbTenedorVehiculo.Controls.Add(Me.lblTelefono2)
        Me.grbTenedorVehiculo.Location = New System.Drawing.Point(13, 113)
        Me.grbTenedorVehiculo.Name = "grbTenedorVehiculo"
        Me.grbTenedorVehiculo.Size = New System.Drawing.Size(791, 74)
        Me.grbTenedorVehiculo.TabIndex = 1
        Me.grbTenedorVehiculo.TabStop = False
        Me.grbTenedorVehiculo.Text = "Contacto"
        '
        'btnTelefono2
        '
        Me.btnTelefono2.BackColor = System.Drawing.SystemColors.Control
        Me.btnTelefono2.Image = My.Resources.Resources.TelepromLogo1
        Me.btnTelefono2.Location = New System.Drawing.Point(255, 42)
        Me.btnTelefono2.Name = "btnTelefono2"
        Me.btnTelefono2.Size = New System.Drawing.Size(29, 29)
        Me.btnTelefono2.TabIndex = 25
        Me.btnTelefono2.UseVisualStyleBackColor = False
        '
        'btnTelefono
        '
        Me.btnTelefono.BackColor = System.Drawing.SystemColors.Control
        Me.btnTelefono.Image = My.Resources.Resources.TelepromLogo1
        Me.btnTelefono.Location = New System.Drawing.Point(255, 10)
        Me.btnTelefono.Name = "btnTelefono"
        Me.btnTelefono.Size = New System.Drawing.Size(29, 29)
        Me.btnTelefono.TabIndex = 24
        Me.btnTelefono.UseVisualStyleBackColor = False
        '
        'txtObservacionTelefonoTenedor2
        '
        Me.txtObservacionTelefonoTenedor2.BindearPropiedadControl = "Text"
        Me.txtObservacionTelefonoTenedor2.BindearPropiedadEntidad = "ObservacionTelefono2"
        Me.txtObservacionTelefonoTenedor2.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacionTelefonoTenedor2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacionTelefonoTenedor2.Formato = ""
        Me.txtObservacionTelefonoTenedor2.IsDecimal = False
        Me.txtObservacionTelefonoTenedor2.IsNumber = False
        Me.txtObservacionTelefonoTenedor2.IsPK = False
        Me.txtObservacionTelefonoTenedor2.IsRequired = False
        Me.txtObservacionTelefonoTenedor2.Key = ""
        Me.txtObservacionTelefonoTenedor2.LabelAsoc = Me.lblTelefono2
        Me.txtObservacionTelefonoTenedor2.Location = New System.Drawing.Point(286, 47)
        Me.txtObservacionTelefonoTenedor2.MaxLength = 100
        Me.txtObservacionTelefonoTenedor2.Name = "txtObservacionTelefonoTenedor2"
        Me.txtObservacionTelefonoTenedor2.Size = New System.Drawing.Size(128, 20)
        Me.txtObservacionTelefonoTenedor2.TabIndex = 23
        '
        'lblTelefono2
        '
        Me.lblTelefono2.AutoSize = True
        Me.lblTelefono2.Location = New System.Drawing.Point(9, 20)
        Me.lblTelefono2.Name = "lblTelefono2"
        Me.lblTelefono2.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono2.TabIndex = 2
        Me.lblTelefono2.Text = "Telefono"
        '
        'txtObservacionTelefonoTenedor
        '
        Me.txtObservacionTelefonoTenedor.BindearPropiedadControl = "Text"
        Me.txtObservacionTelefonoTenedor.BindearPropiedadEntidad = "ObservacionTelefono"
        Me.txtObservacionTelefonoTenedor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacionTelefonoTenedor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacionTelefonoTenedor.Formato = ""
        Me.txtObservacionTelefonoTenedor.IsDecimal = False
        Me.txtObservacionTelefonoTenedor.IsNumber = False
        Me.txtObservacionTelefonoTenedor.IsPK = False
        Me.txtObservacionTelefonoTenedor.IsRequired = False
        Me.txtObservacionTelefonoTenedor.Key = ""
        Me.txtObservacionTelefonoTenedor.LabelAsoc = Me.lblTelefono2
        Me.txtObservacionTelefonoTenedor.Location = New System.Drawing.Point(286, 15)
        Me.txtObservacionTelefonoTenedor.MaxLength = 100
        Me.txtObservacionTelefonoTenedor.Name = "txtObservacionTelefonoTenedor"
        Me.txtObservacionTelefonoTenedor.Size = New System.Drawing.Size(128, 20)
        Me.txtObservacionTelefonoTenedor.TabIndex = 22
        '
        'cmbTipoTelefonoTenedor2
        '
        Me.cmbTipoTelefonoTenedor2.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoTelefonoTenedor2.BindearPropiedadEntidad = "TipoTelefono2"
        Me.cmbTipoTelefonoTenedor2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoTelefonoTenedor2.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoTelefonoTenedor2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoTelefonoTenedor2.FormattingEnabled = True
        Me.cmbTipoTelefonoTenedor2.IsPK = False
        Me.cmbTipoTelefonoTenedor2.IsRequired = False
        Me.cmbTipoTelefonoTenedor2.Key = Nothing
        Me.cmbTipoTelefonoTenedor2.LabelAsoc = Me.lblTelefono2Tenedor
        Me.cmbTipoTelefonoTenedor2.Location = New System.Drawing.Point(70, 47)
        Me.cmbTipoTelefonoTenedor2.Name = "cmbTipoTelefonoTenedor2"
        Me.cmbTipoTelefonoTenedor2.Size = New System.Drawing.Size(69, 21)
        Me.cmbTipoTelefonoTenedor2.TabIndex = 21
        '
        'lblTelefono2Tenedor
        '
        Me.lblTelefono2Tenedor.AutoSize = True
        Me.lblTelefono2Tenedor.Location = New System.Drawing.Point(9, 50)
        Me.lblTelefono2Tenedor.Name = "lblTelefono2Tenedor"
        Me.lblTelefono2Tenedor.Size = New System.Drawing.Size(58, 13)
        Me.lblTelefono2Tenedor.TabIndex = 16
        Me.lblTelefono2Tenedor.Text = "Telefono 2"
        '
        'cmbTipoTelefonoTenedor
        '
        Me.cmbTipoTelefonoTenedor.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoTelefonoTenedor.BindearPropiedadEntidad = "TipoTelefono"
        Me.cmbTipoTelefonoTenedor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoTelefonoTenedor.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoTelefonoTenedor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoTelefonoTenedor.FormattingEnabled = True
        Me.cmbTipoTelefonoTenedor.IsPK = False
        Me.cmbTipoTelefonoTenedor.IsRequired = False
        Me.cmbTipoTelefonoTenedor.Key = Nothing
        Me.cmbTipoTelefonoTenedor.LabelAsoc = Me.lblTelefono2
        Me.cmbTipoTelefonoTenedor.Location = New System.Drawing.Point(70, 15)
        Me.cmbTipoTelefonoTenedor.Name = "cmbTipoTelefonoTenedor"
        Me.cmbTipoTelefonoTenedor.Size = New System.Drawing.Size(69, 21)
        Me.cmbTipoTelefonoTenedor.TabIndex = 20
        '
        'txtTelefono2Tenedor
        '
        Me.txtTelefono2Tenedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefono2Tenedor.BindearPropiedadControl = "Text"
        Me.txtTelefono2Tenedor.BindearPropiedadEntidad = "Telefono2"
        Me.txtTelefono2Tenedor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTelefono2Tenedor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTelefono2Tenedor.Formato = ""
        Me.txtTelefono2Tenedor.IsDecimal = False
        Me.txtTelefono2Tenedor.IsNumber = False
        Me.txtTelefono2Tenedor.IsPK = False
        Me.txtTelefono2Tenedor.IsRequired = False
        Me.txtTelefono2Tenedor.Key = ""
        Me.txtTelefono2Tenedor.LabelAsoc = Me.lblTelefono2Tenedor
        Me.txtTelefono2Tenedor.Location = New System.Drawing.Point(145, 47)
        Me.txtTelefono2Tenedor.MaxLength = 50
        Me.txtTelefono2Tenedor.Name = "txtTelefono2Tenedor"
        Me.txtTelefono2Tenedor.Size = New System.Drawing.Size(109, 20)
        Me.txtTelefono2Tenedor.TabIndex = 15
        '
        'txtCorreoElectronicoTenedor
        '
        Me.txtCorreoElectronicoTenedor.BindearPropiedadControl = "Text"
        Me.txtCorreoElectronicoTenedor.BindearPropiedadEntidad = "CorreoElectronico"
        Me.txtCorreoElectronicoTenedor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCorreoElectronicoTenedor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCorreoElectronicoTenedor.Formato = ""
        Me.txtCorreoElectronicoTenedor.IsDecimal = False
        Me.txtCorreoElectronicoTenedor.IsNumber = False
        Me.txtCorreoElectronicoTenedor.IsPK = False
        Me.txtCorreoElectronicoTenedor.IsRequired = False
        Me.txtCorreoElectronicoTenedor.Key = ""
        Me.txtCorreoElectronicoTenedor.LabelAsoc = Me.lblCorreoElectronicoTenedor
        Me.txtCorreoElectronicoTenedor.Location = New System.Drawing.Point(466, 31)
        Me.txtCorreoElectronicoTenedor.MaxLength = 200
        Me.txtCorreoElectronicoTenedor.Name = "txtCorreoElectronicoTenedor"
        Me.txtCorreoElectronicoTenedor.Size = New System.Drawing.Size(314, 20)
        Me.txtCorreoElectronicoTenedor.TabIndex = 15
        '
        'lblCorreoElectronicoTenedor
        '
        Me.lblCorreoElectronicoTenedor.AutoSize = True
        Me.lblCorreoElectronicoTenedor.Location = New System.Drawing.Point(422, 33)
        Me.lblCorreoElectronicoTenedor.Name = "lblCorreoElectronicoTenedor"
        Me.lblCorreoElectronicoTenedor.Size = New System.Drawing.Size(38, 13)
        Me.lblCorreoElectronicoTenedor.TabIndex = 16
        Me.lblCorreoElectronicoTenedor.Text = "Correo"
        '
        'txtTelefono2
        '
        Me.txtTelefono2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTelefono2.BindearPropiedadControl = "Text"
        Me.txtTelefono2.BindearPropiedadEntidad = "Telefono"
        Me.txtTelefono2.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTelefono2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTelefono2.Formato = ""
        Me.txtTelefono2.IsDecimal = False
        Me.txtTelefono2.IsNumber = True
        Me.txtTelefono2.IsPK = False
        Me.txtTelefono2.IsRequired = False
        Me.txtTelefono2.Key = ""
        Me.txtTelefono2.LabelAsoc = Me.lblTelefono2
        Me.txtTelefono2.Location = New System.Drawing.Point(145, 15)
        Me.txtTelefono2.MaxLength = 50
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(109, 20)
        Me.txtTelefono2.TabIndex = 1
        '
        'grbDatosVehiculo
        '
        Me.grbDatosVehiculo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDatosVehiculo.Controls.Add(Me.Label4)
        Me.grbDatosVehiculo.Controls.Add(Me.TextBox4)
        Me.grbDatosVehiculo.Controls.Add(Me.Label2)
        Me.grbDatosVehiculo.Controls.Add(Me.TextBox2)
        Me.grbDatosVehiculo.Controls.Add(Me.Label1)
        Me.grbDatosVehiculo.Controls.Add(Me.TextBox1)
        Me.grbDatosVehiculo.Controls.Add(Me.TextBox5)
        Me.grbDatosVehiculo.Controls.Add(Me.Label5)
        Me.grbDatosVehiculo.Controls.Add(Me.TextBox3)
        Me.grbDatosVehiculo.Controls.Add(Me.Label3)
        Me.grbDatosVehiculo.Controls.Add(Me.txtAnioVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblAnioVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.txtMarcaModelo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblMarcaModelo)
        Me.grbDatosVehiculo.Location = New System.Drawing.Point(13, 191)
        Me.grbDatosVehiculo.Name = "grbDatosVehiculo"
        Me.grbDatosVehiculo.Size = New System.Drawing.Size(791, 67)
        Me.grbDatosVehiculo.TabIndex = 2
        Me.grbDatosVehiculo.TabStop = False
        Me.grbDatosVehiculo.Text = "Datos de la Cuenta"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(637, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Tipo"
        '
        'TextBox4
        '
        Me.TextBox4.BindearPropiedadControl = "Text"
        Me.TextBox4.BindearPropiedadEntidad = "Tipo"
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox4.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox4.Formato = ""
        Me.TextBox4.IsDecimal = False
        Me.TextBox4.IsNumber = False
        Me.TextBox4.IsPK = False
        Me.TextBox4.IsRequired = False
        Me.TextBox4.Key = ""
        Me.TextBox4.LabelAsoc = Nothing
        Me.TextBox4.Location = New System.Drawing.Point(672, 18)
        Me.TextBox4.MaxLength = 50
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(113, 20)
        Me.TextBox4.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(507, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "DNI"
        '
        'TextBox2
        '
        Me.TextBox2.BindearPropiedadControl = "Text"
        Me.TextBox2.BindearPropiedadEntidad = "NroDoc"
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Formato = ""
        Me.TextBox2.IsDecimal = False
        Me.TextBox2.IsNumber = False
        Me.TextBox2.IsPK = False
        Me.TextBox2.IsRequired = False
        Me.TextBox2.Key = ""
        Me.TextBox2.LabelAsoc = Nothing
        Me.TextBox2.Location = New System.Drawing.Point(539, 18)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(66, 20)
        Me.TextBox2.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(507, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "CP"
        '
        'TextBox1
        '
        Me.TextBox1.BindearPropiedadControl = "Text"
        Me.TextBox1.BindearPropiedadEntidad = "CP"
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox1.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Formato = ""
        Me.TextBox1.IsDecimal = False
        Me.TextBox1.IsNumber = False
        Me.TextBox1.IsPK = False
        Me.TextBox1.IsRequired = False
        Me.TextBox1.Key = ""
        Me.TextBox1.LabelAsoc = Nothing
        Me.TextBox1.Location = New System.Drawing.Point(539, 41)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(66, 20)
        Me.TextBox1.TabIndex = 17
        '
        'TextBox5
        '
        Me.TextBox5.BindearPropiedadControl = "Text"
        Me.TextBox5.BindearPropiedadEntidad = "NombreLocalidad"
        Me.TextBox5.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox5.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox5.Formato = ""
        Me.TextBox5.IsDecimal = False
        Me.TextBox5.IsNumber = True
        Me.TextBox5.IsPK = False
        Me.TextBox5.IsRequired = False
        Me.TextBox5.Key = ""
        Me.TextBox5.LabelAsoc = Me.Label5
        Me.TextBox5.Location = New System.Drawing.Point(672, 41)
        Me.TextBox5.MaxLength = 50
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(113, 20)
        Me.TextBox5.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(613, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Localidad"
        '
        'TextBox3
        '
        Me.TextBox3.BindearPropiedadControl = "Text"
        Me.TextBox3.BindearPropiedadEntidad = "Calle"
        Me.TextBox3.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox3.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox3.Formato = ""
        Me.TextBox3.IsDecimal = False
        Me.TextBox3.IsNumber = True
        Me.TextBox3.IsPK = False
        Me.TextBox3.IsRequired = False
        Me.TextBox3.Key = ""
        Me.TextBox3.LabelAsoc = Me.Label3
        Me.TextBox3.Location = New System.Drawing.Point(70, 41)
        Me.TextBox3.MaxLength = 50
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(427, 20)
        Me.TextBox3.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Ubicación"
        '
        'txtAnioVehiculo
        '
        Me.txtAnioVehiculo.BindearPropiedadControl = "Text"
        Me.txtAnioVehiculo.BindearPropiedadEntidad = "NomCatastral"
        Me.txtAnioVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtAnioVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtAnioVehiculo.Formato = ""
        Me.txtAnioVehiculo.IsDecimal = False
        Me.txtAnioVehiculo.IsNumber = True
        Me.txtAnioVehiculo.IsPK = False
        Me.txtAnioVehiculo.IsRequired = False
        Me.txtAnioVehiculo.Key = ""
        Me.txtAnioVehiculo.LabelAsoc = Me.lblAnioVehiculo
        Me.txtAnioVehiculo.Location = New System.Drawing.Point(365, 17)
        Me.txtAnioVehiculo.MaxLength = 50
        Me.txtAnioVehiculo.Name = "txtAnioVehiculo"
        Me.txtAnioVehiculo.ReadOnly = True
        Me.txtAnioVehiculo.Size = New System.Drawing.Size(132, 20)
        Me.txtAnioVehiculo.TabIndex = 2
        '
        'lblAnioVehiculo
        '
        Me.lblAnioVehiculo.AutoSize = True
        Me.lblAnioVehiculo.Location = New System.Drawing.Point(283, 21)
        Me.lblAnioVehiculo.Name = "lblAnioVehiculo"
        Me.lblAnioVehiculo.Size = New System.Drawing.Size(76, 13)
        Me.lblAnioVehiculo.TabIndex = 8
        Me.lblAnioVehiculo.Text = "Nom. Catastral"
        '
        'txtMarcaModelo
        '
        Me.txtMarcaModelo.BindearPropiedadControl = "Text"
        Me.txtMarcaModelo.BindearPropiedadEntidad = "Cuenta"
        Me.txtMarcaModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarcaModelo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMarcaModelo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMarcaModelo.Formato = ""
        Me.txtMarcaModelo.IsDecimal = False
        Me.txtMarcaModelo.IsNumber = False
        Me.txtMarcaModelo.IsPK = False
        Me.txtMarcaModelo.IsRequired = False
        Me.txtMarcaModelo.Key = ""
        Me.txtMarcaModelo.LabelAsoc = Me.lblMarcaModelo
        Me.txtMarcaModelo.Location = New System.Drawing.Point(70, 17)
        Me.txtMarcaModelo.MaxLength = 50
        Me.txtMarcaModelo.Name = "txtMarcaModelo"
        Me.txtMarcaModelo.ReadOnly = True
        Me.txtMarcaModelo.Size = New System.Drawing.Size(197, 20)
        Me.txtMarcaModelo.TabIndex = 0
        '
        'lblMarcaModelo
        '
        Me.lblMarcaModelo.AutoSize = True
        Me.lblMarcaModelo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarcaModelo.Location = New System.Drawing.Point(10, 21)
        Me.lblMarcaModelo.Name = "lblMarcaModelo"
        Me.lblMarcaModelo.Size = New System.Drawing.Size(47, 13)
        Me.lblMarcaModelo.TabIndex = 0
        Me.lblMarcaModelo.Text = "Cuenta"
        '
        'txtTotalDeuda
        '
        Me.txtTotalDeuda.BindearPropiedadControl = ""
        Me.txtTotalDeuda.BindearPropiedadEntidad = ""
        Me.txtTotalDeuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalDeuda.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalDeuda.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalDeuda.Formato = "N2"
        Me.txtTotalDeuda.IsDecimal = False
        Me.txtTotalDeuda.IsNumber = True
        Me.txtTotalDeuda.IsPK = False
        Me.txtTotalDeuda.IsRequired = False
        Me.txtTotalDeuda.Key = ""
        Me.txtTotalDeuda.LabelAsoc = Me.lblTotalDeuda
        Me.txtTotalDeuda.Location = New System.Drawing.Point(694, 323)
        Me.txtTotalDeuda.MaxLength = 50
        Me.txtTotalDeuda.Name = "txtTotalDeuda"
        Me.txtTotalDeuda.ReadOnly = True
        Me.txtTotalDeuda.Size = New System.Drawing.Size(71, 19)
        Me.txtTotalDeuda.TabIndex = 1
        Me.txtTotalDeuda.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalDeuda
        '
        Me.lblTotalDeuda.AutoSize = True
        Me.lblTotalDeuda.Location = New System.Drawing.Point(625, 326)
        Me.lblTotalDeuda.Name = "lblTotalDeuda"
        Me.lblTotalDeuda.Size = New System.Drawing.Size(66, 13)
        Me.lblTotalDeuda.TabIndex = 2
        Me.lblTotalDeuda.Text = "Total Deuda"
        '
        'tbcGestAler
        '
        Me.tbcGestAler.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcGestAler.Controls.Add(Me.tbpGestiones)
        Me.tbcGestAler.Controls.Add(Me.tbpAlertas)
        Me.tbcGestAler.Controls.Add(Me.tbpDeudas)
        Me.tbcGestAler.ItemSize = New System.Drawing.Size(90, 20)
        Me.tbcGestAler.Location = New System.Drawing.Point(13, 326)
        Me.tbcGestAler.Name = "tbcGestAler"
        Me.tbcGestAler.SelectedIndex = 0
        Me.tbcGestAler.Size = New System.Drawing.Size(791, 307)
        Me.tbcGestAler.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbcGestAler.TabIndex = 4
        '
        'tbpGestiones
        '
        Me.tbpGestiones.Controls.Add(Me.dgvGestiones)
        Me.tbpGestiones.Controls.Add(Me.btnBorrarGestion)
        Me.tbpGestiones.Controls.Add(Me.btnInsertarGestion)
        Me.tbpGestiones.Location = New System.Drawing.Point(4, 24)
        Me.tbpGestiones.Name = "tbpGestiones"
        Me.tbpGestiones.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpGestiones.Size = New System.Drawing.Size(783, 279)
        Me.tbpGestiones.TabIndex = 0
        Me.tbpGestiones.Text = "Gestiones"
        Me.tbpGestiones.UseVisualStyleBackColor = True
        '
        'dgvGestiones
        '
        Me.dgvGestiones.AllowUserToAddRows = False
        Me.dgvGestiones.AllowUserToDeleteRows = False
        Me.dgvGestiones.AllowUserToOrderColumns = True
        Me.dgvGestiones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGestiones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gFechaRealizado, Me.gUsuario, Me.gDescripcionGestion, Me.gFechaUltimaModificacion, Me.gIdGestion, Me.gDato, Me.gIdSucursal, Me.gPassword, Me.IdTipoImpuesto1, Me.IdMunicipio1, Me.gTipoNotificacion})
        Me.dgvGestiones.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgvGestiones.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvGestiones.Location = New System.Drawing.Point(3, 3)
        Me.dgvGestiones.Name = "dgvGestiones"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvGestiones.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvGestiones.RowHeadersVisible = False
        Me.dgvGestiones.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvGestiones.RowTemplate.Height = 30
        Me.dgvGestiones.Size = New System.Drawing.Size(704, 273)
        Me.dgvGestiones.TabIndex = 4
        '
        'gFechaRealizado
        '
        Me.gFechaRealizado.DataPropertyName = "FechaRealizado"
        DataGridViewCellStyle2.Format = "dd/MM/yyyy HH:mm"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.gFechaRealizado.DefaultCellStyle = DataGridViewCellStyle2
        Me.gFechaRealizado.HeaderText = "Fecha"
        Me.gFechaRealizado.Name = "gFechaRealizado"
        '
        'gUsuario
        '
        Me.gUsuario.DataPropertyName = "Usuario"
        Me.gUsuario.HeaderText = "Usuario"
        Me.gUsuario.Name = "gUsuario"
        Me.gUsuario.Width = 90
        '
        'gDescripcionGestion
        '
        Me.gDescripcionGestion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.gDescripcionGestion.DataPropertyName = "DescripcionGestion"
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gDescripcionGestion.DefaultCellStyle = DataGridViewCellStyle3
        Me.gDescripcionGestion.HeaderText = "Descripcion"
        Me.gDescripcionGestion.Name = "gDescripcionGestion"
        '
        'gFechaUltimaModificacion
        '
        Me.gFechaUltimaModificacion.DataPropertyName = "FechaUltimaModificacion"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.gFechaUltimaModificacion.DefaultCellStyle = DataGridViewCellStyle4
        Me.gFechaUltimaModificacion.HeaderText = "Modificacion"
        Me.gFechaUltimaModificacion.Name = "gFechaUltimaModificacion"
        Me.gFechaUltimaModificacion.Visible = False
        Me.gFechaUltimaModificacion.Width = 80
        '
        'gIdGestion
        '
        Me.gIdGestion.DataPropertyName = "IdGestion"
        Me.gIdGestion.HeaderText = "gIdGestion"
        Me.gIdGestion.Name = "gIdGestion"
        Me.gIdGestion.Visible = False
        '
        'gDato
        '
        Me.gDato.DataPropertyName = "Cuenta"
        Me.gDato.HeaderText = "gDato"
        Me.gDato.Name = "gDato"
        Me.gDato.Visible = False
        '
        'gIdSucursal
        '
        Me.gIdSucursal.DataPropertyName = "IdSucursal"
        Me.gIdSucursal.HeaderText = "gIdSucursal"
        Me.gIdSucursal.Name = "gIdSucursal"
        Me.gIdSucursal.Visible = False
        '
        'gPassword
        '
        Me.gPassword.DataPropertyName = "Password"
        Me.gPassword.HeaderText = "gPassword"
        Me.gPassword.Name = "gPassword"
        Me.gPassword.Visible = False
        '
        'IdTipoImpuesto1
        '
        Me.IdTipoImpuesto1.DataPropertyName = "IdTipoImpuesto"
        Me.IdTipoImpuesto1.HeaderText = "IdTipoImpuesto"
        Me.IdTipoImpuesto1.Name = "IdTipoImpuesto1"
        Me.IdTipoImpuesto1.Visible = False
        '
        'IdMunicipio1
        '
        Me.IdMunicipio1.DataPropertyName = "IdMunicipio"
        Me.IdMunicipio1.HeaderText = "IdMunicipio"
        Me.IdMunicipio1.Name = "IdMunicipio1"
        Me.IdMunicipio1.Visible = False
        '
        'gTipoNotificacion
        '
        Me.gTipoNotificacion.DataPropertyName = "TipoNotificacion"
        Me.gTipoNotificacion.HeaderText = "Tipo Notificacion"
        Me.gTipoNotificacion.Name = "gTipoNotificacion"
        Me.gTipoNotificacion.Width = 110
        '
        'btnBorrarGestion
        '
        Me.btnBorrarGestion.Image = My.Resources.Resources.delete_24
        Me.btnBorrarGestion.Location = New System.Drawing.Point(713, 55)
        Me.btnBorrarGestion.Name = "btnBorrarGestion"
        Me.btnBorrarGestion.Size = New System.Drawing.Size(30, 30)
        Me.btnBorrarGestion.TabIndex = 3
        Me.btnBorrarGestion.UseVisualStyleBackColor = True
        '
        'btnInsertarGestion
        '
        Me.btnInsertarGestion.Image = My.Resources.Resources.add_24
        Me.btnInsertarGestion.Location = New System.Drawing.Point(713, 26)
        Me.btnInsertarGestion.Name = "btnInsertarGestion"
        Me.btnInsertarGestion.Size = New System.Drawing.Size(30, 30)
        Me.btnInsertarGestion.TabIndex = 2
        Me.btnInsertarGestion.UseVisualStyleBackColor = True
        '
        'tbpAlertas
        '
        Me.tbpAlertas.Controls.Add(Me.chbOcultarAlertasPP)
        Me.tbpAlertas.Controls.Add(Me.btnActDesact)
        Me.tbpAlertas.Controls.Add(Me.btnBorrarAlerta)
        Me.tbpAlertas.Controls.Add(Me.btnInsertarAlerta)
        Me.tbpAlertas.Controls.Add(Me.dgvAlertas)
        Me.tbpAlertas.Location = New System.Drawing.Point(4, 24)
        Me.tbpAlertas.Name = "tbpAlertas"
        Me.tbpAlertas.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpAlertas.Size = New System.Drawing.Size(783, 279)
        Me.tbpAlertas.TabIndex = 1
        Me.tbpAlertas.Text = "Alertas"
        Me.tbpAlertas.UseVisualStyleBackColor = True
        '
        'chbOcultarAlertasPP
        '
        Me.chbOcultarAlertasPP.AutoSize = True
        Me.chbOcultarAlertasPP.Checked = True
        Me.chbOcultarAlertasPP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbOcultarAlertasPP.Location = New System.Drawing.Point(256, 6)
        Me.chbOcultarAlertasPP.Name = "chbOcultarAlertasPP"
        Me.chbOcultarAlertasPP.Size = New System.Drawing.Size(247, 17)
        Me.chbOcultarAlertasPP.TabIndex = 9
        Me.chbOcultarAlertasPP.Text = "Ocultar Alertas Futuras de Promesas De Pagos"
        Me.chbOcultarAlertasPP.UseVisualStyleBackColor = True
        '
        'btnActDesact
        '
        Me.btnActDesact.Image = My.Resources.Resources.ok_24
        Me.btnActDesact.Location = New System.Drawing.Point(711, 96)
        Me.btnActDesact.Name = "btnActDesact"
        Me.btnActDesact.Size = New System.Drawing.Size(30, 30)
        Me.btnActDesact.TabIndex = 6
        Me.btnActDesact.UseVisualStyleBackColor = True
        '
        'btnBorrarAlerta
        '
        Me.btnBorrarAlerta.Image = My.Resources.Resources.delete_24
        Me.btnBorrarAlerta.Location = New System.Drawing.Point(711, 56)
        Me.btnBorrarAlerta.Name = "btnBorrarAlerta"
        Me.btnBorrarAlerta.Size = New System.Drawing.Size(30, 30)
        Me.btnBorrarAlerta.TabIndex = 5
        Me.btnBorrarAlerta.UseVisualStyleBackColor = True
        '
        'btnInsertarAlerta
        '
        Me.btnInsertarAlerta.Image = My.Resources.Resources.add_24
        Me.btnInsertarAlerta.Location = New System.Drawing.Point(711, 27)
        Me.btnInsertarAlerta.Name = "btnInsertarAlerta"
        Me.btnInsertarAlerta.Size = New System.Drawing.Size(30, 30)
        Me.btnInsertarAlerta.TabIndex = 4
        Me.btnInsertarAlerta.UseVisualStyleBackColor = True
        '
        'dgvAlertas
        '
        Me.dgvAlertas.AllowUserToAddRows = False
        Me.dgvAlertas.AllowUserToDeleteRows = False
        Me.dgvAlertas.AllowUserToOrderColumns = True
        Me.dgvAlertas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAlertas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.alFechaAlerta, Me.alMotivoAlerta, Me.alDesactivar, Me.alPrioridadAlta, Me.alTitular, Me.alPatenteVehiculo, Me.alUsuario, Me.alPassword, Me.alIdSucursal, Me.alIdAlerta, Me.alDato, Me.alNombreLocalidad, Me.alTipoNotificacion, Me.IdTipoImpuesto2, Me.IdMunicipio2})
        Me.dgvAlertas.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgvAlertas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvAlertas.Location = New System.Drawing.Point(3, 3)
        Me.dgvAlertas.Name = "dgvAlertas"
        Me.dgvAlertas.RowHeadersVisible = False
        Me.dgvAlertas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dgvAlertas.RowTemplate.Height = 30
        Me.dgvAlertas.Size = New System.Drawing.Size(702, 273)
        Me.dgvAlertas.TabIndex = 10
        '
        'alFechaAlerta
        '
        Me.alFechaAlerta.DataPropertyName = "FechaAlerta"
        DataGridViewCellStyle5.Format = "dd/MM/yyyy HH:mm"
        Me.alFechaAlerta.DefaultCellStyle = DataGridViewCellStyle5
        Me.alFechaAlerta.HeaderText = "Fecha Alerta"
        Me.alFechaAlerta.Name = "alFechaAlerta"
        '
        'alMotivoAlerta
        '
        Me.alMotivoAlerta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.alMotivoAlerta.DataPropertyName = "MotivoAlerta"
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.alMotivoAlerta.DefaultCellStyle = DataGridViewCellStyle6
        Me.alMotivoAlerta.HeaderText = "Motivo Alerta"
        Me.alMotivoAlerta.Name = "alMotivoAlerta"
        '
        'alDesactivar
        '
        Me.alDesactivar.DataPropertyName = "Desactivar"
        Me.alDesactivar.HeaderText = "Desact"
        Me.alDesactivar.Name = "alDesactivar"
        Me.alDesactivar.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.alDesactivar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.alDesactivar.Width = 50
        '
        'alPrioridadAlta
        '
        Me.alPrioridadAlta.DataPropertyName = "PrioridadAlta"
        Me.alPrioridadAlta.HeaderText = "Prior. Alta"
        Me.alPrioridadAlta.Name = "alPrioridadAlta"
        Me.alPrioridadAlta.Width = 40
        '
        'alTitular
        '
        Me.alTitular.DataPropertyName = "Titular"
        Me.alTitular.HeaderText = "alTitular"
        Me.alTitular.Name = "alTitular"
        Me.alTitular.Visible = False
        '
        'alPatenteVehiculo
        '
        Me.alPatenteVehiculo.DataPropertyName = "PatenteVehiculo"
        Me.alPatenteVehiculo.HeaderText = "alPatenteVehiculo"
        Me.alPatenteVehiculo.Name = "alPatenteVehiculo"
        Me.alPatenteVehiculo.Visible = False
        '
        'alUsuario
        '
        Me.alUsuario.DataPropertyName = "Usuario"
        Me.alUsuario.HeaderText = "alUsuario"
        Me.alUsuario.Name = "alUsuario"
        Me.alUsuario.Visible = False
        '
        'alPassword
        '
        Me.alPassword.DataPropertyName = "Password"
        Me.alPassword.HeaderText = "alPassword"
        Me.alPassword.Name = "alPassword"
        Me.alPassword.Visible = False
        '
        'alIdSucursal
        '
        Me.alIdSucursal.DataPropertyName = "IdSucursal"
        Me.alIdSucursal.HeaderText = "alIdSucursal"
        Me.alIdSucursal.Name = "alIdSucursal"
        Me.alIdSucursal.Visible = False
        '
        'alIdAlerta
        '
        Me.alIdAlerta.DataPropertyName = "IdAlerta"
        Me.alIdAlerta.HeaderText = "alIdAlerta"
        Me.alIdAlerta.Name = "alIdAlerta"
        Me.alIdAlerta.Visible = False
        '
        'alDato
        '
        Me.alDato.DataPropertyName = "Cuenta"
        Me.alDato.HeaderText = "alDato"
        Me.alDato.Name = "alDato"
        Me.alDato.Visible = False
        '
        'alNombreLocalidad
        '
        Me.alNombreLocalidad.DataPropertyName = "NombreLocalidad"
        Me.alNombreLocalidad.HeaderText = "alNombreLocalidad"
        Me.alNombreLocalidad.Name = "alNombreLocalidad"
        Me.alNombreLocalidad.Visible = False
        '
        'alTipoNotificacion
        '
        Me.alTipoNotificacion.DataPropertyName = "TipoNotificacion"
        Me.alTipoNotificacion.HeaderText = "Tipo Notificacion"
        Me.alTipoNotificacion.Name = "alTipoNotificacion"
        Me.alTipoNotificacion.Width = 110
        '
        'IdTipoImpuesto2
        '
        Me.IdTipoImpuesto2.DataPropertyName = "IdTipoImpuesto"
        Me.IdTipoImpuesto2.HeaderText = "IdTipoImpuesto"
        Me.IdTipoImpuesto2.Name = "IdTipoImpuesto2"
        Me.IdTipoImpuesto2.Visible = False
        '
        'IdMunicipio2
        '
        Me.IdMunicipio2.DataPropertyName = "IdMunicipio"
        Me.IdMunicipio2.HeaderText = "IdMunicipio"
        Me.IdMunicipio2.Name = "IdMunicipio2"
        Me.IdMunicipio2.Visible = False
        '
        'tbpDeudas
        '
        Me.tbpDeudas.Controls.Add(Me.dgvPlanPagos)
        Me.tbpDeudas.Location = New System.Drawing.Point(4, 24)
        Me.tbpDeudas.Name = "tbpDeudas"
        Me.tbpDeudas.Size = New System.Drawing.Size(783, 279)
        Me.tbpDeudas.TabIndex = 2
        Me.tbpDeudas.Text = "Deudas"
        Me.tbpDeudas.UseVisualStyleBackColor = True
        '
        'dgvPlanPagos
        '
        Me.dgvPlanPagos.AllowUserToAddRows = False
        Me.dgvPlanPagos.AllowUserToDeleteRows = False
        Me.dgvPlanPagos.AllowUserToResizeRows = False
        Me.dgvPlanPagos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPlanPagos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ppPeriodo, Me.Importe, Me.ppFechaPago, Me.ppImporteAproximado, Me.ImporteActual, Me.Observaciones, Me.Actualizacion2, Me.Importe2, Me.Actualizacion3, Me.Importe3, Me.Actualizacion4, Me.Importe4, Me.Actualizacion5, Me.Importe5, Me.Actualizacion6, Me.Importe6, Me.Actualizacion7, Me.Importe7, Me.Actualizacion8, Me.Importe8, Me.Actualizacion9, Me.Importe9, Me.Actualizacion10, Me.Importe10, Me.Actualizacion11, Me.Importe11, Me.Actualizacion12, Me.Importe12, Me.ImporteAproximado, Me.ppFechaCarta1, Me.ppFechaCarta2, Me.ppFechaCarta3, Me.ppFechaLiquidacion, Me.ppFechaUltimaModificacion, Me.ppFechaActualizadoAl, Me.ppFechaCobro, Me.ppImporteCobrado, Me.ppDarDeBaja, Me.ppIdPago, Me.ppDato, Me.ppLocalidad, Me.ppLocalidad2, Me.ppUsuario, Me.ppIdSucursal, Me.ppPassword, Me.ppDocumento, Me.ppFechaVencimiento, Me.Accion, Me.Importa, Me.Cuenta, Me.IdTipoImpuesto, Me.IdMunicipio, Me.FechaPago, Me.IdDeuda})
        Me.dgvPlanPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPlanPagos.Location = New System.Drawing.Point(0, 0)
        Me.dgvPlanPagos.Name = "dgvPlanPagos"
        Me.dgvPlanPagos.RowHeadersVisible = False
        Me.dgvPlanPagos.RowHeadersWidth = 10
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPlanPagos.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvPlanPagos.RowTemplate.Height = 19
        Me.dgvPlanPagos.Size = New System.Drawing.Size(783, 279)
        Me.dgvPlanPagos.TabIndex = 9
        '
        'ppPeriodo
        '
        Me.ppPeriodo.DataPropertyName = "Periodo"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ppPeriodo.DefaultCellStyle = DataGridViewCellStyle8
        Me.ppPeriodo.HeaderText = "Periodo"
        Me.ppPeriodo.Name = "ppPeriodo"
        Me.ppPeriodo.ReadOnly = True
        Me.ppPeriodo.Width = 70
        '
        'Importe
        '
        Me.Importe.DataPropertyName = "Importe"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        Me.Importe.DefaultCellStyle = DataGridViewCellStyle9
        Me.Importe.HeaderText = "Importe"
        Me.Importe.Name = "Importe"
        Me.Importe.ReadOnly = True
        Me.Importe.Width = 80
        '
        'ppFechaPago
        '
        Me.ppFechaPago.DataPropertyName = "Actualizacion1"
        Me.ppFechaPago.HeaderText = "Vto 1"
        Me.ppFechaPago.Name = "ppFechaPago"
        Me.ppFechaPago.Visible = False
        Me.ppFechaPago.Width = 80
        '
        'ppImporteAproximado
        '
        Me.ppImporteAproximado.DataPropertyName = "Importe1"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.ppImporteAproximado.DefaultCellStyle = DataGridViewCellStyle10
        Me.ppImporteAproximado.HeaderText = "Importe "
        Me.ppImporteAproximado.Name = "ppImporteAproximado"
        Me.ppImporteAproximado.ReadOnly = True
        Me.ppImporteAproximado.Width = 80
        '
        'ImporteActual
        '
        Me.ImporteActual.DataPropertyName = "ImporteActual"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        Me.ImporteActual.DefaultCellStyle = DataGridViewCellStyle11
        Me.ImporteActual.HeaderText = "ImporteActual"
        Me.ImporteActual.Name = "ImporteActual"
        Me.ImporteActual.ReadOnly = True
        Me.ImporteActual.Width = 80
        '
        'Observaciones
        '
        Me.Observaciones.DataPropertyName = "Observaciones"
        Me.Observaciones.HeaderText = "Observaciones"
        Me.Observaciones.Name = "Observaciones"
        Me.Observaciones.Width = 200
        '
        'Actualizacion2
        '
        Me.Actualizacion2.DataPropertyName = "Actualizacion2"
        Me.Actualizacion2.HeaderText = "Vto 2"
        Me.Actualizacion2.Name = "Actualizacion2"
        Me.Actualizacion2.Visible = False
        Me.Actualizacion2.Width = 80
        '
        'Importe2
        '
        Me.Importe2.DataPropertyName = "Importe2"
        Me.Importe2.HeaderText = "Importe 2"
        Me.Importe2.Name = "Importe2"
        Me.Importe2.Visible = False
        Me.Importe2.Width = 80
        '
        'Actualizacion3
        '
        Me.Actualizacion3.DataPropertyName = "Actualizacion3"
        Me.Actualizacion3.HeaderText = "Vto 3"
        Me.Actualizacion3.Name = "Actualizacion3"
        Me.Actualizacion3.Visible = False
        Me.Actualizacion3.Width = 80
        '
        'Importe3
        '
        Me.Importe3.DataPropertyName = "Importe3"
        Me.Importe3.HeaderText = "Importe 3"
        Me.Importe3.Name = "Importe3"
        Me.Importe3.Visible = False
        Me.Importe3.Width = 80
        '
        'Actualizacion4
        '
        Me.Actualizacion4.DataPropertyName = "Actualizacion4"
        Me.Actualizacion4.HeaderText = "Vto 4"
        Me.Actualizacion4.Name = "Actualizacion4"
        Me.Actualizacion4.Visible = False
        Me.Actualizacion4.Width = 80
        '
        'Importe4
        '
        Me.Importe4.DataPropertyName = "Importe4"
        Me.Importe4.HeaderText = "Importe 4"
        Me.Importe4.Name = "Importe4"
        Me.Importe4.Visible = False
        Me.Importe4.Width = 80
        '
        'Actualizacion5
        '
        Me.Actualizacion5.DataPropertyName = "Actualizacion5"
        Me.Actualizacion5.HeaderText = "Vto 5"
        Me.Actualizacion5.Name = "Actualizacion5"
        Me.Actualizacion5.Visible = False
        Me.Actualizacion5.Width = 80
        '
        'Importe5
        '
        Me.Importe5.DataPropertyName = "Importe5"
        Me.Importe5.HeaderText = "Importe 5"
        Me.Importe5.Name = "Importe5"
        Me.Importe5.Visible = False
        Me.Importe5.Width = 80
        '
        'Actualizacion6
        '
        Me.Actualizacion6.DataPropertyName = "Actualizacion6"
        Me.Actualizacion6.HeaderText = "Vto 6"
        Me.Actualizacion6.Name = "Actualizacion6"
        Me.Actualizacion6.Visible = False
        Me.Actualizacion6.Width = 80
        '
        'Importe6
        '
        Me.Importe6.DataPropertyName = "Importe6"
        Me.Importe6.HeaderText = "Importe 6"
        Me.Importe6.Name = "Importe6"
        Me.Importe6.Visible = False
        Me.Importe6.Width = 80
        '
        'Actualizacion7
        '
        Me.Actualizacion7.DataPropertyName = "Actualizacion7"
        Me.Actualizacion7.HeaderText = "Vto 7"
        Me.Actualizacion7.Name = "Actualizacion7"
        Me.Actualizacion7.Visible = False
        Me.Actualizacion7.Width = 80
        '
        'Importe7
        '
        Me.Importe7.DataPropertyName = "Importe7"
        Me.Importe7.HeaderText = "Importe 7"
        Me.Importe7.Name = "Importe7"
        Me.Importe7.Visible = False
        Me.Importe7.Width = 80
        '
        'Actualizacion8
        '
        Me.Actualizacion8.DataPropertyName = "Actualizacion8"
        Me.Actualizacion8.HeaderText = "Vto 8"
        Me.Actualizacion8.Name = "Actualizacion8"
        Me.Actualizacion8.Visible = False
        Me.Actualizacion8.Width = 80
        '
        'Importe8
        '
        Me.Importe8.DataPropertyName = "Importe8"
        Me.Importe8.HeaderText = "Importe 8"
        Me.Importe8.Name = "Importe8"
        Me.Importe8.Visible = False
        Me.Importe8.Width = 80
        '
        'Actualizacion9
        '
        Me.Actualizacion9.DataPropertyName = "Actualizacion9"
        Me.Actualizacion9.HeaderText = "Vto 9"
        Me.Actualizacion9.Name = "Actualizacion9"
        Me.Actualizacion9.Visible = False
        Me.Actualizacion9.Width = 80
        '
        'Importe9
        '
        Me.Importe9.DataPropertyName = "Importe9"
        Me.Importe9.HeaderText = "Importe 9"
        Me.Importe9.Name = "Importe9"
        Me.Importe9.Visible = False
        Me.Importe9.Width = 80
        '
        'Actualizacion10
        '
        Me.Actualizacion10.DataPropertyName = "Actualizacion10"
        Me.Actualizacion10.HeaderText = "Vto 10"
        Me.Actualizacion10.Name = "Actualizacion10"
        Me.Actualizacion10.Visible = False
        Me.Actualizacion10.Width = 80
        '
        'Importe10
        '
        Me.Importe10.DataPropertyName = "Importe10"
        Me.Importe10.HeaderText = "Importe 10"
        Me.Importe10.Name = "Importe10"
        Me.Importe10.Visible = False
        Me.Importe10.Width = 80
        '
        'Actualizacion11
        '
        Me.Actualizacion11.DataPropertyName = "Actualizacion11"
        Me.Actualizacion11.HeaderText = "Vto 11"
        Me.Actualizacion11.Name = "Actualizacion11"
        Me.Actualizacion11.Visible = False
        Me.Actualizacion11.Width = 80
        '
        'Importe11
        '
        Me.Importe11.DataPropertyName = "Importe11"
        Me.Importe11.HeaderText = "Importe 11"
        Me.Importe11.Name = "Importe11"
        Me.Importe11.Visible = False
        Me.Importe11.Width = 80
        '
        'Actualizacion12
        '
        Me.Actualizacion12.DataPropertyName = "Actualizacion12"
        Me.Actualizacion12.HeaderText = "Vto 12"
        Me.Actualizacion12.Name = "Actualizacion12"
        Me.Actualizacion12.Visible = False
        Me.Actualizacion12.Width = 80
        '
        'Importe12
        '
        Me.Importe12.DataPropertyName = "Importe12"
        Me.Importe12.HeaderText = "Importe 12"
        Me.Importe12.Name = "Importe12"
        Me.Importe12.Visible = False
        Me.Importe12.Width = 80
        '
        'ImporteAproximado
        '
        Me.ImporteAproximado.DataPropertyName = "ImporteAproximado"
        Me.ImporteAproximado.HeaderText = "ImporteAproximado"
        Me.ImporteAproximado.Name = "ImporteAproximado"
        Me.ImporteAproximado.Visible = False
        '
        'ppFechaCarta1
        '
        Me.ppFechaCarta1.DataPropertyName = "FechaCarta1"
        Me.ppFechaCarta1.HeaderText = "Carta 1"
        Me.ppFechaCarta1.Name = "ppFechaCarta1"
        Me.ppFechaCarta1.ReadOnly = True
        Me.ppFechaCarta1.Width = 115
        '
        'ppFechaCarta2
        '
        Me.ppFechaCarta2.DataPropertyName = "FechaCarta2"
        Me.ppFechaCarta2.HeaderText = "Carta 2"
        Me.ppFechaCarta2.Name = "ppFechaCarta2"
        Me.ppFechaCarta2.ReadOnly = True
        Me.ppFechaCarta2.Width = 115
        '
        'ppFechaCarta3
        '
        Me.ppFechaCarta3.DataPropertyName = "FechaCarta3"
        Me.ppFechaCarta3.HeaderText = "Carta 3"
        Me.ppFechaCarta3.Name = "ppFechaCarta3"
        Me.ppFechaCarta3.ReadOnly = True
        Me.ppFechaCarta3.Width = 115
        '
        'ppFechaLiquidacion
        '
        Me.ppFechaLiquidacion.DataPropertyName = "FechaLiquidacion"
        Me.ppFechaLiquidacion.HeaderText = "Fecha Liq."
        Me.ppFechaLiquidacion.Name = "ppFechaLiquidacion"
        Me.ppFechaLiquidacion.Width = 115
        '
        'ppFechaUltimaModificacion
        '
        Me.ppFechaUltimaModificacion.DataPropertyName = "FechaUltimaModificacion"
        Me.ppFechaUltimaModificacion.HeaderText = "Ultima Modif."
        Me.ppFechaUltimaModificacion.Name = "ppFechaUltimaModificacion"
        Me.ppFechaUltimaModificacion.ReadOnly = True
        Me.ppFechaUltimaModificacion.Visible = False
        Me.ppFechaUltimaModificacion.Width = 115
        '
        'ppFechaActualizadoAl
        '
        Me.ppFechaActualizadoAl.DataPropertyName = "FechaActualizadoAl"
        Me.ppFechaActualizadoAl.HeaderText = "Actualizado al"
        Me.ppFechaActualizadoAl.Name = "ppFechaActualizadoAl"
        Me.ppFechaActualizadoAl.ReadOnly = True
        Me.ppFechaActualizadoAl.Visible = False
        Me.ppFechaActualizadoAl.Width = 115
        '
        'ppFechaCobro
        '
        Me.ppFechaCobro.DataPropertyName = "FechaCobro"
        Me.ppFechaCobro.HeaderText = "Fecha Cobro"
        Me.ppFechaCobro.Name = "ppFechaCobro"
        '
        'ppImporteCobrado
        '
        Me.ppImporteCobrado.DataPropertyName = "ImporteCobrado"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.ppImporteCobrado.DefaultCellStyle = DataGridViewCellStyle12
        Me.ppImporteCobrado.HeaderText = "Imp. Cobrado"
        Me.ppImporteCobrado.Name = "ppImporteCobrado"
        Me.ppImporteCobrado.Width = 95
        '
        'ppDarDeBaja
        '
        Me.ppDarDeBaja.DataPropertyName = "DarDeBaja"
        Me.ppDarDeBaja.HeaderText = "ppDarDeBaja"
        Me.ppDarDeBaja.Name = "ppDarDeBaja"
        Me.ppDarDeBaja.Visible = False
        '
        'ppIdPago
        '
        Me.ppIdPago.DataPropertyName = "IdPago"
        Me.ppIdPago.HeaderText = "ppIdPago"
        Me.ppIdPago.Name = "ppIdPago"
        Me.ppIdPago.Visible = False
        '
        'ppDato
        '
        Me.ppDato.DataPropertyName = "Dato"
        Me.ppDato.HeaderText = "ppDato"
        Me.ppDato.Name = "ppDato"
        Me.ppDato.Visible = False
        '
        'ppLocalidad
        '
        Me.ppLocalidad.DataPropertyName = "Localidad"
        Me.ppLocalidad.HeaderText = "ppLocalidad"
        Me.ppLocalidad.Name = "ppLocalidad"
        Me.ppLocalidad.Visible = False
        '
        'ppLocalidad2
        '
        Me.ppLocalidad2.DataPropertyName = "Localidad2"
        Me.ppLocalidad2.HeaderText = "ppLocalidad2"
        Me.ppLocalidad2.Name = "ppLocalidad2"
        Me.ppLocalidad2.Visible = False
        '
        'ppUsuario
        '
        Me.ppUsuario.DataPropertyName = "Usuario"
        Me.ppUsuario.HeaderText = "ppUsuario"
        Me.ppUsuario.Name = "ppUsuario"
        Me.ppUsuario.Visible = False
        '
        'ppIdSucursal
        '
        Me.ppIdSucursal.DataPropertyName = "IdSucursal"
        Me.ppIdSucursal.HeaderText = "ppIdSucursal"
        Me.ppIdSucursal.Name = "ppIdSucursal"
        Me.ppIdSucursal.Visible = False
        '
        'ppPassword
        '
        Me.ppPassword.DataPropertyName = "Password"
        Me.ppPassword.HeaderText = "ppPassword"
        Me.ppPassword.Name = "ppPassword"
        Me.ppPassword.Visible = False
        '
        'ppDocumento
        '
        Me.ppDocumento.DataPropertyName = "Documento"
        Me.ppDocumento.HeaderText = "ppDocumento"
        Me.ppDocumento.Name = "ppDocumento"
        Me.ppDocumento.Visible = False
        '
        'ppFechaVencimiento
        '
        Me.ppFechaVencimiento.DataPropertyName = "FechaVencimiento"
        Me.ppFechaVencimiento.HeaderText = "ppFechaVencimiento"
        Me.ppFechaVencimiento.Name = "ppFechaVencimiento"
        Me.ppFechaVencimiento.Visible = False
        '
        'Accion
        '
        Me.Accion.DataPropertyName = "Accion"
        Me.Accion.HeaderText = "Accion"
        Me.Accion.Name = "Accion"
        Me.Accion.Visible = False
        '
        'Importa
        '
        Me.Importa.DataPropertyName = "Importa"
        Me.Importa.HeaderText = "Importa"
        Me.Importa.Name = "Importa"
        Me.Importa.Visible = False
        '
        'Cuenta
        '
        Me.Cuenta.DataPropertyName = "Cuenta"
        Me.Cuenta.HeaderText = "Cuenta"
        Me.Cuenta.Name = "Cuenta"
        Me.Cuenta.Visible = False
        '
        'IdTipoImpuesto
        '
        Me.IdTipoImpuesto.DataPropertyName = "IdTipoImpuesto"
        Me.IdTipoImpuesto.HeaderText = "IdTipoImpuesto"
        Me.IdTipoImpuesto.Name = "IdTipoImpuesto"
        Me.IdTipoImpuesto.Visible = False
        '
        'IdMunicipio
        '
        Me.IdMunicipio.DataPropertyName = "IdMunicipio"
        Me.IdMunicipio.HeaderText = "IdMunicipio"
        Me.IdMunicipio.Name = "IdMunicipio"
        Me.IdMunicipio.Visible = False
        '
        'FechaPago
        '
        Me.FechaPago.DataPropertyName = "FechaPago"
        Me.FechaPago.HeaderText = "FechaPago"
        Me.FechaPago.Name = "FechaPago"
        Me.FechaPago.Visible = False
        '
        'IdDeuda
        '
        Me.IdDeuda.DataPropertyName = "IdDeuda"
        Me.IdDeuda.HeaderText = "IdDeuda"
        Me.IdDeuda.Name = "IdDeuda"
        Me.IdDeuda.Visible = False
        '
        'btnNotificaciones
        '
        Me.btnNotificaciones.Image = My.Resources.Resources.document_new
        Me.btnNotificaciones.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNotificaciones.Location = New System.Drawing.Point(12, 639)
        Me.btnNotificaciones.Name = "btnNotificaciones"
        Me.btnNotificaciones.Size = New System.Drawing.Size(116, 45)
        Me.btnNotificaciones.TabIndex = 5
        Me.btnNotificaciones.Text = "Notificaciones"
        Me.btnNotificaciones.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNotificaciones.UseVisualStyleBackColor = True
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbNuevo, Me.tsbMail})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(814, 29)
        Me.tstBarra.TabIndex = 6
        '
        'tsbNuevo
        '
        Me.tsbNuevo.Image = My.Resources.Resources.folder_gear
        Me.tsbNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevo.Name = "tsbNuevo"
        Me.tsbNuevo.Size = New System.Drawing.Size(136, 26)
        Me.tsbNuevo.Text = "&Promesas De Pagos"
        '
        'tsbMail
        '
        Me.tsbMail.Image = My.Resources.Resources.mail_next_32
        Me.tsbMail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMail.Name = "tsbMail"
        Me.tsbMail.Size = New System.Drawing.Size(104, 26)
        Me.tsbMail.Text = "&Enviar Correo"
        '
        'grbObservaciones
        '
        Me.grbObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbObservaciones.Controls.Add(Me.txtObservacion2)
        Me.grbObservaciones.Controls.Add(Me.lblObservacion2)
        Me.grbObservaciones.Controls.Add(Me.txtObservacion1)
        Me.grbObservaciones.Controls.Add(Me.lblObservacion1)
        Me.grbObservaciones.Location = New System.Drawing.Point(13, 258)
        Me.grbObservaciones.Name = "grbObservaciones"
        Me.grbObservaciones.Size = New System.Drawing.Size(791, 61)
        Me.grbObservaciones.TabIndex = 7
        Me.grbObservaciones.TabStop = False
        Me.grbObservaciones.Text = "Observaciones"
        '
        'txtObservacion2
        '
        Me.txtObservacion2.BindearPropiedadControl = "Text"
        Me.txtObservacion2.BindearPropiedadEntidad = "Observacion2"
        Me.txtObservacion2.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion2.Formato = ""
        Me.txtObservacion2.IsDecimal = False
        Me.txtObservacion2.IsNumber = False
        Me.txtObservacion2.IsPK = False
        Me.txtObservacion2.IsRequired = False
        Me.txtObservacion2.Key = ""
        Me.txtObservacion2.LabelAsoc = Me.lblObservacion2
        Me.txtObservacion2.Location = New System.Drawing.Point(438, 17)
        Me.txtObservacion2.MaxLength = 200
        Me.txtObservacion2.Multiline = True
        Me.txtObservacion2.Name = "txtObservacion2"
        Me.txtObservacion2.Size = New System.Drawing.Size(315, 39)
        Me.txtObservacion2.TabIndex = 2
        '
        'lblObservacion2
        '
        Me.lblObservacion2.AutoSize = True
        Me.lblObservacion2.Location = New System.Drawing.Point(397, 17)
        Me.lblObservacion2.Name = "lblObservacion2"
        Me.lblObservacion2.Size = New System.Drawing.Size(35, 13)
        Me.lblObservacion2.TabIndex = 1
        Me.lblObservacion2.Text = "Obs.2"
        '
        'txtObservacion1
        '
        Me.txtObservacion1.BindearPropiedadControl = "Text"
        Me.txtObservacion1.BindearPropiedadEntidad = "Observacion1"
        Me.txtObservacion1.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion1.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion1.Formato = ""
        Me.txtObservacion1.IsDecimal = False
        Me.txtObservacion1.IsNumber = False
        Me.txtObservacion1.IsPK = False
        Me.txtObservacion1.IsRequired = False
        Me.txtObservacion1.Key = ""
        Me.txtObservacion1.LabelAsoc = Me.lblObservacion1
        Me.txtObservacion1.Location = New System.Drawing.Point(54, 17)
        Me.txtObservacion1.MaxLength = 200
        Me.txtObservacion1.Multiline = True
        Me.txtObservacion1.Name = "txtObservacion1"
        Me.txtObservacion1.Size = New System.Drawing.Size(315, 39)
        Me.txtObservacion1.TabIndex = 0
        '
        'lblObservacion1
        '
        Me.lblObservacion1.AutoSize = True
        Me.lblObservacion1.Location = New System.Drawing.Point(10, 17)
        Me.lblObservacion1.Name = "lblObservacion1"
        Me.lblObservacion1.Size = New System.Drawing.Size(35, 13)
        Me.lblObservacion1.TabIndex = 0
        Me.lblObservacion1.Text = "Obs.1"
        '
        'lblPromesaDePagoActiva
        '
        Me.lblPromesaDePagoActiva.AutoSize = True
        Me.lblPromesaDePagoActiva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPromesaDePagoActiva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPromesaDePagoActiva.ForeColor = System.Drawing.Color.Red
        Me.lblPromesaDePagoActiva.Location = New System.Drawing.Point(462, 326)
        Me.lblPromesaDePagoActiva.Name = "lblPromesaDePagoActiva"
        Me.lblPromesaDePagoActiva.Size = New System.Drawing.Size(156, 15)
        Me.lblPromesaDePagoActiva.TabIndex = 10
        Me.lblPromesaDePagoActiva.Text = "Promesa de Pago - Activa"
        Me.lblPromesaDePagoActiva.Visible = False
        '
        'chbPeriodosPagos
        '
        Me.chbPeriodosPagos.AutoSize = True
        Me.chbPeriodosPagos.Location = New System.Drawing.Point(317, 327)
        Me.chbPeriodosPagos.Name = "chbPeriodosPagos"
        Me.chbPeriodosPagos.Size = New System.Drawing.Size(140, 17)
        Me.chbPeriodosPagos.TabIndex = 10
        Me.chbPeriodosPagos.Text = "Mostrar Períodos Pagos"
        Me.chbPeriodosPagos.UseVisualStyleBackColor = True
        Me.chbPeriodosPagos.Visible = False
        '
        'GestionCuentasTasaDetalle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 696)
        Me.Controls.Add(Me.chbPeriodosPagos)
        Me.Controls.Add(Me.txtTotalDeuda)
        Me.Controls.Add(Me.lblTotalDeuda)
        Me.Controls.Add(Me.grbObservaciones)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.lblPromesaDePagoActiva)
        Me.Controls.Add(Me.btnNotificaciones)
        Me.Controls.Add(Me.tbcGestAler)
        Me.Controls.Add(Me.grbDatosVehiculo)
        Me.Controls.Add(Me.grbTenedorVehiculo)
        Me.Controls.Add(Me.grbDatosTitular)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "GestionCuentasTasaDetalle"
        Me.Text = "Cuenta"
        Me.Controls.SetChildIndex(Me.btnCopiar, 0)
        Me.Controls.SetChildIndex(Me.btnAplicar, 0)
        Me.Controls.SetChildIndex(Me.grbDatosTitular, 0)
        Me.Controls.SetChildIndex(Me.grbTenedorVehiculo, 0)
        Me.Controls.SetChildIndex(Me.grbDatosVehiculo, 0)
        Me.Controls.SetChildIndex(Me.tbcGestAler, 0)
        Me.Controls.SetChildIndex(Me.btnNotificaciones, 0)
        Me.Controls.SetChildIndex(Me.lblPromesaDePagoActiva, 0)
        Me.Controls.SetChildIndex(Me.tstBarra, 0)
        Me.Controls.SetChildIndex(Me.grbObservaciones, 0)
        Me.Controls.SetChildIndex(Me.lblTotalDeuda, 0)
        Me.Controls.SetChildIndex(Me.txtTotalDeuda, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.chbPeriodosPagos, 0)
        Me.grbDatosTitular.ResumeLayout(False)
        Me.grbDatosTitular.PerformLayout()
        Me.grbTenedorVehiculo.ResumeLayout(False)
        Me.grbTenedorVehiculo.PerformLayout()
        Me.grbDatosVehiculo.ResumeLayout(False)
        Me.grbDatosVehiculo.PerformLayout()
        Me.tbcGestAler.ResumeLayout(False)
        Me.tbpGestiones.ResumeLayout(False)
        CType(Me.dgvGestiones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpAlertas.ResumeLayout(False)
        Me.tbpAlertas.PerformLayout()
        CType(Me.dgvAlertas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpDeudas.ResumeLayout(False)
        CType(Me.dgvPlanPagos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbObservaciones.ResumeLayout(False)
        Me.grbObservaciones.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
