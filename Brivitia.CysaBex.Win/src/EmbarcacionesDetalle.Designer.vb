Partial Class EmbarcacionesDetalle
    Inherits Brivitia.CysaBex.Win.BaseDetalle

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmbarcacionesDetalle))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ultraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmbarcacion")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdTipoVencimientoEmbarcacion")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreTipoVencimientoEmbarcacion")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaVencimiento")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pagado")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdUsuarioPagado")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaPagado")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txtNombre = New Brivitia.Controles.TextBox
        Me.lblNombre = New Brivitia.Controles.Label
        Me.imgIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.grbClave = New System.Windows.Forms.GroupBox
        Me.chbBotadoRestringidoPrefectura = New Brivitia.Controles.CheckBox
        Me.chbActivo = New Brivitia.Controles.CheckBox
        Me.lblCodigoEmbarcacion = New Brivitia.Controles.Label
        Me.txtCodigoEmbarcacion = New Brivitia.Controles.TextBox
        Me.txtSituacion = New Brivitia.Controles.TextBox
        Me.lblSituacion = New Brivitia.Controles.Label
        Me.txtEstado = New Brivitia.Controles.TextBox
        Me.lblEstado = New Brivitia.Controles.Label
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog
        Me.tbcDetalle = New System.Windows.Forms.TabControl
        Me.tbpDatos = New System.Windows.Forms.TabPage
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.tsbImprimirCredencial = New System.Windows.Forms.ToolStripButton
        Me.grbUbicacion = New System.Windows.Forms.GroupBox
        Me.dtpPeriodoContratoHasta = New Brivitia.Controles.DateTimePicker
        Me.lblHasta = New Brivitia.Controles.Label
        Me.dtpPeriodoContratoDesde = New Brivitia.Controles.DateTimePicker
        Me.lblDesde = New Brivitia.Controles.Label
        Me.chkPeriodoContrato = New Brivitia.Controles.CheckBox
        Me.Label1 = New Brivitia.Controles.Label
        Me.txtValorTotalDolares = New Brivitia.Controles.TextBox
        Me.lblFechaMatTramite = New Brivitia.Controles.Label
        Me.dtpFechaMatTramite = New Brivitia.Controles.DateTimePicker
        Me.cmbNaves = New Brivitia.Controles.ComboBox
        Me.lblNave = New Brivitia.Controles.Label
        Me.dtpPeriodoHastaDescExtra = New Brivitia.Controles.DateTimePicker
        Me.lblPeriodoHastaDescExtra = New Brivitia.Controles.Label
        Me.dtpPeriodoDesdeDescExtra = New Brivitia.Controles.DateTimePicker
        Me.lblPeriodoDesdeDescExtra = New Brivitia.Controles.Label
        Me.txtPorcDescExtra = New Brivitia.Controles.TextBox
        Me.lblPorcDescExtra = New Brivitia.Controles.Label
        Me.lnkMatricula = New Brivitia.Controles.LinkLabel
        Me.dtpPeriodoHastaImpAlq = New Brivitia.Controles.DateTimePicker
        Me.lblPeriodoHastaImpAlq = New Brivitia.Controles.Label
        Me.dtpPeriodoDesdeImpAlq = New Brivitia.Controles.DateTimePicker
        Me.lblPeriodoDesdeImpAlq = New Brivitia.Controles.Label
        Me.txtImporteAlquiler = New Brivitia.Controles.TextBox
        Me.lblImporteAlquiler = New Brivitia.Controles.Label
        Me.dtpFechaRetiro = New Brivitia.Controles.DateTimePicker
        Me.lblFechaRetiro = New Brivitia.Controles.Label
        Me.dtpPeriodoHastaDescExpensas = New Brivitia.Controles.DateTimePicker
        Me.lblPeriodoHastaDescExpensas = New Brivitia.Controles.Label
        Me.dtpPeriodoDesdeDescExpensas = New Brivitia.Controles.DateTimePicker
        Me.lblPeriodoDesdeDescExpensas = New Brivitia.Controles.Label
        Me.txtPorcDescExpensa = New Brivitia.Controles.TextBox
        Me.lblPorcDescExpensa = New Brivitia.Controles.Label
        Me.txtAlturaTotal = New Brivitia.Controles.TextBox
        Me.lblAlturaTotal = New Brivitia.Controles.Label
        Me.dtpFechaRecepcion = New Brivitia.Controles.DateTimePicker
        Me.lblFechaRecepcion = New Brivitia.Controles.Label
        Me.dtpPeriodoHastaDescAlquiler = New Brivitia.Controles.DateTimePicker
        Me.lblPeriodoHastaDescAlquiler = New Brivitia.Controles.Label
        Me.dtpPeriodoDesdeDescAlquiler = New Brivitia.Controles.DateTimePicker
        Me.lblPeriodoDesdeDescAlquiler = New Brivitia.Controles.Label
        Me.txtPorcDescAlquiler = New Brivitia.Controles.TextBox
        Me.lblPorcDescAlquiler = New Brivitia.Controles.Label
        Me.lblImporteAdicionalAlturaTotal = New Brivitia.Controles.Label
        Me.txtImporteAdicionalAlturaTotal = New Brivitia.Controles.TextBox
        Me.lblImporteAdicionalEslora = New Brivitia.Controles.Label
        Me.txtImporteAdicionalEslora = New Brivitia.Controles.TextBox
        Me.cmbCategoriasEmbarcaciones = New Brivitia.Controles.ComboBox
        Me.lblCategoriasEmbarcaciones = New Brivitia.Controles.Label
        Me.bscCama = New Brivitia.Controles.Buscador2
        Me.lblCama = New Brivitia.Controles.Label
        Me.lblKilosEnSeco = New Brivitia.Controles.Label
        Me.txtKilosEnSeco = New Brivitia.Controles.TextBox
        Me.chbUtilizaCamaDeCortesia = New Brivitia.Controles.CheckBox
        Me.txtNroMatricula = New Brivitia.Controles.TextBox
        Me.lblMatriculaEmbarcacion = New Brivitia.Controles.Label
        Me.cmbTipoMatricula = New Brivitia.Controles.ComboBox
        Me.chbMantenimiento = New Brivitia.Controles.CheckBox
        Me.dtpFechaAlta = New Brivitia.Controles.DateTimePicker
        Me.lblFechaAlta = New Brivitia.Controles.Label
        Me.lnkModeloEmbarcacion = New Brivitia.Controles.LinkLabel
        Me.lnkMarcaEmbarcacion = New Brivitia.Controles.LinkLabel
        Me.lblPuntal = New Brivitia.Controles.Label
        Me.txtPuntal = New Brivitia.Controles.TextBox
        Me.lblManga = New Brivitia.Controles.Label
        Me.txtManga = New Brivitia.Controles.TextBox
        Me.lblVolumen = New Brivitia.Controles.Label
        Me.lblSuperficie = New Brivitia.Controles.Label
        Me.lblEslora = New Brivitia.Controles.Label
        Me.txtVolumen = New Brivitia.Controles.TextBox
        Me.txtSuperficie = New Brivitia.Controles.TextBox
        Me.txtEslora = New Brivitia.Controles.TextBox
        Me.lblAnio = New Brivitia.Controles.Label
        Me.txtAnio = New Brivitia.Controles.TextBox
        Me.lblColor = New Brivitia.Controles.Label
        Me.txtColor = New Brivitia.Controles.TextBox
        Me.cmbMarcasEmbarcaciones = New Brivitia.Controles.ComboBox
        Me.lblMarcaEmbarcacion = New Brivitia.Controles.Label
        Me.cmbModelosEmbarcaciones = New Brivitia.Controles.ComboBox
        Me.lblModeloEmbarcacion = New Brivitia.Controles.Label
        Me.txtMatricula = New Brivitia.Controles.TextBox
        Me.txtNumeroSerieCasco = New Brivitia.Controles.TextBox
        Me.lblNumeroSerieCasco = New Brivitia.Controles.Label
        Me.tbpVencimientos = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmbCotizSeguroMoneda = New Brivitia.Controles.ComboBox
        Me.txtCotizTotal = New Brivitia.Controles.TextBox
        Me.lblCotizTotal = New Brivitia.Controles.Label
        Me.txtCotizOtros = New Brivitia.Controles.TextBox
        Me.LblCotizOtros = New Brivitia.Controles.Label
        Me.txtCotizMotor = New Brivitia.Controles.TextBox
        Me.lblCotizMotor = New Brivitia.Controles.Label
        Me.txtCotizCasco = New Brivitia.Controles.TextBox
        Me.lblCotizCasco = New Brivitia.Controles.Label
        Me.cmbImporteAseguradoMoneda = New Brivitia.Controles.ComboBox
        Me.lblMontoAsegurado = New Brivitia.Controles.Label
        Me.txtMontoAsegurado = New Brivitia.Controles.TextBox
        Me.ugVencimientos = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblFechaVtoElemSeguridad = New Brivitia.Controles.Label
        Me.lblFechaVtoPoliza = New Brivitia.Controles.Label
        Me.txtDatosSeguro = New Brivitia.Controles.TextBox
        Me.lblDatosSeguro = New Brivitia.Controles.Label
        Me.dtpFechaVtoElemSeguridad = New Brivitia.Controles.DateTimePicker
        Me.dtpFechaVtoPoliza = New Brivitia.Controles.DateTimePicker
        Me.tbpMotores = New System.Windows.Forms.TabPage
        Me.dgvMotores = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tspMenuMotor = New System.Windows.Forms.ToolStrip
        Me.tsbAgregarMotor = New System.Windows.Forms.ToolStripButton
        Me.tsbEliminarMotor = New System.Windows.Forms.ToolStripButton
        Me.tsbPrincipal = New System.Windows.Forms.ToolStripButton
        Me.tbpFotos = New System.Windows.Forms.TabPage
        Me.tspMenuFotos = New System.Windows.Forms.ToolStrip
        Me.tsbAgregarImagen = New System.Windows.Forms.ToolStripButton
        Me.tsbEliminarFoto = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDescargar = New System.Windows.Forms.ToolStripButton
        Me.ulvFotos = New Infragistics.Win.UltraWinListView.UltraListView
        Me.tbpCamas = New System.Windows.Forms.TabPage
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsbAgregarCama = New System.Windows.Forms.ToolStripButton
        Me.tsbEliminarCama = New System.Windows.Forms.ToolStripButton
        Me.dgvCamas = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tbpOtros = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chbBloqueaTurno = New Brivitia.Controles.CheckBox
        Me.chbTieneObservacionesTurno = New Brivitia.Controles.CheckBox
        Me.lblCuentaCaracteresBotado = New Brivitia.Controles.Label
        Me.txtObservacionesTurno = New Brivitia.Controles.TextBox
        Me.Label3 = New Brivitia.Controles.Label
        Me.grbOtros = New System.Windows.Forms.GroupBox
        Me.lblCuentaCaracteres = New Brivitia.Controles.Label
        Me.txtObservacion = New Brivitia.Controles.TextBox
        Me.lblObservacion = New Brivitia.Controles.Label
        Me.tbpClientes = New System.Windows.Forms.TabPage
        Me.tspMenuClientes = New System.Windows.Forms.ToolStrip
        Me.tsbAgregarCliente = New System.Windows.Forms.ToolStripButton
        Me.tsbEliminarCliente = New System.Windows.Forms.ToolStripButton
        Me.dgvClientes = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.fbdDescargar = New System.Windows.Forms.FolderBrowserDialog
        Me.grbClave.SuspendLayout()
        Me.tbcDetalle.SuspendLayout()
        Me.tbpDatos.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.grbUbicacion.SuspendLayout()
        Me.tbpVencimientos.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ugVencimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpMotores.SuspendLayout()
        CType(Me.dgvMotores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tspMenuMotor.SuspendLayout()
        Me.tbpFotos.SuspendLayout()
        Me.tspMenuFotos.SuspendLayout()
        CType(Me.ulvFotos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpCamas.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvCamas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpOtros.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grbOtros.SuspendLayout()
        Me.tbpClientes.SuspendLayout()
        Me.tspMenuClientes.SuspendLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(580, 520)
        Me.btnAceptar.TabIndex = 2
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(676, 520)
        Me.btnCancelar.TabIndex = 3
        '
        'txtNombre
        '
        Me.txtNombre.BindearPropiedadControl = "Text"
        Me.txtNombre.BindearPropiedadEntidad = "NombreEmbarcacion"
        Me.txtNombre.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombre.Formato = ""
        Me.txtNombre.IsDecimal = False
        Me.txtNombre.IsNumber = False
        Me.txtNombre.IsPK = False
        Me.txtNombre.IsRequired = True
        Me.txtNombre.Key = ""
        Me.txtNombre.LabelAsoc = Me.lblNombre
        Me.txtNombre.Location = New System.Drawing.Point(118, 37)
        Me.txtNombre.MaxLength = 35
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(375, 20)
        Me.txtNombre.TabIndex = 3
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.LabelAsoc = Nothing
        Me.lblNombre.Location = New System.Drawing.Point(118, 23)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(44, 13)
        Me.lblNombre.TabIndex = 2
        Me.lblNombre.Text = "Nombre"
        '
        'imgIconos
        '
        Me.imgIconos.ImageStream = CType(resources.GetObject("imgIconos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIconos.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIconos.Images.SetKeyName(0, "user1_preferences.ico")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "row_add.ico")
        Me.ImageList1.Images.SetKeyName(1, "row_delete.ico")
        Me.ImageList1.Images.SetKeyName(2, "disk_blue.ico")
        Me.ImageList1.Images.SetKeyName(3, "document_find.ico")
        Me.ImageList1.Images.SetKeyName(4, "product2.ico")
        Me.ImageList1.Images.SetKeyName(5, "documents.ico")
        Me.ImageList1.Images.SetKeyName(6, "refresh.ico")
        Me.ImageList1.Images.SetKeyName(7, "money2.ico")
        '
        'grbClave
        '
        Me.grbClave.Controls.Add(Me.chbBotadoRestringidoPrefectura)
        Me.grbClave.Controls.Add(Me.chbActivo)
        Me.grbClave.Controls.Add(Me.lblCodigoEmbarcacion)
        Me.grbClave.Controls.Add(Me.txtCodigoEmbarcacion)
        Me.grbClave.Controls.Add(Me.lblNombre)
        Me.grbClave.Controls.Add(Me.txtNombre)
        Me.grbClave.Controls.Add(Me.txtSituacion)
        Me.grbClave.Controls.Add(Me.lblSituacion)
        Me.grbClave.Controls.Add(Me.txtEstado)
        Me.grbClave.Controls.Add(Me.lblEstado)
        Me.grbClave.Location = New System.Drawing.Point(12, 5)
        Me.grbClave.Name = "grbClave"
        Me.grbClave.Size = New System.Drawing.Size(748, 90)
        Me.grbClave.TabIndex = 0
        Me.grbClave.TabStop = False
        '
        'chbBotadoRestringidoPrefectura
        '
        Me.chbBotadoRestringidoPrefectura.AutoSize = True
        Me.chbBotadoRestringidoPrefectura.BindearPropiedadControl = "Checked"
        Me.chbBotadoRestringidoPrefectura.BindearPropiedadEntidad = "BotadoRestringidoPrefectura"
        Me.chbBotadoRestringidoPrefectura.ForeColorFocus = System.Drawing.Color.Red
        Me.chbBotadoRestringidoPrefectura.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbBotadoRestringidoPrefectura.IsPK = False
        Me.chbBotadoRestringidoPrefectura.IsRequired = False
        Me.chbBotadoRestringidoPrefectura.Key = Nothing
        Me.chbBotadoRestringidoPrefectura.LabelAsoc = Nothing
        Me.chbBotadoRestringidoPrefectura.Location = New System.Drawing.Point(548, 63)
        Me.chbBotadoRestringidoPrefectura.Name = "chbBotadoRestringidoPrefectura"
        Me.chbBotadoRestringidoPrefectura.Size = New System.Drawing.Size(186, 17)
        Me.chbBotadoRestringidoPrefectura.TabIndex = 9
        Me.chbBotadoRestringidoPrefectura.Text = "Botado Restringido por Prefectura"
        Me.chbBotadoRestringidoPrefectura.UseVisualStyleBackColor = True
        '
        'chbActivo
        '
        Me.chbActivo.AutoSize = True
        Me.chbActivo.BindearPropiedadControl = "Checked"
        Me.chbActivo.BindearPropiedadEntidad = "Activo"
        Me.chbActivo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbActivo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbActivo.IsPK = False
        Me.chbActivo.IsRequired = False
        Me.chbActivo.Key = Nothing
        Me.chbActivo.LabelAsoc = Nothing
        Me.chbActivo.Location = New System.Drawing.Point(437, 15)
        Me.chbActivo.Name = "chbActivo"
        Me.chbActivo.Size = New System.Drawing.Size(56, 17)
        Me.chbActivo.TabIndex = 4
        Me.chbActivo.Text = "Activo"
        Me.chbActivo.UseVisualStyleBackColor = True
        '
        'lblCodigoEmbarcacion
        '
        Me.lblCodigoEmbarcacion.AutoSize = True
        Me.lblCodigoEmbarcacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCodigoEmbarcacion.LabelAsoc = Nothing
        Me.lblCodigoEmbarcacion.Location = New System.Drawing.Point(17, 21)
        Me.lblCodigoEmbarcacion.Name = "lblCodigoEmbarcacion"
        Me.lblCodigoEmbarcacion.Size = New System.Drawing.Size(40, 13)
        Me.lblCodigoEmbarcacion.TabIndex = 0
        Me.lblCodigoEmbarcacion.Text = "Codigo"
        '
        'txtCodigoEmbarcacion
        '
        Me.txtCodigoEmbarcacion.BindearPropiedadControl = "Text"
        Me.txtCodigoEmbarcacion.BindearPropiedadEntidad = "CodigoEmbarcacion"
        Me.txtCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoEmbarcacion.Formato = ""
        Me.txtCodigoEmbarcacion.IsDecimal = False
        Me.txtCodigoEmbarcacion.IsNumber = True
        Me.txtCodigoEmbarcacion.IsPK = False
        Me.txtCodigoEmbarcacion.IsRequired = True
        Me.txtCodigoEmbarcacion.Key = ""
        Me.txtCodigoEmbarcacion.LabelAsoc = Me.lblCodigoEmbarcacion
        Me.txtCodigoEmbarcacion.Location = New System.Drawing.Point(19, 37)
        Me.txtCodigoEmbarcacion.MaxLength = 12
        Me.txtCodigoEmbarcacion.Name = "txtCodigoEmbarcacion"
        Me.txtCodigoEmbarcacion.Size = New System.Drawing.Size(92, 20)
        Me.txtCodigoEmbarcacion.TabIndex = 1
        Me.txtCodigoEmbarcacion.Text = "0"
        Me.txtCodigoEmbarcacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSituacion
        '
        Me.txtSituacion.BindearPropiedadControl = "Text"
        Me.txtSituacion.BindearPropiedadEntidad = "Situacion"
        Me.txtSituacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSituacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSituacion.Formato = ""
        Me.txtSituacion.IsDecimal = False
        Me.txtSituacion.IsNumber = False
        Me.txtSituacion.IsPK = False
        Me.txtSituacion.IsRequired = True
        Me.txtSituacion.Key = ""
        Me.txtSituacion.LabelAsoc = Me.lblSituacion
        Me.txtSituacion.Location = New System.Drawing.Point(639, 13)
        Me.txtSituacion.MaxLength = 10
        Me.txtSituacion.Name = "txtSituacion"
        Me.txtSituacion.ReadOnly = True
        Me.txtSituacion.Size = New System.Drawing.Size(95, 20)
        Me.txtSituacion.TabIndex = 6
        Me.txtSituacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSituacion
        '
        Me.lblSituacion.AutoSize = True
        Me.lblSituacion.LabelAsoc = Nothing
        Me.lblSituacion.Location = New System.Drawing.Point(584, 17)
        Me.lblSituacion.Name = "lblSituacion"
        Me.lblSituacion.Size = New System.Drawing.Size(51, 13)
        Me.lblSituacion.TabIndex = 5
        Me.lblSituacion.Text = "Situación"
        '
        'txtEstado
        '
        Me.txtEstado.BindearPropiedadControl = "Text"
        Me.txtEstado.BindearPropiedadEntidad = "Estado"
        Me.txtEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEstado.Formato = ""
        Me.txtEstado.IsDecimal = False
        Me.txtEstado.IsNumber = False
        Me.txtEstado.IsPK = False
        Me.txtEstado.IsRequired = True
        Me.txtEstado.Key = ""
        Me.txtEstado.LabelAsoc = Me.lblEstado
        Me.txtEstado.Location = New System.Drawing.Point(639, 37)
        Me.txtEstado.MaxLength = 10
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(95, 20)
        Me.txtEstado.TabIndex = 8
        Me.txtEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.LabelAsoc = Nothing
        Me.lblEstado.Location = New System.Drawing.Point(596, 41)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(40, 13)
        Me.lblEstado.TabIndex = 7
        Me.lblEstado.Text = "Estado"
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg|png files|*.png"
        '
        'tbcDetalle
        '
        Me.tbcDetalle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcDetalle.Controls.Add(Me.tbpDatos)
        Me.tbcDetalle.Controls.Add(Me.tbpVencimientos)
        Me.tbcDetalle.Controls.Add(Me.tbpMotores)
        Me.tbcDetalle.Controls.Add(Me.tbpFotos)
        Me.tbcDetalle.Controls.Add(Me.tbpCamas)
        Me.tbcDetalle.Controls.Add(Me.tbpOtros)
        Me.tbcDetalle.Controls.Add(Me.tbpClientes)
        Me.tbcDetalle.Location = New System.Drawing.Point(12, 101)
        Me.tbcDetalle.Name = "tbcDetalle"
        Me.tbcDetalle.SelectedIndex = 0
        Me.tbcDetalle.Size = New System.Drawing.Size(754, 413)
        Me.tbcDetalle.TabIndex = 1
        '
        'tbpDatos
        '
        Me.tbpDatos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpDatos.Controls.Add(Me.ToolStrip2)
        Me.tbpDatos.Controls.Add(Me.grbUbicacion)
        Me.tbpDatos.Location = New System.Drawing.Point(4, 22)
        Me.tbpDatos.Name = "tbpDatos"
        Me.tbpDatos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpDatos.Size = New System.Drawing.Size(746, 387)
        Me.tbpDatos.TabIndex = 1
        Me.tbpDatos.Text = "Datos"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbImprimirCredencial})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(740, 31)
        Me.ToolStrip2.TabIndex = 11
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'tsbImprimirCredencial
        '
        Me.tsbImprimirCredencial.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.id_card
        Me.tsbImprimirCredencial.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimirCredencial.Name = "tsbImprimirCredencial"
        Me.tsbImprimirCredencial.Size = New System.Drawing.Size(156, 28)
        Me.tsbImprimirCredencial.Text = "Imprimir Identificación"
        '
        'grbUbicacion
        '
        Me.grbUbicacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoContratoHasta)
        Me.grbUbicacion.Controls.Add(Me.lblHasta)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoContratoDesde)
        Me.grbUbicacion.Controls.Add(Me.lblDesde)
        Me.grbUbicacion.Controls.Add(Me.chkPeriodoContrato)
        Me.grbUbicacion.Controls.Add(Me.Label1)
        Me.grbUbicacion.Controls.Add(Me.txtValorTotalDolares)
        Me.grbUbicacion.Controls.Add(Me.lblFechaMatTramite)
        Me.grbUbicacion.Controls.Add(Me.dtpFechaMatTramite)
        Me.grbUbicacion.Controls.Add(Me.cmbNaves)
        Me.grbUbicacion.Controls.Add(Me.lblNave)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoHastaDescExtra)
        Me.grbUbicacion.Controls.Add(Me.lblPeriodoHastaDescExtra)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoDesdeDescExtra)
        Me.grbUbicacion.Controls.Add(Me.lblPeriodoDesdeDescExtra)
        Me.grbUbicacion.Controls.Add(Me.txtPorcDescExtra)
        Me.grbUbicacion.Controls.Add(Me.lblPorcDescExtra)
        Me.grbUbicacion.Controls.Add(Me.lnkMatricula)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoHastaImpAlq)
        Me.grbUbicacion.Controls.Add(Me.lblPeriodoHastaImpAlq)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoDesdeImpAlq)
        Me.grbUbicacion.Controls.Add(Me.lblPeriodoDesdeImpAlq)
        Me.grbUbicacion.Controls.Add(Me.txtImporteAlquiler)
        Me.grbUbicacion.Controls.Add(Me.lblImporteAlquiler)
        Me.grbUbicacion.Controls.Add(Me.dtpFechaRetiro)
        Me.grbUbicacion.Controls.Add(Me.lblFechaRetiro)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoHastaDescExpensas)
        Me.grbUbicacion.Controls.Add(Me.lblPeriodoHastaDescExpensas)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoDesdeDescExpensas)
        Me.grbUbicacion.Controls.Add(Me.lblPeriodoDesdeDescExpensas)
        Me.grbUbicacion.Controls.Add(Me.txtPorcDescExpensa)
        Me.grbUbicacion.Controls.Add(Me.lblPorcDescExpensa)
        Me.grbUbicacion.Controls.Add(Me.txtAlturaTotal)
        Me.grbUbicacion.Controls.Add(Me.lblAlturaTotal)
        Me.grbUbicacion.Controls.Add(Me.dtpFechaRecepcion)
        Me.grbUbicacion.Controls.Add(Me.lblFechaRecepcion)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoHastaDescAlquiler)
        Me.grbUbicacion.Controls.Add(Me.lblPeriodoHastaDescAlquiler)
        Me.grbUbicacion.Controls.Add(Me.dtpPeriodoDesdeDescAlquiler)
        Me.grbUbicacion.Controls.Add(Me.lblPeriodoDesdeDescAlquiler)
        Me.grbUbicacion.Controls.Add(Me.txtPorcDescAlquiler)
        Me.grbUbicacion.Controls.Add(Me.lblPorcDescAlquiler)
        Me.grbUbicacion.Controls.Add(Me.lblImporteAdicionalAlturaTotal)
        Me.grbUbicacion.Controls.Add(Me.txtImporteAdicionalAlturaTotal)
        Me.grbUbicacion.Controls.Add(Me.lblImporteAdicionalEslora)
        Me.grbUbicacion.Controls.Add(Me.txtImporteAdicionalEslora)
        Me.grbUbicacion.Controls.Add(Me.cmbCategoriasEmbarcaciones)
        Me.grbUbicacion.Controls.Add(Me.lblCategoriasEmbarcaciones)
        Me.grbUbicacion.Controls.Add(Me.bscCama)
        Me.grbUbicacion.Controls.Add(Me.lblCama)
        Me.grbUbicacion.Controls.Add(Me.lblKilosEnSeco)
        Me.grbUbicacion.Controls.Add(Me.txtKilosEnSeco)
        Me.grbUbicacion.Controls.Add(Me.chbUtilizaCamaDeCortesia)
        Me.grbUbicacion.Controls.Add(Me.txtNroMatricula)
        Me.grbUbicacion.Controls.Add(Me.cmbTipoMatricula)
        Me.grbUbicacion.Controls.Add(Me.chbMantenimiento)
        Me.grbUbicacion.Controls.Add(Me.dtpFechaAlta)
        Me.grbUbicacion.Controls.Add(Me.lblFechaAlta)
        Me.grbUbicacion.Controls.Add(Me.lnkModeloEmbarcacion)
        Me.grbUbicacion.Controls.Add(Me.lnkMarcaEmbarcacion)
        Me.grbUbicacion.Controls.Add(Me.lblPuntal)
        Me.grbUbicacion.Controls.Add(Me.txtPuntal)
        Me.grbUbicacion.Controls.Add(Me.lblManga)
        Me.grbUbicacion.Controls.Add(Me.txtManga)
        Me.grbUbicacion.Controls.Add(Me.lblVolumen)
        Me.grbUbicacion.Controls.Add(Me.lblSuperficie)
        Me.grbUbicacion.Controls.Add(Me.lblEslora)
        Me.grbUbicacion.Controls.Add(Me.txtVolumen)
        Me.grbUbicacion.Controls.Add(Me.txtSuperficie)
        Me.grbUbicacion.Controls.Add(Me.txtEslora)
        Me.grbUbicacion.Controls.Add(Me.lblAnio)
        Me.grbUbicacion.Controls.Add(Me.txtAnio)
        Me.grbUbicacion.Controls.Add(Me.lblColor)
        Me.grbUbicacion.Controls.Add(Me.txtColor)
        Me.grbUbicacion.Controls.Add(Me.cmbMarcasEmbarcaciones)
        Me.grbUbicacion.Controls.Add(Me.cmbModelosEmbarcaciones)
        Me.grbUbicacion.Controls.Add(Me.txtMatricula)
        Me.grbUbicacion.Controls.Add(Me.txtNumeroSerieCasco)
        Me.grbUbicacion.Controls.Add(Me.lblNumeroSerieCasco)
        Me.grbUbicacion.Controls.Add(Me.lblMarcaEmbarcacion)
        Me.grbUbicacion.Controls.Add(Me.lblModeloEmbarcacion)
        Me.grbUbicacion.Controls.Add(Me.lblMatriculaEmbarcacion)
        Me.grbUbicacion.Location = New System.Drawing.Point(6, 33)
        Me.grbUbicacion.Name = "grbUbicacion"
        Me.grbUbicacion.Size = New System.Drawing.Size(734, 348)
        Me.grbUbicacion.TabIndex = 0
        Me.grbUbicacion.TabStop = False
        '
        'dtpPeriodoContratoHasta
        '
        Me.dtpPeriodoContratoHasta.BindearPropiedadControl = "Value"
        Me.dtpPeriodoContratoHasta.BindearPropiedadEntidad = "PeriodoContratoHasta"
        Me.dtpPeriodoContratoHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpPeriodoContratoHasta.Enabled = False
        Me.dtpPeriodoContratoHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoContratoHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoContratoHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoContratoHasta.IsPK = False
        Me.dtpPeriodoContratoHasta.IsRequired = False
        Me.dtpPeriodoContratoHasta.Key = ""
        Me.dtpPeriodoContratoHasta.LabelAsoc = Me.lblHasta
        Me.dtpPeriodoContratoHasta.Location = New System.Drawing.Point(420, 205)
        Me.dtpPeriodoContratoHasta.Name = "dtpPeriodoContratoHasta"
        Me.dtpPeriodoContratoHasta.Size = New System.Drawing.Size(95, 20)
        Me.dtpPeriodoContratoHasta.TabIndex = 55
        '
        'lblHasta
        '
        Me.lblHasta.AutoSize = True
        Me.lblHasta.LabelAsoc = Nothing
        Me.lblHasta.Location = New System.Drawing.Point(376, 209)
        Me.lblHasta.Name = "lblHasta"
        Me.lblHasta.Size = New System.Drawing.Size(38, 13)
        Me.lblHasta.TabIndex = 54
        Me.lblHasta.Text = "Hasta:"
        '
        'dtpPeriodoContratoDesde
        '
        Me.dtpPeriodoContratoDesde.BindearPropiedadControl = "Value"
        Me.dtpPeriodoContratoDesde.BindearPropiedadEntidad = "PeriodoContratoDesde"
        Me.dtpPeriodoContratoDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpPeriodoContratoDesde.Enabled = False
        Me.dtpPeriodoContratoDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoContratoDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoContratoDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoContratoDesde.IsPK = False
        Me.dtpPeriodoContratoDesde.IsRequired = False
        Me.dtpPeriodoContratoDesde.Key = ""
        Me.dtpPeriodoContratoDesde.LabelAsoc = Me.lblDesde
        Me.dtpPeriodoContratoDesde.Location = New System.Drawing.Point(250, 205)
        Me.dtpPeriodoContratoDesde.Name = "dtpPeriodoContratoDesde"
        Me.dtpPeriodoContratoDesde.Size = New System.Drawing.Size(95, 20)
        Me.dtpPeriodoContratoDesde.TabIndex = 53
        '
        'lblDesde
        '
        Me.lblDesde.AutoSize = True
        Me.lblDesde.LabelAsoc = Nothing
        Me.lblDesde.Location = New System.Drawing.Point(203, 209)
        Me.lblDesde.Name = "lblDesde"
        Me.lblDesde.Size = New System.Drawing.Size(41, 13)
        Me.lblDesde.TabIndex = 52
        Me.lblDesde.Text = "Desde:"
        '
        'chkPeriodoContrato
        '
        Me.chkPeriodoContrato.AutoSize = True
        Me.chkPeriodoContrato.BindearPropiedadControl = "Checked"
        Me.chkPeriodoContrato.BindearPropiedadEntidad = "PeriodoContrato"
        Me.chkPeriodoContrato.ForeColorFocus = System.Drawing.Color.Red
        Me.chkPeriodoContrato.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chkPeriodoContrato.IsPK = False
        Me.chkPeriodoContrato.IsRequired = False
        Me.chkPeriodoContrato.Key = Nothing
        Me.chkPeriodoContrato.LabelAsoc = Nothing
        Me.chkPeriodoContrato.Location = New System.Drawing.Point(37, 208)
        Me.chkPeriodoContrato.Name = "chkPeriodoContrato"
        Me.chkPeriodoContrato.Size = New System.Drawing.Size(120, 17)
        Me.chkPeriodoContrato.TabIndex = 51
        Me.chkPeriodoContrato.Text = "Periodo de Contrato"
        Me.chkPeriodoContrato.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.LabelAsoc = Nothing
        Me.Label1.Location = New System.Drawing.Point(309, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Valor Total U$D"
        '
        'txtValorTotalDolares
        '
        Me.txtValorTotalDolares.BindearPropiedadControl = ""
        Me.txtValorTotalDolares.BindearPropiedadEntidad = ""
        Me.txtValorTotalDolares.ForeColorFocus = System.Drawing.Color.Red
        Me.txtValorTotalDolares.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtValorTotalDolares.Formato = ""
        Me.txtValorTotalDolares.IsDecimal = True
        Me.txtValorTotalDolares.IsNumber = True
        Me.txtValorTotalDolares.IsPK = False
        Me.txtValorTotalDolares.IsRequired = False
        Me.txtValorTotalDolares.Key = ""
        Me.txtValorTotalDolares.LabelAsoc = Me.Label1
        Me.txtValorTotalDolares.Location = New System.Drawing.Point(398, 143)
        Me.txtValorTotalDolares.MaxLength = 8
        Me.txtValorTotalDolares.Name = "txtValorTotalDolares"
        Me.txtValorTotalDolares.Size = New System.Drawing.Size(50, 20)
        Me.txtValorTotalDolares.TabIndex = 41
        Me.txtValorTotalDolares.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblFechaMatTramite
        '
        Me.lblFechaMatTramite.AutoSize = True
        Me.lblFechaMatTramite.LabelAsoc = Nothing
        Me.lblFechaMatTramite.Location = New System.Drawing.Point(220, 54)
        Me.lblFechaMatTramite.Name = "lblFechaMatTramite"
        Me.lblFechaMatTramite.Size = New System.Drawing.Size(88, 13)
        Me.lblFechaMatTramite.TabIndex = 12
        Me.lblFechaMatTramite.Text = "Fecha Mat.Tram."
        '
        'dtpFechaMatTramite
        '
        Me.dtpFechaMatTramite.BindearPropiedadControl = "Value"
        Me.dtpFechaMatTramite.BindearPropiedadEntidad = "FechaVtoMatricTramite"
        Me.dtpFechaMatTramite.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaMatTramite.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaMatTramite.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaMatTramite.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaMatTramite.IsPK = False
        Me.dtpFechaMatTramite.IsRequired = False
        Me.dtpFechaMatTramite.Key = ""
        Me.dtpFechaMatTramite.LabelAsoc = Me.lblFechaMatTramite
        Me.dtpFechaMatTramite.Location = New System.Drawing.Point(311, 50)
        Me.dtpFechaMatTramite.Name = "dtpFechaMatTramite"
        Me.dtpFechaMatTramite.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaMatTramite.TabIndex = 13
        '
        'cmbNaves
        '
        Me.cmbNaves.BindearPropiedadControl = ""
        Me.cmbNaves.BindearPropiedadEntidad = ""
        Me.cmbNaves.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNaves.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbNaves.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbNaves.FormattingEnabled = True
        Me.cmbNaves.IsPK = False
        Me.cmbNaves.IsRequired = False
        Me.cmbNaves.Key = Nothing
        Me.cmbNaves.LabelAsoc = Me.lblNave
        Me.cmbNaves.Location = New System.Drawing.Point(634, 49)
        Me.cmbNaves.Name = "cmbNaves"
        Me.cmbNaves.Size = New System.Drawing.Size(92, 21)
        Me.cmbNaves.TabIndex = 17
        '
        'lblNave
        '
        Me.lblNave.AutoSize = True
        Me.lblNave.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNave.LabelAsoc = Nothing
        Me.lblNave.Location = New System.Drawing.Point(596, 53)
        Me.lblNave.Name = "lblNave"
        Me.lblNave.Size = New System.Drawing.Size(33, 13)
        Me.lblNave.TabIndex = 16
        Me.lblNave.Text = "Nave"
        '
        'dtpPeriodoHastaDescExtra
        '
        Me.dtpPeriodoHastaDescExtra.BindearPropiedadControl = Nothing
        Me.dtpPeriodoHastaDescExtra.BindearPropiedadEntidad = ""
        Me.dtpPeriodoHastaDescExtra.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoHastaDescExtra.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoHastaDescExtra.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoHastaDescExtra.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoHastaDescExtra.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoHastaDescExtra.IsPK = False
        Me.dtpPeriodoHastaDescExtra.IsRequired = False
        Me.dtpPeriodoHastaDescExtra.Key = ""
        Me.dtpPeriodoHastaDescExtra.LabelAsoc = Me.lblPeriodoHastaDescExtra
        Me.dtpPeriodoHastaDescExtra.Location = New System.Drawing.Point(538, 320)
        Me.dtpPeriodoHastaDescExtra.Name = "dtpPeriodoHastaDescExtra"
        Me.dtpPeriodoHastaDescExtra.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoHastaDescExtra.TabIndex = 0
        '
        'lblPeriodoHastaDescExtra
        '
        Me.lblPeriodoHastaDescExtra.AutoSize = True
        Me.lblPeriodoHastaDescExtra.LabelAsoc = Nothing
        Me.lblPeriodoHastaDescExtra.Location = New System.Drawing.Point(421, 324)
        Me.lblPeriodoHastaDescExtra.Name = "lblPeriodoHastaDescExtra"
        Me.lblPeriodoHastaDescExtra.Size = New System.Drawing.Size(105, 13)
        Me.lblPeriodoHastaDescExtra.TabIndex = 78
        Me.lblPeriodoHastaDescExtra.Text = "Periodo Hasta Desc."
        '
        'dtpPeriodoDesdeDescExtra
        '
        Me.dtpPeriodoDesdeDescExtra.BindearPropiedadControl = Nothing
        Me.dtpPeriodoDesdeDescExtra.BindearPropiedadEntidad = ""
        Me.dtpPeriodoDesdeDescExtra.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoDesdeDescExtra.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoDesdeDescExtra.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoDesdeDescExtra.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoDesdeDescExtra.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoDesdeDescExtra.IsPK = False
        Me.dtpPeriodoDesdeDescExtra.IsRequired = False
        Me.dtpPeriodoDesdeDescExtra.Key = ""
        Me.dtpPeriodoDesdeDescExtra.LabelAsoc = Me.lblPeriodoDesdeDescExtra
        Me.dtpPeriodoDesdeDescExtra.Location = New System.Drawing.Point(333, 320)
        Me.dtpPeriodoDesdeDescExtra.Name = "dtpPeriodoDesdeDescExtra"
        Me.dtpPeriodoDesdeDescExtra.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoDesdeDescExtra.TabIndex = 77
        '
        'lblPeriodoDesdeDescExtra
        '
        Me.lblPeriodoDesdeDescExtra.AutoSize = True
        Me.lblPeriodoDesdeDescExtra.LabelAsoc = Nothing
        Me.lblPeriodoDesdeDescExtra.Location = New System.Drawing.Point(212, 324)
        Me.lblPeriodoDesdeDescExtra.Name = "lblPeriodoDesdeDescExtra"
        Me.lblPeriodoDesdeDescExtra.Size = New System.Drawing.Size(108, 13)
        Me.lblPeriodoDesdeDescExtra.TabIndex = 76
        Me.lblPeriodoDesdeDescExtra.Text = "Periodo Desde Desc."
        '
        'txtPorcDescExtra
        '
        Me.txtPorcDescExtra.BindearPropiedadControl = "Text"
        Me.txtPorcDescExtra.BindearPropiedadEntidad = "PorcDescExtra"
        Me.txtPorcDescExtra.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPorcDescExtra.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPorcDescExtra.Formato = "##0.0000"
        Me.txtPorcDescExtra.IsDecimal = True
        Me.txtPorcDescExtra.IsNumber = True
        Me.txtPorcDescExtra.IsPK = False
        Me.txtPorcDescExtra.IsRequired = False
        Me.txtPorcDescExtra.Key = ""
        Me.txtPorcDescExtra.LabelAsoc = Me.lblPorcDescExtra
        Me.txtPorcDescExtra.Location = New System.Drawing.Point(134, 321)
        Me.txtPorcDescExtra.MaxLength = 8
        Me.txtPorcDescExtra.Name = "txtPorcDescExtra"
        Me.txtPorcDescExtra.Size = New System.Drawing.Size(60, 20)
        Me.txtPorcDescExtra.TabIndex = 75
        Me.txtPorcDescExtra.Text = "0.0000"
        Me.txtPorcDescExtra.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPorcDescExtra
        '
        Me.lblPorcDescExtra.AutoSize = True
        Me.lblPorcDescExtra.LabelAsoc = Nothing
        Me.lblPorcDescExtra.Location = New System.Drawing.Point(10, 324)
        Me.lblPorcDescExtra.Name = "lblPorcDescExtra"
        Me.lblPorcDescExtra.Size = New System.Drawing.Size(97, 13)
        Me.lblPorcDescExtra.TabIndex = 74
        Me.lblPorcDescExtra.Text = "% Descuento Extra"
        '
        'lnkMatricula
        '
        Me.lnkMatricula.AutoSize = True
        Me.lnkMatricula.LabelAsoc = Nothing
        Me.lnkMatricula.Location = New System.Drawing.Point(8, 53)
        Me.lnkMatricula.Name = "lnkMatricula"
        Me.lnkMatricula.Size = New System.Drawing.Size(50, 13)
        Me.lnkMatricula.TabIndex = 8
        Me.lnkMatricula.TabStop = True
        Me.lnkMatricula.Text = "Matricula"
        '
        'dtpPeriodoHastaImpAlq
        '
        Me.dtpPeriodoHastaImpAlq.BindearPropiedadControl = Nothing
        Me.dtpPeriodoHastaImpAlq.BindearPropiedadEntidad = ""
        Me.dtpPeriodoHastaImpAlq.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoHastaImpAlq.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoHastaImpAlq.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoHastaImpAlq.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoHastaImpAlq.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoHastaImpAlq.IsPK = False
        Me.dtpPeriodoHastaImpAlq.IsRequired = False
        Me.dtpPeriodoHastaImpAlq.Key = ""
        Me.dtpPeriodoHastaImpAlq.LabelAsoc = Me.lblPeriodoHastaImpAlq
        Me.dtpPeriodoHastaImpAlq.Location = New System.Drawing.Point(538, 294)
        Me.dtpPeriodoHastaImpAlq.Name = "dtpPeriodoHastaImpAlq"
        Me.dtpPeriodoHastaImpAlq.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoHastaImpAlq.TabIndex = 73
        '
        'lblPeriodoHastaImpAlq
        '
        Me.lblPeriodoHastaImpAlq.AutoSize = True
        Me.lblPeriodoHastaImpAlq.LabelAsoc = Nothing
        Me.lblPeriodoHastaImpAlq.Location = New System.Drawing.Point(421, 298)
        Me.lblPeriodoHastaImpAlq.Name = "lblPeriodoHastaImpAlq"
        Me.lblPeriodoHastaImpAlq.Size = New System.Drawing.Size(115, 13)
        Me.lblPeriodoHastaImpAlq.TabIndex = 72
        Me.lblPeriodoHastaImpAlq.Text = "Periodo Hasta Imp.Alq."
        '
        'dtpPeriodoDesdeImpAlq
        '
        Me.dtpPeriodoDesdeImpAlq.BindearPropiedadControl = Nothing
        Me.dtpPeriodoDesdeImpAlq.BindearPropiedadEntidad = ""
        Me.dtpPeriodoDesdeImpAlq.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoDesdeImpAlq.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoDesdeImpAlq.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoDesdeImpAlq.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoDesdeImpAlq.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoDesdeImpAlq.IsPK = False
        Me.dtpPeriodoDesdeImpAlq.IsRequired = False
        Me.dtpPeriodoDesdeImpAlq.Key = ""
        Me.dtpPeriodoDesdeImpAlq.LabelAsoc = Me.lblPeriodoDesdeImpAlq
        Me.dtpPeriodoDesdeImpAlq.Location = New System.Drawing.Point(333, 294)
        Me.dtpPeriodoDesdeImpAlq.Name = "dtpPeriodoDesdeImpAlq"
        Me.dtpPeriodoDesdeImpAlq.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoDesdeImpAlq.TabIndex = 71
        '
        'lblPeriodoDesdeImpAlq
        '
        Me.lblPeriodoDesdeImpAlq.AutoSize = True
        Me.lblPeriodoDesdeImpAlq.LabelAsoc = Nothing
        Me.lblPeriodoDesdeImpAlq.Location = New System.Drawing.Point(212, 298)
        Me.lblPeriodoDesdeImpAlq.Name = "lblPeriodoDesdeImpAlq"
        Me.lblPeriodoDesdeImpAlq.Size = New System.Drawing.Size(118, 13)
        Me.lblPeriodoDesdeImpAlq.TabIndex = 70
        Me.lblPeriodoDesdeImpAlq.Text = "Periodo Desde Imp.Alq."
        '
        'txtImporteAlquiler
        '
        Me.txtImporteAlquiler.BindearPropiedadControl = "Text"
        Me.txtImporteAlquiler.BindearPropiedadEntidad = "ImporteAlquiler"
        Me.txtImporteAlquiler.ForeColorFocus = System.Drawing.Color.Red
        Me.txtImporteAlquiler.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtImporteAlquiler.Formato = "##0.00"
        Me.txtImporteAlquiler.IsDecimal = True
        Me.txtImporteAlquiler.IsNumber = True
        Me.txtImporteAlquiler.IsPK = False
        Me.txtImporteAlquiler.IsRequired = False
        Me.txtImporteAlquiler.Key = ""
        Me.txtImporteAlquiler.LabelAsoc = Me.lblImporteAlquiler
        Me.txtImporteAlquiler.Location = New System.Drawing.Point(134, 295)
        Me.txtImporteAlquiler.MaxLength = 8
        Me.txtImporteAlquiler.Name = "txtImporteAlquiler"
        Me.txtImporteAlquiler.Size = New System.Drawing.Size(60, 20)
        Me.txtImporteAlquiler.TabIndex = 69
        Me.txtImporteAlquiler.Text = "0.0000"
        Me.txtImporteAlquiler.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblImporteAlquiler
        '
        Me.lblImporteAlquiler.AutoSize = True
        Me.lblImporteAlquiler.LabelAsoc = Nothing
        Me.lblImporteAlquiler.Location = New System.Drawing.Point(10, 299)
        Me.lblImporteAlquiler.Name = "lblImporteAlquiler"
        Me.lblImporteAlquiler.Size = New System.Drawing.Size(79, 13)
        Me.lblImporteAlquiler.TabIndex = 68
        Me.lblImporteAlquiler.Text = "Importe Alquiler"
        '
        'dtpFechaRetiro
        '
        Me.dtpFechaRetiro.BindearPropiedadControl = "Value"
        Me.dtpFechaRetiro.BindearPropiedadEntidad = "FechaRetiro"
        Me.dtpFechaRetiro.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaRetiro.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaRetiro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaRetiro.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaRetiro.IsPK = False
        Me.dtpFechaRetiro.IsRequired = False
        Me.dtpFechaRetiro.Key = ""
        Me.dtpFechaRetiro.LabelAsoc = Me.lblFechaRetiro
        Me.dtpFechaRetiro.Location = New System.Drawing.Point(631, 17)
        Me.dtpFechaRetiro.Name = "dtpFechaRetiro"
        Me.dtpFechaRetiro.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaRetiro.TabIndex = 7
        '
        'lblFechaRetiro
        '
        Me.lblFechaRetiro.AutoSize = True
        Me.lblFechaRetiro.LabelAsoc = Nothing
        Me.lblFechaRetiro.Location = New System.Drawing.Point(593, 21)
        Me.lblFechaRetiro.Name = "lblFechaRetiro"
        Me.lblFechaRetiro.Size = New System.Drawing.Size(35, 13)
        Me.lblFechaRetiro.TabIndex = 6
        Me.lblFechaRetiro.Text = "Retiro"
        '
        'dtpPeriodoHastaDescExpensas
        '
        Me.dtpPeriodoHastaDescExpensas.BindearPropiedadControl = Nothing
        Me.dtpPeriodoHastaDescExpensas.BindearPropiedadEntidad = ""
        Me.dtpPeriodoHastaDescExpensas.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoHastaDescExpensas.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoHastaDescExpensas.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoHastaDescExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoHastaDescExpensas.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoHastaDescExpensas.IsPK = False
        Me.dtpPeriodoHastaDescExpensas.IsRequired = False
        Me.dtpPeriodoHastaDescExpensas.Key = ""
        Me.dtpPeriodoHastaDescExpensas.LabelAsoc = Me.lblPeriodoHastaDescExpensas
        Me.dtpPeriodoHastaDescExpensas.Location = New System.Drawing.Point(538, 237)
        Me.dtpPeriodoHastaDescExpensas.Name = "dtpPeriodoHastaDescExpensas"
        Me.dtpPeriodoHastaDescExpensas.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoHastaDescExpensas.TabIndex = 61
        '
        'lblPeriodoHastaDescExpensas
        '
        Me.lblPeriodoHastaDescExpensas.AutoSize = True
        Me.lblPeriodoHastaDescExpensas.LabelAsoc = Nothing
        Me.lblPeriodoHastaDescExpensas.Location = New System.Drawing.Point(421, 241)
        Me.lblPeriodoHastaDescExpensas.Name = "lblPeriodoHastaDescExpensas"
        Me.lblPeriodoHastaDescExpensas.Size = New System.Drawing.Size(105, 13)
        Me.lblPeriodoHastaDescExpensas.TabIndex = 60
        Me.lblPeriodoHastaDescExpensas.Text = "Periodo Hasta Desc."
        '
        'dtpPeriodoDesdeDescExpensas
        '
        Me.dtpPeriodoDesdeDescExpensas.BindearPropiedadControl = Nothing
        Me.dtpPeriodoDesdeDescExpensas.BindearPropiedadEntidad = ""
        Me.dtpPeriodoDesdeDescExpensas.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoDesdeDescExpensas.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoDesdeDescExpensas.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoDesdeDescExpensas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoDesdeDescExpensas.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoDesdeDescExpensas.IsPK = False
        Me.dtpPeriodoDesdeDescExpensas.IsRequired = False
        Me.dtpPeriodoDesdeDescExpensas.Key = ""
        Me.dtpPeriodoDesdeDescExpensas.LabelAsoc = Me.lblPeriodoDesdeDescExpensas
        Me.dtpPeriodoDesdeDescExpensas.Location = New System.Drawing.Point(333, 237)
        Me.dtpPeriodoDesdeDescExpensas.Name = "dtpPeriodoDesdeDescExpensas"
        Me.dtpPeriodoDesdeDescExpensas.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoDesdeDescExpensas.TabIndex = 59
        '
        'lblPeriodoDesdeDescExpensas
        '
        Me.lblPeriodoDesdeDescExpensas.AutoSize = True
        Me.lblPeriodoDesdeDescExpensas.LabelAsoc = Nothing
        Me.lblPeriodoDesdeDescExpensas.Location = New System.Drawing.Point(212, 241)
        Me.lblPeriodoDesdeDescExpensas.Name = "lblPeriodoDesdeDescExpensas"
        Me.lblPeriodoDesdeDescExpensas.Size = New System.Drawing.Size(108, 13)
        Me.lblPeriodoDesdeDescExpensas.TabIndex = 58
        Me.lblPeriodoDesdeDescExpensas.Text = "Periodo Desde Desc."
        '
        'txtPorcDescExpensa
        '
        Me.txtPorcDescExpensa.BindearPropiedadControl = "Text"
        Me.txtPorcDescExpensa.BindearPropiedadEntidad = "PorcDescExpensas"
        Me.txtPorcDescExpensa.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPorcDescExpensa.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPorcDescExpensa.Formato = "##0.0000"
        Me.txtPorcDescExpensa.IsDecimal = True
        Me.txtPorcDescExpensa.IsNumber = True
        Me.txtPorcDescExpensa.IsPK = False
        Me.txtPorcDescExpensa.IsRequired = False
        Me.txtPorcDescExpensa.Key = ""
        Me.txtPorcDescExpensa.LabelAsoc = Me.lblPorcDescExpensa
        Me.txtPorcDescExpensa.Location = New System.Drawing.Point(134, 238)
        Me.txtPorcDescExpensa.MaxLength = 8
        Me.txtPorcDescExpensa.Name = "txtPorcDescExpensa"
        Me.txtPorcDescExpensa.Size = New System.Drawing.Size(60, 20)
        Me.txtPorcDescExpensa.TabIndex = 57
        Me.txtPorcDescExpensa.Text = "0.0000"
        Me.txtPorcDescExpensa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPorcDescExpensa
        '
        Me.lblPorcDescExpensa.AutoSize = True
        Me.lblPorcDescExpensa.LabelAsoc = Nothing
        Me.lblPorcDescExpensa.Location = New System.Drawing.Point(10, 241)
        Me.lblPorcDescExpensa.Name = "lblPorcDescExpensa"
        Me.lblPorcDescExpensa.Size = New System.Drawing.Size(119, 13)
        Me.lblPorcDescExpensa.TabIndex = 56
        Me.lblPorcDescExpensa.Text = "% Descuento Expensas"
        '
        'txtAlturaTotal
        '
        Me.txtAlturaTotal.BindearPropiedadControl = "Text"
        Me.txtAlturaTotal.BindearPropiedadEntidad = "AlturaTotal"
        Me.txtAlturaTotal.ForeColorFocus = System.Drawing.Color.Red
        Me.txtAlturaTotal.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtAlturaTotal.Formato = "##0.00"
        Me.txtAlturaTotal.IsDecimal = True
        Me.txtAlturaTotal.IsNumber = True
        Me.txtAlturaTotal.IsPK = False
        Me.txtAlturaTotal.IsRequired = True
        Me.txtAlturaTotal.Key = ""
        Me.txtAlturaTotal.LabelAsoc = Me.lblAlturaTotal
        Me.txtAlturaTotal.Location = New System.Drawing.Point(398, 115)
        Me.txtAlturaTotal.MaxLength = 5
        Me.txtAlturaTotal.Name = "txtAlturaTotal"
        Me.txtAlturaTotal.Size = New System.Drawing.Size(50, 20)
        Me.txtAlturaTotal.TabIndex = 31
        Me.txtAlturaTotal.Text = "0.00"
        Me.txtAlturaTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAlturaTotal
        '
        Me.lblAlturaTotal.AutoSize = True
        Me.lblAlturaTotal.LabelAsoc = Nothing
        Me.lblAlturaTotal.Location = New System.Drawing.Point(330, 119)
        Me.lblAlturaTotal.Name = "lblAlturaTotal"
        Me.lblAlturaTotal.Size = New System.Drawing.Size(61, 13)
        Me.lblAlturaTotal.TabIndex = 30
        Me.lblAlturaTotal.Text = "Altura Total"
        '
        'dtpFechaRecepcion
        '
        Me.dtpFechaRecepcion.BindearPropiedadControl = "Value"
        Me.dtpFechaRecepcion.BindearPropiedadEntidad = "FechaRecepcion"
        Me.dtpFechaRecepcion.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaRecepcion.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaRecepcion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaRecepcion.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaRecepcion.IsPK = False
        Me.dtpFechaRecepcion.IsRequired = False
        Me.dtpFechaRecepcion.Key = ""
        Me.dtpFechaRecepcion.LabelAsoc = Me.lblFechaRecepcion
        Me.dtpFechaRecepcion.Location = New System.Drawing.Point(485, 17)
        Me.dtpFechaRecepcion.Name = "dtpFechaRecepcion"
        Me.dtpFechaRecepcion.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaRecepcion.TabIndex = 5
        '
        'lblFechaRecepcion
        '
        Me.lblFechaRecepcion.AutoSize = True
        Me.lblFechaRecepcion.LabelAsoc = Nothing
        Me.lblFechaRecepcion.Location = New System.Drawing.Point(420, 21)
        Me.lblFechaRecepcion.Name = "lblFechaRecepcion"
        Me.lblFechaRecepcion.Size = New System.Drawing.Size(59, 13)
        Me.lblFechaRecepcion.TabIndex = 4
        Me.lblFechaRecepcion.Text = "Recepción"
        '
        'dtpPeriodoHastaDescAlquiler
        '
        Me.dtpPeriodoHastaDescAlquiler.BindearPropiedadControl = Nothing
        Me.dtpPeriodoHastaDescAlquiler.BindearPropiedadEntidad = ""
        Me.dtpPeriodoHastaDescAlquiler.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoHastaDescAlquiler.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoHastaDescAlquiler.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoHastaDescAlquiler.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoHastaDescAlquiler.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoHastaDescAlquiler.IsPK = False
        Me.dtpPeriodoHastaDescAlquiler.IsRequired = False
        Me.dtpPeriodoHastaDescAlquiler.Key = ""
        Me.dtpPeriodoHastaDescAlquiler.LabelAsoc = Me.lblPeriodoHastaDescAlquiler
        Me.dtpPeriodoHastaDescAlquiler.Location = New System.Drawing.Point(538, 265)
        Me.dtpPeriodoHastaDescAlquiler.Name = "dtpPeriodoHastaDescAlquiler"
        Me.dtpPeriodoHastaDescAlquiler.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoHastaDescAlquiler.TabIndex = 67
        '
        'lblPeriodoHastaDescAlquiler
        '
        Me.lblPeriodoHastaDescAlquiler.AutoSize = True
        Me.lblPeriodoHastaDescAlquiler.LabelAsoc = Nothing
        Me.lblPeriodoHastaDescAlquiler.Location = New System.Drawing.Point(421, 269)
        Me.lblPeriodoHastaDescAlquiler.Name = "lblPeriodoHastaDescAlquiler"
        Me.lblPeriodoHastaDescAlquiler.Size = New System.Drawing.Size(105, 13)
        Me.lblPeriodoHastaDescAlquiler.TabIndex = 66
        Me.lblPeriodoHastaDescAlquiler.Text = "Periodo Hasta Desc."
        '
        'dtpPeriodoDesdeDescAlquiler
        '
        Me.dtpPeriodoDesdeDescAlquiler.BindearPropiedadControl = Nothing
        Me.dtpPeriodoDesdeDescAlquiler.BindearPropiedadEntidad = ""
        Me.dtpPeriodoDesdeDescAlquiler.CalendarMonthBackground = System.Drawing.Color.Tomato
        Me.dtpPeriodoDesdeDescAlquiler.CustomFormat = "MM/yyyy"
        Me.dtpPeriodoDesdeDescAlquiler.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpPeriodoDesdeDescAlquiler.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpPeriodoDesdeDescAlquiler.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPeriodoDesdeDescAlquiler.IsPK = False
        Me.dtpPeriodoDesdeDescAlquiler.IsRequired = False
        Me.dtpPeriodoDesdeDescAlquiler.Key = ""
        Me.dtpPeriodoDesdeDescAlquiler.LabelAsoc = Me.lblPeriodoDesdeDescAlquiler
        Me.dtpPeriodoDesdeDescAlquiler.Location = New System.Drawing.Point(333, 265)
        Me.dtpPeriodoDesdeDescAlquiler.Name = "dtpPeriodoDesdeDescAlquiler"
        Me.dtpPeriodoDesdeDescAlquiler.Size = New System.Drawing.Size(65, 20)
        Me.dtpPeriodoDesdeDescAlquiler.TabIndex = 65
        '
        'lblPeriodoDesdeDescAlquiler
        '
        Me.lblPeriodoDesdeDescAlquiler.AutoSize = True
        Me.lblPeriodoDesdeDescAlquiler.LabelAsoc = Nothing
        Me.lblPeriodoDesdeDescAlquiler.Location = New System.Drawing.Point(212, 269)
        Me.lblPeriodoDesdeDescAlquiler.Name = "lblPeriodoDesdeDescAlquiler"
        Me.lblPeriodoDesdeDescAlquiler.Size = New System.Drawing.Size(108, 13)
        Me.lblPeriodoDesdeDescAlquiler.TabIndex = 64
        Me.lblPeriodoDesdeDescAlquiler.Text = "Periodo Desde Desc."
        '
        'txtPorcDescAlquiler
        '
        Me.txtPorcDescAlquiler.BindearPropiedadControl = "Text"
        Me.txtPorcDescAlquiler.BindearPropiedadEntidad = "PorcDescAlquiler"
        Me.txtPorcDescAlquiler.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPorcDescAlquiler.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPorcDescAlquiler.Formato = "##0.0000"
        Me.txtPorcDescAlquiler.IsDecimal = True
        Me.txtPorcDescAlquiler.IsNumber = True
        Me.txtPorcDescAlquiler.IsPK = False
        Me.txtPorcDescAlquiler.IsRequired = False
        Me.txtPorcDescAlquiler.Key = ""
        Me.txtPorcDescAlquiler.LabelAsoc = Me.lblPorcDescAlquiler
        Me.txtPorcDescAlquiler.Location = New System.Drawing.Point(134, 266)
        Me.txtPorcDescAlquiler.MaxLength = 8
        Me.txtPorcDescAlquiler.Name = "txtPorcDescAlquiler"
        Me.txtPorcDescAlquiler.Size = New System.Drawing.Size(60, 20)
        Me.txtPorcDescAlquiler.TabIndex = 63
        Me.txtPorcDescAlquiler.Text = "0.0000"
        Me.txtPorcDescAlquiler.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPorcDescAlquiler
        '
        Me.lblPorcDescAlquiler.AutoSize = True
        Me.lblPorcDescAlquiler.LabelAsoc = Nothing
        Me.lblPorcDescAlquiler.Location = New System.Drawing.Point(10, 269)
        Me.lblPorcDescAlquiler.Name = "lblPorcDescAlquiler"
        Me.lblPorcDescAlquiler.Size = New System.Drawing.Size(107, 13)
        Me.lblPorcDescAlquiler.TabIndex = 62
        Me.lblPorcDescAlquiler.Text = "% Descuento Alquiler"
        '
        'lblImporteAdicionalAlturaTotal
        '
        Me.lblImporteAdicionalAlturaTotal.AutoSize = True
        Me.lblImporteAdicionalAlturaTotal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblImporteAdicionalAlturaTotal.LabelAsoc = Nothing
        Me.lblImporteAdicionalAlturaTotal.Location = New System.Drawing.Point(589, 119)
        Me.lblImporteAdicionalAlturaTotal.Name = "lblImporteAdicionalAlturaTotal"
        Me.lblImporteAdicionalAlturaTotal.Size = New System.Drawing.Size(86, 13)
        Me.lblImporteAdicionalAlturaTotal.TabIndex = 34
        Me.lblImporteAdicionalAlturaTotal.Text = "$ Adic.  Altura T."
        '
        'txtImporteAdicionalAlturaTotal
        '
        Me.txtImporteAdicionalAlturaTotal.BindearPropiedadControl = "Text"
        Me.txtImporteAdicionalAlturaTotal.BindearPropiedadEntidad = "ImporteAdicionalAlturaTotal"
        Me.txtImporteAdicionalAlturaTotal.ForeColorFocus = System.Drawing.Color.Red
        Me.txtImporteAdicionalAlturaTotal.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtImporteAdicionalAlturaTotal.Formato = ""
        Me.txtImporteAdicionalAlturaTotal.IsDecimal = True
        Me.txtImporteAdicionalAlturaTotal.IsNumber = True
        Me.txtImporteAdicionalAlturaTotal.IsPK = False
        Me.txtImporteAdicionalAlturaTotal.IsRequired = True
        Me.txtImporteAdicionalAlturaTotal.Key = ""
        Me.txtImporteAdicionalAlturaTotal.LabelAsoc = Me.lblImporteAdicionalAlturaTotal
        Me.txtImporteAdicionalAlturaTotal.Location = New System.Drawing.Point(681, 115)
        Me.txtImporteAdicionalAlturaTotal.MaxLength = 8
        Me.txtImporteAdicionalAlturaTotal.Name = "txtImporteAdicionalAlturaTotal"
        Me.txtImporteAdicionalAlturaTotal.Size = New System.Drawing.Size(50, 20)
        Me.txtImporteAdicionalAlturaTotal.TabIndex = 35
        Me.txtImporteAdicionalAlturaTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblImporteAdicionalEslora
        '
        Me.lblImporteAdicionalEslora.AutoSize = True
        Me.lblImporteAdicionalEslora.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblImporteAdicionalEslora.LabelAsoc = Nothing
        Me.lblImporteAdicionalEslora.Location = New System.Drawing.Point(453, 119)
        Me.lblImporteAdicionalEslora.Name = "lblImporteAdicionalEslora"
        Me.lblImporteAdicionalEslora.Size = New System.Drawing.Size(72, 13)
        Me.lblImporteAdicionalEslora.TabIndex = 32
        Me.lblImporteAdicionalEslora.Text = "$ Adic. Eslora"
        '
        'txtImporteAdicionalEslora
        '
        Me.txtImporteAdicionalEslora.BindearPropiedadControl = "Text"
        Me.txtImporteAdicionalEslora.BindearPropiedadEntidad = "ImporteAdicionalEslora"
        Me.txtImporteAdicionalEslora.ForeColorFocus = System.Drawing.Color.Red
        Me.txtImporteAdicionalEslora.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtImporteAdicionalEslora.Formato = ""
        Me.txtImporteAdicionalEslora.IsDecimal = True
        Me.txtImporteAdicionalEslora.IsNumber = True
        Me.txtImporteAdicionalEslora.IsPK = False
        Me.txtImporteAdicionalEslora.IsRequired = True
        Me.txtImporteAdicionalEslora.Key = ""
        Me.txtImporteAdicionalEslora.LabelAsoc = Me.lblImporteAdicionalEslora
        Me.txtImporteAdicionalEslora.Location = New System.Drawing.Point(529, 115)
        Me.txtImporteAdicionalEslora.MaxLength = 8
        Me.txtImporteAdicionalEslora.Name = "txtImporteAdicionalEslora"
        Me.txtImporteAdicionalEslora.Size = New System.Drawing.Size(50, 20)
        Me.txtImporteAdicionalEslora.TabIndex = 33
        Me.txtImporteAdicionalEslora.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbCategoriasEmbarcaciones
        '
        Me.cmbCategoriasEmbarcaciones.BindearPropiedadControl = "SelectedValue"
        Me.cmbCategoriasEmbarcaciones.BindearPropiedadEntidad = "CategoriaEmbarcacion.IdCategoriaEmbarcacion"
        Me.cmbCategoriasEmbarcaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriasEmbarcaciones.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCategoriasEmbarcaciones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCategoriasEmbarcaciones.FormattingEnabled = True
        Me.cmbCategoriasEmbarcaciones.IsPK = False
        Me.cmbCategoriasEmbarcaciones.IsRequired = True
        Me.cmbCategoriasEmbarcaciones.Key = Nothing
        Me.cmbCategoriasEmbarcaciones.LabelAsoc = Me.lblCategoriasEmbarcaciones
        Me.cmbCategoriasEmbarcaciones.Location = New System.Drawing.Point(68, 17)
        Me.cmbCategoriasEmbarcaciones.Name = "cmbCategoriasEmbarcaciones"
        Me.cmbCategoriasEmbarcaciones.Size = New System.Drawing.Size(145, 21)
        Me.cmbCategoriasEmbarcaciones.TabIndex = 1
        '
        'lblCategoriasEmbarcaciones
        '
        Me.lblCategoriasEmbarcaciones.AutoSize = True
        Me.lblCategoriasEmbarcaciones.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCategoriasEmbarcaciones.LabelAsoc = Nothing
        Me.lblCategoriasEmbarcaciones.Location = New System.Drawing.Point(9, 21)
        Me.lblCategoriasEmbarcaciones.Name = "lblCategoriasEmbarcaciones"
        Me.lblCategoriasEmbarcaciones.Size = New System.Drawing.Size(52, 13)
        Me.lblCategoriasEmbarcaciones.TabIndex = 0
        Me.lblCategoriasEmbarcaciones.Text = "Categoria"
        '
        'bscCama
        '
        Me.bscCama.ActivarFiltroEnGrilla = True
        Me.bscCama.BindearPropiedadControl = "Text"
        Me.bscCama.BindearPropiedadEntidad = "Cama.CodigoCama"
        Me.bscCama.ConfigBuscador = Nothing
        Me.bscCama.Datos = Nothing
        Me.bscCama.FilaDevuelta = Nothing
        Me.bscCama.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCama.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCama.IsDecimal = False
        Me.bscCama.IsNumber = False
        Me.bscCama.IsPK = False
        Me.bscCama.IsRequired = False
        Me.bscCama.Key = ""
        Me.bscCama.LabelAsoc = Me.lblCama
        Me.bscCama.Location = New System.Drawing.Point(460, 50)
        Me.bscCama.MaxLengh = "32767"
        Me.bscCama.Name = "bscCama"
        Me.bscCama.Permitido = True
        Me.bscCama.PermitidoNoBackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.bscCama.PermitidoNoForeColor = System.Drawing.Color.Black
        Me.bscCama.PermitidoSiBackColor = System.Drawing.Color.White
        Me.bscCama.PermitidoSiForeColor = System.Drawing.Color.Black
        Me.bscCama.Selecciono = False
        Me.bscCama.Size = New System.Drawing.Size(120, 20)
        Me.bscCama.TabIndex = 15
        '
        'lblCama
        '
        Me.lblCama.AutoSize = True
        Me.lblCama.LabelAsoc = Nothing
        Me.lblCama.Location = New System.Drawing.Point(423, 53)
        Me.lblCama.Name = "lblCama"
        Me.lblCama.Size = New System.Drawing.Size(34, 13)
        Me.lblCama.TabIndex = 14
        Me.lblCama.Text = "Cama"
        '
        'lblKilosEnSeco
        '
        Me.lblKilosEnSeco.AutoSize = True
        Me.lblKilosEnSeco.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblKilosEnSeco.LabelAsoc = Nothing
        Me.lblKilosEnSeco.Location = New System.Drawing.Point(586, 177)
        Me.lblKilosEnSeco.Name = "lblKilosEnSeco"
        Me.lblKilosEnSeco.Size = New System.Drawing.Size(72, 13)
        Me.lblKilosEnSeco.TabIndex = 49
        Me.lblKilosEnSeco.Text = "Kilos en Seco"
        '
        'txtKilosEnSeco
        '
        Me.txtKilosEnSeco.BindearPropiedadControl = "Text"
        Me.txtKilosEnSeco.BindearPropiedadEntidad = "KilosEnSeco"
        Me.txtKilosEnSeco.ForeColorFocus = System.Drawing.Color.Red
        Me.txtKilosEnSeco.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtKilosEnSeco.Formato = ""
        Me.txtKilosEnSeco.IsDecimal = True
        Me.txtKilosEnSeco.IsNumber = True
        Me.txtKilosEnSeco.IsPK = False
        Me.txtKilosEnSeco.IsRequired = True
        Me.txtKilosEnSeco.Key = ""
        Me.txtKilosEnSeco.LabelAsoc = Me.lblKilosEnSeco
        Me.txtKilosEnSeco.Location = New System.Drawing.Point(661, 174)
        Me.txtKilosEnSeco.MaxLength = 8
        Me.txtKilosEnSeco.Name = "txtKilosEnSeco"
        Me.txtKilosEnSeco.Size = New System.Drawing.Size(70, 20)
        Me.txtKilosEnSeco.TabIndex = 50
        Me.txtKilosEnSeco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chbUtilizaCamaDeCortesia
        '
        Me.chbUtilizaCamaDeCortesia.AutoSize = True
        Me.chbUtilizaCamaDeCortesia.BindearPropiedadControl = "Checked"
        Me.chbUtilizaCamaDeCortesia.BindearPropiedadEntidad = "UtilizaCamaDeCortesia"
        Me.chbUtilizaCamaDeCortesia.ForeColorFocus = System.Drawing.Color.Red
        Me.chbUtilizaCamaDeCortesia.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbUtilizaCamaDeCortesia.IsPK = False
        Me.chbUtilizaCamaDeCortesia.IsRequired = False
        Me.chbUtilizaCamaDeCortesia.Key = Nothing
        Me.chbUtilizaCamaDeCortesia.LabelAsoc = Nothing
        Me.chbUtilizaCamaDeCortesia.Location = New System.Drawing.Point(596, 73)
        Me.chbUtilizaCamaDeCortesia.Name = "chbUtilizaCamaDeCortesia"
        Me.chbUtilizaCamaDeCortesia.Size = New System.Drawing.Size(140, 17)
        Me.chbUtilizaCamaDeCortesia.TabIndex = 22
        Me.chbUtilizaCamaDeCortesia.Text = "Utiliza Cama de Cortesia"
        Me.chbUtilizaCamaDeCortesia.UseVisualStyleBackColor = True
        '
        'txtNroMatricula
        '
        Me.txtNroMatricula.BindearPropiedadControl = ""
        Me.txtNroMatricula.BindearPropiedadEntidad = ""
        Me.txtNroMatricula.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroMatricula.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroMatricula.Formato = ""
        Me.txtNroMatricula.IsDecimal = False
        Me.txtNroMatricula.IsNumber = False
        Me.txtNroMatricula.IsPK = False
        Me.txtNroMatricula.IsRequired = False
        Me.txtNroMatricula.Key = ""
        Me.txtNroMatricula.LabelAsoc = Me.lblMatriculaEmbarcacion
        Me.txtNroMatricula.Location = New System.Drawing.Point(135, 50)
        Me.txtNroMatricula.MaxLength = 10
        Me.txtNroMatricula.Name = "txtNroMatricula"
        Me.txtNroMatricula.Size = New System.Drawing.Size(78, 20)
        Me.txtNroMatricula.TabIndex = 10
        '
        'lblMatriculaEmbarcacion
        '
        Me.lblMatriculaEmbarcacion.AutoSize = True
        Me.lblMatriculaEmbarcacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMatriculaEmbarcacion.LabelAsoc = Nothing
        Me.lblMatriculaEmbarcacion.Location = New System.Drawing.Point(8, 53)
        Me.lblMatriculaEmbarcacion.Name = "lblMatriculaEmbarcacion"
        Me.lblMatriculaEmbarcacion.Size = New System.Drawing.Size(50, 13)
        Me.lblMatriculaEmbarcacion.TabIndex = 81
        Me.lblMatriculaEmbarcacion.Text = "Matricula"
        '
        'cmbTipoMatricula
        '
        Me.cmbTipoMatricula.BindearPropiedadControl = ""
        Me.cmbTipoMatricula.BindearPropiedadEntidad = ""
        Me.cmbTipoMatricula.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoMatricula.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoMatricula.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoMatricula.FormattingEnabled = True
        Me.cmbTipoMatricula.IsPK = False
        Me.cmbTipoMatricula.IsRequired = True
        Me.cmbTipoMatricula.Key = Nothing
        Me.cmbTipoMatricula.LabelAsoc = Me.lblMatriculaEmbarcacion
        Me.cmbTipoMatricula.Location = New System.Drawing.Point(68, 49)
        Me.cmbTipoMatricula.Name = "cmbTipoMatricula"
        Me.cmbTipoMatricula.Size = New System.Drawing.Size(61, 21)
        Me.cmbTipoMatricula.TabIndex = 9
        '
        'chbMantenimiento
        '
        Me.chbMantenimiento.AutoSize = True
        Me.chbMantenimiento.BindearPropiedadControl = "Checked"
        Me.chbMantenimiento.BindearPropiedadEntidad = "EnMantenimiento"
        Me.chbMantenimiento.ForeColorFocus = System.Drawing.Color.Red
        Me.chbMantenimiento.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbMantenimiento.IsPK = False
        Me.chbMantenimiento.IsRequired = False
        Me.chbMantenimiento.Key = Nothing
        Me.chbMantenimiento.LabelAsoc = Nothing
        Me.chbMantenimiento.Location = New System.Drawing.Point(596, 96)
        Me.chbMantenimiento.Name = "chbMantenimiento"
        Me.chbMantenimiento.Size = New System.Drawing.Size(111, 17)
        Me.chbMantenimiento.TabIndex = 23
        Me.chbMantenimiento.Text = "En Mantenimiento"
        Me.chbMantenimiento.UseVisualStyleBackColor = True
        '
        'dtpFechaAlta
        '
        Me.dtpFechaAlta.BindearPropiedadControl = "Value"
        Me.dtpFechaAlta.BindearPropiedadEntidad = "FechaAlta"
        Me.dtpFechaAlta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaAlta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaAlta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaAlta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaAlta.IsPK = True
        Me.dtpFechaAlta.IsRequired = False
        Me.dtpFechaAlta.Key = ""
        Me.dtpFechaAlta.LabelAsoc = Me.lblFechaAlta
        Me.dtpFechaAlta.Location = New System.Drawing.Point(287, 17)
        Me.dtpFechaAlta.Name = "dtpFechaAlta"
        Me.dtpFechaAlta.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaAlta.TabIndex = 3
        '
        'lblFechaAlta
        '
        Me.lblFechaAlta.AutoSize = True
        Me.lblFechaAlta.LabelAsoc = Nothing
        Me.lblFechaAlta.Location = New System.Drawing.Point(250, 21)
        Me.lblFechaAlta.Name = "lblFechaAlta"
        Me.lblFechaAlta.Size = New System.Drawing.Size(25, 13)
        Me.lblFechaAlta.TabIndex = 2
        Me.lblFechaAlta.Text = "Alta"
        '
        'lnkModeloEmbarcacion
        '
        Me.lnkModeloEmbarcacion.AutoSize = True
        Me.lnkModeloEmbarcacion.LabelAsoc = Nothing
        Me.lnkModeloEmbarcacion.Location = New System.Drawing.Point(313, 87)
        Me.lnkModeloEmbarcacion.Name = "lnkModeloEmbarcacion"
        Me.lnkModeloEmbarcacion.Size = New System.Drawing.Size(42, 13)
        Me.lnkModeloEmbarcacion.TabIndex = 20
        Me.lnkModeloEmbarcacion.TabStop = True
        Me.lnkModeloEmbarcacion.Text = "Modelo"
        '
        'lnkMarcaEmbarcacion
        '
        Me.lnkMarcaEmbarcacion.AutoSize = True
        Me.lnkMarcaEmbarcacion.BackColor = System.Drawing.Color.Transparent
        Me.lnkMarcaEmbarcacion.LabelAsoc = Nothing
        Me.lnkMarcaEmbarcacion.Location = New System.Drawing.Point(9, 87)
        Me.lnkMarcaEmbarcacion.Name = "lnkMarcaEmbarcacion"
        Me.lnkMarcaEmbarcacion.Size = New System.Drawing.Size(37, 13)
        Me.lnkMarcaEmbarcacion.TabIndex = 18
        Me.lnkMarcaEmbarcacion.TabStop = True
        Me.lnkMarcaEmbarcacion.Text = "Marca"
        '
        'lblPuntal
        '
        Me.lblPuntal.AutoSize = True
        Me.lblPuntal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblPuntal.LabelAsoc = Nothing
        Me.lblPuntal.Location = New System.Drawing.Point(230, 119)
        Me.lblPuntal.Name = "lblPuntal"
        Me.lblPuntal.Size = New System.Drawing.Size(37, 13)
        Me.lblPuntal.TabIndex = 28
        Me.lblPuntal.Text = "Puntal"
        '
        'txtPuntal
        '
        Me.txtPuntal.BindearPropiedadControl = "Text"
        Me.txtPuntal.BindearPropiedadEntidad = "Puntal"
        Me.txtPuntal.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPuntal.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPuntal.Formato = ""
        Me.txtPuntal.IsDecimal = True
        Me.txtPuntal.IsNumber = True
        Me.txtPuntal.IsPK = False
        Me.txtPuntal.IsRequired = True
        Me.txtPuntal.Key = ""
        Me.txtPuntal.LabelAsoc = Me.lblPuntal
        Me.txtPuntal.Location = New System.Drawing.Point(269, 115)
        Me.txtPuntal.MaxLength = 8
        Me.txtPuntal.Name = "txtPuntal"
        Me.txtPuntal.Size = New System.Drawing.Size(50, 20)
        Me.txtPuntal.TabIndex = 29
        Me.txtPuntal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblManga
        '
        Me.lblManga.AutoSize = True
        Me.lblManga.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblManga.LabelAsoc = Nothing
        Me.lblManga.Location = New System.Drawing.Point(126, 119)
        Me.lblManga.Name = "lblManga"
        Me.lblManga.Size = New System.Drawing.Size(40, 13)
        Me.lblManga.TabIndex = 26
        Me.lblManga.Text = "Manga"
        '
        'txtManga
        '
        Me.txtManga.BindearPropiedadControl = "Text"
        Me.txtManga.BindearPropiedadEntidad = "Manga"
        Me.txtManga.ForeColorFocus = System.Drawing.Color.Red
        Me.txtManga.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtManga.Formato = ""
        Me.txtManga.IsDecimal = True
        Me.txtManga.IsNumber = True
        Me.txtManga.IsPK = False
        Me.txtManga.IsRequired = True
        Me.txtManga.Key = ""
        Me.txtManga.LabelAsoc = Me.lblManga
        Me.txtManga.Location = New System.Drawing.Point(170, 115)
        Me.txtManga.MaxLength = 8
        Me.txtManga.Name = "txtManga"
        Me.txtManga.Size = New System.Drawing.Size(50, 20)
        Me.txtManga.TabIndex = 27
        Me.txtManga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVolumen
        '
        Me.lblVolumen.AutoSize = True
        Me.lblVolumen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblVolumen.LabelAsoc = Nothing
        Me.lblVolumen.Location = New System.Drawing.Point(150, 146)
        Me.lblVolumen.Name = "lblVolumen"
        Me.lblVolumen.Size = New System.Drawing.Size(48, 13)
        Me.lblVolumen.TabIndex = 38
        Me.lblVolumen.Text = "Volumen"
        '
        'lblSuperficie
        '
        Me.lblSuperficie.AutoSize = True
        Me.lblSuperficie.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSuperficie.LabelAsoc = Nothing
        Me.lblSuperficie.Location = New System.Drawing.Point(9, 146)
        Me.lblSuperficie.Name = "lblSuperficie"
        Me.lblSuperficie.Size = New System.Drawing.Size(54, 13)
        Me.lblSuperficie.TabIndex = 36
        Me.lblSuperficie.Text = "Superficie"
        '
        'lblEslora
        '
        Me.lblEslora.AutoSize = True
        Me.lblEslora.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblEslora.LabelAsoc = Nothing
        Me.lblEslora.Location = New System.Drawing.Point(9, 119)
        Me.lblEslora.Name = "lblEslora"
        Me.lblEslora.Size = New System.Drawing.Size(36, 13)
        Me.lblEslora.TabIndex = 24
        Me.lblEslora.Text = "Eslora"
        '
        'txtVolumen
        '
        Me.txtVolumen.BindearPropiedadControl = ""
        Me.txtVolumen.BindearPropiedadEntidad = ""
        Me.txtVolumen.ForeColorFocus = System.Drawing.Color.Red
        Me.txtVolumen.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtVolumen.Formato = ""
        Me.txtVolumen.IsDecimal = True
        Me.txtVolumen.IsNumber = True
        Me.txtVolumen.IsPK = False
        Me.txtVolumen.IsRequired = True
        Me.txtVolumen.Key = ""
        Me.txtVolumen.LabelAsoc = Me.lblVolumen
        Me.txtVolumen.Location = New System.Drawing.Point(203, 143)
        Me.txtVolumen.MaxLength = 8
        Me.txtVolumen.Name = "txtVolumen"
        Me.txtVolumen.ReadOnly = True
        Me.txtVolumen.Size = New System.Drawing.Size(72, 20)
        Me.txtVolumen.TabIndex = 39
        Me.txtVolumen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSuperficie
        '
        Me.txtSuperficie.BindearPropiedadControl = ""
        Me.txtSuperficie.BindearPropiedadEntidad = ""
        Me.txtSuperficie.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSuperficie.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSuperficie.Formato = ""
        Me.txtSuperficie.IsDecimal = True
        Me.txtSuperficie.IsNumber = True
        Me.txtSuperficie.IsPK = False
        Me.txtSuperficie.IsRequired = True
        Me.txtSuperficie.Key = ""
        Me.txtSuperficie.LabelAsoc = Me.lblSuperficie
        Me.txtSuperficie.Location = New System.Drawing.Point(68, 143)
        Me.txtSuperficie.MaxLength = 8
        Me.txtSuperficie.Name = "txtSuperficie"
        Me.txtSuperficie.ReadOnly = True
        Me.txtSuperficie.Size = New System.Drawing.Size(72, 20)
        Me.txtSuperficie.TabIndex = 37
        Me.txtSuperficie.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEslora
        '
        Me.txtEslora.BindearPropiedadControl = "Text"
        Me.txtEslora.BindearPropiedadEntidad = "Eslora"
        Me.txtEslora.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEslora.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEslora.Formato = ""
        Me.txtEslora.IsDecimal = True
        Me.txtEslora.IsNumber = True
        Me.txtEslora.IsPK = False
        Me.txtEslora.IsRequired = True
        Me.txtEslora.Key = ""
        Me.txtEslora.LabelAsoc = Me.lblEslora
        Me.txtEslora.Location = New System.Drawing.Point(68, 115)
        Me.txtEslora.MaxLength = 8
        Me.txtEslora.Name = "txtEslora"
        Me.txtEslora.Size = New System.Drawing.Size(50, 20)
        Me.txtEslora.TabIndex = 25
        Me.txtEslora.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAnio
        '
        Me.lblAnio.AutoSize = True
        Me.lblAnio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblAnio.LabelAsoc = Nothing
        Me.lblAnio.Location = New System.Drawing.Point(203, 177)
        Me.lblAnio.Name = "lblAnio"
        Me.lblAnio.Size = New System.Drawing.Size(26, 13)
        Me.lblAnio.TabIndex = 45
        Me.lblAnio.Text = "Año"
        '
        'txtAnio
        '
        Me.txtAnio.BindearPropiedadControl = "Text"
        Me.txtAnio.BindearPropiedadEntidad = "Anio"
        Me.txtAnio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtAnio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtAnio.Formato = ""
        Me.txtAnio.IsDecimal = False
        Me.txtAnio.IsNumber = True
        Me.txtAnio.IsPK = False
        Me.txtAnio.IsRequired = True
        Me.txtAnio.Key = ""
        Me.txtAnio.LabelAsoc = Me.lblAnio
        Me.txtAnio.Location = New System.Drawing.Point(233, 173)
        Me.txtAnio.MaxLength = 4
        Me.txtAnio.Name = "txtAnio"
        Me.txtAnio.Size = New System.Drawing.Size(60, 20)
        Me.txtAnio.TabIndex = 46
        Me.txtAnio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblColor.LabelAsoc = Nothing
        Me.lblColor.Location = New System.Drawing.Point(9, 176)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(31, 13)
        Me.lblColor.TabIndex = 42
        Me.lblColor.Text = "Color"
        '
        'txtColor
        '
        Me.txtColor.BindearPropiedadControl = "Text"
        Me.txtColor.BindearPropiedadEntidad = "Color"
        Me.txtColor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtColor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtColor.Formato = ""
        Me.txtColor.IsDecimal = False
        Me.txtColor.IsNumber = False
        Me.txtColor.IsPK = False
        Me.txtColor.IsRequired = True
        Me.txtColor.Key = ""
        Me.txtColor.LabelAsoc = Me.lblColor
        Me.txtColor.Location = New System.Drawing.Point(68, 172)
        Me.txtColor.MaxLength = 20
        Me.txtColor.Name = "txtColor"
        Me.txtColor.Size = New System.Drawing.Size(128, 20)
        Me.txtColor.TabIndex = 43
        '
        'cmbMarcasEmbarcaciones
        '
        Me.cmbMarcasEmbarcaciones.BindearPropiedadControl = "SelectedValue"
        Me.cmbMarcasEmbarcaciones.BindearPropiedadEntidad = "MarcaEmbarcacion.IdMarcaEmbarcacion"
        Me.cmbMarcasEmbarcaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarcasEmbarcaciones.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbMarcasEmbarcaciones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbMarcasEmbarcaciones.FormattingEnabled = True
        Me.cmbMarcasEmbarcaciones.IsPK = False
        Me.cmbMarcasEmbarcaciones.IsRequired = True
        Me.cmbMarcasEmbarcaciones.Key = Nothing
        Me.cmbMarcasEmbarcaciones.LabelAsoc = Me.lblMarcaEmbarcacion
        Me.cmbMarcasEmbarcaciones.Location = New System.Drawing.Point(68, 83)
        Me.cmbMarcasEmbarcaciones.Name = "cmbMarcasEmbarcaciones"
        Me.cmbMarcasEmbarcaciones.Size = New System.Drawing.Size(180, 21)
        Me.cmbMarcasEmbarcaciones.TabIndex = 19
        '
        'lblMarcaEmbarcacion
        '
        Me.lblMarcaEmbarcacion.AutoSize = True
        Me.lblMarcaEmbarcacion.BackColor = System.Drawing.Color.Transparent
        Me.lblMarcaEmbarcacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMarcaEmbarcacion.LabelAsoc = Nothing
        Me.lblMarcaEmbarcacion.Location = New System.Drawing.Point(10, 87)
        Me.lblMarcaEmbarcacion.Name = "lblMarcaEmbarcacion"
        Me.lblMarcaEmbarcacion.Size = New System.Drawing.Size(37, 13)
        Me.lblMarcaEmbarcacion.TabIndex = 79
        Me.lblMarcaEmbarcacion.Text = "Marca"
        '
        'cmbModelosEmbarcaciones
        '
        Me.cmbModelosEmbarcaciones.BindearPropiedadControl = "SelectedValue"
        Me.cmbModelosEmbarcaciones.BindearPropiedadEntidad = "ModeloEmbarcacion.IdModeloEmbarcacion"
        Me.cmbModelosEmbarcaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModelosEmbarcaciones.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbModelosEmbarcaciones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbModelosEmbarcaciones.FormattingEnabled = True
        Me.cmbModelosEmbarcaciones.IsPK = False
        Me.cmbModelosEmbarcaciones.IsRequired = True
        Me.cmbModelosEmbarcaciones.Key = Nothing
        Me.cmbModelosEmbarcaciones.LabelAsoc = Me.lblModeloEmbarcacion
        Me.cmbModelosEmbarcaciones.Location = New System.Drawing.Point(360, 83)
        Me.cmbModelosEmbarcaciones.Name = "cmbModelosEmbarcaciones"
        Me.cmbModelosEmbarcaciones.Size = New System.Drawing.Size(180, 21)
        Me.cmbModelosEmbarcaciones.TabIndex = 21
        '
        'lblModeloEmbarcacion
        '
        Me.lblModeloEmbarcacion.AutoSize = True
        Me.lblModeloEmbarcacion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblModeloEmbarcacion.LabelAsoc = Nothing
        Me.lblModeloEmbarcacion.Location = New System.Drawing.Point(313, 87)
        Me.lblModeloEmbarcacion.Name = "lblModeloEmbarcacion"
        Me.lblModeloEmbarcacion.Size = New System.Drawing.Size(42, 13)
        Me.lblModeloEmbarcacion.TabIndex = 80
        Me.lblModeloEmbarcacion.Text = "Modelo"
        '
        'txtMatricula
        '
        Me.txtMatricula.BindearPropiedadControl = "Text"
        Me.txtMatricula.BindearPropiedadEntidad = "Matricula"
        Me.txtMatricula.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMatricula.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMatricula.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMatricula.Formato = ""
        Me.txtMatricula.IsDecimal = False
        Me.txtMatricula.IsNumber = False
        Me.txtMatricula.IsPK = False
        Me.txtMatricula.IsRequired = False
        Me.txtMatricula.Key = ""
        Me.txtMatricula.LabelAsoc = Nothing
        Me.txtMatricula.Location = New System.Drawing.Point(219, 45)
        Me.txtMatricula.MaxLength = 20
        Me.txtMatricula.Name = "txtMatricula"
        Me.txtMatricula.Size = New System.Drawing.Size(0, 20)
        Me.txtMatricula.TabIndex = 11
        Me.txtMatricula.TabStop = False
        '
        'txtNumeroSerieCasco
        '
        Me.txtNumeroSerieCasco.BindearPropiedadControl = "Text"
        Me.txtNumeroSerieCasco.BindearPropiedadEntidad = "NumeroSerieCasco"
        Me.txtNumeroSerieCasco.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumeroSerieCasco.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumeroSerieCasco.Formato = ""
        Me.txtNumeroSerieCasco.IsDecimal = False
        Me.txtNumeroSerieCasco.IsNumber = False
        Me.txtNumeroSerieCasco.IsPK = False
        Me.txtNumeroSerieCasco.IsRequired = False
        Me.txtNumeroSerieCasco.Key = Nothing
        Me.txtNumeroSerieCasco.LabelAsoc = Me.lblNumeroSerieCasco
        Me.txtNumeroSerieCasco.Location = New System.Drawing.Point(398, 174)
        Me.txtNumeroSerieCasco.MaxLength = 50
        Me.txtNumeroSerieCasco.Name = "txtNumeroSerieCasco"
        Me.txtNumeroSerieCasco.Size = New System.Drawing.Size(180, 20)
        Me.txtNumeroSerieCasco.TabIndex = 48
        '
        'lblNumeroSerieCasco
        '
        Me.lblNumeroSerieCasco.AutoSize = True
        Me.lblNumeroSerieCasco.LabelAsoc = Nothing
        Me.lblNumeroSerieCasco.Location = New System.Drawing.Point(306, 178)
        Me.lblNumeroSerieCasco.Name = "lblNumeroSerieCasco"
        Me.lblNumeroSerieCasco.Size = New System.Drawing.Size(87, 13)
        Me.lblNumeroSerieCasco.TabIndex = 47
        Me.lblNumeroSerieCasco.Text = "Nro. Serie Casco"
        '
        'tbpVencimientos
        '
        Me.tbpVencimientos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpVencimientos.Controls.Add(Me.GroupBox2)
        Me.tbpVencimientos.Controls.Add(Me.cmbImporteAseguradoMoneda)
        Me.tbpVencimientos.Controls.Add(Me.lblMontoAsegurado)
        Me.tbpVencimientos.Controls.Add(Me.txtMontoAsegurado)
        Me.tbpVencimientos.Controls.Add(Me.ugVencimientos)
        Me.tbpVencimientos.Controls.Add(Me.lblFechaVtoElemSeguridad)
        Me.tbpVencimientos.Controls.Add(Me.lblFechaVtoPoliza)
        Me.tbpVencimientos.Controls.Add(Me.txtDatosSeguro)
        Me.tbpVencimientos.Controls.Add(Me.dtpFechaVtoElemSeguridad)
        Me.tbpVencimientos.Controls.Add(Me.lblDatosSeguro)
        Me.tbpVencimientos.Controls.Add(Me.dtpFechaVtoPoliza)
        Me.tbpVencimientos.Location = New System.Drawing.Point(4, 22)
        Me.tbpVencimientos.Name = "tbpVencimientos"
        Me.tbpVencimientos.Size = New System.Drawing.Size(746, 387)
        Me.tbpVencimientos.TabIndex = 10
        Me.tbpVencimientos.Text = "Póliza y Vencimientos"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbCotizSeguroMoneda)
        Me.GroupBox2.Controls.Add(Me.txtCotizTotal)
        Me.GroupBox2.Controls.Add(Me.txtCotizOtros)
        Me.GroupBox2.Controls.Add(Me.txtCotizMotor)
        Me.GroupBox2.Controls.Add(Me.txtCotizCasco)
        Me.GroupBox2.Controls.Add(Me.lblCotizTotal)
        Me.GroupBox2.Controls.Add(Me.LblCotizOtros)
        Me.GroupBox2.Controls.Add(Me.lblCotizMotor)
        Me.GroupBox2.Controls.Add(Me.lblCotizCasco)
        Me.GroupBox2.Location = New System.Drawing.Point(411, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(319, 124)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cotización Seguro"
        '
        'cmbCotizSeguroMoneda
        '
        Me.cmbCotizSeguroMoneda.BindearPropiedadControl = "SelectedValue"
        Me.cmbCotizSeguroMoneda.BindearPropiedadEntidad = "IdMonedaCotizacionSeguro"
        Me.cmbCotizSeguroMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCotizSeguroMoneda.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCotizSeguroMoneda.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCotizSeguroMoneda.FormattingEnabled = True
        Me.cmbCotizSeguroMoneda.IsPK = False
        Me.cmbCotizSeguroMoneda.IsRequired = False
        Me.cmbCotizSeguroMoneda.Key = Nothing
        Me.cmbCotizSeguroMoneda.LabelAsoc = Nothing
        Me.cmbCotizSeguroMoneda.Location = New System.Drawing.Point(214, 92)
        Me.cmbCotizSeguroMoneda.Name = "cmbCotizSeguroMoneda"
        Me.cmbCotizSeguroMoneda.Size = New System.Drawing.Size(81, 21)
        Me.cmbCotizSeguroMoneda.TabIndex = 75
        '
        'txtCotizTotal
        '
        Me.txtCotizTotal.BindearPropiedadControl = "Text"
        Me.txtCotizTotal.BindearPropiedadEntidad = "CotizacionSeguroTotal"
        Me.txtCotizTotal.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCotizTotal.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCotizTotal.Formato = "N2"
        Me.txtCotizTotal.IsDecimal = True
        Me.txtCotizTotal.IsNumber = True
        Me.txtCotizTotal.IsPK = False
        Me.txtCotizTotal.IsRequired = False
        Me.txtCotizTotal.Key = Nothing
        Me.txtCotizTotal.LabelAsoc = Me.lblCotizTotal
        Me.txtCotizTotal.Location = New System.Drawing.Point(92, 93)
        Me.txtCotizTotal.MaxLength = 50
        Me.txtCotizTotal.Name = "txtCotizTotal"
        Me.txtCotizTotal.ReadOnly = True
        Me.txtCotizTotal.Size = New System.Drawing.Size(116, 20)
        Me.txtCotizTotal.TabIndex = 81
        Me.txtCotizTotal.Text = "0.00"
        Me.txtCotizTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCotizTotal
        '
        Me.lblCotizTotal.AutoSize = True
        Me.lblCotizTotal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCotizTotal.LabelAsoc = Nothing
        Me.lblCotizTotal.Location = New System.Drawing.Point(5, 97)
        Me.lblCotizTotal.Name = "lblCotizTotal"
        Me.lblCotizTotal.Size = New System.Drawing.Size(86, 13)
        Me.lblCotizTotal.TabIndex = 78
        Me.lblCotizTotal.Text = "Total Cotización:"
        '
        'txtCotizOtros
        '
        Me.txtCotizOtros.BindearPropiedadControl = "Text"
        Me.txtCotizOtros.BindearPropiedadEntidad = "CotizacionSeguroOtros"
        Me.txtCotizOtros.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCotizOtros.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCotizOtros.Formato = "##0.00"
        Me.txtCotizOtros.IsDecimal = True
        Me.txtCotizOtros.IsNumber = True
        Me.txtCotizOtros.IsPK = False
        Me.txtCotizOtros.IsRequired = False
        Me.txtCotizOtros.Key = Nothing
        Me.txtCotizOtros.LabelAsoc = Me.LblCotizOtros
        Me.txtCotizOtros.Location = New System.Drawing.Point(92, 67)
        Me.txtCotizOtros.MaxLength = 50
        Me.txtCotizOtros.Name = "txtCotizOtros"
        Me.txtCotizOtros.Size = New System.Drawing.Size(116, 20)
        Me.txtCotizOtros.TabIndex = 80
        Me.txtCotizOtros.Text = "0.00"
        Me.txtCotizOtros.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblCotizOtros
        '
        Me.LblCotizOtros.AutoSize = True
        Me.LblCotizOtros.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCotizOtros.LabelAsoc = Nothing
        Me.LblCotizOtros.Location = New System.Drawing.Point(6, 71)
        Me.LblCotizOtros.Name = "LblCotizOtros"
        Me.LblCotizOtros.Size = New System.Drawing.Size(78, 13)
        Me.LblCotizOtros.TabIndex = 77
        Me.LblCotizOtros.Text = "Otros Importes:"
        '
        'txtCotizMotor
        '
        Me.txtCotizMotor.BindearPropiedadControl = "Text"
        Me.txtCotizMotor.BindearPropiedadEntidad = "CotizacionSeguroMotor"
        Me.txtCotizMotor.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCotizMotor.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCotizMotor.Formato = "##0.00"
        Me.txtCotizMotor.IsDecimal = True
        Me.txtCotizMotor.IsNumber = True
        Me.txtCotizMotor.IsPK = False
        Me.txtCotizMotor.IsRequired = False
        Me.txtCotizMotor.Key = Nothing
        Me.txtCotizMotor.LabelAsoc = Me.lblCotizMotor
        Me.txtCotizMotor.Location = New System.Drawing.Point(92, 44)
        Me.txtCotizMotor.MaxLength = 50
        Me.txtCotizMotor.Name = "txtCotizMotor"
        Me.txtCotizMotor.Size = New System.Drawing.Size(116, 20)
        Me.txtCotizMotor.TabIndex = 79
        Me.txtCotizMotor.Text = "0.00"
        Me.txtCotizMotor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCotizMotor
        '
        Me.lblCotizMotor.AutoSize = True
        Me.lblCotizMotor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCotizMotor.LabelAsoc = Nothing
        Me.lblCotizMotor.Location = New System.Drawing.Point(6, 48)
        Me.lblCotizMotor.Name = "lblCotizMotor"
        Me.lblCotizMotor.Size = New System.Drawing.Size(66, 13)
        Me.lblCotizMotor.TabIndex = 76
        Me.lblCotizMotor.Text = "Cotiz. Motor:"
        '
        'txtCotizCasco
        '
        Me.txtCotizCasco.BindearPropiedadControl = "Text"
        Me.txtCotizCasco.BindearPropiedadEntidad = "CotizacionSeguroCasco"
        Me.txtCotizCasco.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCotizCasco.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCotizCasco.Formato = "##0.00"
        Me.txtCotizCasco.IsDecimal = True
        Me.txtCotizCasco.IsNumber = True
        Me.txtCotizCasco.IsPK = False
        Me.txtCotizCasco.IsRequired = False
        Me.txtCotizCasco.Key = Nothing
        Me.txtCotizCasco.LabelAsoc = Me.lblCotizCasco
        Me.txtCotizCasco.Location = New System.Drawing.Point(92, 21)
        Me.txtCotizCasco.MaxLength = 50
        Me.txtCotizCasco.Name = "txtCotizCasco"
        Me.txtCotizCasco.Size = New System.Drawing.Size(116, 20)
        Me.txtCotizCasco.TabIndex = 75
        Me.txtCotizCasco.Text = "0.00"
        Me.txtCotizCasco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCotizCasco
        '
        Me.lblCotizCasco.AutoSize = True
        Me.lblCotizCasco.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblCotizCasco.LabelAsoc = Nothing
        Me.lblCotizCasco.Location = New System.Drawing.Point(6, 25)
        Me.lblCotizCasco.Name = "lblCotizCasco"
        Me.lblCotizCasco.Size = New System.Drawing.Size(69, 13)
        Me.lblCotizCasco.TabIndex = 75
        Me.lblCotizCasco.Text = "Cotiz. Casco:"
        '
        'cmbImporteAseguradoMoneda
        '
        Me.cmbImporteAseguradoMoneda.BindearPropiedadControl = "SelectedValue"
        Me.cmbImporteAseguradoMoneda.BindearPropiedadEntidad = "IdMonedaImporteAsegurado"
        Me.cmbImporteAseguradoMoneda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbImporteAseguradoMoneda.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbImporteAseguradoMoneda.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbImporteAseguradoMoneda.FormattingEnabled = True
        Me.cmbImporteAseguradoMoneda.IsPK = False
        Me.cmbImporteAseguradoMoneda.IsRequired = False
        Me.cmbImporteAseguradoMoneda.Key = Nothing
        Me.cmbImporteAseguradoMoneda.LabelAsoc = Nothing
        Me.cmbImporteAseguradoMoneda.Location = New System.Drawing.Point(289, 73)
        Me.cmbImporteAseguradoMoneda.Name = "cmbImporteAseguradoMoneda"
        Me.cmbImporteAseguradoMoneda.Size = New System.Drawing.Size(81, 21)
        Me.cmbImporteAseguradoMoneda.TabIndex = 73
        '
        'lblMontoAsegurado
        '
        Me.lblMontoAsegurado.AutoSize = True
        Me.lblMontoAsegurado.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMontoAsegurado.LabelAsoc = Nothing
        Me.lblMontoAsegurado.Location = New System.Drawing.Point(17, 78)
        Me.lblMontoAsegurado.Name = "lblMontoAsegurado"
        Me.lblMontoAsegurado.Size = New System.Drawing.Size(91, 13)
        Me.lblMontoAsegurado.TabIndex = 71
        Me.lblMontoAsegurado.Text = "Monto Asegurado"
        '
        'txtMontoAsegurado
        '
        Me.txtMontoAsegurado.BindearPropiedadControl = "Text"
        Me.txtMontoAsegurado.BindearPropiedadEntidad = "ImporteAsegurado"
        Me.txtMontoAsegurado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtMontoAsegurado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtMontoAsegurado.Formato = ""
        Me.txtMontoAsegurado.IsDecimal = True
        Me.txtMontoAsegurado.IsNumber = True
        Me.txtMontoAsegurado.IsPK = False
        Me.txtMontoAsegurado.IsRequired = True
        Me.txtMontoAsegurado.Key = ""
        Me.txtMontoAsegurado.LabelAsoc = Me.lblMontoAsegurado
        Me.txtMontoAsegurado.Location = New System.Drawing.Point(188, 74)
        Me.txtMontoAsegurado.MaxLength = 8
        Me.txtMontoAsegurado.Name = "txtMontoAsegurado"
        Me.txtMontoAsegurado.Size = New System.Drawing.Size(95, 20)
        Me.txtMontoAsegurado.TabIndex = 72
        Me.txtMontoAsegurado.Text = "0.00"
        Me.txtMontoAsegurado.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ugVencimientos
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugVencimientos.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.Header.Caption = "Tipo"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 169
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn4.CellAppearance = Appearance9
        UltraGridColumn4.Header.Caption = "Vencimiento"
        UltraGridColumn4.Header.VisiblePosition = 3
        Appearance7.TextHAlignAsString = "Center"
        UltraGridColumn7.CellAppearance = Appearance7
        UltraGridColumn7.Header.VisiblePosition = 4
        UltraGridColumn7.Width = 55
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn14.Header.VisiblePosition = 5
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn15.Header.VisiblePosition = 6
        UltraGridColumn15.Hidden = True
        ultraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn7, UltraGridColumn14, UltraGridColumn15})
        Me.ugVencimientos.DisplayLayout.BandsSerializer.Add(ultraGridBand1)
        Me.ugVencimientos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugVencimientos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[True]
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance28.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.BorderColor = System.Drawing.SystemColors.Window
        Me.ugVencimientos.DisplayLayout.GroupByBox.Appearance = Appearance28
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugVencimientos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ugVencimientos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugVencimientos.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.ugVencimientos.DisplayLayout.MaxColScrollRegions = 1
        Me.ugVencimientos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugVencimientos.DisplayLayout.Override.ActiveCellAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.SystemColors.Highlight
        Appearance38.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugVencimientos.DisplayLayout.Override.ActiveRowAppearance = Appearance38
        Me.ugVencimientos.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.ugVencimientos.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugVencimientos.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.ugVencimientos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugVencimientos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Me.ugVencimientos.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Appearance30.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugVencimientos.DisplayLayout.Override.CellAppearance = Appearance30
        Me.ugVencimientos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugVencimientos.DisplayLayout.Override.CellPadding = 0
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.ugVencimientos.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance6.TextHAlignAsString = "Left"
        Me.ugVencimientos.DisplayLayout.Override.HeaderAppearance = Appearance6
        Me.ugVencimientos.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugVencimientos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.ugVencimientos.DisplayLayout.Override.RowAppearance = Appearance40
        Me.ugVencimientos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugVencimientos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance41
        Me.ugVencimientos.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Vertical
        Me.ugVencimientos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugVencimientos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugVencimientos.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.ugVencimientos.Location = New System.Drawing.Point(196, 159)
        Me.ugVencimientos.Name = "ugVencimientos"
        Me.ugVencimientos.Size = New System.Drawing.Size(344, 204)
        Me.ugVencimientos.TabIndex = 70
        Me.ugVencimientos.Text = "Vencimientos"
        '
        'lblFechaVtoElemSeguridad
        '
        Me.lblFechaVtoElemSeguridad.AutoSize = True
        Me.lblFechaVtoElemSeguridad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFechaVtoElemSeguridad.LabelAsoc = Nothing
        Me.lblFechaVtoElemSeguridad.Location = New System.Drawing.Point(17, 113)
        Me.lblFechaVtoElemSeguridad.Name = "lblFechaVtoElemSeguridad"
        Me.lblFechaVtoElemSeguridad.Size = New System.Drawing.Size(162, 13)
        Me.lblFechaVtoElemSeguridad.TabIndex = 40
        Me.lblFechaVtoElemSeguridad.Text = "Fecha Vto. Elementos Seguridad"
        '
        'lblFechaVtoPoliza
        '
        Me.lblFechaVtoPoliza.AutoSize = True
        Me.lblFechaVtoPoliza.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFechaVtoPoliza.LabelAsoc = Nothing
        Me.lblFechaVtoPoliza.Location = New System.Drawing.Point(17, 53)
        Me.lblFechaVtoPoliza.Name = "lblFechaVtoPoliza"
        Me.lblFechaVtoPoliza.Size = New System.Drawing.Size(129, 13)
        Me.lblFechaVtoPoliza.TabIndex = 42
        Me.lblFechaVtoPoliza.Text = "Fecha Vencimiento Poliza"
        '
        'txtDatosSeguro
        '
        Me.txtDatosSeguro.BindearPropiedadControl = "Text"
        Me.txtDatosSeguro.BindearPropiedadEntidad = "DatosSeguro"
        Me.txtDatosSeguro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDatosSeguro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDatosSeguro.Formato = ""
        Me.txtDatosSeguro.IsDecimal = False
        Me.txtDatosSeguro.IsNumber = False
        Me.txtDatosSeguro.IsPK = False
        Me.txtDatosSeguro.IsRequired = False
        Me.txtDatosSeguro.Key = Nothing
        Me.txtDatosSeguro.LabelAsoc = Me.lblDatosSeguro
        Me.txtDatosSeguro.Location = New System.Drawing.Point(188, 22)
        Me.txtDatosSeguro.MaxLength = 50
        Me.txtDatosSeguro.Name = "txtDatosSeguro"
        Me.txtDatosSeguro.Size = New System.Drawing.Size(182, 20)
        Me.txtDatosSeguro.TabIndex = 69
        '
        'lblDatosSeguro
        '
        Me.lblDatosSeguro.AutoSize = True
        Me.lblDatosSeguro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDatosSeguro.LabelAsoc = Nothing
        Me.lblDatosSeguro.Location = New System.Drawing.Point(17, 26)
        Me.lblDatosSeguro.Name = "lblDatosSeguro"
        Me.lblDatosSeguro.Size = New System.Drawing.Size(72, 13)
        Me.lblDatosSeguro.TabIndex = 68
        Me.lblDatosSeguro.Text = "Datos Seguro"
        '
        'dtpFechaVtoElemSeguridad
        '
        Me.dtpFechaVtoElemSeguridad.BindearPropiedadControl = "Value"
        Me.dtpFechaVtoElemSeguridad.BindearPropiedadEntidad = "FechaVtoElemSeguridad"
        Me.dtpFechaVtoElemSeguridad.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVtoElemSeguridad.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVtoElemSeguridad.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVtoElemSeguridad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVtoElemSeguridad.IsPK = False
        Me.dtpFechaVtoElemSeguridad.IsRequired = False
        Me.dtpFechaVtoElemSeguridad.Key = ""
        Me.dtpFechaVtoElemSeguridad.LabelAsoc = Me.lblFechaVtoElemSeguridad
        Me.dtpFechaVtoElemSeguridad.Location = New System.Drawing.Point(188, 108)
        Me.dtpFechaVtoElemSeguridad.Name = "dtpFechaVtoElemSeguridad"
        Me.dtpFechaVtoElemSeguridad.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaVtoElemSeguridad.TabIndex = 41
        '
        'dtpFechaVtoPoliza
        '
        Me.dtpFechaVtoPoliza.BindearPropiedadControl = "Value"
        Me.dtpFechaVtoPoliza.BindearPropiedadEntidad = "FechaVtoPoliza"
        Me.dtpFechaVtoPoliza.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaVtoPoliza.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaVtoPoliza.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaVtoPoliza.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVtoPoliza.IsPK = False
        Me.dtpFechaVtoPoliza.IsRequired = False
        Me.dtpFechaVtoPoliza.Key = ""
        Me.dtpFechaVtoPoliza.LabelAsoc = Me.lblFechaVtoPoliza
        Me.dtpFechaVtoPoliza.Location = New System.Drawing.Point(188, 48)
        Me.dtpFechaVtoPoliza.Name = "dtpFechaVtoPoliza"
        Me.dtpFechaVtoPoliza.Size = New System.Drawing.Size(95, 20)
        Me.dtpFechaVtoPoliza.TabIndex = 43
        '
        'tbpMotores
        '
        Me.tbpMotores.BackColor = System.Drawing.SystemColors.Control
        Me.tbpMotores.Controls.Add(Me.dgvMotores)
        Me.tbpMotores.Controls.Add(Me.tspMenuMotor)
        Me.tbpMotores.Location = New System.Drawing.Point(4, 22)
        Me.tbpMotores.Name = "tbpMotores"
        Me.tbpMotores.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpMotores.Size = New System.Drawing.Size(746, 387)
        Me.tbpMotores.TabIndex = 0
        Me.tbpMotores.Text = "Motores"
        '
        'dgvMotores
        '
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvMotores.DisplayLayout.Appearance = Appearance42
        Me.dgvMotores.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvMotores.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance43.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance43.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvMotores.DisplayLayout.GroupByBox.Appearance = Appearance43
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvMotores.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance44
        Me.dgvMotores.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance45.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance45.BackColor2 = System.Drawing.SystemColors.Control
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance45.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvMotores.DisplayLayout.GroupByBox.PromptAppearance = Appearance45
        Me.dgvMotores.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvMotores.DisplayLayout.MaxRowScrollRegions = 1
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvMotores.DisplayLayout.Override.ActiveCellAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.SystemColors.Highlight
        Appearance47.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvMotores.DisplayLayout.Override.ActiveRowAppearance = Appearance47
        Me.dgvMotores.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgvMotores.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvMotores.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgvMotores.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvMotores.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Me.dgvMotores.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Appearance49.BorderColor = System.Drawing.Color.Silver
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvMotores.DisplayLayout.Override.CellAppearance = Appearance49
        Me.dgvMotores.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvMotores.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvMotores.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.dgvMotores.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.dgvMotores.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvMotores.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.dgvMotores.DisplayLayout.Override.RowAppearance = Appearance12
        Me.dgvMotores.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvMotores.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvMotores.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvMotores.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.dgvMotores.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvMotores.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvMotores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMotores.Location = New System.Drawing.Point(3, 34)
        Me.dgvMotores.Name = "dgvMotores"
        Me.dgvMotores.Size = New System.Drawing.Size(740, 350)
        Me.dgvMotores.TabIndex = 13
        Me.dgvMotores.Text = "UltraGrid1"
        '
        'tspMenuMotor
        '
        Me.tspMenuMotor.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspMenuMotor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarMotor, Me.tsbEliminarMotor, Me.tsbPrincipal})
        Me.tspMenuMotor.Location = New System.Drawing.Point(3, 3)
        Me.tspMenuMotor.Name = "tspMenuMotor"
        Me.tspMenuMotor.Size = New System.Drawing.Size(740, 31)
        Me.tspMenuMotor.TabIndex = 12
        Me.tspMenuMotor.Text = "ToolStrip1"
        '
        'tsbAgregarMotor
        '
        Me.tsbAgregarMotor.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.add_24
        Me.tsbAgregarMotor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarMotor.Name = "tsbAgregarMotor"
        Me.tsbAgregarMotor.Size = New System.Drawing.Size(113, 28)
        Me.tsbAgregarMotor.Text = "Agregar Motor"
        '
        'tsbEliminarMotor
        '
        Me.tsbEliminarMotor.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.delete_24
        Me.tsbEliminarMotor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarMotor.Name = "tsbEliminarMotor"
        Me.tsbEliminarMotor.Size = New System.Drawing.Size(114, 28)
        Me.tsbEliminarMotor.Text = "Eliminar Motor"
        '
        'tsbPrincipal
        '
        Me.tsbPrincipal.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.gear_run
        Me.tsbPrincipal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrincipal.Name = "tsbPrincipal"
        Me.tsbPrincipal.Size = New System.Drawing.Size(143, 28)
        Me.tsbPrincipal.Text = "Seleccionar Primario"
        '
        'tbpFotos
        '
        Me.tbpFotos.BackColor = System.Drawing.SystemColors.Control
        Me.tbpFotos.Controls.Add(Me.tspMenuFotos)
        Me.tbpFotos.Controls.Add(Me.ulvFotos)
        Me.tbpFotos.Location = New System.Drawing.Point(4, 22)
        Me.tbpFotos.Name = "tbpFotos"
        Me.tbpFotos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpFotos.Size = New System.Drawing.Size(746, 387)
        Me.tbpFotos.TabIndex = 6
        Me.tbpFotos.Text = "Fotos"
        '
        'tspMenuFotos
        '
        Me.tspMenuFotos.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspMenuFotos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarImagen, Me.tsbEliminarFoto, Me.ToolStripSeparator1, Me.tsbDescargar})
        Me.tspMenuFotos.Location = New System.Drawing.Point(3, 3)
        Me.tspMenuFotos.Name = "tspMenuFotos"
        Me.tspMenuFotos.Size = New System.Drawing.Size(740, 31)
        Me.tspMenuFotos.TabIndex = 11
        Me.tspMenuFotos.Text = "ToolStrip1"
        '
        'tsbAgregarImagen
        '
        Me.tsbAgregarImagen.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.add_24
        Me.tsbAgregarImagen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarImagen.Name = "tsbAgregarImagen"
        Me.tsbAgregarImagen.Size = New System.Drawing.Size(104, 28)
        Me.tsbAgregarImagen.Text = "Agregar Foto"
        '
        'tsbEliminarFoto
        '
        Me.tsbEliminarFoto.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.delete_24
        Me.tsbEliminarFoto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarFoto.Name = "tsbEliminarFoto"
        Me.tsbEliminarFoto.Size = New System.Drawing.Size(105, 28)
        Me.tsbEliminarFoto.Text = "Eliminar Foto"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbDescargar
        '
        Me.tsbDescargar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.export_database_save_32
        Me.tsbDescargar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDescargar.Name = "tsbDescargar"
        Me.tsbDescargar.Size = New System.Drawing.Size(121, 28)
        Me.tsbDescargar.Text = "Descargar Todos"
        '
        'ulvFotos
        '
        Me.ulvFotos.Location = New System.Drawing.Point(3, 35)
        Me.ulvFotos.Name = "ulvFotos"
        Me.ulvFotos.Size = New System.Drawing.Size(743, 280)
        Me.ulvFotos.TabIndex = 10
        Me.ulvFotos.Text = "Fotos"
        Me.ulvFotos.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Tiles
        '
        'tbpCamas
        '
        Me.tbpCamas.Controls.Add(Me.ToolStrip1)
        Me.tbpCamas.Controls.Add(Me.dgvCamas)
        Me.tbpCamas.Location = New System.Drawing.Point(4, 22)
        Me.tbpCamas.Name = "tbpCamas"
        Me.tbpCamas.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpCamas.Size = New System.Drawing.Size(746, 387)
        Me.tbpCamas.TabIndex = 8
        Me.tbpCamas.Text = "Camas"
        Me.tbpCamas.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarCama, Me.tsbEliminarCama})
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(740, 31)
        Me.ToolStrip1.TabIndex = 14
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbAgregarCama
        '
        Me.tsbAgregarCama.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.add_24
        Me.tsbAgregarCama.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarCama.Name = "tsbAgregarCama"
        Me.tsbAgregarCama.Size = New System.Drawing.Size(111, 28)
        Me.tsbAgregarCama.Text = "Agregar Cama"
        '
        'tsbEliminarCama
        '
        Me.tsbEliminarCama.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.delete_24
        Me.tsbEliminarCama.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarCama.Name = "tsbEliminarCama"
        Me.tsbEliminarCama.Size = New System.Drawing.Size(112, 28)
        Me.tsbEliminarCama.Text = "Eliminar Cama"
        '
        'dgvCamas
        '
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvCamas.DisplayLayout.Appearance = Appearance14
        Me.dgvCamas.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvCamas.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvCamas.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvCamas.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.dgvCamas.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvCamas.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.dgvCamas.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvCamas.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCamas.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvCamas.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.dgvCamas.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.dgvCamas.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvCamas.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.dgvCamas.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvCamas.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.dgvCamas.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvCamas.DisplayLayout.Override.CellAppearance = Appearance21
        Me.dgvCamas.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvCamas.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvCamas.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.TextHAlignAsString = "Left"
        Me.dgvCamas.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.dgvCamas.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvCamas.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.dgvCamas.DisplayLayout.Override.RowAppearance = Appearance24
        Me.dgvCamas.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvCamas.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvCamas.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvCamas.DisplayLayout.Override.TemplateAddRowAppearance = Appearance25
        Me.dgvCamas.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvCamas.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvCamas.Location = New System.Drawing.Point(3, 37)
        Me.dgvCamas.Name = "dgvCamas"
        Me.dgvCamas.Size = New System.Drawing.Size(743, 278)
        Me.dgvCamas.TabIndex = 15
        Me.dgvCamas.Text = "UltraGrid1"
        '
        'tbpOtros
        '
        Me.tbpOtros.Controls.Add(Me.GroupBox1)
        Me.tbpOtros.Controls.Add(Me.grbOtros)
        Me.tbpOtros.Location = New System.Drawing.Point(4, 22)
        Me.tbpOtros.Name = "tbpOtros"
        Me.tbpOtros.Size = New System.Drawing.Size(746, 387)
        Me.tbpOtros.TabIndex = 7
        Me.tbpOtros.Text = "Otros"
        Me.tbpOtros.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chbBloqueaTurno)
        Me.GroupBox1.Controls.Add(Me.chbTieneObservacionesTurno)
        Me.GroupBox1.Controls.Add(Me.lblCuentaCaracteresBotado)
        Me.GroupBox1.Controls.Add(Me.txtObservacionesTurno)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 165)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 194)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Observaciones para el turno"
        '
        'chbBloqueaTurno
        '
        Me.chbBloqueaTurno.AutoSize = True
        Me.chbBloqueaTurno.BindearPropiedadControl = "Checked"
        Me.chbBloqueaTurno.BindearPropiedadEntidad = "BloqueaTurno"
        Me.chbBloqueaTurno.ForeColorFocus = System.Drawing.Color.Red
        Me.chbBloqueaTurno.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbBloqueaTurno.IsPK = False
        Me.chbBloqueaTurno.IsRequired = False
        Me.chbBloqueaTurno.Key = Nothing
        Me.chbBloqueaTurno.LabelAsoc = Nothing
        Me.chbBloqueaTurno.Location = New System.Drawing.Point(152, 155)
        Me.chbBloqueaTurno.Name = "chbBloqueaTurno"
        Me.chbBloqueaTurno.Size = New System.Drawing.Size(107, 17)
        Me.chbBloqueaTurno.TabIndex = 3
        Me.chbBloqueaTurno.Text = "Bloquea el Turno"
        Me.chbBloqueaTurno.UseVisualStyleBackColor = True
        '
        'chbTieneObservacionesTurno
        '
        Me.chbTieneObservacionesTurno.AutoSize = True
        Me.chbTieneObservacionesTurno.BindearPropiedadControl = "Checked"
        Me.chbTieneObservacionesTurno.BindearPropiedadEntidad = "TieneObservacionesTurno"
        Me.chbTieneObservacionesTurno.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTieneObservacionesTurno.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTieneObservacionesTurno.IsPK = False
        Me.chbTieneObservacionesTurno.IsRequired = False
        Me.chbTieneObservacionesTurno.Key = Nothing
        Me.chbTieneObservacionesTurno.LabelAsoc = Nothing
        Me.chbTieneObservacionesTurno.Location = New System.Drawing.Point(152, 19)
        Me.chbTieneObservacionesTurno.Name = "chbTieneObservacionesTurno"
        Me.chbTieneObservacionesTurno.Size = New System.Drawing.Size(127, 17)
        Me.chbTieneObservacionesTurno.TabIndex = 0
        Me.chbTieneObservacionesTurno.Text = "Tiene Observaciones"
        Me.chbTieneObservacionesTurno.UseVisualStyleBackColor = True
        '
        'lblCuentaCaracteresBotado
        '
        Me.lblCuentaCaracteresBotado.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuentaCaracteresBotado.LabelAsoc = Nothing
        Me.lblCuentaCaracteresBotado.Location = New System.Drawing.Point(469, 152)
        Me.lblCuentaCaracteresBotado.Name = "lblCuentaCaracteresBotado"
        Me.lblCuentaCaracteresBotado.Size = New System.Drawing.Size(90, 14)
        Me.lblCuentaCaracteresBotado.TabIndex = 4
        Me.lblCuentaCaracteresBotado.Text = "{0} / {1}"
        Me.lblCuentaCaracteresBotado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtObservacionesTurno
        '
        Me.txtObservacionesTurno.BindearPropiedadControl = "Text"
        Me.txtObservacionesTurno.BindearPropiedadEntidad = "ObservacionesTurno"
        Me.txtObservacionesTurno.ForeColorFocus = System.Drawing.Color.Red
        Me.txtObservacionesTurno.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtObservacionesTurno.Formato = ""
        Me.txtObservacionesTurno.IsDecimal = False
        Me.txtObservacionesTurno.IsNumber = False
        Me.txtObservacionesTurno.IsPK = False
        Me.txtObservacionesTurno.IsRequired = False
        Me.txtObservacionesTurno.Key = ""
        Me.txtObservacionesTurno.LabelAsoc = Me.Label3
        Me.txtObservacionesTurno.Location = New System.Drawing.Point(152, 42)
        Me.txtObservacionesTurno.MaxLength = 1000
        Me.txtObservacionesTurno.Multiline = True
        Me.txtObservacionesTurno.Name = "txtObservacionesTurno"
        Me.txtObservacionesTurno.Size = New System.Drawing.Size(407, 107)
        Me.txtObservacionesTurno.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.LabelAsoc = Nothing
        Me.Label3.Location = New System.Drawing.Point(82, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Observación"
        '
        'grbOtros
        '
        Me.grbOtros.Controls.Add(Me.lblCuentaCaracteres)
        Me.grbOtros.Controls.Add(Me.txtObservacion)
        Me.grbOtros.Controls.Add(Me.lblObservacion)
        Me.grbOtros.Location = New System.Drawing.Point(6, 8)
        Me.grbOtros.Name = "grbOtros"
        Me.grbOtros.Size = New System.Drawing.Size(740, 151)
        Me.grbOtros.TabIndex = 0
        Me.grbOtros.TabStop = False
        '
        'lblCuentaCaracteres
        '
        Me.lblCuentaCaracteres.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuentaCaracteres.LabelAsoc = Nothing
        Me.lblCuentaCaracteres.Location = New System.Drawing.Point(469, 129)
        Me.lblCuentaCaracteres.Name = "lblCuentaCaracteres"
        Me.lblCuentaCaracteres.Size = New System.Drawing.Size(90, 14)
        Me.lblCuentaCaracteres.TabIndex = 2
        Me.lblCuentaCaracteres.Text = "{0} / {1}"
        Me.lblCuentaCaracteres.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.txtObservacion.Location = New System.Drawing.Point(152, 19)
        Me.txtObservacion.MaxLength = 1000
        Me.txtObservacion.Multiline = True
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Size = New System.Drawing.Size(407, 107)
        Me.txtObservacion.TabIndex = 1
        '
        'lblObservacion
        '
        Me.lblObservacion.AutoSize = True
        Me.lblObservacion.LabelAsoc = Nothing
        Me.lblObservacion.Location = New System.Drawing.Point(82, 21)
        Me.lblObservacion.Name = "lblObservacion"
        Me.lblObservacion.Size = New System.Drawing.Size(67, 13)
        Me.lblObservacion.TabIndex = 0
        Me.lblObservacion.Text = "Observación"
        '
        'tbpClientes
        '
        Me.tbpClientes.Controls.Add(Me.tspMenuClientes)
        Me.tbpClientes.Controls.Add(Me.dgvClientes)
        Me.tbpClientes.Location = New System.Drawing.Point(4, 22)
        Me.tbpClientes.Name = "tbpClientes"
        Me.tbpClientes.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpClientes.Size = New System.Drawing.Size(746, 387)
        Me.tbpClientes.TabIndex = 9
        Me.tbpClientes.Text = "Clientes"
        Me.tbpClientes.UseVisualStyleBackColor = True
        '
        'tspMenuClientes
        '
        Me.tspMenuClientes.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspMenuClientes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarCliente, Me.tsbEliminarCliente})
        Me.tspMenuClientes.Location = New System.Drawing.Point(3, 3)
        Me.tspMenuClientes.Name = "tspMenuClientes"
        Me.tspMenuClientes.Size = New System.Drawing.Size(740, 31)
        Me.tspMenuClientes.TabIndex = 15
        Me.tspMenuClientes.Text = "ToolStrip2"
        '
        'tsbAgregarCliente
        '
        Me.tsbAgregarCliente.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.add_24
        Me.tsbAgregarCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAgregarCliente.Name = "tsbAgregarCliente"
        Me.tsbAgregarCliente.Size = New System.Drawing.Size(117, 28)
        Me.tsbAgregarCliente.Text = "Agregar Cliente"
        Me.tsbAgregarCliente.ToolTipText = "Agregar Cliente"
        '
        'tsbEliminarCliente
        '
        Me.tsbEliminarCliente.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.delete_24
        Me.tsbEliminarCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEliminarCliente.Name = "tsbEliminarCliente"
        Me.tsbEliminarCliente.Size = New System.Drawing.Size(118, 28)
        Me.tsbEliminarCliente.Text = "Eliminar Cliente"
        Me.tsbEliminarCliente.ToolTipText = "Eliminar Cliente"
        '
        'dgvClientes
        '
        Me.dgvClientes.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.dgvClientes.DisplayLayout.Appearance = Appearance52
        Me.dgvClientes.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dgvClientes.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance53.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance53.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvClientes.DisplayLayout.GroupByBox.Appearance = Appearance53
        Appearance54.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvClientes.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance54
        Me.dgvClientes.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance55.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance55.BackColor2 = System.Drawing.SystemColors.Control
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance55.ForeColor = System.Drawing.SystemColors.GrayText
        Me.dgvClientes.DisplayLayout.GroupByBox.PromptAppearance = Appearance55
        Me.dgvClientes.DisplayLayout.MaxColScrollRegions = 1
        Me.dgvClientes.DisplayLayout.MaxRowScrollRegions = 1
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvClientes.DisplayLayout.Override.ActiveCellAppearance = Appearance56
        Appearance57.BackColor = System.Drawing.SystemColors.Highlight
        Appearance57.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvClientes.DisplayLayout.Override.ActiveRowAppearance = Appearance57
        Me.dgvClientes.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.dgvClientes.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance58.BackColor = System.Drawing.SystemColors.Window
        Me.dgvClientes.DisplayLayout.Override.CardAreaAppearance = Appearance58
        Appearance59.BorderColor = System.Drawing.Color.Silver
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.dgvClientes.DisplayLayout.Override.CellAppearance = Appearance59
        Me.dgvClientes.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.dgvClientes.DisplayLayout.Override.CellPadding = 0
        Appearance60.BackColor = System.Drawing.SystemColors.Control
        Appearance60.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance60.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance60.BorderColor = System.Drawing.SystemColors.Window
        Me.dgvClientes.DisplayLayout.Override.GroupByRowAppearance = Appearance60
        Appearance61.TextHAlignAsString = "Left"
        Me.dgvClientes.DisplayLayout.Override.HeaderAppearance = Appearance61
        Me.dgvClientes.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.dgvClientes.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BorderColor = System.Drawing.Color.Silver
        Me.dgvClientes.DisplayLayout.Override.RowAppearance = Appearance62
        Me.dgvClientes.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Me.dgvClientes.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvClientes.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.dgvClientes.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance63.BackColor = System.Drawing.SystemColors.ControlLight
        Me.dgvClientes.DisplayLayout.Override.TemplateAddRowAppearance = Appearance63
        Me.dgvClientes.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.dgvClientes.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.dgvClientes.Location = New System.Drawing.Point(3, 37)
        Me.dgvClientes.Name = "dgvClientes"
        Me.dgvClientes.Size = New System.Drawing.Size(740, 278)
        Me.dgvClientes.TabIndex = 3
        Me.dgvClientes.Text = "Asociadas"
        '
        'EmbarcacionesDetalle
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(774, 558)
        Me.Controls.Add(Me.tbcDetalle)
        Me.Controls.Add(Me.grbClave)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EmbarcacionesDetalle"
        Me.Text = "Embarcación"
        Me.Controls.SetChildIndex(Me.grbClave, 0)
        Me.Controls.SetChildIndex(Me.tbcDetalle, 0)
        Me.Controls.SetChildIndex(Me.btnCancelar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.grbClave.ResumeLayout(False)
        Me.grbClave.PerformLayout()
        Me.tbcDetalle.ResumeLayout(False)
        Me.tbpDatos.ResumeLayout(False)
        Me.tbpDatos.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.grbUbicacion.ResumeLayout(False)
        Me.grbUbicacion.PerformLayout()
        Me.tbpVencimientos.ResumeLayout(False)
        Me.tbpVencimientos.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ugVencimientos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpMotores.ResumeLayout(False)
        Me.tbpMotores.PerformLayout()
        CType(Me.dgvMotores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tspMenuMotor.ResumeLayout(False)
        Me.tspMenuMotor.PerformLayout()
        Me.tbpFotos.ResumeLayout(False)
        Me.tbpFotos.PerformLayout()
        Me.tspMenuFotos.ResumeLayout(False)
        Me.tspMenuFotos.PerformLayout()
        CType(Me.ulvFotos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpCamas.ResumeLayout(False)
        Me.tbpCamas.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvCamas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpOtros.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grbOtros.ResumeLayout(False)
        Me.grbOtros.PerformLayout()
        Me.tbpClientes.ResumeLayout(False)
        Me.tbpClientes.PerformLayout()
        Me.tspMenuClientes.ResumeLayout(False)
        Me.tspMenuClientes.PerformLayout()
        CType(Me.dgvClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
