Imports Brivitia.Controles
Imports Infragistics.Win.UltraWinGrid

Namespace Brivitia.SiCAP.Win
Partial Class AdminIngresoEgreso
    Inherits BaseDetalle

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AdminIngresoEgreso))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Cabecera", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdDocumentoEmpresa")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoDocumentoControl")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreTipoDocumentoControl")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("TipoDocProveedor")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NroDocProveedor")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreProveedor")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaIngreso")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaDesde")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHasta")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Detalle")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdUsuario")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbIngreso = New System.Windows.Forms.ToolStripButton()
        Me.tsbNuevoVehiculo = New System.Windows.Forms.ToolStripButton()
        Me.tsbNuevaPersona = New System.Windows.Forms.ToolStripButton()
        Me.tsbRegistrarSalida = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.dtpFechaHoraIngreso = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaIngreso = New Brivitia.Controles.Label()
        Me.Label8 = New Brivitia.Controles.Label()
        Me.btnAccesoPermitido = New System.Windows.Forms.Button()
        Me.rtbDatos = New System.Windows.Forms.RichTextBox()
        Me.btnAccesoDenegado = New System.Windows.Forms.Button()
        Me.grbDatosVehiculo = New System.Windows.Forms.GroupBox()
        Me.lnkPatente = New Brivitia.Controles.LinkLabel()
        Me.dtpVTV = New Brivitia.Controles.DateTimePicker()
        Me.lblVTV = New System.Windows.Forms.Label()
        Me.dtpRUTA = New Brivitia.Controles.DateTimePicker()
        Me.lblRUTA = New System.Windows.Forms.Label()
        Me.chbCaminando = New Brivitia.Controles.CheckBox()
        Me.dtpFechaVencimientoSeguro = New Brivitia.Controles.DateTimePicker()
        Me.lblEstadoSeguro = New System.Windows.Forms.Label()
        Me.txtMarcaVehiculo = New Brivitia.Controles.TextBox()
        Me.lblMarcaVehiculo = New Brivitia.Controles.Label()
        Me.txtColorVehiculo = New Brivitia.Controles.TextBox()
        Me.lblColorVehiculo = New Brivitia.Controles.Label()
        Me.txtModeloVehiculo = New Brivitia.Controles.TextBox()
        Me.lblModeloVehiculo = New Brivitia.Controles.Label()
        Me.bscPatente = New Brivitia.Controles.Buscador()
        Me.grbResponsable = New System.Windows.Forms.GroupBox()
        Me.txtCelular = New Brivitia.Controles.TextBox()
        Me.lblCelular = New Brivitia.Controles.Label()
        Me.txtTelefonoPropietario = New Brivitia.Controles.TextBox()
        Me.lblTelefonoPropietario = New Brivitia.Controles.Label()
        Me.bscNroDocResponsable = New Brivitia.Controles.Buscador()
        Me.lblNroDocPropietario = New Brivitia.Controles.Label()
        Me.bscResponsableNombre = New Brivitia.Controles.Buscador()
        Me.lblNombrePropietario = New Brivitia.Controles.Label()
        Me.cmbTipoDocEmpleado = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocPropietario = New Brivitia.Controles.Label()
        Me.txtObservacion = New Brivitia.Controles.TextBox()
        Me.Label4 = New Brivitia.Controles.Label()
        Me.grbSalida = New System.Windows.Forms.GroupBox()
        Me.chbCaminandoEgreso = New Brivitia.Controles.CheckBox()
        Me.dtpFechaVencimientoSeguroEgreso = New Brivitia.Controles.DateTimePicker()
        Me.lblEstadoSeguroEgreso = New System.Windows.Forms.Label()
        Me.txtMarcaEgreso = New Brivitia.Controles.TextBox()
        Me.Label6 = New Brivitia.Controles.Label()
        Me.txtColorEgreso = New Brivitia.Controles.TextBox()
        Me.Label7 = New Brivitia.Controles.Label()
        Me.txtModeloEgreso = New Brivitia.Controles.TextBox()
        Me.bscPatenteEgreso = New Brivitia.Controles.Buscador()
        Me.Label9 = New Brivitia.Controles.Label()
        Me.ugDetalle = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Label3 = New Brivitia.Controles.Label()
        Me.cmbTipoDocPersona = New Brivitia.Controles.ComboBox()
        Me.Label2 = New Brivitia.Controles.Label()
        Me.bscPersonaNombre = New Brivitia.Controles.Buscador()
        Me.bscNroDocPersona = New Brivitia.Controles.Buscador()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.txtTipoAcceso = New Brivitia.Controles.TextBox()
        Me.Label10 = New Brivitia.Controles.Label()
        Me.grbProveedor = New System.Windows.Forms.GroupBox()
        Me.bscNroDocProv = New Brivitia.Controles.Buscador()
        Me.lblNroDocProveedor = New Brivitia.Controles.Label()
        Me.bscProveedor = New Brivitia.Controles.Buscador()
        Me.lblNombreProveedor = New Brivitia.Controles.Label()
        Me.cmbTipoDocProv = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocProveedor = New Brivitia.Controles.Label()
        Me.cmbAreasComunes = New Brivitia.Controles.ComboBox()
        Me.Label5 = New Brivitia.Controles.Label()
        Me.btnRefrescar = New System.Windows.Forms.Button()
        Me.dtpFechaVtoInduccSeguridad = New Brivitia.Controles.DateTimePicker()
        Me.grbDatosPersona = New System.Windows.Forms.GroupBox()
        Me.lblFechaVtoInduccSeguridad = New System.Windows.Forms.Label()
        Me.pcbFoto = New System.Windows.Forms.PictureBox()
        Me.tstBarra.SuspendLayout()
        Me.grbDatosVehiculo.SuspendLayout()
        Me.grbResponsable.SuspendLayout()
        Me.grbSalida.SuspendLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbProveedor.SuspendLayout()
        Me.grbDatosPersona.SuspendLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(807, 493)
        Me.btnAceptar.TabIndex = 6
        Me.btnAceptar.Visible = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(893, 493)
        Me.btnCancelar.TabIndex = 7
        Me.btnCancelar.Visible = False
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbIngreso, Me.tsbNuevoVehiculo, Me.tsbNuevaPersona, Me.tsbRegistrarSalida, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(980, 29)
        Me.tstBarra.TabIndex = 8
        '
        'tsbIngreso
        '
        Me.tsbIngreso.Image = My.Resources.Resources.demographic_back_32
        Me.tsbIngreso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbIngreso.Name = "tsbIngreso"
        Me.tsbIngreso.Size = New System.Drawing.Size(121, 26)
        Me.tsbIngreso.Text = "Registrar Ingreso"
        '
        'tsbNuevoVehiculo
        '
        Me.tsbNuevoVehiculo.Image = CType(resources.GetObject("tsbNuevoVehiculo.Image"), System.Drawing.Image)
        Me.tsbNuevoVehiculo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevoVehiculo.Name = "tsbNuevoVehiculo"
        Me.tsbNuevoVehiculo.Size = New System.Drawing.Size(116, 26)
        Me.tsbNuevoVehiculo.Text = "Nuevo Vehiculo"
        '
        'tsbNuevaPersona
        '
        Me.tsbNuevaPersona.Image = My.Resources.Resources.els_add_32
        Me.tsbNuevaPersona.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNuevaPersona.Name = "tsbNuevaPersona"
        Me.tsbNuevaPersona.Size = New System.Drawing.Size(112, 26)
        Me.tsbNuevaPersona.Text = "Nueva Persona"
        '
        'tsbRegistrarSalida
        '
        Me.tsbRegistrarSalida.Image = My.Resources.Resources.demographic_remove_32
        Me.tsbRegistrarSalida.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRegistrarSalida.Name = "tsbRegistrarSalida"
        Me.tsbRegistrarSalida.Size = New System.Drawing.Size(113, 26)
        Me.tsbRegistrarSalida.Text = "Registrar Salida"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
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
        Me.dtpFechaHoraIngreso.Location = New System.Drawing.Point(70, 51)
        Me.dtpFechaHoraIngreso.Name = "dtpFechaHoraIngreso"
        Me.dtpFechaHoraIngreso.Size = New System.Drawing.Size(130, 20)
        Me.dtpFechaHoraIngreso.TabIndex = 10
        '
        'lblFechaIngreso
        '
        Me.lblFechaIngreso.AutoSize = True
        Me.lblFechaIngreso.LabelAsoc = Nothing
        Me.lblFechaIngreso.Location = New System.Drawing.Point(22, 55)
        Me.lblFechaIngreso.Name = "lblFechaIngreso"
        Me.lblFechaIngreso.Size = New System.Drawing.Size(42, 13)
        Me.lblFechaIngreso.TabIndex = 9
        Me.lblFechaIngreso.Text = "Ingreso"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.LabelAsoc = Nothing
        Me.Label8.Location = New System.Drawing.Point(11, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Modelo"
        '
        'btnAccesoPermitido
        '
        Me.btnAccesoPermitido.Image = My.Resources.Resources.check
        Me.btnAccesoPermitido.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAccesoPermitido.Location = New System.Drawing.Point(414, 32)
        Me.btnAccesoPermitido.Name = "btnAccesoPermitido"
        Me.btnAccesoPermitido.Size = New System.Drawing.Size(144, 60)
        Me.btnAccesoPermitido.TabIndex = 11
        Me.btnAccesoPermitido.Text = "Acceso Permitido"
        Me.btnAccesoPermitido.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAccesoPermitido.UseVisualStyleBackColor = False
        Me.btnAccesoPermitido.Visible = False
        '
        'rtbDatos
        '
        Me.rtbDatos.Location = New System.Drawing.Point(751, 289)
        Me.rtbDatos.Name = "rtbDatos"
        Me.rtbDatos.ReadOnly = True
        Me.rtbDatos.Size = New System.Drawing.Size(217, 167)
        Me.rtbDatos.TabIndex = 4
        Me.rtbDatos.Text = ""
        Me.rtbDatos.Visible = False
        '
        'btnAccesoDenegado
        '
        Me.btnAccesoDenegado.Image = My.Resources.Resources.forbidden
        Me.btnAccesoDenegado.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAccesoDenegado.Location = New System.Drawing.Point(414, 32)
        Me.btnAccesoDenegado.Name = "btnAccesoDenegado"
        Me.btnAccesoDenegado.Size = New System.Drawing.Size(144, 60)
        Me.btnAccesoDenegado.TabIndex = 78
        Me.btnAccesoDenegado.Text = "Acceso Denegado"
        Me.btnAccesoDenegado.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAccesoDenegado.UseVisualStyleBackColor = True
        Me.btnAccesoDenegado.Visible = False
        '
        'grbDatosVehiculo
        '
        Me.grbDatosVehiculo.Controls.Add(Me.lnkPatente)
        Me.grbDatosVehiculo.Controls.Add(Me.dtpVTV)
        Me.grbDatosVehiculo.Controls.Add(Me.lblVTV)
        Me.grbDatosVehiculo.Controls.Add(Me.dtpRUTA)
        Me.grbDatosVehiculo.Controls.Add(Me.lblRUTA)
        Me.grbDatosVehiculo.Controls.Add(Me.chbCaminando)
        Me.grbDatosVehiculo.Controls.Add(Me.dtpFechaVencimientoSeguro)
        Me.grbDatosVehiculo.Controls.Add(Me.lblEstadoSeguro)
        Me.grbDatosVehiculo.Controls.Add(Me.txtMarcaVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblMarcaVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.txtColorVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.txtModeloVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblColorVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.lblModeloVehiculo)
        Me.grbDatosVehiculo.Controls.Add(Me.bscPatente)
        Me.grbDatosVehiculo.Location = New System.Drawing.Point(12, 283)
        Me.grbDatosVehiculo.Name = "grbDatosVehiculo"
        Me.grbDatosVehiculo.Size = New System.Drawing.Size(217, 236)
        Me.grbDatosVehiculo.TabIndex = 1
        Me.grbDatosVehiculo.TabStop = False
        Me.grbDatosVehiculo.Text = "Datos de Entrada"
        '
        'lnkPatente
        '
        Me.lnkPatente.AutoSize = True
        Me.lnkPatente.Location = New System.Drawing.Point(10, 45)
        Me.lnkPatente.Name = "lnkPatente"
        Me.lnkPatente.Size = New System.Drawing.Size(44, 13)
        Me.lnkPatente.TabIndex = 76
        Me.lnkPatente.TabStop = True
        Me.lnkPatente.Text = "Patente"
        '
        'dtpVTV
        '
        Me.dtpVTV.BindearPropiedadControl = "Value"
        Me.dtpVTV.BindearPropiedadEntidad = "VTV"
        Me.dtpVTV.CustomFormat = "dd/MM/yyyy"
        Me.dtpVTV.Enabled = False
        Me.dtpVTV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpVTV.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpVTV.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpVTV.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVTV.IsPK = False
        Me.dtpVTV.IsRequired = False
        Me.dtpVTV.Key = ""
        Me.dtpVTV.LabelAsoc = Nothing
        Me.dtpVTV.Location = New System.Drawing.Point(117, 203)
        Me.dtpVTV.Name = "dtpVTV"
        Me.dtpVTV.Size = New System.Drawing.Size(84, 20)
        Me.dtpVTV.TabIndex = 74
        '
        'lblVTV
        '
        Me.lblVTV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVTV.Location = New System.Drawing.Point(11, 200)
        Me.lblVTV.Name = "lblVTV"
        Me.lblVTV.Size = New System.Drawing.Size(100, 23)
        Me.lblVTV.TabIndex = 75
        Me.lblVTV.Text = "VTV"
        Me.lblVTV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpRUTA
        '
        Me.dtpRUTA.BindearPropiedadControl = "Value"
        Me.dtpRUTA.BindearPropiedadEntidad = "RUTA"
        Me.dtpRUTA.CustomFormat = "dd/MM/yyyy"
        Me.dtpRUTA.Enabled = False
        Me.dtpRUTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRUTA.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpRUTA.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpRUTA.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRUTA.IsPK = False
        Me.dtpRUTA.IsRequired = False
        Me.dtpRUTA.Key = ""
        Me.dtpRUTA.LabelAsoc = Nothing
        Me.dtpRUTA.Location = New System.Drawing.Point(117, 177)
        Me.dtpRUTA.Name = "dtpRUTA"
        Me.dtpRUTA.Size = New System.Drawing.Size(84, 20)
        Me.dtpRUTA.TabIndex = 72
        '
        'lblRUTA
        '
        Me.lblRUTA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRUTA.Location = New System.Drawing.Point(11, 174)
        Me.lblRUTA.Name = "lblRUTA"
        Me.lblRUTA.Size = New System.Drawing.Size(100, 23)
        Me.lblRUTA.TabIndex = 73
        Me.lblRUTA.Text = "RUTA"
        Me.lblRUTA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chbCaminando
        '
        Me.chbCaminando.AutoSize = True
        Me.chbCaminando.BindearPropiedadControl = "Checked"
        Me.chbCaminando.BindearPropiedadEntidad = "CaminandoIngreso"
        Me.chbCaminando.Checked = True
        Me.chbCaminando.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbCaminando.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCaminando.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCaminando.IsPK = False
        Me.chbCaminando.IsRequired = False
        Me.chbCaminando.Key = Nothing
        Me.chbCaminando.LabelAsoc = Nothing
        Me.chbCaminando.Location = New System.Drawing.Point(58, 19)
        Me.chbCaminando.Name = "chbCaminando"
        Me.chbCaminando.Size = New System.Drawing.Size(79, 17)
        Me.chbCaminando.TabIndex = 71
        Me.chbCaminando.Text = "Caminando"
        Me.chbCaminando.UseVisualStyleBackColor = True
        '
        'dtpFechaVencimientoSeguro
        '
        Me.dtpFechaVencimientoSeguro.BindearPropiedadControl = "Value"
        Me.dtpFechaVencimientoSeguro.BindearPropiedadEntidad = "VencimientoSeguro"
        Me.dtpFechaVencimientoSeguro.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVencimientoSeguro.Enabled = False
        Me.dtpFechaVencimientoSeguro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaVencimientoSeguro.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVencimientoSeguro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVencimientoSeguro.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVencimientoSeguro.IsPK = False
        Me.dtpFechaVencimientoSeguro.IsRequired = False
        Me.dtpFechaVencimientoSeguro.Key = ""
        Me.dtpFechaVencimientoSeguro.LabelAsoc = Nothing
        Me.dtpFechaVencimientoSeguro.Location = New System.Drawing.Point(117, 152)
        Me.dtpFechaVencimientoSeguro.Name = "dtpFechaVencimientoSeguro"
        Me.dtpFechaVencimientoSeguro.Size = New System.Drawing.Size(84, 20)
        Me.dtpFechaVencimientoSeguro.TabIndex = 4
        '
        'lblEstadoSeguro
        '
        Me.lblEstadoSeguro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEstadoSeguro.Location = New System.Drawing.Point(11, 149)
        Me.lblEstadoSeguro.Name = "lblEstadoSeguro"
        Me.lblEstadoSeguro.Size = New System.Drawing.Size(100, 23)
        Me.lblEstadoSeguro.TabIndex = 10
        Me.lblEstadoSeguro.Text = "Vto Seguro"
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
        Me.txtMarcaVehiculo.Location = New System.Drawing.Point(61, 90)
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
        Me.lblMarcaVehiculo.Location = New System.Drawing.Point(11, 97)
        Me.lblMarcaVehiculo.Name = "lblMarcaVehiculo"
        Me.lblMarcaVehiculo.Size = New System.Drawing.Size(37, 13)
        Me.lblMarcaVehiculo.TabIndex = 8
        Me.lblMarcaVehiculo.Text = "Marca"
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
        Me.txtColorVehiculo.Location = New System.Drawing.Point(61, 114)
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
        Me.lblColorVehiculo.Location = New System.Drawing.Point(11, 121)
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
        Me.txtModeloVehiculo.Location = New System.Drawing.Point(61, 66)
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
        Me.lblModeloVehiculo.Location = New System.Drawing.Point(11, 73)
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
        Me.bscPatente.IsPK = False
        Me.bscPatente.IsRequired = False
        Me.bscPatente.Key = ""
        Me.bscPatente.LabelAsoc = Nothing
        Me.bscPatente.Location = New System.Drawing.Point(61, 40)
        Me.bscPatente.MaxLengh = "32767"
        Me.bscPatente.Name = "bscPatente"
        Me.bscPatente.Permitido = True
        Me.bscPatente.Selecciono = False
        Me.bscPatente.Size = New System.Drawing.Size(139, 20)
        Me.bscPatente.TabIndex = 0
        Me.bscPatente.Titulo = Nothing
        '
        'grbResponsable
        '
        Me.grbResponsable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbResponsable.Controls.Add(Me.txtCelular)
        Me.grbResponsable.Controls.Add(Me.lblCelular)
        Me.grbResponsable.Controls.Add(Me.txtTelefonoPropietario)
        Me.grbResponsable.Controls.Add(Me.lblTelefonoPropietario)
        Me.grbResponsable.Controls.Add(Me.bscNroDocResponsable)
        Me.grbResponsable.Controls.Add(Me.bscResponsableNombre)
        Me.grbResponsable.Controls.Add(Me.lblNroDocPropietario)
        Me.grbResponsable.Controls.Add(Me.cmbTipoDocEmpleado)
        Me.grbResponsable.Controls.Add(Me.lblTipoDocPropietario)
        Me.grbResponsable.Controls.Add(Me.lblNombrePropietario)
        Me.grbResponsable.Enabled = False
        Me.grbResponsable.Location = New System.Drawing.Point(458, 283)
        Me.grbResponsable.Name = "grbResponsable"
        Me.grbResponsable.Size = New System.Drawing.Size(287, 173)
        Me.grbResponsable.TabIndex = 3
        Me.grbResponsable.TabStop = False
        Me.grbResponsable.Text = "Empleado Responsable"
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
        Me.txtCelular.Location = New System.Drawing.Point(63, 123)
        Me.txtCelular.Name = "txtCelular"
        Me.txtCelular.ReadOnly = True
        Me.txtCelular.Size = New System.Drawing.Size(202, 20)
        Me.txtCelular.TabIndex = 9
        Me.txtCelular.TabStop = False
        '
        'lblCelular
        '
        Me.lblCelular.AutoSize = True
        Me.lblCelular.LabelAsoc = Nothing
        Me.lblCelular.Location = New System.Drawing.Point(12, 130)
        Me.lblCelular.Name = "lblCelular"
        Me.lblCelular.Size = New System.Drawing.Size(39, 13)
        Me.lblCelular.TabIndex = 8
        Me.lblCelular.Text = "Celular"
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
        Me.txtTelefonoPropietario.Location = New System.Drawing.Point(63, 97)
        Me.txtTelefonoPropietario.Name = "txtTelefonoPropietario"
        Me.txtTelefonoPropietario.ReadOnly = True
        Me.txtTelefonoPropietario.Size = New System.Drawing.Size(202, 20)
        Me.txtTelefonoPropietario.TabIndex = 7
        Me.txtTelefonoPropietario.TabStop = False
        '
        'lblTelefonoPropietario
        '
        Me.lblTelefonoPropietario.AutoSize = True
        Me.lblTelefonoPropietario.LabelAsoc = Nothing
        Me.lblTelefonoPropietario.Location = New System.Drawing.Point(11, 104)
        Me.lblTelefonoPropietario.Name = "lblTelefonoPropietario"
        Me.lblTelefonoPropietario.Size = New System.Drawing.Size(49, 13)
        Me.lblTelefonoPropietario.TabIndex = 6
        Me.lblTelefonoPropietario.Text = "Telefono"
        '
        'bscNroDocResponsable
        '
        Me.bscNroDocResponsable.AyudaAncho = 608
        Me.bscNroDocResponsable.BindearPropiedadControl = "Text"
        Me.bscNroDocResponsable.BindearPropiedadEntidad = "PersonaResponsable.NroDocPersona"
        Me.bscNroDocResponsable.ColumnasAlineacion = Nothing
        Me.bscNroDocResponsable.ColumnasAncho = Nothing
        Me.bscNroDocResponsable.ColumnasFormato = Nothing
        Me.bscNroDocResponsable.ColumnasOcultas = Nothing
        Me.bscNroDocResponsable.ColumnasTitulos = Nothing
        Me.bscNroDocResponsable.Datos = Nothing
        Me.bscNroDocResponsable.FilaDevuelta = Nothing
        Me.bscNroDocResponsable.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocResponsable.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocResponsable.IsDecimal = False
        Me.bscNroDocResponsable.IsNumber = True
        Me.bscNroDocResponsable.IsPK = False
        Me.bscNroDocResponsable.IsRequired = False
        Me.bscNroDocResponsable.Key = ""
        Me.bscNroDocResponsable.LabelAsoc = Me.lblNroDocPropietario
        Me.bscNroDocResponsable.Location = New System.Drawing.Point(131, 38)
        Me.bscNroDocResponsable.MaxLengh = "32767"
        Me.bscNroDocResponsable.Name = "bscNroDocResponsable"
        Me.bscNroDocResponsable.Permitido = True
        Me.bscNroDocResponsable.Selecciono = True
        Me.bscNroDocResponsable.Size = New System.Drawing.Size(134, 20)
        Me.bscNroDocResponsable.TabIndex = 3
        Me.bscNroDocResponsable.Titulo = Nothing
        '
        'lblNroDocPropietario
        '
        Me.lblNroDocPropietario.AutoSize = True
        Me.lblNroDocPropietario.LabelAsoc = Nothing
        Me.lblNroDocPropietario.Location = New System.Drawing.Point(128, 23)
        Me.lblNroDocPropietario.Name = "lblNroDocPropietario"
        Me.lblNroDocPropietario.Size = New System.Drawing.Size(85, 13)
        Me.lblNroDocPropietario.TabIndex = 2
        Me.lblNroDocPropietario.Text = "Nro. Documento"
        '
        'bscResponsableNombre
        '
        Me.bscResponsableNombre.AyudaAncho = 608
        Me.bscResponsableNombre.BindearPropiedadControl = "Text"
        Me.bscResponsableNombre.BindearPropiedadEntidad = "PersonaResponsable.NombrePersona"
        Me.bscResponsableNombre.ColumnasAlineacion = Nothing
        Me.bscResponsableNombre.ColumnasAncho = Nothing
        Me.bscResponsableNombre.ColumnasFormato = Nothing
        Me.bscResponsableNombre.ColumnasOcultas = Nothing
        Me.bscResponsableNombre.ColumnasTitulos = Nothing
        Me.bscResponsableNombre.Datos = Nothing
        Me.bscResponsableNombre.FilaDevuelta = Nothing
        Me.bscResponsableNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscResponsableNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.bscResponsableNombre.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscResponsableNombre.IsDecimal = False
        Me.bscResponsableNombre.IsNumber = False
        Me.bscResponsableNombre.IsPK = False
        Me.bscResponsableNombre.IsRequired = False
        Me.bscResponsableNombre.Key = ""
        Me.bscResponsableNombre.LabelAsoc = Me.lblNombrePropietario
        Me.bscResponsableNombre.Location = New System.Drawing.Point(63, 70)
        Me.bscResponsableNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscResponsableNombre.MaxLengh = "32767"
        Me.bscResponsableNombre.Name = "bscResponsableNombre"
        Me.bscResponsableNombre.Permitido = True
        Me.bscResponsableNombre.Selecciono = False
        Me.bscResponsableNombre.Size = New System.Drawing.Size(202, 20)
        Me.bscResponsableNombre.TabIndex = 5
        Me.bscResponsableNombre.Titulo = Nothing
        '
        'lblNombrePropietario
        '
        Me.lblNombrePropietario.AutoSize = True
        Me.lblNombrePropietario.LabelAsoc = Nothing
        Me.lblNombrePropietario.Location = New System.Drawing.Point(12, 75)
        Me.lblNombrePropietario.Name = "lblNombrePropietario"
        Me.lblNombrePropietario.Size = New System.Drawing.Size(44, 13)
        Me.lblNombrePropietario.TabIndex = 4
        Me.lblNombrePropietario.Text = "Nombre"
        '
        'cmbTipoDocEmpleado
        '
        Me.cmbTipoDocEmpleado.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocEmpleado.BindearPropiedadEntidad = "PersonaResponsable.TipoDocPersona.TipoDocumento"
        Me.cmbTipoDocEmpleado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocEmpleado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocEmpleado.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocEmpleado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocEmpleado.FormattingEnabled = True
        Me.cmbTipoDocEmpleado.IsPK = False
        Me.cmbTipoDocEmpleado.IsRequired = False
        Me.cmbTipoDocEmpleado.Key = Nothing
        Me.cmbTipoDocEmpleado.LabelAsoc = Me.lblTipoDocPropietario
        Me.cmbTipoDocEmpleado.Location = New System.Drawing.Point(63, 37)
        Me.cmbTipoDocEmpleado.Name = "cmbTipoDocEmpleado"
        Me.cmbTipoDocEmpleado.Size = New System.Drawing.Size(59, 21)
        Me.cmbTipoDocEmpleado.TabIndex = 1
        Me.cmbTipoDocEmpleado.TabStop = False
        '
        'lblTipoDocPropietario
        '
        Me.lblTipoDocPropietario.AutoSize = True
        Me.lblTipoDocPropietario.LabelAsoc = Nothing
        Me.lblTipoDocPropietario.Location = New System.Drawing.Point(6, 40)
        Me.lblTipoDocPropietario.Name = "lblTipoDocPropietario"
        Me.lblTipoDocPropietario.Size = New System.Drawing.Size(54, 13)
        Me.lblTipoDocPropietario.TabIndex = 0
        Me.lblTipoDocPropietario.Text = "Tipo Doc."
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
        Me.txtObservacion.Location = New System.Drawing.Point(237, 473)
        Me.txtObservacion.MaxLength = 200
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(508, 46)
        Me.txtObservacion.TabIndex = 70
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.LabelAsoc = Nothing
        Me.Label4.Location = New System.Drawing.Point(237, 456)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 69
        Me.Label4.Text = "Comentarios"
        '
        'grbSalida
        '
        Me.grbSalida.Controls.Add(Me.chbCaminandoEgreso)
        Me.grbSalida.Controls.Add(Me.dtpFechaVencimientoSeguroEgreso)
        Me.grbSalida.Controls.Add(Me.lblEstadoSeguroEgreso)
        Me.grbSalida.Controls.Add(Me.txtMarcaEgreso)
        Me.grbSalida.Controls.Add(Me.Label6)
        Me.grbSalida.Controls.Add(Me.txtColorEgreso)
        Me.grbSalida.Controls.Add(Me.txtModeloEgreso)
        Me.grbSalida.Controls.Add(Me.Label7)
        Me.grbSalida.Controls.Add(Me.Label8)
        Me.grbSalida.Controls.Add(Me.bscPatenteEgreso)
        Me.grbSalida.Controls.Add(Me.Label9)
        Me.grbSalida.Enabled = False
        Me.grbSalida.Location = New System.Drawing.Point(235, 283)
        Me.grbSalida.Name = "grbSalida"
        Me.grbSalida.Size = New System.Drawing.Size(217, 173)
        Me.grbSalida.TabIndex = 2
        Me.grbSalida.TabStop = False
        Me.grbSalida.Text = "Datos de Salida"
        '
        'chbCaminandoEgreso
        '
        Me.chbCaminandoEgreso.AutoSize = True
        Me.chbCaminandoEgreso.BindearPropiedadControl = "Checked"
        Me.chbCaminandoEgreso.BindearPropiedadEntidad = "CaminandoEgreso"
        Me.chbCaminandoEgreso.Checked = True
        Me.chbCaminandoEgreso.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbCaminandoEgreso.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCaminandoEgreso.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCaminandoEgreso.IsPK = False
        Me.chbCaminandoEgreso.IsRequired = False
        Me.chbCaminandoEgreso.Key = Nothing
        Me.chbCaminandoEgreso.LabelAsoc = Nothing
        Me.chbCaminandoEgreso.Location = New System.Drawing.Point(58, 19)
        Me.chbCaminandoEgreso.Name = "chbCaminandoEgreso"
        Me.chbCaminandoEgreso.Size = New System.Drawing.Size(79, 17)
        Me.chbCaminandoEgreso.TabIndex = 71
        Me.chbCaminandoEgreso.Text = "Caminando"
        Me.chbCaminandoEgreso.UseVisualStyleBackColor = True
        '
        'dtpFechaVencimientoSeguroEgreso
        '
        Me.dtpFechaVencimientoSeguroEgreso.BindearPropiedadControl = "Value"
        Me.dtpFechaVencimientoSeguroEgreso.BindearPropiedadEntidad = ""
        Me.dtpFechaVencimientoSeguroEgreso.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVencimientoSeguroEgreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaVencimientoSeguroEgreso.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVencimientoSeguroEgreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVencimientoSeguroEgreso.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVencimientoSeguroEgreso.IsPK = False
        Me.dtpFechaVencimientoSeguroEgreso.IsRequired = False
        Me.dtpFechaVencimientoSeguroEgreso.Key = ""
        Me.dtpFechaVencimientoSeguroEgreso.LabelAsoc = Nothing
        Me.dtpFechaVencimientoSeguroEgreso.Location = New System.Drawing.Point(117, 142)
        Me.dtpFechaVencimientoSeguroEgreso.Name = "dtpFechaVencimientoSeguroEgreso"
        Me.dtpFechaVencimientoSeguroEgreso.Size = New System.Drawing.Size(84, 20)
        Me.dtpFechaVencimientoSeguroEgreso.TabIndex = 4
        '
        'lblEstadoSeguroEgreso
        '
        Me.lblEstadoSeguroEgreso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEstadoSeguroEgreso.Location = New System.Drawing.Point(11, 139)
        Me.lblEstadoSeguroEgreso.Name = "lblEstadoSeguroEgreso"
        Me.lblEstadoSeguroEgreso.Size = New System.Drawing.Size(100, 23)
        Me.lblEstadoSeguroEgreso.TabIndex = 10
        Me.lblEstadoSeguroEgreso.Text = "Vto Seguro"
        Me.lblEstadoSeguroEgreso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMarcaEgreso
        '
        Me.txtMarcaEgreso.BindearPropiedadControl = ""
        Me.txtMarcaEgreso.BindearPropiedadEntidad = ""
        Me.txtMarcaEgreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarcaEgreso.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMarcaEgreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMarcaEgreso.Formato = ""
        Me.txtMarcaEgreso.IsDecimal = False
        Me.txtMarcaEgreso.IsNumber = False
        Me.txtMarcaEgreso.IsPK = False
        Me.txtMarcaEgreso.IsRequired = False
        Me.txtMarcaEgreso.Key = ""
        Me.txtMarcaEgreso.LabelAsoc = Me.Label6
        Me.txtMarcaEgreso.Location = New System.Drawing.Point(61, 90)
        Me.txtMarcaEgreso.Name = "txtMarcaEgreso"
        Me.txtMarcaEgreso.ReadOnly = True
        Me.txtMarcaEgreso.Size = New System.Drawing.Size(140, 20)
        Me.txtMarcaEgreso.TabIndex = 2
        Me.txtMarcaEgreso.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.LabelAsoc = Nothing
        Me.Label6.Location = New System.Drawing.Point(11, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Marca"
        '
        'txtColorEgreso
        '
        Me.txtColorEgreso.BindearPropiedadControl = ""
        Me.txtColorEgreso.BindearPropiedadEntidad = ""
        Me.txtColorEgreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColorEgreso.ForeColorFocus = System.Drawing.Color.Red
        Me.txtColorEgreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtColorEgreso.Formato = ""
        Me.txtColorEgreso.IsDecimal = False
        Me.txtColorEgreso.IsNumber = False
        Me.txtColorEgreso.IsPK = False
        Me.txtColorEgreso.IsRequired = False
        Me.txtColorEgreso.Key = ""
        Me.txtColorEgreso.LabelAsoc = Me.Label7
        Me.txtColorEgreso.Location = New System.Drawing.Point(61, 114)
        Me.txtColorEgreso.Name = "txtColorEgreso"
        Me.txtColorEgreso.ReadOnly = True
        Me.txtColorEgreso.Size = New System.Drawing.Size(140, 20)
        Me.txtColorEgreso.TabIndex = 3
        Me.txtColorEgreso.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.LabelAsoc = Nothing
        Me.Label7.Location = New System.Drawing.Point(11, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Color"
        '
        'txtModeloEgreso
        '
        Me.txtModeloEgreso.BindearPropiedadControl = ""
        Me.txtModeloEgreso.BindearPropiedadEntidad = ""
        Me.txtModeloEgreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModeloEgreso.ForeColorFocus = System.Drawing.Color.Red
        Me.txtModeloEgreso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtModeloEgreso.Formato = ""
        Me.txtModeloEgreso.IsDecimal = False
        Me.txtModeloEgreso.IsNumber = False
        Me.txtModeloEgreso.IsPK = False
        Me.txtModeloEgreso.IsRequired = False
        Me.txtModeloEgreso.Key = ""
        Me.txtModeloEgreso.LabelAsoc = Me.Label8
        Me.txtModeloEgreso.Location = New System.Drawing.Point(61, 66)
        Me.txtModeloEgreso.Name = "txtModeloEgreso"
        Me.txtModeloEgreso.ReadOnly = True
        Me.txtModeloEgreso.Size = New System.Drawing.Size(139, 20)
        Me.txtModeloEgreso.TabIndex = 1
        Me.txtModeloEgreso.TabStop = False
        '
        'bscPatenteEgreso
        '
        Me.bscPatenteEgreso.AyudaAncho = 608
        Me.bscPatenteEgreso.BindearPropiedadControl = "Text"
        Me.bscPatenteEgreso.BindearPropiedadEntidad = "PatenteVehiculoEgreso"
        Me.bscPatenteEgreso.ColumnasAlineacion = Nothing
        Me.bscPatenteEgreso.ColumnasAncho = Nothing
        Me.bscPatenteEgreso.ColumnasFormato = Nothing
        Me.bscPatenteEgreso.ColumnasOcultas = Nothing
        Me.bscPatenteEgreso.ColumnasTitulos = Nothing
        Me.bscPatenteEgreso.Datos = Nothing
        Me.bscPatenteEgreso.FilaDevuelta = Nothing
        Me.bscPatenteEgreso.ForeColorFocus = System.Drawing.Color.Red
        Me.bscPatenteEgreso.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscPatenteEgreso.IsDecimal = False
        Me.bscPatenteEgreso.IsNumber = False
        Me.bscPatenteEgreso.IsPK = False
        Me.bscPatenteEgreso.IsRequired = False
        Me.bscPatenteEgreso.Key = ""
        Me.bscPatenteEgreso.LabelAsoc = Me.Label9
        Me.bscPatenteEgreso.Location = New System.Drawing.Point(61, 40)
        Me.bscPatenteEgreso.MaxLengh = "32767"
        Me.bscPatenteEgreso.Name = "bscPatenteEgreso"
        Me.bscPatenteEgreso.Permitido = True
        Me.bscPatenteEgreso.Selecciono = False
        Me.bscPatenteEgreso.Size = New System.Drawing.Size(139, 20)
        Me.bscPatenteEgreso.TabIndex = 0
        Me.bscPatenteEgreso.Titulo = Nothing
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.LabelAsoc = Nothing
        Me.Label9.Location = New System.Drawing.Point(11, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Patente"
        '
        'ugDetalle
        '
        Me.ugDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugDetalle.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 83
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 113
        UltraGridColumn3.Header.Caption = "Documento"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 210
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn4.Width = 97
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn5.Width = 109
        UltraGridColumn6.Header.Caption = "Proveedor"
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn6.Width = 92
        UltraGridColumn7.Format = ""
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn7.Width = 102
        Appearance4.TextHAlignAsString = "Center"
        UltraGridColumn8.CellAppearance = Appearance4
        UltraGridColumn8.Format = "dd/MM/yyyy "
        UltraGridColumn8.Header.Caption = "Validez Desde"
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn8.Width = 85
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.TextHAlignAsString = "Center"
        UltraGridColumn9.CellAppearance = Appearance5
        UltraGridColumn9.Format = "dd/MM/yyyy "
        UltraGridColumn9.Header.Caption = "Vencimiento"
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Width = 75
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.Width = 172
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.Hidden = True
        UltraGridColumn11.Width = 116
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11})
        Me.ugDetalle.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugDetalle.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.GroupByBox.Appearance = Appearance6
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.ugDetalle.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugDetalle.DisplayLayout.GroupByBox.Prompt = "Arrastre un título de columna aquí para agrupar."
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Control
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugDetalle.DisplayLayout.GroupByBox.PromptAppearance = Appearance8
        Me.ugDetalle.DisplayLayout.MaxColScrollRegions = 1
        Me.ugDetalle.DisplayLayout.MaxRowScrollRegions = 1
        Me.ugDetalle.DisplayLayout.Override.ActiveAppearancesEnabled = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugDetalle.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugDetalle.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.ugDetalle.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.ugDetalle.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugDetalle.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugDetalle.DisplayLayout.Override.CellAppearance = Appearance10
        Me.ugDetalle.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugDetalle.DisplayLayout.Override.CellPadding = 0
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.ugDetalle.DisplayLayout.Override.GroupByRowAppearance = Appearance3
        Appearance13.TextHAlignAsString = "Left"
        Me.ugDetalle.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.ugDetalle.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugDetalle.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.ugDetalle.DisplayLayout.Override.RowAppearance = Appearance2
        Me.ugDetalle.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ugDetalle.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugDetalle.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.ugDetalle.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugDetalle.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugDetalle.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugDetalle.Location = New System.Drawing.Point(564, 99)
        Me.ugDetalle.Name = "ugDetalle"
        Me.ugDetalle.Size = New System.Drawing.Size(409, 175)
        Me.ugDetalle.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.LabelAsoc = Nothing
        Me.Label3.Location = New System.Drawing.Point(48, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Tip. Doc."
        '
        'cmbTipoDocPersona
        '
        Me.cmbTipoDocPersona.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocPersona.BindearPropiedadEntidad = "TipoDocPersona"
        Me.cmbTipoDocPersona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocPersona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocPersona.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocPersona.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocPersona.FormattingEnabled = True
        Me.cmbTipoDocPersona.IsPK = False
        Me.cmbTipoDocPersona.IsRequired = False
        Me.cmbTipoDocPersona.Key = Nothing
        Me.cmbTipoDocPersona.LabelAsoc = Me.Label3
        Me.cmbTipoDocPersona.Location = New System.Drawing.Point(50, 33)
        Me.cmbTipoDocPersona.Name = "cmbTipoDocPersona"
        Me.cmbTipoDocPersona.Size = New System.Drawing.Size(55, 21)
        Me.cmbTipoDocPersona.TabIndex = 5
        Me.cmbTipoDocPersona.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.LabelAsoc = Nothing
        Me.Label2.Location = New System.Drawing.Point(103, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 1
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
        Me.bscPersonaNombre.Location = New System.Drawing.Point(224, 33)
        Me.bscPersonaNombre.Margin = New System.Windows.Forms.Padding(4)
        Me.bscPersonaNombre.MaxLengh = "32767"
        Me.bscPersonaNombre.Name = "bscPersonaNombre"
        Me.bscPersonaNombre.Permitido = True
        Me.bscPersonaNombre.Selecciono = False
        Me.bscPersonaNombre.Size = New System.Drawing.Size(299, 20)
        Me.bscPersonaNombre.TabIndex = 2
        Me.bscPersonaNombre.Titulo = Nothing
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
        Me.bscNroDocPersona.Location = New System.Drawing.Point(109, 33)
        Me.bscNroDocPersona.MaxLengh = "32767"
        Me.bscNroDocPersona.Name = "bscNroDocPersona"
        Me.bscNroDocPersona.Permitido = True
        Me.bscNroDocPersona.Selecciono = True
        Me.bscNroDocPersona.Size = New System.Drawing.Size(112, 20)
        Me.bscNroDocPersona.TabIndex = 0
        Me.bscNroDocPersona.Titulo = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(222, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Nombre"
        '
        'txtTipoAcceso
        '
        Me.txtTipoAcceso.BindearPropiedadControl = ""
        Me.txtTipoAcceso.BindearPropiedadEntidad = ""
        Me.txtTipoAcceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoAcceso.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTipoAcceso.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTipoAcceso.Formato = ""
        Me.txtTipoAcceso.IsDecimal = False
        Me.txtTipoAcceso.IsNumber = False
        Me.txtTipoAcceso.IsPK = False
        Me.txtTipoAcceso.IsRequired = False
        Me.txtTipoAcceso.Key = ""
        Me.txtTipoAcceso.LabelAsoc = Me.Label8
        Me.txtTipoAcceso.Location = New System.Drawing.Point(51, 81)
        Me.txtTipoAcceso.Name = "txtTipoAcceso"
        Me.txtTipoAcceso.ReadOnly = True
        Me.txtTipoAcceso.Size = New System.Drawing.Size(172, 20)
        Me.txtTipoAcceso.TabIndex = 7
        Me.txtTipoAcceso.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.LabelAsoc = Nothing
        Me.Label10.Location = New System.Drawing.Point(52, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Acceso"
        '
        'grbProveedor
        '
        Me.grbProveedor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbProveedor.Controls.Add(Me.bscNroDocProv)
        Me.grbProveedor.Controls.Add(Me.bscProveedor)
        Me.grbProveedor.Controls.Add(Me.lblNroDocProveedor)
        Me.grbProveedor.Controls.Add(Me.cmbTipoDocProv)
        Me.grbProveedor.Controls.Add(Me.lblTipoDocProveedor)
        Me.grbProveedor.Controls.Add(Me.lblNombreProveedor)
        Me.grbProveedor.Enabled = False
        Me.grbProveedor.Location = New System.Drawing.Point(46, 109)
        Me.grbProveedor.Name = "grbProveedor"
        Me.grbProveedor.Size = New System.Drawing.Size(484, 59)
        Me.grbProveedor.TabIndex = 11
        Me.grbProveedor.TabStop = False
        Me.grbProveedor.Text = "Proveedor"
        '
        'bscNroDocProv
        '
        Me.bscNroDocProv.AyudaAncho = 608
        Me.bscNroDocProv.BindearPropiedadControl = ""
        Me.bscNroDocProv.BindearPropiedadEntidad = ""
        Me.bscNroDocProv.ColumnasAlineacion = Nothing
        Me.bscNroDocProv.ColumnasAncho = Nothing
        Me.bscNroDocProv.ColumnasFormato = Nothing
        Me.bscNroDocProv.ColumnasOcultas = Nothing
        Me.bscNroDocProv.ColumnasTitulos = Nothing
        Me.bscNroDocProv.Datos = Nothing
        Me.bscNroDocProv.FilaDevuelta = Nothing
        Me.bscNroDocProv.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocProv.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocProv.IsDecimal = False
        Me.bscNroDocProv.IsNumber = True
        Me.bscNroDocProv.IsPK = False
        Me.bscNroDocProv.IsRequired = False
        Me.bscNroDocProv.Key = ""
        Me.bscNroDocProv.LabelAsoc = Me.lblNroDocProveedor
        Me.bscNroDocProv.Location = New System.Drawing.Point(93, 33)
        Me.bscNroDocProv.MaxLengh = "32767"
        Me.bscNroDocProv.Name = "bscNroDocProv"
        Me.bscNroDocProv.Permitido = True
        Me.bscNroDocProv.Selecciono = False
        Me.bscNroDocProv.Size = New System.Drawing.Size(116, 20)
        Me.bscNroDocProv.TabIndex = 0
        Me.bscNroDocProv.Titulo = Nothing
        '
        'lblNroDocProveedor
        '
        Me.lblNroDocProveedor.AutoSize = True
        Me.lblNroDocProveedor.LabelAsoc = Nothing
        Me.lblNroDocProveedor.Location = New System.Drawing.Point(92, 18)
        Me.lblNroDocProveedor.Name = "lblNroDocProveedor"
        Me.lblNroDocProveedor.Size = New System.Drawing.Size(53, 13)
        Me.lblNroDocProveedor.TabIndex = 1
        Me.lblNroDocProveedor.Text = "Nro. Doc."
        '
        'bscProveedor
        '
        Me.bscProveedor.AyudaAncho = 608
        Me.bscProveedor.BindearPropiedadControl = ""
        Me.bscProveedor.BindearPropiedadEntidad = ""
        Me.bscProveedor.ColumnasAlineacion = Nothing
        Me.bscProveedor.ColumnasAncho = Nothing
        Me.bscProveedor.ColumnasFormato = Nothing
        Me.bscProveedor.ColumnasOcultas = Nothing
        Me.bscProveedor.ColumnasTitulos = Nothing
        Me.bscProveedor.Datos = Nothing
        Me.bscProveedor.FilaDevuelta = Nothing
        Me.bscProveedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscProveedor.ForeColorFocus = System.Drawing.Color.Red
        Me.bscProveedor.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscProveedor.IsDecimal = False
        Me.bscProveedor.IsNumber = False
        Me.bscProveedor.IsPK = False
        Me.bscProveedor.IsRequired = False
        Me.bscProveedor.Key = ""
        Me.bscProveedor.LabelAsoc = Me.lblNombreProveedor
        Me.bscProveedor.Location = New System.Drawing.Point(213, 33)
        Me.bscProveedor.Margin = New System.Windows.Forms.Padding(4)
        Me.bscProveedor.MaxLengh = "32767"
        Me.bscProveedor.Name = "bscProveedor"
        Me.bscProveedor.Permitido = True
        Me.bscProveedor.Selecciono = False
        Me.bscProveedor.Size = New System.Drawing.Size(264, 20)
        Me.bscProveedor.TabIndex = 2
        Me.bscProveedor.Titulo = Nothing
        '
        'lblNombreProveedor
        '
        Me.lblNombreProveedor.AutoSize = True
        Me.lblNombreProveedor.LabelAsoc = Nothing
        Me.lblNombreProveedor.Location = New System.Drawing.Point(212, 18)
        Me.lblNombreProveedor.Name = "lblNombreProveedor"
        Me.lblNombreProveedor.Size = New System.Drawing.Size(44, 13)
        Me.lblNombreProveedor.TabIndex = 3
        Me.lblNombreProveedor.Text = "Nombre"
        '
        'cmbTipoDocProv
        '
        Me.cmbTipoDocProv.BindearPropiedadControl = ""
        Me.cmbTipoDocProv.BindearPropiedadEntidad = ""
        Me.cmbTipoDocProv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocProv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocProv.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocProv.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocProv.FormattingEnabled = True
        Me.cmbTipoDocProv.IsPK = False
        Me.cmbTipoDocProv.IsRequired = False
        Me.cmbTipoDocProv.Key = Nothing
        Me.cmbTipoDocProv.LabelAsoc = Me.lblTipoDocProveedor
        Me.cmbTipoDocProv.Location = New System.Drawing.Point(8, 32)
        Me.cmbTipoDocProv.Name = "cmbTipoDocProv"
        Me.cmbTipoDocProv.Size = New System.Drawing.Size(81, 21)
        Me.cmbTipoDocProv.TabIndex = 4
        Me.cmbTipoDocProv.TabStop = False
        '
        'lblTipoDocProveedor
        '
        Me.lblTipoDocProveedor.AutoSize = True
        Me.lblTipoDocProveedor.LabelAsoc = Nothing
        Me.lblTipoDocProveedor.Location = New System.Drawing.Point(6, 17)
        Me.lblTipoDocProveedor.Name = "lblTipoDocProveedor"
        Me.lblTipoDocProveedor.Size = New System.Drawing.Size(51, 13)
        Me.lblTipoDocProveedor.TabIndex = 5
        Me.lblTipoDocProveedor.Text = "Tip. Doc."
        '
        'cmbAreasComunes
        '
        Me.cmbAreasComunes.BindearPropiedadControl = "SelectedValue"
        Me.cmbAreasComunes.BindearPropiedadEntidad = "IdAreaComun"
        Me.cmbAreasComunes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAreasComunes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAreasComunes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbAreasComunes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbAreasComunes.FormattingEnabled = True
        Me.cmbAreasComunes.IsPK = False
        Me.cmbAreasComunes.IsRequired = True
        Me.cmbAreasComunes.Key = Nothing
        Me.cmbAreasComunes.LabelAsoc = Me.Label5
        Me.cmbAreasComunes.Location = New System.Drawing.Point(229, 81)
        Me.cmbAreasComunes.Name = "cmbAreasComunes"
        Me.cmbAreasComunes.Size = New System.Drawing.Size(164, 21)
        Me.cmbAreasComunes.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.LabelAsoc = Nothing
        Me.Label5.Location = New System.Drawing.Point(226, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Sector"
        '
        'btnRefrescar
        '
        Me.btnRefrescar.Image = My.Resources.Resources.refresh_24
        Me.btnRefrescar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRefrescar.Location = New System.Drawing.Point(13, 24)
        Me.btnRefrescar.Name = "btnRefrescar"
        Me.btnRefrescar.Size = New System.Drawing.Size(31, 31)
        Me.btnRefrescar.TabIndex = 4
        Me.btnRefrescar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnRefrescar.UseVisualStyleBackColor = True
        '
        'dtpFechaVtoInduccSeguridad
        '
        Me.dtpFechaVtoInduccSeguridad.BindearPropiedadControl = ""
        Me.dtpFechaVtoInduccSeguridad.BindearPropiedadEntidad = ""
        Me.dtpFechaVtoInduccSeguridad.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVtoInduccSeguridad.Enabled = False
        Me.dtpFechaVtoInduccSeguridad.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVtoInduccSeguridad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVtoInduccSeguridad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVtoInduccSeguridad.IsPK = False
        Me.dtpFechaVtoInduccSeguridad.IsRequired = True
        Me.dtpFechaVtoInduccSeguridad.Key = ""
        Me.dtpFechaVtoInduccSeguridad.LabelAsoc = Nothing
        Me.dtpFechaVtoInduccSeguridad.Location = New System.Drawing.Point(427, 85)
        Me.dtpFechaVtoInduccSeguridad.Name = "dtpFechaVtoInduccSeguridad"
        Me.dtpFechaVtoInduccSeguridad.Size = New System.Drawing.Size(89, 20)
        Me.dtpFechaVtoInduccSeguridad.TabIndex = 41
        Me.dtpFechaVtoInduccSeguridad.Visible = False
        '
        'grbDatosPersona
        '
        Me.grbDatosPersona.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbDatosPersona.Controls.Add(Me.lblFechaVtoInduccSeguridad)
        Me.grbDatosPersona.Controls.Add(Me.dtpFechaVtoInduccSeguridad)
        Me.grbDatosPersona.Controls.Add(Me.Label5)
        Me.grbDatosPersona.Controls.Add(Me.btnRefrescar)
        Me.grbDatosPersona.Controls.Add(Me.cmbAreasComunes)
        Me.grbDatosPersona.Controls.Add(Me.grbProveedor)
        Me.grbDatosPersona.Controls.Add(Me.Label10)
        Me.grbDatosPersona.Controls.Add(Me.txtTipoAcceso)
        Me.grbDatosPersona.Controls.Add(Me.Label1)
        Me.grbDatosPersona.Controls.Add(Me.bscNroDocPersona)
        Me.grbDatosPersona.Controls.Add(Me.bscPersonaNombre)
        Me.grbDatosPersona.Controls.Add(Me.Label2)
        Me.grbDatosPersona.Controls.Add(Me.cmbTipoDocPersona)
        Me.grbDatosPersona.Controls.Add(Me.Label3)
        Me.grbDatosPersona.Location = New System.Drawing.Point(12, 93)
        Me.grbDatosPersona.Name = "grbDatosPersona"
        Me.grbDatosPersona.Size = New System.Drawing.Size(546, 179)
        Me.grbDatosPersona.TabIndex = 0
        Me.grbDatosPersona.TabStop = False
        Me.grbDatosPersona.Text = "Persona"
        '
        'lblFechaVtoInduccSeguridad
        '
        Me.lblFechaVtoInduccSeguridad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFechaVtoInduccSeguridad.Location = New System.Drawing.Point(402, 61)
        Me.lblFechaVtoInduccSeguridad.Name = "lblFechaVtoInduccSeguridad"
        Me.lblFechaVtoInduccSeguridad.Size = New System.Drawing.Size(138, 23)
        Me.lblFechaVtoInduccSeguridad.TabIndex = 77
        Me.lblFechaVtoInduccSeguridad.Text = "Vto. Inducción Seguridad"
        Me.lblFechaVtoInduccSeguridad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFechaVtoInduccSeguridad.Visible = False
        '
        'pcbFoto
        '
        Me.pcbFoto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pcbFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pcbFoto.Location = New System.Drawing.Point(759, 289)
        Me.pcbFoto.Name = "pcbFoto"
        Me.pcbFoto.Size = New System.Drawing.Size(204, 191)
        Me.pcbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcbFoto.TabIndex = 79
        Me.pcbFoto.TabStop = False
        '
        'AdminIngresoEgreso
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Nothing
        Me.ClientSize = New System.Drawing.Size(980, 531)
        Me.Controls.Add(Me.pcbFoto)
        Me.Controls.Add(Me.ugDetalle)
        Me.Controls.Add(Me.grbSalida)
        Me.Controls.Add(Me.btnAccesoPermitido)
        Me.Controls.Add(Me.txtObservacion)
        Me.Controls.Add(Me.rtbDatos)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.grbDatosPersona)
        Me.Controls.Add(Me.dtpFechaHoraIngreso)
        Me.Controls.Add(Me.lblFechaIngreso)
        Me.Controls.Add(Me.grbDatosVehiculo)
        Me.Controls.Add(Me.btnAccesoDenegado)
        Me.Controls.Add(Me.grbResponsable)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AdminIngresoEgreso"
        Me.Text = "Ingreso y Egreso a la planta"
        Me.Controls.SetChildIndex(Me.tstBarra, 0)
        Me.Controls.SetChildIndex(Me.grbResponsable, 0)
        Me.Controls.SetChildIndex(Me.btnAccesoDenegado, 0)
        Me.Controls.SetChildIndex(Me.grbDatosVehiculo, 0)
        Me.Controls.SetChildIndex(Me.lblFechaIngreso, 0)
        Me.Controls.SetChildIndex(Me.dtpFechaHoraIngreso, 0)
        Me.Controls.SetChildIndex(Me.grbDatosPersona, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.rtbDatos, 0)
        Me.Controls.SetChildIndex(Me.txtObservacion, 0)
        Me.Controls.SetChildIndex(Me.btnAccesoPermitido, 0)
        Me.Controls.SetChildIndex(Me.grbSalida, 0)
        Me.Controls.SetChildIndex(Me.ugDetalle, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.pcbFoto, 0)
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.grbDatosVehiculo.ResumeLayout(False)
        Me.grbDatosVehiculo.PerformLayout()
        Me.grbResponsable.ResumeLayout(False)
        Me.grbResponsable.PerformLayout()
        Me.grbSalida.ResumeLayout(False)
        Me.grbSalida.PerformLayout()
        CType(Me.ugDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbProveedor.ResumeLayout(False)
        Me.grbProveedor.PerformLayout()
        Me.grbDatosPersona.ResumeLayout(False)
        Me.grbDatosPersona.PerformLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
