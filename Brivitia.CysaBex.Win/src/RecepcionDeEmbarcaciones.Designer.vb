<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecepcionDeEmbarcaciones
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim tbDatos As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim tbFotos As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecepcionDeEmbarcaciones))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chbRayones = New Brivitia.Controles.CheckBox()
        Me.txtOtros = New Brivitia.Controles.TextBox()
        Me.tlpEstado = New System.Windows.Forms.TableLayoutPanel()
        Me.pcbFoto = New System.Windows.Forms.PictureBox()
        Me.lblColorAcceso = New Brivitia.Controles.Label()
        Me.chbOtros = New Brivitia.Controles.CheckBox()
        Me.txtRayones = New Brivitia.Controles.TextBox()
        Me.chbLonas = New Brivitia.Controles.CheckBox()
        Me.txtParabrisas = New Brivitia.Controles.TextBox()
        Me.txtLonas = New Brivitia.Controles.TextBox()
        Me.chbParabrisas = New Brivitia.Controles.CheckBox()
        Me.chbBotazos = New Brivitia.Controles.CheckBox()
        Me.txtCortaCorriente = New Brivitia.Controles.TextBox()
        Me.txtBotazos = New Brivitia.Controles.TextBox()
        Me.chbCortaCorriente = New Brivitia.Controles.CheckBox()
        Me.chbPropela = New Brivitia.Controles.CheckBox()
        Me.txtPropela = New Brivitia.Controles.TextBox()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ulvFotos = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.tspMenuFotos = New System.Windows.Forms.ToolStrip()
        Me.tsbAgregarImagen = New System.Windows.Forms.ToolStripButton()
        Me.tsbEliminarFoto = New System.Windows.Forms.ToolStripButton()
        Me.grbEmbarcacion = New System.Windows.Forms.GroupBox()
        Me.dtpFecha = New Brivitia.Controles.DateTimePicker()
        Me.lblFecha = New Brivitia.Controles.Label()
        Me.txtSituacion = New Brivitia.Controles.TextBox()
        Me.lblSituacion = New Brivitia.Controles.Label()
        Me.txtEstado = New Brivitia.Controles.TextBox()
        Me.lblEstado = New Brivitia.Controles.Label()
        Me.bscMatriculaEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblMatricula = New Brivitia.Controles.Label()
        Me.bscNombreEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblNombreEmbarcacion = New Brivitia.Controles.Label()
        Me.bscCodigoEmbarcacion = New Brivitia.Controles.Buscador()
        Me.lblCodigoEmbarcacion = New Brivitia.Controles.Label()
        Me.txtTipoRetiro = New Brivitia.Controles.TextBox()
        Me.lblTipoRetiro = New Brivitia.Controles.Label()
        Me.lblVerificacionDeIngreso = New Brivitia.Controles.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.Datos = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ofdArchivos = New System.Windows.Forms.OpenFileDialog()
        Me.cmbClientes = New Brivitia.Controles.ComboBox()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.tlpEstado.SuspendLayout()
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.ulvFotos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tspMenuFotos.SuspendLayout()
        Me.grbEmbarcacion.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        CType(Me.Datos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Datos.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.chbRayones)
        Me.UltraTabPageControl1.Controls.Add(Me.txtOtros)
        Me.UltraTabPageControl1.Controls.Add(Me.tlpEstado)
        Me.UltraTabPageControl1.Controls.Add(Me.chbOtros)
        Me.UltraTabPageControl1.Controls.Add(Me.txtRayones)
        Me.UltraTabPageControl1.Controls.Add(Me.chbLonas)
        Me.UltraTabPageControl1.Controls.Add(Me.txtParabrisas)
        Me.UltraTabPageControl1.Controls.Add(Me.txtLonas)
        Me.UltraTabPageControl1.Controls.Add(Me.chbParabrisas)
        Me.UltraTabPageControl1.Controls.Add(Me.chbBotazos)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCortaCorriente)
        Me.UltraTabPageControl1.Controls.Add(Me.txtBotazos)
        Me.UltraTabPageControl1.Controls.Add(Me.chbCortaCorriente)
        Me.UltraTabPageControl1.Controls.Add(Me.chbPropela)
        Me.UltraTabPageControl1.Controls.Add(Me.txtPropela)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(803, 247)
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
        Me.chbRayones.Location = New System.Drawing.Point(11, 18)
        Me.chbRayones.Name = "chbRayones"
        Me.chbRayones.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbRayones.Size = New System.Drawing.Size(68, 17)
        Me.chbRayones.TabIndex = 2
        Me.chbRayones.Text = "Rayones"
        Me.chbRayones.UseVisualStyleBackColor = True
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
        Me.txtOtros.Location = New System.Drawing.Point(115, 174)
        Me.txtOtros.MaxLength = 200
        Me.txtOtros.Multiline = True
        Me.txtOtros.Name = "txtOtros"
        Me.txtOtros.Size = New System.Drawing.Size(400, 61)
        Me.txtOtros.TabIndex = 15
        '
        'tlpEstado
        '
        Me.tlpEstado.ColumnCount = 1
        Me.tlpEstado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEstado.Controls.Add(Me.pcbFoto, 0, 0)
        Me.tlpEstado.Controls.Add(Me.lblColorAcceso, 0, 1)
        Me.tlpEstado.Location = New System.Drawing.Point(561, 16)
        Me.tlpEstado.Name = "tlpEstado"
        Me.tlpEstado.RowCount = 2
        Me.tlpEstado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.tlpEstado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpEstado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpEstado.Size = New System.Drawing.Size(211, 219)
        Me.tlpEstado.TabIndex = 16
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
        Me.chbOtros.Location = New System.Drawing.Point(11, 174)
        Me.chbOtros.Name = "chbOtros"
        Me.chbOtros.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbOtros.Size = New System.Drawing.Size(51, 17)
        Me.chbOtros.TabIndex = 14
        Me.chbOtros.Text = "Otros"
        Me.chbOtros.UseVisualStyleBackColor = True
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
        Me.txtRayones.Location = New System.Drawing.Point(115, 16)
        Me.txtRayones.MaxLength = 50
        Me.txtRayones.Name = "txtRayones"
        Me.txtRayones.Size = New System.Drawing.Size(400, 20)
        Me.txtRayones.TabIndex = 3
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
        Me.chbLonas.Location = New System.Drawing.Point(11, 148)
        Me.chbLonas.Name = "chbLonas"
        Me.chbLonas.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbLonas.Size = New System.Drawing.Size(55, 17)
        Me.chbLonas.TabIndex = 12
        Me.chbLonas.Text = "Lonas"
        Me.chbLonas.UseVisualStyleBackColor = True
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
        Me.txtParabrisas.Location = New System.Drawing.Point(115, 42)
        Me.txtParabrisas.MaxLength = 50
        Me.txtParabrisas.Name = "txtParabrisas"
        Me.txtParabrisas.Size = New System.Drawing.Size(400, 20)
        Me.txtParabrisas.TabIndex = 5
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
        Me.txtLonas.Location = New System.Drawing.Point(115, 146)
        Me.txtLonas.MaxLength = 50
        Me.txtLonas.Name = "txtLonas"
        Me.txtLonas.Size = New System.Drawing.Size(400, 20)
        Me.txtLonas.TabIndex = 13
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
        Me.chbParabrisas.Location = New System.Drawing.Point(11, 44)
        Me.chbParabrisas.Name = "chbParabrisas"
        Me.chbParabrisas.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbParabrisas.Size = New System.Drawing.Size(75, 17)
        Me.chbParabrisas.TabIndex = 4
        Me.chbParabrisas.Text = "Parabrisas"
        Me.chbParabrisas.UseVisualStyleBackColor = True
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
        Me.chbBotazos.Location = New System.Drawing.Point(11, 122)
        Me.chbBotazos.Name = "chbBotazos"
        Me.chbBotazos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbBotazos.Size = New System.Drawing.Size(64, 17)
        Me.chbBotazos.TabIndex = 10
        Me.chbBotazos.Text = "Botazos"
        Me.chbBotazos.UseVisualStyleBackColor = True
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
        Me.txtCortaCorriente.Location = New System.Drawing.Point(115, 68)
        Me.txtCortaCorriente.MaxLength = 50
        Me.txtCortaCorriente.Name = "txtCortaCorriente"
        Me.txtCortaCorriente.Size = New System.Drawing.Size(400, 20)
        Me.txtCortaCorriente.TabIndex = 7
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
        Me.txtBotazos.Location = New System.Drawing.Point(115, 120)
        Me.txtBotazos.MaxLength = 50
        Me.txtBotazos.Name = "txtBotazos"
        Me.txtBotazos.Size = New System.Drawing.Size(400, 20)
        Me.txtBotazos.TabIndex = 11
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
        Me.chbCortaCorriente.Location = New System.Drawing.Point(11, 70)
        Me.chbCortaCorriente.Name = "chbCortaCorriente"
        Me.chbCortaCorriente.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbCortaCorriente.Size = New System.Drawing.Size(96, 17)
        Me.chbCortaCorriente.TabIndex = 6
        Me.chbCortaCorriente.Text = "Corta Corriente"
        Me.chbCortaCorriente.UseVisualStyleBackColor = True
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
        Me.chbPropela.Location = New System.Drawing.Point(11, 96)
        Me.chbPropela.Name = "chbPropela"
        Me.chbPropela.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chbPropela.Size = New System.Drawing.Size(62, 17)
        Me.chbPropela.TabIndex = 8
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
        Me.txtPropela.Location = New System.Drawing.Point(115, 94)
        Me.txtPropela.MaxLength = 50
        Me.txtPropela.Name = "txtPropela"
        Me.txtPropela.Size = New System.Drawing.Size(400, 20)
        Me.txtPropela.TabIndex = 9
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ulvFotos)
        Me.UltraTabPageControl2.Controls.Add(Me.tspMenuFotos)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(803, 247)
        '
        'ulvFotos
        '
        Me.ulvFotos.Location = New System.Drawing.Point(2, 34)
        Me.ulvFotos.Name = "ulvFotos"
        Me.ulvFotos.Size = New System.Drawing.Size(801, 210)
        Me.ulvFotos.TabIndex = 13
        Me.ulvFotos.Text = "Fotos"
        Me.ulvFotos.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        '
        'tspMenuFotos
        '
        Me.tspMenuFotos.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tspMenuFotos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAgregarImagen, Me.tsbEliminarFoto})
        Me.tspMenuFotos.Location = New System.Drawing.Point(0, 0)
        Me.tspMenuFotos.Name = "tspMenuFotos"
        Me.tspMenuFotos.Size = New System.Drawing.Size(803, 31)
        Me.tspMenuFotos.TabIndex = 12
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
        'grbEmbarcacion
        '
        Me.grbEmbarcacion.Controls.Add(Me.Label1)
        Me.grbEmbarcacion.Controls.Add(Me.cmbClientes)
        Me.grbEmbarcacion.Controls.Add(Me.dtpFecha)
        Me.grbEmbarcacion.Controls.Add(Me.lblFecha)
        Me.grbEmbarcacion.Controls.Add(Me.txtSituacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblSituacion)
        Me.grbEmbarcacion.Controls.Add(Me.txtEstado)
        Me.grbEmbarcacion.Controls.Add(Me.lblEstado)
        Me.grbEmbarcacion.Controls.Add(Me.bscMatriculaEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblMatricula)
        Me.grbEmbarcacion.Controls.Add(Me.bscNombreEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.bscCodigoEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblNombreEmbarcacion)
        Me.grbEmbarcacion.Controls.Add(Me.lblCodigoEmbarcacion)
        Me.grbEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbEmbarcacion.Location = New System.Drawing.Point(7, 30)
        Me.grbEmbarcacion.Name = "grbEmbarcacion"
        Me.grbEmbarcacion.Size = New System.Drawing.Size(807, 140)
        Me.grbEmbarcacion.TabIndex = 0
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
        Me.dtpFecha.Location = New System.Drawing.Point(684, 40)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(100, 21)
        Me.dtpFecha.TabIndex = 3
        '
        'lblFecha
        '
        Me.lblFecha.AutoSize = True
        Me.lblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Location = New System.Drawing.Point(631, 43)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(41, 15)
        Me.lblFecha.TabIndex = 11
        Me.lblFecha.Text = "Fecha"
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
        Me.txtSituacion.Location = New System.Drawing.Point(684, 76)
        Me.txtSituacion.MaxLength = 10
        Me.txtSituacion.Name = "txtSituacion"
        Me.txtSituacion.ReadOnly = True
        Me.txtSituacion.Size = New System.Drawing.Size(100, 20)
        Me.txtSituacion.TabIndex = 5
        Me.txtSituacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSituacion
        '
        Me.lblSituacion.AutoSize = True
        Me.lblSituacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblSituacion.Location = New System.Drawing.Point(630, 80)
        Me.lblSituacion.Name = "lblSituacion"
        Me.lblSituacion.Size = New System.Drawing.Size(51, 13)
        Me.lblSituacion.TabIndex = 12
        Me.lblSituacion.Text = "Situacion"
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
        Me.txtEstado.Location = New System.Drawing.Point(684, 112)
        Me.txtEstado.MaxLength = 10
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.ReadOnly = True
        Me.txtEstado.Size = New System.Drawing.Size(100, 20)
        Me.txtEstado.TabIndex = 6
        Me.txtEstado.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblEstado.Location = New System.Drawing.Point(638, 116)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(40, 13)
        Me.lblEstado.TabIndex = 13
        Me.lblEstado.Text = "Estado"
        '
        'bscMatriculaEmbarcacion
        '
        Me.bscMatriculaEmbarcacion.AyudaAncho = 608
        Me.bscMatriculaEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscMatriculaEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasAncho = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasFormato = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasOcultas = Nothing
        Me.bscMatriculaEmbarcacion.ColumnasTitulos = Nothing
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
        Me.bscMatriculaEmbarcacion.Location = New System.Drawing.Point(442, 63)
        Me.bscMatriculaEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscMatriculaEmbarcacion.MaxLengh = "32767"
        Me.bscMatriculaEmbarcacion.Name = "bscMatriculaEmbarcacion"
        Me.bscMatriculaEmbarcacion.Permitido = True
        Me.bscMatriculaEmbarcacion.Selecciono = False
        Me.bscMatriculaEmbarcacion.Size = New System.Drawing.Size(170, 23)
        Me.bscMatriculaEmbarcacion.TabIndex = 2
        Me.bscMatriculaEmbarcacion.Titulo = Nothing
        '
        'lblMatricula
        '
        Me.lblMatricula.AutoSize = True
        Me.lblMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblMatricula.Location = New System.Drawing.Point(439, 44)
        Me.lblMatricula.Name = "lblMatricula"
        Me.lblMatricula.Size = New System.Drawing.Size(65, 17)
        Me.lblMatricula.TabIndex = 9
        Me.lblMatricula.Text = "Matricula"
        '
        'bscNombreEmbarcacion
        '
        Me.bscNombreEmbarcacion.AyudaAncho = 608
        Me.bscNombreEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscNombreEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscNombreEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscNombreEmbarcacion.ColumnasAncho = Nothing
        Me.bscNombreEmbarcacion.ColumnasFormato = Nothing
        Me.bscNombreEmbarcacion.ColumnasOcultas = Nothing
        Me.bscNombreEmbarcacion.ColumnasTitulos = Nothing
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
        Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(164, 63)
        Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreEmbarcacion.MaxLengh = "32767"
        Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
        Me.bscNombreEmbarcacion.Permitido = True
        Me.bscNombreEmbarcacion.Selecciono = False
        Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(272, 23)
        Me.bscNombreEmbarcacion.TabIndex = 1
        Me.bscNombreEmbarcacion.Titulo = Nothing
        '
        'lblNombreEmbarcacion
        '
        Me.lblNombreEmbarcacion.AutoSize = True
        Me.lblNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblNombreEmbarcacion.Location = New System.Drawing.Point(161, 45)
        Me.lblNombreEmbarcacion.Name = "lblNombreEmbarcacion"
        Me.lblNombreEmbarcacion.Size = New System.Drawing.Size(58, 17)
        Me.lblNombreEmbarcacion.TabIndex = 8
        Me.lblNombreEmbarcacion.Text = "Nombre"
        '
        'bscCodigoEmbarcacion
        '
        Me.bscCodigoEmbarcacion.AyudaAncho = 608
        Me.bscCodigoEmbarcacion.BindearPropiedadControl = Nothing
        Me.bscCodigoEmbarcacion.BindearPropiedadEntidad = Nothing
        Me.bscCodigoEmbarcacion.ColumnasAlineacion = Nothing
        Me.bscCodigoEmbarcacion.ColumnasAncho = Nothing
        Me.bscCodigoEmbarcacion.ColumnasFormato = Nothing
        Me.bscCodigoEmbarcacion.ColumnasOcultas = Nothing
        Me.bscCodigoEmbarcacion.ColumnasTitulos = Nothing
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
        Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(25, 63)
        Me.bscCodigoEmbarcacion.MaxLengh = "32767"
        Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
        Me.bscCodigoEmbarcacion.Permitido = True
        Me.bscCodigoEmbarcacion.Selecciono = False
        Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(133, 23)
        Me.bscCodigoEmbarcacion.TabIndex = 0
        Me.bscCodigoEmbarcacion.Titulo = Nothing
        '
        'lblCodigoEmbarcacion
        '
        Me.lblCodigoEmbarcacion.AutoSize = True
        Me.lblCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblCodigoEmbarcacion.Location = New System.Drawing.Point(22, 45)
        Me.lblCodigoEmbarcacion.Name = "lblCodigoEmbarcacion"
        Me.lblCodigoEmbarcacion.Size = New System.Drawing.Size(52, 17)
        Me.lblCodigoEmbarcacion.TabIndex = 7
        Me.lblCodigoEmbarcacion.Text = "Código"
        '
        'txtTipoRetiro
        '
        Me.txtTipoRetiro.BindearPropiedadControl = ""
        Me.txtTipoRetiro.BindearPropiedadEntidad = ""
        Me.txtTipoRetiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtTipoRetiro.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTipoRetiro.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTipoRetiro.Formato = ""
        Me.txtTipoRetiro.IsDecimal = False
        Me.txtTipoRetiro.IsNumber = False
        Me.txtTipoRetiro.IsPK = False
        Me.txtTipoRetiro.IsRequired = True
        Me.txtTipoRetiro.Key = ""
        Me.txtTipoRetiro.LabelAsoc = Me.lblTipoRetiro
        Me.txtTipoRetiro.Location = New System.Drawing.Point(691, 174)
        Me.txtTipoRetiro.MaxLength = 10
        Me.txtTipoRetiro.Name = "txtTipoRetiro"
        Me.txtTipoRetiro.ReadOnly = True
        Me.txtTipoRetiro.Size = New System.Drawing.Size(100, 20)
        Me.txtTipoRetiro.TabIndex = 10
        Me.txtTipoRetiro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTipoRetiro
        '
        Me.lblTipoRetiro.AutoSize = True
        Me.lblTipoRetiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblTipoRetiro.Location = New System.Drawing.Point(629, 178)
        Me.lblTipoRetiro.Name = "lblTipoRetiro"
        Me.lblTipoRetiro.Size = New System.Drawing.Size(59, 13)
        Me.lblTipoRetiro.TabIndex = 11
        Me.lblTipoRetiro.Text = "Tipo Retiro"
        '
        'lblVerificacionDeIngreso
        '
        Me.lblVerificacionDeIngreso.AutoSize = True
        Me.lblVerificacionDeIngreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerificacionDeIngreso.Location = New System.Drawing.Point(5, 178)
        Me.lblVerificacionDeIngreso.Name = "lblVerificacionDeIngreso"
        Me.lblVerificacionDeIngreso.Size = New System.Drawing.Size(138, 13)
        Me.lblVerificacionDeIngreso.TabIndex = 1
        Me.lblVerificacionDeIngreso.Text = "Verificacion de Ingreso"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbGrabar, Me.tss2, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(822, 29)
        Me.tstBarra.TabIndex = 3
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.refresh_32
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
        Me.tsbGrabar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.disk_blue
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
        Me.tsbCerrar.Image = Global.Brivitia.CysaBex.Win.My.Resources.Resources.close_b_24
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Datos.Controls.Add(Me.UltraTabPageControl1)
        Me.Datos.Controls.Add(Me.UltraTabPageControl2)
        Me.Datos.Location = New System.Drawing.Point(7, 198)
        Me.Datos.Name = "Datos"
        Me.Datos.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Datos.Size = New System.Drawing.Size(807, 273)
        Me.Datos.TabIndex = 2
        tbDatos.Key = "tbDatos"
        tbDatos.TabPage = Me.UltraTabPageControl1
        tbDatos.Text = "Datos"
        tbFotos.Key = "tbFotos"
        tbFotos.TabPage = Me.UltraTabPageControl2
        tbFotos.Text = "Fotos"
        Me.Datos.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {tbDatos, tbFotos})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(803, 247)
        '
        'ofdArchivos
        '
        Me.ofdArchivos.Filter = "jpg files|*.jpg|png files|*.png"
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
        Me.cmbClientes.Location = New System.Drawing.Point(25, 109)
        Me.cmbClientes.Name = "cmbClientes"
        Me.cmbClientes.Size = New System.Drawing.Size(411, 23)
        Me.cmbClientes.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.Location = New System.Drawing.Point(25, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Cliente"
        '
        'RecepcionDeEmbarcaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 461)
        Me.Controls.Add(Me.lblTipoRetiro)
        Me.Controls.Add(Me.txtTipoRetiro)
        Me.Controls.Add(Me.Datos)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.lblVerificacionDeIngreso)
        Me.Controls.Add(Me.grbEmbarcacion)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RecepcionDeEmbarcaciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Recepción de Embarcaciones"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.tlpEstado.ResumeLayout(False)
        CType(Me.pcbFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.ulvFotos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tspMenuFotos.ResumeLayout(False)
        Me.tspMenuFotos.PerformLayout()
        Me.grbEmbarcacion.ResumeLayout(False)
        Me.grbEmbarcacion.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.Datos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Datos.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbEmbarcacion As System.Windows.Forms.GroupBox
    Friend WithEvents lblVerificacionDeIngreso As Brivitia.Controles.Label
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlpEstado As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pcbFoto As System.Windows.Forms.PictureBox
    Friend WithEvents lblColorAcceso As Brivitia.Controles.Label
    Friend WithEvents bscNombreEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents bscCodigoEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents lblCodigoEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents bscMatriculaEmbarcacion As Brivitia.Controles.Buscador
    Friend WithEvents lblMatricula As Brivitia.Controles.Label
    Friend WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbRayones As Brivitia.Controles.CheckBox
    Friend WithEvents txtRayones As Brivitia.Controles.TextBox
    Friend WithEvents chbParabrisas As Brivitia.Controles.CheckBox
    Friend WithEvents txtParabrisas As Brivitia.Controles.TextBox
    Friend WithEvents chbCortaCorriente As Brivitia.Controles.CheckBox
    Friend WithEvents txtCortaCorriente As Brivitia.Controles.TextBox
    Friend WithEvents chbPropela As Brivitia.Controles.CheckBox
    Friend WithEvents txtPropela As Brivitia.Controles.TextBox
    Friend WithEvents chbBotazos As Brivitia.Controles.CheckBox
    Friend WithEvents txtBotazos As Brivitia.Controles.TextBox
    Friend WithEvents chbLonas As Brivitia.Controles.CheckBox
    Friend WithEvents txtLonas As Brivitia.Controles.TextBox
    Friend WithEvents chbOtros As Brivitia.Controles.CheckBox
    Friend WithEvents txtOtros As Brivitia.Controles.TextBox
    Friend WithEvents txtEstado As Brivitia.Controles.TextBox
    Friend WithEvents lblEstado As Brivitia.Controles.Label
    Friend WithEvents Datos As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tspMenuFotos As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbAgregarImagen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEliminarFoto As System.Windows.Forms.ToolStripButton
    Friend WithEvents ulvFotos As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents ofdArchivos As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtSituacion As Brivitia.Controles.TextBox
    Friend WithEvents lblSituacion As Brivitia.Controles.Label
    Friend WithEvents txtTipoRetiro As Brivitia.Controles.TextBox
    Friend WithEvents lblTipoRetiro As Brivitia.Controles.Label
    Friend WithEvents dtpFecha As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFecha As Brivitia.Controles.Label
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents cmbClientes As Brivitia.Controles.ComboBox
End Class
