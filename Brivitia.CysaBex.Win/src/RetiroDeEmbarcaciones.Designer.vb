<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RetiroDeEmbarcaciones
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RetiroDeEmbarcaciones))
        Me.txtOtros = New Brivitia.Controles.TextBox()
        Me.chbOtros = New Brivitia.Controles.CheckBox()
        Me.chbLonas = New Brivitia.Controles.CheckBox()
        Me.txtLonas = New Brivitia.Controles.TextBox()
        Me.chbBotazos = New Brivitia.Controles.CheckBox()
        Me.txtBotazos = New Brivitia.Controles.TextBox()
        Me.chbPropela = New Brivitia.Controles.CheckBox()
        Me.txtPropela = New Brivitia.Controles.TextBox()
        Me.chbCortaCorriente = New Brivitia.Controles.CheckBox()
        Me.txtCortaCorriente = New Brivitia.Controles.TextBox()
        Me.chbParabrisas = New Brivitia.Controles.CheckBox()
        Me.txtParabrisas = New Brivitia.Controles.TextBox()
        Me.chbRayones = New Brivitia.Controles.CheckBox()
        Me.txtRayones = New Brivitia.Controles.TextBox()
        Me.tlpEstado = New System.Windows.Forms.TableLayoutPanel()
        Me.pcbFoto = New System.Windows.Forms.PictureBox()
        Me.lblColorAcceso = New Brivitia.Controles.Label()
        Me.lblVerificacionDeIngreso = New Brivitia.Controles.Label()
        Me.grbEmbarcacion = New System.Windows.Forms.GroupBox()
        Me.dtpFecha = New Brivitia.Controles.DateTimePicker()
        Me.lblFecha = New Brivitia.Controles.Label()
        Me.cmbMotivoRetiro = New Brivitia.Controles.ComboBox()
        Me.lblMotivoRetiro = New Brivitia.Controles.Label()
        Me.lblTipoRetiro = New Brivitia.Controles.Label()
        Me.cmbTipoRetiro = New Brivitia.Controles.ComboBox()
        Me.txtSituacion = New Brivitia.Controles.TextBox()
        Me.lblSituacion = New Brivitia.Controles.Label()
        Me.txtCama = New Brivitia.Controles.TextBox()
        Me.lblCama = New Brivitia.Controles.Label()
        Me.txtEstado = New Brivitia.Controles.TextBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.bscMatriculaEmbarcacion = New Brivitia.Controles.Buscador2()
        Me.lblMatricula = New Brivitia.Controles.Label()
        Me.bscNombreEmbarcacion = New Brivitia.Controles.Buscador2()
        Me.lblNombreEmbarcacion = New Brivitia.Controles.Label()
        Me.bscCodigoEmbarcacion = New Brivitia.Controles.Buscador2()
        Me.lblCodigoEmbarcacion = New Brivitia.Controles.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.cmbClientes = New Brivitia.Controles.ComboBox()
        Me.tlpEstado.SuspendLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbEmbarcacion.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtOtros
        '
        Me.txtOtros.BindearPropiedadControl = "Text"
        Me.txtOtros.BindearPropiedadEntidad = "Observacion"
        Me.txtOtros.Enabled = False
        Me.txtOtros.ForeColorFocus = System.Drawing.Color.Red
        Me.txtOtros.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtOtros.Formato = ""
        Me.txtOtros.IsDecimal = False
        Me.txtOtros.IsNumber = False
        Me.txtOtros.IsPK = False
        Me.txtOtros.IsRequired = False
        Me.txtOtros.Key = ""
        Me.txtOtros.LabelAsoc = Nothing
        Me.txtOtros.Location = New System.Drawing.Point(167, 418)
        Me.txtOtros.MaxLength = 200
        Me.txtOtros.Multiline = True
        Me.txtOtros.Name = "txtOtros"
        Me.txtOtros.Size = New System.Drawing.Size(400, 61)
        Me.txtOtros.TabIndex = 32
        '
        'chbOtros
        '
        Me.chbOtros.AutoSize = True
        Me.chbOtros.BindearPropiedadControl = ""
        Me.chbOtros.BindearPropiedadEntidad = ""
        Me.chbOtros.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbOtros.ForeColorFocus = System.Drawing.Color.Red
        Me.chbOtros.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbOtros.IsPK = False
        Me.chbOtros.IsRequired = False
        Me.chbOtros.Key = Nothing
        Me.chbOtros.LabelAsoc = Nothing
        Me.chbOtros.Location = New System.Drawing.Point(63, 418)
        Me.chbOtros.Name = "chbOtros"
        Me.chbOtros.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbOtros.Size = New System.Drawing.Size(51, 17)
        Me.chbOtros.TabIndex = 31
        Me.chbOtros.Text = "Otros"
        Me.chbOtros.UseVisualStyleBackColor = True
        '
        'chbLonas
        '
        Me.chbLonas.AutoSize = True
        Me.chbLonas.BindearPropiedadControl = ""
        Me.chbLonas.BindearPropiedadEntidad = ""
        Me.chbLonas.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbLonas.ForeColorFocus = System.Drawing.Color.Red
        Me.chbLonas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbLonas.IsPK = False
        Me.chbLonas.IsRequired = False
        Me.chbLonas.Key = Nothing
        Me.chbLonas.LabelAsoc = Nothing
        Me.chbLonas.Location = New System.Drawing.Point(63, 392)
        Me.chbLonas.Name = "chbLonas"
        Me.chbLonas.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbLonas.Size = New System.Drawing.Size(55, 17)
        Me.chbLonas.TabIndex = 29
        Me.chbLonas.Text = "Lonas"
        Me.chbLonas.UseVisualStyleBackColor = True
        '
        'txtLonas
        '
        Me.txtLonas.BindearPropiedadControl = Nothing
        Me.txtLonas.BindearPropiedadEntidad = Nothing
        Me.txtLonas.Enabled = False
        Me.txtLonas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtLonas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtLonas.Formato = ""
        Me.txtLonas.IsDecimal = False
        Me.txtLonas.IsNumber = False
        Me.txtLonas.IsPK = False
        Me.txtLonas.IsRequired = False
        Me.txtLonas.Key = ""
        Me.txtLonas.LabelAsoc = Nothing
        Me.txtLonas.Location = New System.Drawing.Point(167, 390)
        Me.txtLonas.MaxLength = 50
        Me.txtLonas.Name = "txtLonas"
        Me.txtLonas.Size = New System.Drawing.Size(400, 20)
        Me.txtLonas.TabIndex = 30
        '
        'chbBotazos
        '
        Me.chbBotazos.AutoSize = True
        Me.chbBotazos.BindearPropiedadControl = ""
        Me.chbBotazos.BindearPropiedadEntidad = ""
        Me.chbBotazos.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbBotazos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbBotazos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbBotazos.IsPK = False
        Me.chbBotazos.IsRequired = False
        Me.chbBotazos.Key = Nothing
        Me.chbBotazos.LabelAsoc = Nothing
        Me.chbBotazos.Location = New System.Drawing.Point(63, 366)
        Me.chbBotazos.Name = "chbBotazos"
        Me.chbBotazos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbBotazos.Size = New System.Drawing.Size(64, 17)
        Me.chbBotazos.TabIndex = 27
        Me.chbBotazos.Text = "Botazos"
        Me.chbBotazos.UseVisualStyleBackColor = True
        '
        'txtBotazos
        '
        Me.txtBotazos.BindearPropiedadControl = Nothing
        Me.txtBotazos.BindearPropiedadEntidad = Nothing
        Me.txtBotazos.Enabled = False
        Me.txtBotazos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtBotazos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtBotazos.Formato = ""
        Me.txtBotazos.IsDecimal = False
        Me.txtBotazos.IsNumber = False
        Me.txtBotazos.IsPK = False
        Me.txtBotazos.IsRequired = False
        Me.txtBotazos.Key = ""
        Me.txtBotazos.LabelAsoc = Nothing
        Me.txtBotazos.Location = New System.Drawing.Point(167, 364)
        Me.txtBotazos.MaxLength = 50
        Me.txtBotazos.Name = "txtBotazos"
        Me.txtBotazos.Size = New System.Drawing.Size(400, 20)
        Me.txtBotazos.TabIndex = 28
        '
        'chbPropela
        '
        Me.chbPropela.AutoSize = True
        Me.chbPropela.BindearPropiedadControl = ""
        Me.chbPropela.BindearPropiedadEntidad = ""
        Me.chbPropela.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbPropela.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPropela.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPropela.IsPK = False
        Me.chbPropela.IsRequired = False
        Me.chbPropela.Key = Nothing
        Me.chbPropela.LabelAsoc = Nothing
        Me.chbPropela.Location = New System.Drawing.Point(63, 340)
        Me.chbPropela.Name = "chbPropela"
        Me.chbPropela.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbPropela.Size = New System.Drawing.Size(62, 17)
        Me.chbPropela.TabIndex = 25
        Me.chbPropela.Text = "Propela"
        Me.chbPropela.UseVisualStyleBackColor = True
        '
        'txtPropela
        '
        Me.txtPropela.BindearPropiedadControl = Nothing
        Me.txtPropela.BindearPropiedadEntidad = Nothing
        Me.txtPropela.Enabled = False
        Me.txtPropela.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPropela.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPropela.Formato = ""
        Me.txtPropela.IsDecimal = False
        Me.txtPropela.IsNumber = False
        Me.txtPropela.IsPK = False
        Me.txtPropela.IsRequired = False
        Me.txtPropela.Key = ""
        Me.txtPropela.LabelAsoc = Nothing
        Me.txtPropela.Location = New System.Drawing.Point(167, 338)
        Me.txtPropela.MaxLength = 50
        Me.txtPropela.Name = "txtPropela"
        Me.txtPropela.Size = New System.Drawing.Size(400, 20)
        Me.txtPropela.TabIndex = 26
        '
        'chbCortaCorriente
        '
        Me.chbCortaCorriente.AutoSize = True
        Me.chbCortaCorriente.BindearPropiedadControl = ""
        Me.chbCortaCorriente.BindearPropiedadEntidad = ""
        Me.chbCortaCorriente.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbCortaCorriente.ForeColorFocus = System.Drawing.Color.Red
        Me.chbCortaCorriente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbCortaCorriente.IsPK = False
        Me.chbCortaCorriente.IsRequired = False
        Me.chbCortaCorriente.Key = Nothing
        Me.chbCortaCorriente.LabelAsoc = Nothing
        Me.chbCortaCorriente.Location = New System.Drawing.Point(63, 314)
        Me.chbCortaCorriente.Name = "chbCortaCorriente"
        Me.chbCortaCorriente.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbCortaCorriente.Size = New System.Drawing.Size(96, 17)
        Me.chbCortaCorriente.TabIndex = 23
        Me.chbCortaCorriente.Text = "Corta Corriente"
        Me.chbCortaCorriente.UseVisualStyleBackColor = True
        '
        'txtCortaCorriente
        '
        Me.txtCortaCorriente.BindearPropiedadControl = Nothing
        Me.txtCortaCorriente.BindearPropiedadEntidad = Nothing
        Me.txtCortaCorriente.Enabled = False
        Me.txtCortaCorriente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCortaCorriente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCortaCorriente.Formato = ""
        Me.txtCortaCorriente.IsDecimal = False
        Me.txtCortaCorriente.IsNumber = False
        Me.txtCortaCorriente.IsPK = False
        Me.txtCortaCorriente.IsRequired = False
        Me.txtCortaCorriente.Key = ""
        Me.txtCortaCorriente.LabelAsoc = Nothing
        Me.txtCortaCorriente.Location = New System.Drawing.Point(167, 312)
        Me.txtCortaCorriente.MaxLength = 50
        Me.txtCortaCorriente.Name = "txtCortaCorriente"
        Me.txtCortaCorriente.Size = New System.Drawing.Size(400, 20)
        Me.txtCortaCorriente.TabIndex = 24
        '
        'chbParabrisas
        '
        Me.chbParabrisas.AutoSize = True
        Me.chbParabrisas.BindearPropiedadControl = ""
        Me.chbParabrisas.BindearPropiedadEntidad = ""
        Me.chbParabrisas.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbParabrisas.ForeColorFocus = System.Drawing.Color.Red
        Me.chbParabrisas.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbParabrisas.IsPK = False
        Me.chbParabrisas.IsRequired = False
        Me.chbParabrisas.Key = Nothing
        Me.chbParabrisas.LabelAsoc = Nothing
        Me.chbParabrisas.Location = New System.Drawing.Point(63, 288)
        Me.chbParabrisas.Name = "chbParabrisas"
        Me.chbParabrisas.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbParabrisas.Size = New System.Drawing.Size(75, 17)
        Me.chbParabrisas.TabIndex = 21
        Me.chbParabrisas.Text = "Parabrisas"
        Me.chbParabrisas.UseVisualStyleBackColor = True
        '
        'txtParabrisas
        '
        Me.txtParabrisas.BindearPropiedadControl = Nothing
        Me.txtParabrisas.BindearPropiedadEntidad = Nothing
        Me.txtParabrisas.Enabled = False
        Me.txtParabrisas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtParabrisas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtParabrisas.Formato = ""
        Me.txtParabrisas.IsDecimal = False
        Me.txtParabrisas.IsNumber = False
        Me.txtParabrisas.IsPK = False
        Me.txtParabrisas.IsRequired = False
        Me.txtParabrisas.Key = ""
        Me.txtParabrisas.LabelAsoc = Nothing
        Me.txtParabrisas.Location = New System.Drawing.Point(167, 286)
        Me.txtParabrisas.MaxLength = 50
        Me.txtParabrisas.Name = "txtParabrisas"
        Me.txtParabrisas.Size = New System.Drawing.Size(400, 20)
        Me.txtParabrisas.TabIndex = 22
        '
        'chbRayones
        '
        Me.chbRayones.AutoSize = True
        Me.chbRayones.BindearPropiedadControl = ""
        Me.chbRayones.BindearPropiedadEntidad = ""
        Me.chbRayones.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbRayones.ForeColorFocus = System.Drawing.Color.Red
        Me.chbRayones.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbRayones.IsPK = False
        Me.chbRayones.IsRequired = False
        Me.chbRayones.Key = Nothing
        Me.chbRayones.LabelAsoc = Nothing
        Me.chbRayones.Location = New System.Drawing.Point(63, 262)
        Me.chbRayones.Name = "chbRayones"
        Me.chbRayones.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbRayones.Size = New System.Drawing.Size(68, 17)
        Me.chbRayones.TabIndex = 19
        Me.chbRayones.Text = "Rayones"
        Me.chbRayones.UseVisualStyleBackColor = True
        '
        'txtRayones
        '
        Me.txtRayones.BindearPropiedadControl = Nothing
        Me.txtRayones.BindearPropiedadEntidad = Nothing
        Me.txtRayones.Enabled = False
        Me.txtRayones.ForeColorFocus = System.Drawing.Color.Red
        Me.txtRayones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtRayones.Formato = ""
        Me.txtRayones.IsDecimal = False
        Me.txtRayones.IsNumber = False
        Me.txtRayones.IsPK = False
        Me.txtRayones.IsRequired = False
        Me.txtRayones.Key = ""
        Me.txtRayones.LabelAsoc = Nothing
        Me.txtRayones.Location = New System.Drawing.Point(167, 260)
        Me.txtRayones.MaxLength = 50
        Me.txtRayones.Name = "txtRayones"
        Me.txtRayones.Size = New System.Drawing.Size(400, 20)
        Me.txtRayones.TabIndex = 20
        '
        'tlpEstado
        '
        Me.tlpEstado.ColumnCount = 1
        Me.tlpEstado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEstado.Controls.Add(Me.pcbFoto, 0, 0)
        Me.tlpEstado.Controls.Add(Me.lblColorAcceso, 0, 1)
        Me.tlpEstado.Location = New System.Drawing.Point(609, 253)
        Me.tlpEstado.Name = "tlpEstado"
        Me.tlpEstado.RowCount = 2
        Me.tlpEstado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.tlpEstado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpEstado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpEstado.Size = New System.Drawing.Size(211, 219)
        Me.tlpEstado.TabIndex = 33
        '
        'pcbFoto
        '
        Me.pcbFoto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcbFoto.InitialImage = Nothing
        Me.pcbFoto.Location = New System.Drawing.Point(3, 3)
        Me.pcbFoto.Name = "pcbFoto"
        Me.pcbFoto.Size = New System.Drawing.Size(205, 158)
        Me.pcbFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pcbFoto.TabIndex = 1
        Me.pcbFoto.TabStop = False
        '
        'lblColorAcceso
        '
        Me.lblColorAcceso.BackColor = System.Drawing.Color.Red
        Me.lblColorAcceso.Location = New System.Drawing.Point(3, 164)
        Me.lblColorAcceso.Name = "lblColorAcceso"
        Me.lblColorAcceso.Size = New System.Drawing.Size(203, 55)
        Me.lblColorAcceso.TabIndex = 0
        '
        'lblVerificacionDeIngreso
        '
        Me.lblVerificacionDeIngreso.AutoSize = True
        Me.lblVerificacionDeIngreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerificacionDeIngreso.Location = New System.Drawing.Point(12, 229)
        Me.lblVerificacionDeIngreso.Name = "lblVerificacionDeIngreso"
        Me.lblVerificacionDeIngreso.Size = New System.Drawing.Size(130, 13)
        Me.lblVerificacionDeIngreso.TabIndex = 18
        Me.lblVerificacionDeIngreso.Text = "Verificacion de Retiro"
        '
        'grbEmbarcacion
        '
        Me.grbEmbarcacion.Controls.Add(Me.Label1)
        Me.grbEmbarcacion.Controls.Add(Me.cmbClientes)
        Me.grbEmbarcacion.Controls.Add(Me.dtpFecha)
        Me.grbEmbarcacion.Controls.Add(Me.lblFecha)
        Me.grbEmbarcacion.Controls.Add(Me.cmbMotivoRetiro)
        Me.grbEmbarcacion.Controls.Add(Me.lblMotivoRetiro)
        Me.grbEmbarcacion.Controls.Add(Me.lblTipoRetiro)
        Me.grbEmbarcacion.Controls.Add(Me.cmbTipoRetiro)
        Me.grbEmbarcacion.Controls.Add(Me.txtSituacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblSituacion)
        Me.grbEmbarcacion.Controls.Add(Me.txtCama)
        Me.grbEmbarcacion.Controls.Add(Me.lblCama)
        Me.grbEmbarcacion.Controls.Add(Me.txtEstado)
        Me.grbEmbarcacion.Controls.Add(Me.lblEstado)
        Me.grbEmbarcacion.Controls.Add(Me.bscMatriculaEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblMatricula)
        Me.grbEmbarcacion.Controls.Add(Me.bscNombreEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.bscCodigoEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblNombreEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblCodigoEmbarcacion)
        Me.grbEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbEmbarcacion.Location = New System.Drawing.Point(13, 34)
        Me.grbEmbarcacion.Name = "grbEmbarcacion"
        Me.grbEmbarcacion.Size = New System.Drawing.Size(807, 185)
        Me.grbEmbarcacion.TabIndex = 1
        Me.grbEmbarcacion.TabStop = False
        Me.grbEmbarcacion.Text = "Embarcación"
        '
        'dtpFecha
        '
        Me.dtpFecha.BindearPropiedadControl = "Value"
        Me.dtpFecha.BindearPropiedadEntidad = "FechaAlta"
        Me.dtpFecha.CustomFormat = "dd/MM/yyyy"
        Me.dtpFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecha.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFecha.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFecha.IsPK = True
        Me.dtpFecha.IsRequired = False
        Me.dtpFecha.Key = ""
        Me.dtpFecha.LabelAsoc = Me.lblFecha
        Me.dtpFecha.Location = New System.Drawing.Point(691, 22)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(100, 21)
        Me.dtpFecha.TabIndex = 0
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Location = New System.Drawing.Point(638, 25)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(41, 15)
        Me.lblFecha.TabIndex = 13
        Me.lblFecha.Text = "Fecha"
        '
        'cmbMotivoRetiro
        '
        Me.cmbMotivoRetiro.BindearPropiedadControl = Nothing
        Me.cmbMotivoRetiro.BindearPropiedadEntidad = Nothing
        Me.cmbMotivoRetiro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotivoRetiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMotivoRetiro.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbMotivoRetiro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbMotivoRetiro.FormattingEnabled = True
        Me.cmbMotivoRetiro.IsPK = False
        Me.cmbMotivoRetiro.IsRequired = False
        Me.cmbMotivoRetiro.Key = Nothing
        Me.cmbMotivoRetiro.LabelAsoc = Nothing
        Me.cmbMotivoRetiro.Location = New System.Drawing.Point(359, 149)
        Me.cmbMotivoRetiro.Name = "cmbMotivoRetiro"
        Me.cmbMotivoRetiro.Size = New System.Drawing.Size(150, 21)
        Me.cmbMotivoRetiro.TabIndex = 6
        '
        'lblMotivoRetiro
        '
        Me.lblMotivoRetiro.AutoSize = True
        Me.lblMotivoRetiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblMotivoRetiro.Location = New System.Drawing.Point(283, 152)
        Me.lblMotivoRetiro.Name = "lblMotivoRetiro"
        Me.lblMotivoRetiro.Size = New System.Drawing.Size(70, 13)
        Me.lblMotivoRetiro.TabIndex = 19
        Me.lblMotivoRetiro.Text = "Motivo Retiro"
        '
        'lblTipoRetiro
        '
        Me.lblTipoRetiro.AutoSize = True
        Me.lblTipoRetiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblTipoRetiro.Location = New System.Drawing.Point(12, 152)
        Me.lblTipoRetiro.Name = "lblTipoRetiro"
        Me.lblTipoRetiro.Size = New System.Drawing.Size(74, 13)
        Me.lblTipoRetiro.TabIndex = 18
        Me.lblTipoRetiro.Text = "Tipo de Retiro"
        '
        'cmbTipoRetiro
        '
        Me.cmbTipoRetiro.BindearPropiedadControl = Nothing
        Me.cmbTipoRetiro.BindearPropiedadEntidad = Nothing
        Me.cmbTipoRetiro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoRetiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoRetiro.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoRetiro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoRetiro.FormattingEnabled = True
        Me.cmbTipoRetiro.IsPK = False
        Me.cmbTipoRetiro.IsRequired = False
        Me.cmbTipoRetiro.Key = Nothing
        Me.cmbTipoRetiro.LabelAsoc = Nothing
        Me.cmbTipoRetiro.Location = New System.Drawing.Point(92, 149)
        Me.cmbTipoRetiro.Name = "cmbTipoRetiro"
        Me.cmbTipoRetiro.Size = New System.Drawing.Size(150, 21)
        Me.cmbTipoRetiro.TabIndex = 5
        '
        'txtSituacion
        '
        Me.txtSituacion.BindearPropiedadControl = "Text"
        Me.txtSituacion.BindearPropiedadEntidad = "Situacion"
        Me.txtSituacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtSituacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSituacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSituacion.Formato = ""
        Me.txtSituacion.IsDecimal = False
        Me.txtSituacion.IsNumber = False
        Me.txtSituacion.IsPK = False
        Me.txtSituacion.IsRequired = True
        Me.txtSituacion.Key = ""
        Me.txtSituacion.LabelAsoc = Me.lblSituacion
        Me.txtSituacion.Location = New System.Drawing.Point(691, 77)
        Me.txtSituacion.MaxLength = 10
        Me.txtSituacion.Name = "txtSituacion"
        Me.txtSituacion.ReadOnly = True
        Me.txtSituacion.Size = New System.Drawing.Size(100, 20)
        Me.txtSituacion.TabIndex = 8
        Me.txtSituacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSituacion
        '
        Me.lblSituacion.AutoSize = True
        Me.lblSituacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblSituacion.Location = New System.Drawing.Point(637, 81)
        Me.lblSituacion.Name = "lblSituacion"
        Me.lblSituacion.Size = New System.Drawing.Size(51, 13)
        Me.lblSituacion.TabIndex = 15
        Me.lblSituacion.Text = "Situacion"
        '
        'txtCama
        '
        Me.txtCama.BindearPropiedadControl = "Text"
        Me.txtCama.BindearPropiedadEntidad = "Cama.CodigoCama"
        Me.txtCama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtCama.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCama.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCama.Formato = ""
        Me.txtCama.IsDecimal = False
        Me.txtCama.IsNumber = False
        Me.txtCama.IsPK = False
        Me.txtCama.IsRequired = True
        Me.txtCama.Key = ""
        Me.txtCama.LabelAsoc = Me.lblCama
        Me.txtCama.Location = New System.Drawing.Point(721, 51)
        Me.txtCama.MaxLength = 10
        Me.txtCama.Name = "txtCama"
        Me.txtCama.ReadOnly = True
        Me.txtCama.Size = New System.Drawing.Size(70, 20)
        Me.txtCama.TabIndex = 7
        Me.txtCama.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCama
        '
        Me.lblCama.AutoSize = True
        Me.lblCama.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblCama.Location = New System.Drawing.Point(684, 55)
        Me.lblCama.Name = "lblCama"
        Me.lblCama.Size = New System.Drawing.Size(34, 13)
        Me.lblCama.TabIndex = 14
        Me.lblCama.Text = "Cama"
        '
        'txtEstado
        '
        Me.txtEstado.BindearPropiedadControl = "Text"
        Me.txtEstado.BindearPropiedadEntidad = "Estado"
        Me.txtEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtEstado.ForeColorFocus = System.Drawing.Color.Red
        Me.txtEstado.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtEstado.Formato = ""
        Me.txtEstado.IsDecimal = False
        Me.txtEstado.IsNumber = False
        Me.txtEstado.IsPK = False
        Me.txtEstado.IsRequired = True
        Me.txtEstado.Key = ""
        Me.txtEstado.LabelAsoc = Me.lblEstado
        Me.txtEstado.Location = New System.Drawing.Point(691, 103)
        Me.txtEstado.MaxLength = 10
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(100, 20)
        Me.txtEstado.TabIndex = 9
        Me.txtEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblEstado.Location = New System.Drawing.Point(648, 107)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(40, 13)
        Me.lblEstado.TabIndex = 16
        Me.lblEstado.Text = "Estado"
        '
        'bscMatriculaEmbarcacion
        '
        Me.bscMatriculaEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscMatriculaEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscMatriculaEmbarcacion.Datos = Nothing
        Me.bscMatriculaEmbarcacion.FilaDevuelta = Nothing
        Me.bscMatriculaEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscMatriculaEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscMatriculaEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscMatriculaEmbarcacion.IsDecimal = False
        Me.bscMatriculaEmbarcacion.IsNumber = False
        Me.bscMatriculaEmbarcacion.IsPK = False
        Me.bscMatriculaEmbarcacion.IsRequired = False
        Me.bscMatriculaEmbarcacion.Key = ""
        Me.bscMatriculaEmbarcacion.LabelAsoc = Me.lblMatricula
        Me.bscMatriculaEmbarcacion.Location = New System.Drawing.Point(441, 58)
        Me.bscMatriculaEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscMatriculaEmbarcacion.MaxLengh = "32767"
        Me.bscMatriculaEmbarcacion.Name = "bscMatriculaEmbarcacion"
        Me.bscMatriculaEmbarcacion.Permitido = True
        Me.bscMatriculaEmbarcacion.Selecciono = False
        Me.bscMatriculaEmbarcacion.Size = New System.Drawing.Size(170, 23)
        Me.bscMatriculaEmbarcacion.TabIndex = 3
        '
        'lblMatricula
        '
        Me.lblMatricula.AutoSize = True
        Me.lblMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblMatricula.Location = New System.Drawing.Point(438, 37)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(65, 17)
        Me.lblMatricula.TabIndex = 12
        Me.lblMatricula.Text = "Matricula"
        '
        'bscNombreEmbarcacion
        '
        Me.bscNombreEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscNombreEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscNombreEmbarcacion.Datos = Nothing
        Me.bscNombreEmbarcacion.FilaDevuelta = Nothing
        Me.bscNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.bscNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNombreEmbarcacion.IsDecimal = False
        Me.bscNombreEmbarcacion.IsNumber = False
        Me.bscNombreEmbarcacion.IsPK = False
        Me.bscNombreEmbarcacion.IsRequired = False
        Me.bscNombreEmbarcacion.Key = ""
        Me.bscNombreEmbarcacion.LabelAsoc = Me.lblNombreEmbarcacion
        Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(154, 58)
        Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreEmbarcacion.MaxLengh = "32767"
        Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
        Me.bscNombreEmbarcacion.Permitido = True
        Me.bscNombreEmbarcacion.Selecciono = False
        Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(272, 23)
        Me.bscNombreEmbarcacion.TabIndex = 2
        '
        'lblNombreEmbarcacion
        '
        Me.lblNombreEmbarcacion.AutoSize = True
        Me.lblNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblNombreEmbarcacion.Location = New System.Drawing.Point(151, 38)
        Me.lblNombreEmbarcacion.Name = "lblNombreEmbarcacion"
        Me.lblNombreEmbarcacion.Size = New System.Drawing.Size(58, 17)
        Me.lblNombreEmbarcacion.TabIndex = 11
        Me.lblNombreEmbarcacion.Text = "Nombre"
        '
        'bscCodigoEmbarcacion
        '
        Me.bscCodigoEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscCodigoEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscCodigoEmbarcacion.Datos = Nothing
        Me.bscCodigoEmbarcacion.FilaDevuelta = Nothing
        Me.bscCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.bscCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscCodigoEmbarcacion.IsDecimal = False
        Me.bscCodigoEmbarcacion.IsNumber = False
        Me.bscCodigoEmbarcacion.IsPK = False
        Me.bscCodigoEmbarcacion.IsRequired = False
        Me.bscCodigoEmbarcacion.Key = ""
        Me.bscCodigoEmbarcacion.LabelAsoc = Me.lblCodigoEmbarcacion
        Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(15, 58)
        Me.bscCodigoEmbarcacion.MaxLengh = "32767"
        Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
        Me.bscCodigoEmbarcacion.Permitido = True
        Me.bscCodigoEmbarcacion.Selecciono = False
        Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoEmbarcacion.TabIndex = 1
        '
        'lblCodigoEmbarcacion
        '
        Me.lblCodigoEmbarcacion.AutoSize = True
        Me.lblCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblCodigoEmbarcacion.Location = New System.Drawing.Point(12, 38)
        Me.lblCodigoEmbarcacion.Name = "lblCodigoEmbarcacion"
        Me.lblCodigoEmbarcacion.Size = New System.Drawing.Size(52, 17)
        Me.lblCodigoEmbarcacion.TabIndex = 10
        Me.lblCodigoEmbarcacion.Text = "Código"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbGrabar, Me.tss2, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(833, 29)
        Me.tstBarra.TabIndex = 34
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'tss1
        '
        Me.tss1.Name = "tss1"
        Me.tss1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbGrabar
        '
        Me.tsbGrabar.Enabled = False
        Me.tsbGrabar.Image = My.Resources.Resources.disk_blue
        Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabar.Name = "tsbGrabar"
        Me.tsbGrabar.Size = New System.Drawing.Size(91, 26)
        Me.tsbGrabar.Text = "&Grabar (F4)"
        Me.tsbGrabar.ToolTipText = "Imprimir y Grabar (F4)"
        '
        'tss2
        '
        Me.tss2.Name = "tss2"
        Me.tss2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbCerrar
        '
        Me.tsbCerrar.Image = My.Resources.Resources.close_b_24
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(15, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Cliente"
        '
        'cmbClientes
        '
        Me.cmbClientes.BindearPropiedadControl = Nothing
        Me.cmbClientes.BindearPropiedadEntidad = Nothing
        Me.cmbClientes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbClientes.Enabled = False
        Me.cmbClientes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbClientes.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbClientes.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbClientes.FormattingEnabled = True
        Me.cmbClientes.IsPK = False
        Me.cmbClientes.IsRequired = False
        Me.cmbClientes.Key = Nothing
        Me.cmbClientes.LabelAsoc = Nothing
        Me.cmbClientes.Location = New System.Drawing.Point(15, 103)
        Me.cmbClientes.Name = "cmbClientes"
        Me.cmbClientes.Size = New System.Drawing.Size(411, 23)
        Me.cmbClientes.TabIndex = 4
        '
        'RetiroDeEmbarcaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 485)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.txtOtros)
        Me.Controls.Add(Me.chbOtros)
        Me.Controls.Add(Me.chbLonas)
        Me.Controls.Add(Me.txtLonas)
        Me.Controls.Add(Me.chbBotazos)
        Me.Controls.Add(Me.txtBotazos)
        Me.Controls.Add(Me.chbPropela)
        Me.Controls.Add(Me.txtPropela)
        Me.Controls.Add(Me.chbCortaCorriente)
        Me.Controls.Add(Me.txtCortaCorriente)
        Me.Controls.Add(Me.chbParabrisas)
        Me.Controls.Add(Me.txtParabrisas)
        Me.Controls.Add(Me.chbRayones)
        Me.Controls.Add(Me.txtRayones)
        Me.Controls.Add(Me.tlpEstado)
        Me.Controls.Add(Me.lblVerificacionDeIngreso)
        Me.Controls.Add(Me.grbEmbarcacion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RetiroDeEmbarcaciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Retiro de Embarcaciones"
        Me.tlpEstado.ResumeLayout(False)
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbEmbarcacion.ResumeLayout(False)
        Me.grbEmbarcacion.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtOtros As Brivitia.Controles.TextBox
    Friend WithEvents chbOtros As Brivitia.Controles.CheckBox
    Friend WithEvents chbLonas As Brivitia.Controles.CheckBox
    Friend WithEvents txtLonas As Brivitia.Controles.TextBox
    Friend WithEvents chbBotazos As Brivitia.Controles.CheckBox
    Friend WithEvents txtBotazos As Brivitia.Controles.TextBox
    Friend WithEvents chbPropela As Brivitia.Controles.CheckBox
    Friend WithEvents txtPropela As Brivitia.Controles.TextBox
    Friend WithEvents chbCortaCorriente As Brivitia.Controles.CheckBox
    Friend WithEvents txtCortaCorriente As Brivitia.Controles.TextBox
    Friend WithEvents chbParabrisas As Brivitia.Controles.CheckBox
    Friend WithEvents txtParabrisas As Brivitia.Controles.TextBox
    Friend WithEvents chbRayones As Brivitia.Controles.CheckBox
    Friend WithEvents txtRayones As Brivitia.Controles.TextBox
    Friend WithEvents tlpEstado As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pcbFoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblColorAcceso As Brivitia.Controles.Label
    Friend WithEvents lblVerificacionDeIngreso As Brivitia.Controles.Label
    Friend WithEvents grbEmbarcacion As System.Windows.Forms.GroupBox
    Friend WithEvents txtEstado As Brivitia.Controles.TextBox
    Friend WithEvents lblEstado As Brivitia.Controles.Label
    Friend WithEvents bscMatriculaEmbarcacion As Brivitia.Controles.Buscador2
    Friend WithEvents lblMatricula As Brivitia.Controles.Label
    Friend WithEvents bscNombreEmbarcacion As Brivitia.Controles.Buscador2
    Friend WithEvents lblNombreEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents bscCodigoEmbarcacion As Brivitia.Controles.Buscador2
    Friend WithEvents lblCodigoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCama As Brivitia.Controles.TextBox
    Friend WithEvents lblCama As Brivitia.Controles.Label
    Friend WithEvents txtSituacion As Brivitia.Controles.TextBox
    Friend WithEvents lblSituacion As Brivitia.Controles.Label
    Friend WithEvents lblTipoRetiro As Brivitia.Controles.Label
    Friend WithEvents cmbTipoRetiro As Brivitia.Controles.ComboBox
    Friend WithEvents lblMotivoRetiro As Brivitia.Controles.Label
    Friend WithEvents cmbMotivoRetiro As Brivitia.Controles.ComboBox
    Friend WithEvents dtpFecha As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFecha As Brivitia.Controles.Label
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents cmbClientes As Brivitia.Controles.ComboBox
End Class
