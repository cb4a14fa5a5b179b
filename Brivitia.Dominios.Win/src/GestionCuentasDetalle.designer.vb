Namespace Brivitia.Dominios.Win
Partial Class GestionCuentasDetalle
    Inherits BaseDetalle
    
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GestionCuentasDetalle))
        Me.txtTotalDeuda = New Brivitia.Controles.TextBox()
        Me.lblTotalDeuda = New Brivitia.Controles.Label()
        Me.tbcGestAler = New System.Windows.Forms.TabControl()
        Me.tbpGestiones = New System.Windows.Forms.TabPage()
        Me.btnBorrarGestion = New Brivitia.Controles.Button()
        Me.btnInsertarGestion = New Brivitia.Controles.Button()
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
        Me.ppFechaPago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppImporteAproximado = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.ppFechaLiquidacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCarta2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ppFechaCarta3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.btnNotificaciones = New Brivitia.Controles.Button()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbNuevo = New System.Windows.Forms.ToolStripButton()
        Me.tsbMail = New System.Windows.Forms.ToolStripButton()
        Me.lblPromesaDePagoActiva = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox7 = New Brivitia.Controles.TextBox()
        Me.Label8 = New Brivitia.Controles.Label()
        Me.TextBox3 = New Brivitia.Controles.TextBox()
        Me.Label4 = New Brivitia.Controles.Label()
        Me.TextBox2 = New Brivitia.Controles.TextBox()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.DateTimePicker2 = New Brivitia.Controles.DateTimePicker()
        Me.Label21 = New Brivitia.Controles.Label()
        Me.TextBox16 = New Brivitia.Controles.TextBox()
        Me.Label17 = New Brivitia.Controles.Label()
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.TextBox1 = New Brivitia.Controles.TextBox()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.grbDatosTitular = New System.Windows.Forms.GroupBox()
        Me.TextBox24 = New Brivitia.Controles.TextBox()
        Me.Label15 = New Brivitia.Controles.Label()
        Me.Label25 = New Brivitia.Controles.Label()
        Me.TextBox19 = New Brivitia.Controles.TextBox()
        Me.TextBox15 = New Brivitia.Controles.TextBox()
        Me.Label16 = New Brivitia.Controles.Label()
        Me.TextBox8 = New Brivitia.Controles.TextBox()
        Me.Label9 = New Brivitia.Controles.Label()
        Me.TextBox6 = New Brivitia.Controles.TextBox()
        Me.Label7 = New Brivitia.Controles.Label()
        Me.TextBox5 = New Brivitia.Controles.TextBox()
        Me.Label6 = New Brivitia.Controles.Label()
        Me.TextBox4 = New Brivitia.Controles.TextBox()
        Me.Label5 = New Brivitia.Controles.Label()
        Me.lblLocalidad = New Brivitia.Controles.Label()
        Me.TextBox14 = New Brivitia.Controles.TextBox()
        Me.txtDomicilio = New Brivitia.Controles.TextBox()
        Me.lblDomicilio = New Brivitia.Controles.Label()
        Me.Label14 = New Brivitia.Controles.Label()
        Me.TextBox13 = New Brivitia.Controles.TextBox()
        Me.txtInfractor = New Brivitia.Controles.TextBox()
        Me.lblTitular = New Brivitia.Controles.Label()
        Me.cmbTipoTelefonoTenedor2 = New Brivitia.Controles.ComboBox()
        Me.lblTelefono2Tenedor = New Brivitia.Controles.Label()
        Me.cmbTipoTelefonoTenedor = New Brivitia.Controles.ComboBox()
        Me.lblTelefono2 = New Brivitia.Controles.Label()
        Me.txtTelefono2Tenedor = New Brivitia.Controles.TextBox()
        Me.txtCorreoElectronicoTenedor = New Brivitia.Controles.TextBox()
        Me.lblCorreoElectronicoTenedor = New Brivitia.Controles.Label()
        Me.txtTelefono2 = New Brivitia.Controles.TextBox()
        Me.grbObservaciones = New System.Windows.Forms.GroupBox()
        Me.txtObservacion2 = New Brivitia.Controles.TextBox()
        Me.lblObservacion2 = New Brivitia.Controles.Label()
        Me.txtObservacion1 = New Brivitia.Controles.TextBox()
        Me.lblObservacion1 = New Brivitia.Controles.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CPResponsable = New Brivitia.Controles.TextBox()
        Me.Label26 = New Brivitia.Controles.Label()
        Me.TextBox9 = New Brivitia.Controles.TextBox()
        Me.TextBox17 = New Brivitia.Controles.TextBox()
        Me.Label10 = New Brivitia.Controles.Label()
        Me.NroResponsable = New Brivitia.Controles.TextBox()
        Me.Label18 = New Brivitia.Controles.Label()
        Me.TextBox20 = New Brivitia.Controles.TextBox()
        Me.Label19 = New Brivitia.Controles.Label()
        Me.TextBox21 = New Brivitia.Controles.TextBox()
        Me.Label20 = New Brivitia.Controles.Label()
        Me.TextBox22 = New Brivitia.Controles.TextBox()
        Me.Label22 = New Brivitia.Controles.Label()
        Me.Label23 = New Brivitia.Controles.Label()
        Me.TextBox23 = New Brivitia.Controles.TextBox()
        Me.Label24 = New Brivitia.Controles.Label()
        Me.txtNroDocResponsable = New Brivitia.Controles.TextBox()
        Me.Label12 = New Brivitia.Controles.Label()
        Me.Label13 = New Brivitia.Controles.Label()
        Me.TextBox12 = New Brivitia.Controles.TextBox()
        Me.TextBox10 = New Brivitia.Controles.TextBox()
        Me.Label11 = New Brivitia.Controles.Label()
        Me.tbcGestAler.SuspendLayout()
        Me.tbpGestiones.SuspendLayout()
        CType(Me.dgvGestiones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpAlertas.SuspendLayout()
        CType(Me.dgvAlertas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpDeudas.SuspendLayout()
        CType(Me.dgvPlanPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grbDatosTitular.SuspendLayout()
        Me.grbObservaciones.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(614, 638)
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(697, 638)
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
        Me.txtTotalDeuda.Location = New System.Drawing.Point(699, 369)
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
        Me.lblTotalDeuda.Location = New System.Drawing.Point(630, 372)
        Me.lblTotalDeuda.Name = "lblTotalDeuda"
        Me.lblTotalDeuda.Size = New System.Drawing.Size(66, 13)
        Me.lblTotalDeuda.TabIndex = 2
        Me.lblTotalDeuda.Text = "Total Deuda"
        '
        'tbcGestAler
        '
        Me.tbcGestAler.Controls.Add(Me.tbpGestiones)
        Me.tbcGestAler.Controls.Add(Me.tbpAlertas)
        Me.tbcGestAler.Controls.Add(Me.tbpDeudas)
        Me.tbcGestAler.ItemSize = New System.Drawing.Size(90, 20)
        Me.tbcGestAler.Location = New System.Drawing.Point(13, 371)
        Me.tbcGestAler.Name = "tbcGestAler"
        Me.tbcGestAler.SelectedIndex = 0
        Me.tbcGestAler.Size = New System.Drawing.Size(764, 248)
        Me.tbcGestAler.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbcGestAler.TabIndex = 3
        '
        'tbpGestiones
        '
        Me.tbpGestiones.Controls.Add(Me.btnBorrarGestion)
        Me.tbpGestiones.Controls.Add(Me.btnInsertarGestion)
        Me.tbpGestiones.Controls.Add(Me.dgvGestiones)
        Me.tbpGestiones.Location = New System.Drawing.Point(4, 24)
        Me.tbpGestiones.Name = "tbpGestiones"
        Me.tbpGestiones.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpGestiones.Size = New System.Drawing.Size(756, 220)
        Me.tbpGestiones.TabIndex = 0
        Me.tbpGestiones.Text = "Gestiones"
        Me.tbpGestiones.UseVisualStyleBackColor = True
        '
        'btnBorrarGestion
        '
        Me.btnBorrarGestion.Image = My.Resources.Resources.delete_24
        Me.btnBorrarGestion.Location = New System.Drawing.Point(713, 52)
        Me.btnBorrarGestion.Name = "btnBorrarGestion"
        Me.btnBorrarGestion.Size = New System.Drawing.Size(30, 30)
        Me.btnBorrarGestion.TabIndex = 3
        Me.btnBorrarGestion.UseVisualStyleBackColor = True
        '
        'btnInsertarGestion
        '
        Me.btnInsertarGestion.Image = My.Resources.Resources.add_24
        Me.btnInsertarGestion.Location = New System.Drawing.Point(713, 23)
        Me.btnInsertarGestion.Name = "btnInsertarGestion"
        Me.btnInsertarGestion.Size = New System.Drawing.Size(30, 30)
        Me.btnInsertarGestion.TabIndex = 2
        Me.btnInsertarGestion.UseVisualStyleBackColor = True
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
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvGestiones.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvGestiones.RowHeadersVisible = False
        Me.dgvGestiones.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvGestiones.RowTemplate.Height = 30
        Me.dgvGestiones.Size = New System.Drawing.Size(704, 214)
        Me.dgvGestiones.TabIndex = 1
        '
        'gFechaRealizado
        '
        Me.gFechaRealizado.DataPropertyName = "FechaRealizado"
        DataGridViewCellStyle22.Format = "dd/MM/yyyy HH:mm"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.gFechaRealizado.DefaultCellStyle = DataGridViewCellStyle22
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
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gDescripcionGestion.DefaultCellStyle = DataGridViewCellStyle23
        Me.gDescripcionGestion.HeaderText = "Descripcion"
        Me.gDescripcionGestion.Name = "gDescripcionGestion"
        '
        'gFechaUltimaModificacion
        '
        Me.gFechaUltimaModificacion.DataPropertyName = "FechaUltimaModificacion"
        DataGridViewCellStyle25.NullValue = Nothing
        Me.gFechaUltimaModificacion.DefaultCellStyle = DataGridViewCellStyle25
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
        Me.tbpAlertas.Size = New System.Drawing.Size(756, 220)
        Me.tbpAlertas.TabIndex = 1
        Me.tbpAlertas.Text = "Alertas"
        Me.tbpAlertas.UseVisualStyleBackColor = True
        '
        'chbOcultarAlertasPP
        '
        Me.chbOcultarAlertasPP.AutoSize = True
        Me.chbOcultarAlertasPP.Checked = True
        Me.chbOcultarAlertasPP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbOcultarAlertasPP.Location = New System.Drawing.Point(236, 6)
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
        Me.dgvAlertas.Size = New System.Drawing.Size(702, 214)
        Me.dgvAlertas.TabIndex = 2
        '
        'alFechaAlerta
        '
        Me.alFechaAlerta.DataPropertyName = "FechaAlerta"
        DataGridViewCellStyle26.Format = "dd/MM/yyyy HH:mm"
        Me.alFechaAlerta.DefaultCellStyle = DataGridViewCellStyle26
        Me.alFechaAlerta.HeaderText = "Fecha Alerta"
        Me.alFechaAlerta.Name = "alFechaAlerta"
        '
        'alMotivoAlerta
        '
        Me.alMotivoAlerta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.alMotivoAlerta.DataPropertyName = "MotivoAlerta"
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.alMotivoAlerta.DefaultCellStyle = DataGridViewCellStyle27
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
        Me.tbpDeudas.Size = New System.Drawing.Size(756, 220)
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
        Me.dgvPlanPagos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ppPeriodo, Me.ppFechaPago, Me.ppImporteAproximado, Me.Actualizacion2, Me.Importe2, Me.Actualizacion3, Me.Importe3, Me.Actualizacion4, Me.Importe4, Me.Actualizacion5, Me.Importe5, Me.Actualizacion6, Me.Importe6, Me.Actualizacion7, Me.Importe7, Me.Actualizacion8, Me.Importe8, Me.Actualizacion9, Me.Importe9, Me.Actualizacion10, Me.Importe10, Me.Actualizacion11, Me.Importe11, Me.Actualizacion12, Me.Importe12, Me.ImporteAproximado, Me.ppFechaCarta1, Me.ppFechaLiquidacion, Me.ppFechaCarta2, Me.ppFechaCarta3, Me.ppFechaUltimaModificacion, Me.ppFechaActualizadoAl, Me.ppFechaCobro, Me.ppImporteCobrado, Me.ppDarDeBaja, Me.ppIdPago, Me.ppDato, Me.ppLocalidad, Me.ppLocalidad2, Me.ppUsuario, Me.ppIdSucursal, Me.ppPassword, Me.ppDocumento, Me.ppFechaVencimiento, Me.Accion, Me.Importa, Me.Cuenta, Me.IdTipoImpuesto, Me.IdMunicipio, Me.FechaPago})
        Me.dgvPlanPagos.Location = New System.Drawing.Point(2, 3)
        Me.dgvPlanPagos.Name = "dgvPlanPagos"
        Me.dgvPlanPagos.RowHeadersVisible = False
        Me.dgvPlanPagos.RowHeadersWidth = 10
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPlanPagos.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvPlanPagos.RowTemplate.Height = 19
        Me.dgvPlanPagos.Size = New System.Drawing.Size(751, 214)
        Me.dgvPlanPagos.TabIndex = 8
        '
        'ppPeriodo
        '
        Me.ppPeriodo.DataPropertyName = "Periodo"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ppPeriodo.DefaultCellStyle = DataGridViewCellStyle20
        Me.ppPeriodo.HeaderText = "Periodo"
        Me.ppPeriodo.Name = "ppPeriodo"
        Me.ppPeriodo.ReadOnly = True
        Me.ppPeriodo.Width = 70
        '
        'ppFechaPago
        '
        Me.ppFechaPago.DataPropertyName = "Actualizacion1"
        Me.ppFechaPago.HeaderText = "Vto 1"
        Me.ppFechaPago.Name = "ppFechaPago"
        Me.ppFechaPago.Width = 80
        '
        'ppImporteAproximado
        '
        Me.ppImporteAproximado.DataPropertyName = "Importe1"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N2"
        DataGridViewCellStyle24.NullValue = Nothing
        Me.ppImporteAproximado.DefaultCellStyle = DataGridViewCellStyle24
        Me.ppImporteAproximado.HeaderText = "Importe 1"
        Me.ppImporteAproximado.Name = "ppImporteAproximado"
        Me.ppImporteAproximado.ReadOnly = True
        Me.ppImporteAproximado.Width = 80
        '
        'Actualizacion2
        '
        Me.Actualizacion2.DataPropertyName = "Actualizacion2"
        Me.Actualizacion2.HeaderText = "Vto 2"
        Me.Actualizacion2.Name = "Actualizacion2"
        Me.Actualizacion2.Width = 80
        '
        'Importe2
        '
        Me.Importe2.DataPropertyName = "Importe2"
        Me.Importe2.HeaderText = "Importe 2"
        Me.Importe2.Name = "Importe2"
        Me.Importe2.Width = 80
        '
        'Actualizacion3
        '
        Me.Actualizacion3.DataPropertyName = "Actualizacion3"
        Me.Actualizacion3.HeaderText = "Vto 3"
        Me.Actualizacion3.Name = "Actualizacion3"
        Me.Actualizacion3.Width = 80
        '
        'Importe3
        '
        Me.Importe3.DataPropertyName = "Importe3"
        Me.Importe3.HeaderText = "Importe 3"
        Me.Importe3.Name = "Importe3"
        Me.Importe3.Width = 80
        '
        'Actualizacion4
        '
        Me.Actualizacion4.DataPropertyName = "Actualizacion4"
        Me.Actualizacion4.HeaderText = "Vto 4"
        Me.Actualizacion4.Name = "Actualizacion4"
        Me.Actualizacion4.Width = 80
        '
        'Importe4
        '
        Me.Importe4.DataPropertyName = "Importe4"
        Me.Importe4.HeaderText = "Importe 4"
        Me.Importe4.Name = "Importe4"
        Me.Importe4.Width = 80
        '
        'Actualizacion5
        '
        Me.Actualizacion5.DataPropertyName = "Actualizacion5"
        Me.Actualizacion5.HeaderText = "Vto 5"
        Me.Actualizacion5.Name = "Actualizacion5"
        Me.Actualizacion5.Width = 80
        '
        'Importe5
        '
        Me.Importe5.DataPropertyName = "Importe5"
        Me.Importe5.HeaderText = "Importe 5"
        Me.Importe5.Name = "Importe5"
        Me.Importe5.Width = 80
        '
        'Actualizacion6
        '
        Me.Actualizacion6.DataPropertyName = "Actualizacion6"
        Me.Actualizacion6.HeaderText = "Vto 6"
        Me.Actualizacion6.Name = "Actualizacion6"
        Me.Actualizacion6.Width = 80
        '
        'Importe6
        '
        Me.Importe6.DataPropertyName = "Importe6"
        Me.Importe6.HeaderText = "Importe 6"
        Me.Importe6.Name = "Importe6"
        Me.Importe6.Width = 80
        '
        'Actualizacion7
        '
        Me.Actualizacion7.DataPropertyName = "Actualizacion7"
        Me.Actualizacion7.HeaderText = "Vto 7"
        Me.Actualizacion7.Name = "Actualizacion7"
        Me.Actualizacion7.Width = 80
        '
        'Importe7
        '
        Me.Importe7.DataPropertyName = "Importe7"
        Me.Importe7.HeaderText = "Importe 7"
        Me.Importe7.Name = "Importe7"
        Me.Importe7.Width = 80
        '
        'Actualizacion8
        '
        Me.Actualizacion8.DataPropertyName = "Actualizacion8"
        Me.Actualizacion8.HeaderText = "Vto 8"
        Me.Actualizacion8.Name = "Actualizacion8"
        Me.Actualizacion8.Width = 80
        '
        'Importe8
        '
        Me.Importe8.DataPropertyName = "Importe8"
        Me.Importe8.HeaderText = "Importe 8"
        Me.Importe8.Name = "Importe8"
        Me.Importe8.Width = 80
        '
        'Actualizacion9
        '
        Me.Actualizacion9.DataPropertyName = "Actualizacion9"
        Me.Actualizacion9.HeaderText = "Vto 9"
        Me.Actualizacion9.Name = "Actualizacion9"
        Me.Actualizacion9.Width = 80
        '
        'Importe9
        '
        Me.Importe9.DataPropertyName = "Importe9"
        Me.Importe9.HeaderText = "Importe 9"
        Me.Importe9.Name = "Importe9"
        Me.Importe9.Width = 80
        '
        'Actualizacion10
        '
        Me.Actualizacion10.DataPropertyName = "Actualizacion10"
        Me.Actualizacion10.HeaderText = "Vto 10"
        Me.Actualizacion10.Name = "Actualizacion10"
        Me.Actualizacion10.Width = 80
        '
        'Importe10
        '
        Me.Importe10.DataPropertyName = "Importe10"
        Me.Importe10.HeaderText = "Importe 10"
        Me.Importe10.Name = "Importe10"
        Me.Importe10.Width = 80
        '
        'Actualizacion11
        '
        Me.Actualizacion11.DataPropertyName = "Actualizacion11"
        Me.Actualizacion11.HeaderText = "Vto 11"
        Me.Actualizacion11.Name = "Actualizacion11"
        Me.Actualizacion11.Width = 80
        '
        'Importe11
        '
        Me.Importe11.DataPropertyName = "Importe11"
        Me.Importe11.HeaderText = "Importe 11"
        Me.Importe11.Name = "Importe11"
        Me.Importe11.Width = 80
        '
        'Actualizacion12
        '
        Me.Actualizacion12.DataPropertyName = "Actualizacion12"
        Me.Actualizacion12.HeaderText = "Vto 12"
        Me.Actualizacion12.Name = "Actualizacion12"
        Me.Actualizacion12.Width = 80
        '
        'Importe12
        '
        Me.Importe12.DataPropertyName = "Importe12"
        Me.Importe12.HeaderText = "Importe 12"
        Me.Importe12.Name = "Importe12"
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
        'ppFechaLiquidacion
        '
        Me.ppFechaLiquidacion.DataPropertyName = "FechaLiquidacion"
        Me.ppFechaLiquidacion.HeaderText = "Fecha Liq."
        Me.ppFechaLiquidacion.Name = "ppFechaLiquidacion"
        Me.ppFechaLiquidacion.Width = 115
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
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle28.Format = "N2"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.ppImporteCobrado.DefaultCellStyle = DataGridViewCellStyle28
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
        'btnNotificaciones
        '
        Me.btnNotificaciones.Image = My.Resources.Resources.document_new
        Me.btnNotificaciones.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNotificaciones.Location = New System.Drawing.Point(14, 625)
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
        Me.tstBarra.Size = New System.Drawing.Size(790, 29)
        Me.tstBarra.TabIndex = 6
        '
        'tsbNuevo
        '
        Me.tsbNuevo.Image = My.Resources.Resources.folder_gear
        Me.tsbNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevo.Name = "tsbNuevo"
        Me.tsbNuevo.Size = New System.Drawing.Size(135, 26)
        Me.tsbNuevo.Text = "&Acuerdos De Pagos"
        '
        'tsbMail
        '
        Me.tsbMail.Image = My.Resources.Resources.mail_next_32
        Me.tsbMail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMail.Name = "tsbMail"
        Me.tsbMail.Size = New System.Drawing.Size(104, 26)
        Me.tsbMail.Text = "&Enviar Correo"
        '
        'lblPromesaDePagoActiva
        '
        Me.lblPromesaDePagoActiva.AutoSize = True
        Me.lblPromesaDePagoActiva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPromesaDePagoActiva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPromesaDePagoActiva.ForeColor = System.Drawing.Color.Red
        Me.lblPromesaDePagoActiva.Location = New System.Drawing.Point(467, 372)
        Me.lblPromesaDePagoActiva.Name = "lblPromesaDePagoActiva"
        Me.lblPromesaDePagoActiva.Size = New System.Drawing.Size(156, 15)
        Me.lblPromesaDePagoActiva.TabIndex = 10
        Me.lblPromesaDePagoActiva.Text = "Promesa de Pago - Activa"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.TextBox16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.dtpFechaDesde)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 229)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(766, 70)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cuenta"
        '
        'TextBox7
        '
        Me.TextBox7.BindearPropiedadControl = "Text"
        Me.TextBox7.BindearPropiedadEntidad = "Cuenta"
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox7.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox7.Formato = ""
        Me.TextBox7.IsDecimal = False
        Me.TextBox7.IsNumber = False
        Me.TextBox7.IsPK = False
        Me.TextBox7.IsRequired = False
        Me.TextBox7.Key = ""
        Me.TextBox7.LabelAsoc = Me.Label8
        Me.TextBox7.Location = New System.Drawing.Point(89, 17)
        Me.TextBox7.MaxLength = 50
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(149, 20)
        Me.TextBox7.TabIndex = 72
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 73
        Me.Label8.Text = "Cuenta"
        '
        'TextBox3
        '
        Me.TextBox3.BindearPropiedadControl = "Text"
        Me.TextBox3.BindearPropiedadEntidad = "Fila"
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox3.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox3.Formato = ""
        Me.TextBox3.IsDecimal = False
        Me.TextBox3.IsNumber = False
        Me.TextBox3.IsPK = False
        Me.TextBox3.IsRequired = False
        Me.TextBox3.Key = ""
        Me.TextBox3.LabelAsoc = Me.Label4
        Me.TextBox3.Location = New System.Drawing.Point(648, 43)
        Me.TextBox3.MaxLength = 50
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(111, 20)
        Me.TextBox3.TabIndex = 70
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(616, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "Fila"
        '
        'TextBox2
        '
        Me.TextBox2.BindearPropiedadControl = "Text"
        Me.TextBox2.BindearPropiedadEntidad = "Numero"
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox2.Formato = ""
        Me.TextBox2.IsDecimal = False
        Me.TextBox2.IsNumber = False
        Me.TextBox2.IsPK = False
        Me.TextBox2.IsRequired = False
        Me.TextBox2.Key = ""
        Me.TextBox2.LabelAsoc = Me.Label3
        Me.TextBox2.Location = New System.Drawing.Point(537, 43)
        Me.TextBox2.MaxLength = 50
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(75, 20)
        Me.TextBox2.TabIndex = 68
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(487, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "Numero"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.BindearPropiedadControl = "Value"
        Me.DateTimePicker2.BindearPropiedadEntidad = "FVigencia"
        Me.DateTimePicker2.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker2.Enabled = False
        Me.DateTimePicker2.ForeColorFocus = System.Drawing.Color.Red
        Me.DateTimePicker2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.IsPK = False
        Me.DateTimePicker2.IsRequired = False
        Me.DateTimePicker2.Key = ""
        Me.DateTimePicker2.LabelAsoc = Nothing
        Me.DateTimePicker2.Location = New System.Drawing.Point(580, 17)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(95, 20)
        Me.DateTimePicker2.TabIndex = 67
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(487, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(81, 13)
        Me.Label21.TabIndex = 66
        Me.Label21.Text = "Fecha Vigencia"
        '
        'TextBox16
        '
        Me.TextBox16.BindearPropiedadControl = "Text"
        Me.TextBox16.BindearPropiedadEntidad = "Seccion"
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox16.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox16.Formato = ""
        Me.TextBox16.IsDecimal = False
        Me.TextBox16.IsNumber = False
        Me.TextBox16.IsPK = False
        Me.TextBox16.IsRequired = False
        Me.TextBox16.Key = ""
        Me.TextBox16.LabelAsoc = Me.Label17
        Me.TextBox16.Location = New System.Drawing.Point(330, 40)
        Me.TextBox16.MaxLength = 50
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(149, 20)
        Me.TextBox16.TabIndex = 63
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(252, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 13)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "Seccion"
        '
        'dtpFechaDesde
        '
        Me.dtpFechaDesde.BindearPropiedadControl = "Value"
        Me.dtpFechaDesde.BindearPropiedadEntidad = "FEntrega"
        Me.dtpFechaDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaDesde.Enabled = False
        Me.dtpFechaDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDesde.IsPK = False
        Me.dtpFechaDesde.IsRequired = False
        Me.dtpFechaDesde.Key = ""
        Me.dtpFechaDesde.LabelAsoc = Nothing
        Me.dtpFechaDesde.Location = New System.Drawing.Point(338, 17)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaDesde.TabIndex = 52
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(245, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Fecha Entrega"
        '
        'TextBox1
        '
        Me.TextBox1.BindearPropiedadControl = "Text"
        Me.TextBox1.BindearPropiedadEntidad = "TipoSepultura"
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox1.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox1.Formato = ""
        Me.TextBox1.IsDecimal = False
        Me.TextBox1.IsNumber = False
        Me.TextBox1.IsPK = False
        Me.TextBox1.IsRequired = False
        Me.TextBox1.Key = ""
        Me.TextBox1.LabelAsoc = Me.Label2
        Me.TextBox1.Location = New System.Drawing.Point(89, 40)
        Me.TextBox1.MaxLength = 50
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(149, 20)
        Me.TextBox1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Tipo Sepultura"
        '
        'grbDatosTitular
        '
        Me.grbDatosTitular.Controls.Add(Me.TextBox24)
        Me.grbDatosTitular.Controls.Add(Me.Label25)
        Me.grbDatosTitular.Controls.Add(Me.TextBox19)
        Me.grbDatosTitular.Controls.Add(Me.TextBox15)
        Me.grbDatosTitular.Controls.Add(Me.Label16)
        Me.grbDatosTitular.Controls.Add(Me.TextBox8)
        Me.grbDatosTitular.Controls.Add(Me.Label9)
        Me.grbDatosTitular.Controls.Add(Me.TextBox6)
        Me.grbDatosTitular.Controls.Add(Me.Label7)
        Me.grbDatosTitular.Controls.Add(Me.TextBox5)
        Me.grbDatosTitular.Controls.Add(Me.Label6)
        Me.grbDatosTitular.Controls.Add(Me.TextBox4)
        Me.grbDatosTitular.Controls.Add(Me.Label5)
        Me.grbDatosTitular.Controls.Add(Me.lblLocalidad)
        Me.grbDatosTitular.Controls.Add(Me.TextBox14)
        Me.grbDatosTitular.Controls.Add(Me.txtDomicilio)
        Me.grbDatosTitular.Controls.Add(Me.Label14)
        Me.grbDatosTitular.Controls.Add(Me.lblDomicilio)
        Me.grbDatosTitular.Controls.Add(Me.TextBox13)
        Me.grbDatosTitular.Controls.Add(Me.txtInfractor)
        Me.grbDatosTitular.Controls.Add(Me.Label15)
        Me.grbDatosTitular.Controls.Add(Me.lblTitular)
        Me.grbDatosTitular.Location = New System.Drawing.Point(11, 30)
        Me.grbDatosTitular.Name = "grbDatosTitular"
        Me.grbDatosTitular.Size = New System.Drawing.Size(766, 74)
        Me.grbDatosTitular.TabIndex = 0
        Me.grbDatosTitular.TabStop = False
        Me.grbDatosTitular.Text = "Datos del Titular"
        '
        'TextBox24
        '
        Me.TextBox24.BindearPropiedadControl = "Text"
        Me.TextBox24.BindearPropiedadEntidad = "CP"
        Me.TextBox24.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox24.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox24.Formato = ""
        Me.TextBox24.IsDecimal = False
        Me.TextBox24.IsNumber = False
        Me.TextBox24.IsPK = False
        Me.TextBox24.IsRequired = False
        Me.TextBox24.Key = ""
        Me.TextBox24.LabelAsoc = Me.Label15
        Me.TextBox24.Location = New System.Drawing.Point(698, 14)
        Me.TextBox24.MaxLength = 50
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(64, 20)
        Me.TextBox24.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(497, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Nro. Doc."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(671, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 13)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "CP"
        '
        'TextBox19
        '
        Me.TextBox19.BindearPropiedadControl = "Text"
        Me.TextBox19.BindearPropiedadEntidad = "NombreLocalidad"
        Me.TextBox19.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox19.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox19.Formato = ""
        Me.TextBox19.IsDecimal = False
        Me.TextBox19.IsNumber = False
        Me.TextBox19.IsPK = False
        Me.TextBox19.IsRequired = False
        Me.TextBox19.Key = ""
        Me.TextBox19.LabelAsoc = Me.Label15
        Me.TextBox19.Location = New System.Drawing.Point(642, 41)
        Me.TextBox19.MaxLength = 50
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(120, 20)
        Me.TextBox19.TabIndex = 10
        '
        'TextBox15
        '
        Me.TextBox15.BindearPropiedadControl = "Text"
        Me.TextBox15.BindearPropiedadEntidad = "Mnbl"
        Me.TextBox15.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox15.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox15.Formato = ""
        Me.TextBox15.IsDecimal = False
        Me.TextBox15.IsNumber = False
        Me.TextBox15.IsPK = False
        Me.TextBox15.IsRequired = False
        Me.TextBox15.Key = ""
        Me.TextBox15.LabelAsoc = Me.Label16
        Me.TextBox15.Location = New System.Drawing.Point(537, 42)
        Me.TextBox15.MaxLength = 50
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(30, 20)
        Me.TextBox15.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(509, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 13)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Mnbl"
        '
        'TextBox8
        '
        Me.TextBox8.BindearPropiedadControl = "Text"
        Me.TextBox8.BindearPropiedadEntidad = "Nro"
        Me.TextBox8.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox8.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox8.Formato = ""
        Me.TextBox8.IsDecimal = False
        Me.TextBox8.IsNumber = False
        Me.TextBox8.IsPK = False
        Me.TextBox8.IsRequired = False
        Me.TextBox8.Key = ""
        Me.TextBox8.LabelAsoc = Me.Label9
        Me.TextBox8.Location = New System.Drawing.Point(280, 42)
        Me.TextBox8.MaxLength = 50
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(49, 20)
        Me.TextBox8.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(258, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Nro."
        '
        'TextBox6
        '
        Me.TextBox6.BindearPropiedadControl = "Text"
        Me.TextBox6.BindearPropiedadEntidad = "Dp"
        Me.TextBox6.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox6.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox6.Formato = ""
        Me.TextBox6.IsDecimal = False
        Me.TextBox6.IsNumber = False
        Me.TextBox6.IsPK = False
        Me.TextBox6.IsRequired = False
        Me.TextBox6.Key = ""
        Me.TextBox6.LabelAsoc = Me.Label7
        Me.TextBox6.Location = New System.Drawing.Point(476, 42)
        Me.TextBox6.MaxLength = 50
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(30, 20)
        Me.TextBox6.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(445, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Dpto"
        '
        'TextBox5
        '
        Me.TextBox5.BindearPropiedadControl = "Text"
        Me.TextBox5.BindearPropiedadEntidad = "Piso"
        Me.TextBox5.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox5.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox5.Formato = ""
        Me.TextBox5.IsDecimal = False
        Me.TextBox5.IsNumber = False
        Me.TextBox5.IsPK = False
        Me.TextBox5.IsRequired = False
        Me.TextBox5.Key = ""
        Me.TextBox5.LabelAsoc = Me.Label6
        Me.TextBox5.Location = New System.Drawing.Point(412, 41)
        Me.TextBox5.MaxLength = 50
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(30, 20)
        Me.TextBox5.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(387, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Piso"
        '
        'TextBox4
        '
        Me.TextBox4.BindearPropiedadControl = "Text"
        Me.TextBox4.BindearPropiedadEntidad = "Bis"
        Me.TextBox4.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox4.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox4.Formato = ""
        Me.TextBox4.IsDecimal = False
        Me.TextBox4.IsNumber = False
        Me.TextBox4.IsPK = False
        Me.TextBox4.IsRequired = False
        Me.TextBox4.Key = ""
        Me.TextBox4.LabelAsoc = Me.Label5
        Me.TextBox4.Location = New System.Drawing.Point(357, 42)
        Me.TextBox4.MaxLength = 50
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(30, 20)
        Me.TextBox4.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(333, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Bis"
        '
        'lblLocalidad
        '
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.Location = New System.Drawing.Point(590, 45)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.Size = New System.Drawing.Size(53, 13)
        Me.lblLocalidad.TabIndex = 7
        Me.lblLocalidad.Text = "Localidad"
        '
        'TextBox14
        '
        Me.TextBox14.BindearPropiedadControl = "Text"
        Me.TextBox14.BindearPropiedadEntidad = "NroDoc"
        Me.TextBox14.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox14.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox14.Formato = ""
        Me.TextBox14.IsDecimal = False
        Me.TextBox14.IsNumber = False
        Me.TextBox14.IsPK = False
        Me.TextBox14.IsRequired = False
        Me.TextBox14.Key = ""
        Me.TextBox14.LabelAsoc = Me.Label15
        Me.TextBox14.Location = New System.Drawing.Point(548, 15)
        Me.TextBox14.MaxLength = 50
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(117, 20)
        Me.TextBox14.TabIndex = 2
        '
        'txtDomicilio
        '
        Me.txtDomicilio.BindearPropiedadControl = "Text"
        Me.txtDomicilio.BindearPropiedadEntidad = "Calle"
        Me.txtDomicilio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDomicilio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDomicilio.Formato = ""
        Me.txtDomicilio.IsDecimal = False
        Me.txtDomicilio.IsNumber = False
        Me.txtDomicilio.IsPK = False
        Me.txtDomicilio.IsRequired = False
        Me.txtDomicilio.Key = ""
        Me.txtDomicilio.LabelAsoc = Me.lblDomicilio
        Me.txtDomicilio.Location = New System.Drawing.Point(64, 41)
        Me.txtDomicilio.MaxLength = 50
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.ReadOnly = True
        Me.txtDomicilio.Size = New System.Drawing.Size(191, 20)
        Me.txtDomicilio.TabIndex = 4
        '
        'lblDomicilio
        '
        Me.lblDomicilio.AutoSize = True
        Me.lblDomicilio.Location = New System.Drawing.Point(7, 45)
        Me.lblDomicilio.Name = "lblDomicilio"
        Me.lblDomicilio.Size = New System.Drawing.Size(49, 13)
        Me.lblDomicilio.TabIndex = 4
        Me.lblDomicilio.Text = "Domicilio"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(399, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Tipo Doc."
        '
        'TextBox13
        '
        Me.TextBox13.BindearPropiedadControl = "Text"
        Me.TextBox13.BindearPropiedadEntidad = "Doc"
        Me.TextBox13.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox13.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox13.Formato = ""
        Me.TextBox13.IsDecimal = False
        Me.TextBox13.IsNumber = False
        Me.TextBox13.IsPK = False
        Me.TextBox13.IsRequired = False
        Me.TextBox13.Key = ""
        Me.TextBox13.LabelAsoc = Me.Label14
        Me.TextBox13.Location = New System.Drawing.Point(456, 14)
        Me.TextBox13.MaxLength = 50
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(39, 20)
        Me.TextBox13.TabIndex = 1
        '
        'txtInfractor
        '
        Me.txtInfractor.BindearPropiedadControl = "Text"
        Me.txtInfractor.BindearPropiedadEntidad = "Nombre"
        Me.txtInfractor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfractor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtInfractor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtInfractor.Formato = ""
        Me.txtInfractor.IsDecimal = False
        Me.txtInfractor.IsNumber = False
        Me.txtInfractor.IsPK = False
        Me.txtInfractor.IsRequired = False
        Me.txtInfractor.Key = ""
        Me.txtInfractor.LabelAsoc = Me.lblTitular
        Me.txtInfractor.Location = New System.Drawing.Point(64, 15)
        Me.txtInfractor.MaxLength = 50
        Me.txtInfractor.Name = "txtInfractor"
        Me.txtInfractor.ReadOnly = True
        Me.txtInfractor.Size = New System.Drawing.Size(330, 20)
        Me.txtInfractor.TabIndex = 0
        '
        'lblTitular
        '
        Me.lblTitular.AutoSize = True
        Me.lblTitular.Location = New System.Drawing.Point(7, 19)
        Me.lblTitular.Name = "lblTitular"
        Me.lblTitular.Size = New System.Drawing.Size(36, 13)
        Me.lblTitular.TabIndex = 0
        Me.lblTitular.Text = "Titular"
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
        Me.cmbTipoTelefonoTenedor2.Location = New System.Drawing.Point(65, 92)
        Me.cmbTipoTelefonoTenedor2.Name = "cmbTipoTelefonoTenedor2"
        Me.cmbTipoTelefonoTenedor2.Size = New System.Drawing.Size(69, 21)
        Me.cmbTipoTelefonoTenedor2.TabIndex = 13
        '
        'lblTelefono2Tenedor
        '
        Me.lblTelefono2Tenedor.AutoSize = True
        Me.lblTelefono2Tenedor.Location = New System.Drawing.Point(5, 96)
        Me.lblTelefono2Tenedor.Name = "lblTelefono2Tenedor"
        Me.lblTelefono2Tenedor.Size = New System.Drawing.Size(58, 13)
        Me.lblTelefono2Tenedor.TabIndex = 29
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
        Me.cmbTipoTelefonoTenedor.Location = New System.Drawing.Point(65, 66)
        Me.cmbTipoTelefonoTenedor.Name = "cmbTipoTelefonoTenedor"
        Me.cmbTipoTelefonoTenedor.Size = New System.Drawing.Size(69, 21)
        Me.cmbTipoTelefonoTenedor.TabIndex = 11
        '
        'lblTelefono2
        '
        Me.lblTelefono2.AutoSize = True
        Me.lblTelefono2.Location = New System.Drawing.Point(4, 70)
        Me.lblTelefono2.Name = "lblTelefono2"
        Me.lblTelefono2.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefono2.TabIndex = 26
        Me.lblTelefono2.Text = "Telefono"
        '
        'txtTelefono2Tenedor
        '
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
        Me.txtTelefono2Tenedor.Location = New System.Drawing.Point(140, 92)
        Me.txtTelefono2Tenedor.MaxLength = 50
        Me.txtTelefono2Tenedor.Name = "txtTelefono2Tenedor"
        Me.txtTelefono2Tenedor.Size = New System.Drawing.Size(255, 20)
        Me.txtTelefono2Tenedor.TabIndex = 14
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
        Me.txtCorreoElectronicoTenedor.Location = New System.Drawing.Point(448, 92)
        Me.txtCorreoElectronicoTenedor.MaxLength = 50
        Me.txtCorreoElectronicoTenedor.Name = "txtCorreoElectronicoTenedor"
        Me.txtCorreoElectronicoTenedor.Size = New System.Drawing.Size(312, 20)
        Me.txtCorreoElectronicoTenedor.TabIndex = 15
        '
        'lblCorreoElectronicoTenedor
        '
        Me.lblCorreoElectronicoTenedor.AutoSize = True
        Me.lblCorreoElectronicoTenedor.Location = New System.Drawing.Point(404, 95)
        Me.lblCorreoElectronicoTenedor.Name = "lblCorreoElectronicoTenedor"
        Me.lblCorreoElectronicoTenedor.Size = New System.Drawing.Size(38, 13)
        Me.lblCorreoElectronicoTenedor.TabIndex = 30
        Me.lblCorreoElectronicoTenedor.Text = "Correo"
        '
        'txtTelefono2
        '
        Me.txtTelefono2.BindearPropiedadControl = "Text"
        Me.txtTelefono2.BindearPropiedadEntidad = "Telefono"
        Me.txtTelefono2.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTelefono2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTelefono2.Formato = ""
        Me.txtTelefono2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txtTelefono2.IsDecimal = False
        Me.txtTelefono2.IsNumber = True
        Me.txtTelefono2.IsPK = False
        Me.txtTelefono2.IsRequired = False
        Me.txtTelefono2.Key = ""
        Me.txtTelefono2.LabelAsoc = Me.lblTelefono2
        Me.txtTelefono2.Location = New System.Drawing.Point(140, 67)
        Me.txtTelefono2.MaxLength = 50
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(255, 20)
        Me.txtTelefono2.TabIndex = 12
        '
        'grbObservaciones
        '
        Me.grbObservaciones.Controls.Add(Me.txtObservacion2)
        Me.grbObservaciones.Controls.Add(Me.lblObservacion2)
        Me.grbObservaciones.Controls.Add(Me.txtObservacion1)
        Me.grbObservaciones.Controls.Add(Me.lblObservacion1)
        Me.grbObservaciones.Location = New System.Drawing.Point(12, 299)
        Me.grbObservaciones.Name = "grbObservaciones"
        Me.grbObservaciones.Size = New System.Drawing.Size(766, 61)
        Me.grbObservaciones.TabIndex = 2
        Me.grbObservaciones.TabStop = False
        Me.grbObservaciones.Text = "Observaciones"
        '
        'txtObservacion2
        '
        Me.txtObservacion2.BindearPropiedadControl = "Text"
        Me.txtObservacion2.BindearPropiedadEntidad = "ObservacionTelefono2"
        Me.txtObservacion2.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacion2.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacion2.Formato = ""
        Me.txtObservacion2.IsDecimal = False
        Me.txtObservacion2.IsNumber = False
        Me.txtObservacion2.IsPK = False
        Me.txtObservacion2.IsRequired = False
        Me.txtObservacion2.Key = ""
        Me.txtObservacion2.LabelAsoc = Me.lblObservacion2
        Me.txtObservacion2.Location = New System.Drawing.Point(443, 14)
        Me.txtObservacion2.MaxLength = 100
        Me.txtObservacion2.Multiline = True
        Me.txtObservacion2.Name = "txtObservacion2"
        Me.txtObservacion2.Size = New System.Drawing.Size(315, 39)
        Me.txtObservacion2.TabIndex = 1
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
        Me.txtObservacion1.BindearPropiedadEntidad = "ObservacionTelefono"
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
        Me.txtObservacion1.MaxLength = 100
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
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CPResponsable)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.TextBox9)
        Me.GroupBox2.Controls.Add(Me.TextBox17)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.NroResponsable)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.TextBox20)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.TextBox21)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.TextBox22)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.TextBox23)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.txtNroDocResponsable)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.cmbTipoTelefonoTenedor)
        Me.GroupBox2.Controls.Add(Me.TextBox12)
        Me.GroupBox2.Controls.Add(Me.cmbTipoTelefonoTenedor2)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtTelefono2)
        Me.GroupBox2.Controls.Add(Me.lblTelefono2)
        Me.GroupBox2.Controls.Add(Me.txtTelefono2Tenedor)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.lblTelefono2Tenedor)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtCorreoElectronicoTenedor)
        Me.GroupBox2.Controls.Add(Me.lblCorreoElectronicoTenedor)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 110)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(767, 119)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Responsable"
        '
        'CPResponsable
        '
        Me.CPResponsable.BindearPropiedadControl = "Text"
        Me.CPResponsable.BindearPropiedadEntidad = "CP2"
        Me.CPResponsable.ForeColorFocus = System.Drawing.Color.Red
        Me.CPResponsable.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.CPResponsable.Formato = ""
        Me.CPResponsable.IsDecimal = False
        Me.CPResponsable.IsNumber = False
        Me.CPResponsable.IsPK = False
        Me.CPResponsable.IsRequired = False
        Me.CPResponsable.Key = ""
        Me.CPResponsable.LabelAsoc = Me.Label15
        Me.CPResponsable.Location = New System.Drawing.Point(698, 16)
        Me.CPResponsable.MaxLength = 50
        Me.CPResponsable.Name = "CPResponsable"
        Me.CPResponsable.Size = New System.Drawing.Size(64, 20)
        Me.CPResponsable.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(671, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(21, 13)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "CP"
        '
        'TextBox9
        '
        Me.TextBox9.BindearPropiedadControl = "Text"
        Me.TextBox9.BindearPropiedadEntidad = "Localidad2"
        Me.TextBox9.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox9.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox9.Formato = ""
        Me.TextBox9.IsDecimal = False
        Me.TextBox9.IsNumber = False
        Me.TextBox9.IsPK = False
        Me.TextBox9.IsRequired = False
        Me.TextBox9.Key = ""
        Me.TextBox9.LabelAsoc = Me.Label15
        Me.TextBox9.Location = New System.Drawing.Point(642, 41)
        Me.TextBox9.MaxLength = 50
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(120, 20)
        Me.TextBox9.TabIndex = 10
        '
        'TextBox17
        '
        Me.TextBox17.BindearPropiedadControl = "Text"
        Me.TextBox17.BindearPropiedadEntidad = "Mnbl2"
        Me.TextBox17.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox17.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox17.Formato = ""
        Me.TextBox17.IsDecimal = False
        Me.TextBox17.IsNumber = False
        Me.TextBox17.IsPK = False
        Me.TextBox17.IsRequired = False
        Me.TextBox17.Key = ""
        Me.TextBox17.LabelAsoc = Me.Label10
        Me.TextBox17.Location = New System.Drawing.Point(537, 42)
        Me.TextBox17.MaxLength = 50
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(30, 20)
        Me.TextBox17.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(509, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Mnbl"
        '
        'NroResponsable
        '
        Me.NroResponsable.BindearPropiedadControl = "Text"
        Me.NroResponsable.BindearPropiedadEntidad = "Nro2"
        Me.NroResponsable.ForeColorFocus = System.Drawing.Color.Red
        Me.NroResponsable.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.NroResponsable.Formato = ""
        Me.NroResponsable.IsDecimal = False
        Me.NroResponsable.IsNumber = False
        Me.NroResponsable.IsPK = False
        Me.NroResponsable.IsRequired = False
        Me.NroResponsable.Key = ""
        Me.NroResponsable.LabelAsoc = Me.Label18
        Me.NroResponsable.Location = New System.Drawing.Point(280, 42)
        Me.NroResponsable.MaxLength = 50
        Me.NroResponsable.Name = "NroResponsable"
        Me.NroResponsable.Size = New System.Drawing.Size(49, 20)
        Me.NroResponsable.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(258, 44)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 13)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "Nro."
        '
        'TextBox20
        '
        Me.TextBox20.BindearPropiedadControl = "Text"
        Me.TextBox20.BindearPropiedadEntidad = "Dp2"
        Me.TextBox20.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox20.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox20.Formato = ""
        Me.TextBox20.IsDecimal = False
        Me.TextBox20.IsNumber = False
        Me.TextBox20.IsPK = False
        Me.TextBox20.IsRequired = False
        Me.TextBox20.Key = ""
        Me.TextBox20.LabelAsoc = Me.Label19
        Me.TextBox20.Location = New System.Drawing.Point(476, 42)
        Me.TextBox20.MaxLength = 50
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(30, 20)
        Me.TextBox20.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(445, 45)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(30, 13)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "Dpto"
        '
        'TextBox21
        '
        Me.TextBox21.BindearPropiedadControl = "Text"
        Me.TextBox21.BindearPropiedadEntidad = "Piso2"
        Me.TextBox21.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox21.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox21.Formato = ""
        Me.TextBox21.IsDecimal = False
        Me.TextBox21.IsNumber = False
        Me.TextBox21.IsPK = False
        Me.TextBox21.IsRequired = False
        Me.TextBox21.Key = ""
        Me.TextBox21.LabelAsoc = Me.Label20
        Me.TextBox21.Location = New System.Drawing.Point(412, 41)
        Me.TextBox21.MaxLength = 50
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(30, 20)
        Me.TextBox21.TabIndex = 7
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(387, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 13)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Piso"
        '
        'TextBox22
        '
        Me.TextBox22.BindearPropiedadControl = "Text"
        Me.TextBox22.BindearPropiedadEntidad = "Bis2"
        Me.TextBox22.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox22.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox22.Formato = ""
        Me.TextBox22.IsDecimal = False
        Me.TextBox22.IsNumber = False
        Me.TextBox22.IsPK = False
        Me.TextBox22.IsRequired = False
        Me.TextBox22.Key = ""
        Me.TextBox22.LabelAsoc = Me.Label22
        Me.TextBox22.Location = New System.Drawing.Point(357, 42)
        Me.TextBox22.MaxLength = 50
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(30, 20)
        Me.TextBox22.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(333, 44)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(21, 13)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "Bis"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(590, 45)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 13)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "Localidad"
        '
        'TextBox23
        '
        Me.TextBox23.BindearPropiedadControl = "Text"
        Me.TextBox23.BindearPropiedadEntidad = "Calle2"
        Me.TextBox23.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox23.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox23.Formato = ""
        Me.TextBox23.IsDecimal = False
        Me.TextBox23.IsNumber = False
        Me.TextBox23.IsPK = False
        Me.TextBox23.IsRequired = False
        Me.TextBox23.Key = ""
        Me.TextBox23.LabelAsoc = Me.Label24
        Me.TextBox23.Location = New System.Drawing.Point(64, 41)
        Me.TextBox23.MaxLength = 50
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(191, 20)
        Me.TextBox23.TabIndex = 4
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(7, 45)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 13)
        Me.Label24.TabIndex = 34
        Me.Label24.Text = "Domicilio"
        '
        'txtNroDocResponsable
        '
        Me.txtNroDocResponsable.BindearPropiedadControl = "Text"
        Me.txtNroDocResponsable.BindearPropiedadEntidad = "NroDoc2"
        Me.txtNroDocResponsable.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroDocResponsable.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroDocResponsable.Formato = ""
        Me.txtNroDocResponsable.IsDecimal = False
        Me.txtNroDocResponsable.IsNumber = False
        Me.txtNroDocResponsable.IsPK = False
        Me.txtNroDocResponsable.IsRequired = False
        Me.txtNroDocResponsable.Key = ""
        Me.txtNroDocResponsable.LabelAsoc = Me.Label12
        Me.txtNroDocResponsable.Location = New System.Drawing.Point(548, 17)
        Me.txtNroDocResponsable.MaxLength = 50
        Me.txtNroDocResponsable.Name = "txtNroDocResponsable"
        Me.txtNroDocResponsable.Size = New System.Drawing.Size(117, 20)
        Me.txtNroDocResponsable.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(497, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Nro. Doc."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(399, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Tipo Doc."
        '
        'TextBox12
        '
        Me.TextBox12.BindearPropiedadControl = "Text"
        Me.TextBox12.BindearPropiedadEntidad = "Doc2"
        Me.TextBox12.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox12.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox12.Formato = ""
        Me.TextBox12.IsDecimal = False
        Me.TextBox12.IsNumber = False
        Me.TextBox12.IsPK = False
        Me.TextBox12.IsRequired = False
        Me.TextBox12.Key = ""
        Me.TextBox12.LabelAsoc = Me.Label13
        Me.TextBox12.Location = New System.Drawing.Point(456, 16)
        Me.TextBox12.MaxLength = 50
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(39, 20)
        Me.TextBox12.TabIndex = 1
        '
        'TextBox10
        '
        Me.TextBox10.BindearPropiedadControl = "Text"
        Me.TextBox10.BindearPropiedadEntidad = "Titular2"
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColorFocus = System.Drawing.Color.Red
        Me.TextBox10.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.TextBox10.Formato = ""
        Me.TextBox10.IsDecimal = False
        Me.TextBox10.IsNumber = False
        Me.TextBox10.IsPK = False
        Me.TextBox10.IsRequired = False
        Me.TextBox10.Key = ""
        Me.TextBox10.LabelAsoc = Me.Label11
        Me.TextBox10.Location = New System.Drawing.Point(65, 17)
        Me.TextBox10.MaxLength = 50
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(329, 20)
        Me.TextBox10.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Nombre"
        '
        'GestionCuentasDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 674)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grbDatosTitular)
        Me.Controls.Add(Me.txtTotalDeuda)
        Me.Controls.Add(Me.lblTotalDeuda)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.lblPromesaDePagoActiva)
        Me.Controls.Add(Me.btnNotificaciones)
        Me.Controls.Add(Me.tbcGestAler)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grbObservaciones)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GestionCuentasDetalle"
        Me.Text = "Cuenta"
        Me.Controls.SetChildIndex(Me.grbObservaciones, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.tbcGestAler, 0)
        Me.Controls.SetChildIndex(Me.btnNotificaciones, 0)
        Me.Controls.SetChildIndex(Me.lblPromesaDePagoActiva, 0)
        Me.Controls.SetChildIndex(Me.tstBarra, 0)
        Me.Controls.SetChildIndex(Me.lblTotalDeuda, 0)
        Me.Controls.SetChildIndex(Me.txtTotalDeuda, 0)
        Me.Controls.SetChildIndex(Me.grbDatosTitular, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.GroupBox2, 0)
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
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grbDatosTitular.ResumeLayout(False)
        Me.grbDatosTitular.PerformLayout()
        Me.grbObservaciones.ResumeLayout(False)
        Me.grbObservaciones.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
