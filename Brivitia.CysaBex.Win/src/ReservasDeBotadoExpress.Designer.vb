<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReservasDeBotadoExpress
  Inherits BaseForm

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

  Private components As System.ComponentModel.IContainer

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.tstBarra = New System.Windows.Forms.ToolStrip()
    Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
    Me.tss1 = New System.Windows.Forms.ToolStripSeparator()
    Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
    Me.tss2 = New System.Windows.Forms.ToolStripSeparator()
    Me.tsbCancelar = New System.Windows.Forms.ToolStripButton()
    Me.tss3 = New System.Windows.Forms.ToolStripSeparator()
    Me.tsbBorrar = New System.Windows.Forms.ToolStripButton()
    Me.tss4 = New System.Windows.Forms.ToolStripSeparator()
    Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
    Me.stsPie = New System.Windows.Forms.StatusStrip()
    Me.tbcDetalle = New System.Windows.Forms.TabControl()
    Me.tbpReserva = New System.Windows.Forms.TabPage()
    Me.bscNombreCliente = New Brivitia.Controles.Buscador2()
    Me.bscCodigoCliente = New Brivitia.Controles.Buscador2()
    Me.bscCodigoEmbarcacion = New Brivitia.Controles.Buscador2()
    Me.bscNombreEmbarcacion = New Brivitia.Controles.Buscador2()
    Me.lblClienteEmbarcacion = New Brivitia.Controles.Label()
    Me.lblSemaforoDeudaEmb = New Brivitia.Controles.Label()
    Me.lblSemaforoColorEmb = New Brivitia.Controles.Label()
    Me.btnGrabar = New System.Windows.Forms.Button()
    Me.lblEmbarcaciones = New Brivitia.Controles.Label()
    Me.txtIdReserva = New Brivitia.Controles.TextBox()
    Me.lblIdReserva = New Brivitia.Controles.Label()
    Me.grbTimonel = New System.Windows.Forms.GroupBox()
    Me.bscNombreTimonel = New Brivitia.Controles.Buscador2()
    Me.bscCodigoTimonel = New Brivitia.Controles.Buscador2()
    Me.txtFechaVencimiento = New Brivitia.Controles.TextBox()
    Me.txtNroCarnet = New Brivitia.Controles.TextBox()
    Me.txtTipoTimonel = New Brivitia.Controles.TextBox()
    Me.cmbDestinos = New Brivitia.Controles.ComboBox()
    Me.lblDestino = New Brivitia.Controles.Label()
    Me.txtDestinoLibre = New Brivitia.Controles.TextBox()
    Me.tstBarra.SuspendLayout()
    Me.tbcDetalle.SuspendLayout()
    Me.tbpReserva.SuspendLayout()
    Me.grbTimonel.SuspendLayout()
    Me.SuspendLayout()
    '
    'tstBarra
    '
    Me.tstBarra.AllowItemReorder = True
    Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
    Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbGrabar, Me.tss2, Me.tsbCancelar, Me.tss3, Me.tsbBorrar, Me.tss4, Me.tsbCerrar})
    Me.tstBarra.Location = New System.Drawing.Point(0, 0)
    Me.tstBarra.Name = "tstBarra"
    Me.tstBarra.Size = New System.Drawing.Size(871, 32)
    Me.tstBarra.TabIndex = 2
    '
    'tsbRefrescar
    '
    Me.tsbRefrescar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tsbRefrescar.Image = CType(My.Resources.refresh_32, System.Drawing.Image)
    Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tsbRefrescar.Name = "tsbRefrescar"
    Me.tsbRefrescar.Size = New System.Drawing.Size(151, 29)
    Me.tsbRefrescar.Text = "&Refrescar (F5)"
    '
    'tss1
    '
    Me.tss1.Name = "tss1"
    Me.tss1.Size = New System.Drawing.Size(6, 32)
    Me.tss1.Visible = False
    '
    'tsbGrabar
    '
    Me.tsbGrabar.Enabled = False
    Me.tsbGrabar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tsbGrabar.Image = CType(My.Resources.disk_blue, System.Drawing.Image)
    Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tsbGrabar.Name = "tsbGrabar"
    Me.tsbGrabar.Size = New System.Drawing.Size(132, 29)
    Me.tsbGrabar.Text = "&Grabar (F4)"
    Me.tsbGrabar.ToolTipText = "Imprimir y Grabar (F4)"
    Me.tsbGrabar.Visible = False
    '
    'tss2
    '
    Me.tss2.Name = "tss2"
    Me.tss2.Size = New System.Drawing.Size(6, 32)
    Me.tss2.Visible = False
    '
    'tsbCancelar
    '
    Me.tsbCancelar.Enabled = False
    Me.tsbCancelar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tsbCancelar.Image = CType(My.Resources.cancel_32, System.Drawing.Image)
    Me.tsbCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tsbCancelar.Name = "tsbCancelar"
    Me.tsbCancelar.Size = New System.Drawing.Size(112, 29)
    Me.tsbCancelar.Text = "Cance&lar"
    Me.tsbCancelar.Visible = False
    '
    'tss3
    '
    Me.tss3.Name = "tss3"
    Me.tss3.Size = New System.Drawing.Size(6, 32)
    Me.tss3.Visible = False
    '
    'tsbBorrar
    '
    Me.tsbBorrar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tsbBorrar.Image = CType(My.Resources.delete2, System.Drawing.Image)
    Me.tsbBorrar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tsbBorrar.Name = "tsbBorrar"
    Me.tsbBorrar.Size = New System.Drawing.Size(91, 29)
    Me.tsbBorrar.Text = "&Borrar"
    Me.tsbBorrar.Visible = False
    '
    'tss4
    '
    Me.tss4.Name = "tss4"
    Me.tss4.Size = New System.Drawing.Size(6, 32)
    '
    'tsbCerrar
    '
    Me.tsbCerrar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tsbCerrar.Image = CType(My.Resources.close_b_32, System.Drawing.Image)
    Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tsbCerrar.Name = "tsbCerrar"
    Me.tsbCerrar.Size = New System.Drawing.Size(91, 29)
    Me.tsbCerrar.Text = "&Cerrar"
    '
    'stsPie
    '
    Me.stsPie.Location = New System.Drawing.Point(0, 347)
    Me.stsPie.Name = "stsPie"
    Me.stsPie.Size = New System.Drawing.Size(871, 22)
    Me.stsPie.TabIndex = 1
    Me.stsPie.Text = "StatusStrip1"
    '
    'tbcDetalle
    '
    Me.tbcDetalle.Controls.Add(Me.tbpReserva)
    Me.tbcDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.tbcDetalle.Location = New System.Drawing.Point(7, 34)
    Me.tbcDetalle.Name = "tbcDetalle"
    Me.tbcDetalle.SelectedIndex = 0
    Me.tbcDetalle.Size = New System.Drawing.Size(856, 300)
    Me.tbcDetalle.TabIndex = 3
    '
    'tbpReserva
    '
    Me.tbpReserva.Controls.Add(Me.bscNombreCliente)
    Me.tbpReserva.Controls.Add(Me.bscCodigoCliente)
    Me.tbpReserva.Controls.Add(Me.bscCodigoEmbarcacion)
    Me.tbpReserva.Controls.Add(Me.bscNombreEmbarcacion)
    Me.tbpReserva.Controls.Add(Me.lblClienteEmbarcacion)
    Me.tbpReserva.Controls.Add(Me.lblSemaforoDeudaEmb)
    Me.tbpReserva.Controls.Add(Me.lblSemaforoColorEmb)
    Me.tbpReserva.Controls.Add(Me.btnGrabar)
    Me.tbpReserva.Controls.Add(Me.lblEmbarcaciones)
    Me.tbpReserva.Controls.Add(Me.txtIdReserva)
    Me.tbpReserva.Controls.Add(Me.lblIdReserva)
    Me.tbpReserva.Controls.Add(Me.grbTimonel)
    Me.tbpReserva.Controls.Add(Me.cmbDestinos)
    Me.tbpReserva.Controls.Add(Me.txtDestinoLibre)
    Me.tbpReserva.Controls.Add(Me.lblDestino)
    Me.tbpReserva.Location = New System.Drawing.Point(4, 33)
    Me.tbpReserva.Name = "tbpReserva"
    Me.tbpReserva.Size = New System.Drawing.Size(848, 263)
    Me.tbpReserva.TabIndex = 10
    Me.tbpReserva.Text = "Reserva"
    Me.tbpReserva.UseVisualStyleBackColor = True
    '
    'bscNombreCliente
    '
    Me.bscNombreCliente.ActivarFiltroEnGrilla = True
    Me.bscNombreCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.bscNombreCliente.BindearPropiedadControl = Nothing
    Me.bscNombreCliente.BindearPropiedadEntidad = Nothing
    Me.bscNombreCliente.ConfigBuscador = Nothing
    Me.bscNombreCliente.Datos = Nothing
    Me.bscNombreCliente.FilaDevuelta = Nothing
    Me.bscNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bscNombreCliente.ForeColorFocus = System.Drawing.Color.Red
    Me.bscNombreCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
    Me.bscNombreCliente.IsDecimal = False
    Me.bscNombreCliente.IsNumber = False
    Me.bscNombreCliente.IsPK = False
    Me.bscNombreCliente.IsRequired = False
    Me.bscNombreCliente.Key = ""
    Me.bscNombreCliente.LabelAsoc = Nothing
    Me.bscNombreCliente.Location = New System.Drawing.Point(296, 61)
    Me.bscNombreCliente.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.bscNombreCliente.MaxLengh = "32767"
    Me.bscNombreCliente.Name = "bscNombreCliente"
    Me.bscNombreCliente.Permitido = True
    Me.bscNombreCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(248, 248, 248)
    Me.bscNombreCliente.PermitidoNoForeColor = System.Drawing.Color.Black
    Me.bscNombreCliente.PermitidoSiBackColor = System.Drawing.Color.White
    Me.bscNombreCliente.PermitidoSiForeColor = System.Drawing.Color.Black
    Me.bscNombreCliente.Selecciono = False
    Me.bscNombreCliente.Size = New System.Drawing.Size(532, 31)
    Me.bscNombreCliente.TabIndex = 32
    '
    'bscCodigoCliente
    '
    Me.bscCodigoCliente.ActivarFiltroEnGrilla = True
    Me.bscCodigoCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.bscCodigoCliente.BindearPropiedadControl = Nothing
    Me.bscCodigoCliente.BindearPropiedadEntidad = Nothing
    Me.bscCodigoCliente.ConfigBuscador = Nothing
    Me.bscCodigoCliente.Datos = Nothing
    Me.bscCodigoCliente.FilaDevuelta = Nothing
    Me.bscCodigoCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bscCodigoCliente.ForeColorFocus = System.Drawing.Color.Red
    Me.bscCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
    Me.bscCodigoCliente.IsDecimal = False
    Me.bscCodigoCliente.IsNumber = False
    Me.bscCodigoCliente.IsPK = False
    Me.bscCodigoCliente.IsRequired = False
    Me.bscCodigoCliente.Key = ""
    Me.bscCodigoCliente.LabelAsoc = Nothing
    Me.bscCodigoCliente.Location = New System.Drawing.Point(139, 61)
    Me.bscCodigoCliente.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.bscCodigoCliente.MaxLengh = "32767"
    Me.bscCodigoCliente.Name = "bscCodigoCliente"
    Me.bscCodigoCliente.Permitido = True
    Me.bscCodigoCliente.PermitidoNoBackColor = System.Drawing.Color.FromArgb(248, 248, 248)
    Me.bscCodigoCliente.PermitidoNoForeColor = System.Drawing.Color.Black
    Me.bscCodigoCliente.PermitidoSiBackColor = System.Drawing.Color.White
    Me.bscCodigoCliente.PermitidoSiForeColor = System.Drawing.Color.Black
    Me.bscCodigoCliente.Selecciono = False
    Me.bscCodigoCliente.Size = New System.Drawing.Size(152, 31)
    Me.bscCodigoCliente.TabIndex = 31
    '
    'bscCodigoEmbarcacion
    '
    Me.bscCodigoEmbarcacion.ActivarFiltroEnGrilla = True
    Me.bscCodigoEmbarcacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.bscCodigoEmbarcacion.BindearPropiedadControl = Nothing
    Me.bscCodigoEmbarcacion.BindearPropiedadEntidad = Nothing
    Me.bscCodigoEmbarcacion.ConfigBuscador = Nothing
    Me.bscCodigoEmbarcacion.Datos = Nothing
    Me.bscCodigoEmbarcacion.FilaDevuelta = Nothing
    Me.bscCodigoEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bscCodigoEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
    Me.bscCodigoEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
    Me.bscCodigoEmbarcacion.IsDecimal = False
    Me.bscCodigoEmbarcacion.IsNumber = False
    Me.bscCodigoEmbarcacion.IsPK = False
    Me.bscCodigoEmbarcacion.IsRequired = False
    Me.bscCodigoEmbarcacion.Key = ""
    Me.bscCodigoEmbarcacion.LabelAsoc = Nothing
    Me.bscCodigoEmbarcacion.Location = New System.Drawing.Point(139, 14)
    Me.bscCodigoEmbarcacion.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.bscCodigoEmbarcacion.MaxLengh = "32767"
    Me.bscCodigoEmbarcacion.Name = "bscCodigoEmbarcacion"
    Me.bscCodigoEmbarcacion.Permitido = True
    Me.bscCodigoEmbarcacion.PermitidoNoBackColor = System.Drawing.Color.FromArgb(248, 248, 248)
    Me.bscCodigoEmbarcacion.PermitidoNoForeColor = System.Drawing.Color.Black
    Me.bscCodigoEmbarcacion.PermitidoSiBackColor = System.Drawing.Color.White
    Me.bscCodigoEmbarcacion.PermitidoSiForeColor = System.Drawing.Color.Black
    Me.bscCodigoEmbarcacion.Selecciono = False
    Me.bscCodigoEmbarcacion.Size = New System.Drawing.Size(152, 31)
    Me.bscCodigoEmbarcacion.TabIndex = 30
    '
    'bscNombreEmbarcacion
    '
    Me.bscNombreEmbarcacion.ActivarFiltroEnGrilla = True
    Me.bscNombreEmbarcacion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.bscNombreEmbarcacion.BindearPropiedadControl = Nothing
    Me.bscNombreEmbarcacion.BindearPropiedadEntidad = Nothing
    Me.bscNombreEmbarcacion.ConfigBuscador = Nothing
    Me.bscNombreEmbarcacion.Datos = Nothing
    Me.bscNombreEmbarcacion.FilaDevuelta = Nothing
    Me.bscNombreEmbarcacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bscNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
    Me.bscNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
    Me.bscNombreEmbarcacion.IsDecimal = False
    Me.bscNombreEmbarcacion.IsNumber = False
    Me.bscNombreEmbarcacion.IsPK = False
    Me.bscNombreEmbarcacion.IsRequired = False
    Me.bscNombreEmbarcacion.Key = ""
    Me.bscNombreEmbarcacion.LabelAsoc = Nothing
    Me.bscNombreEmbarcacion.Location = New System.Drawing.Point(296, 14)
    Me.bscNombreEmbarcacion.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.bscNombreEmbarcacion.MaxLengh = "32767"
    Me.bscNombreEmbarcacion.Name = "bscNombreEmbarcacion"
    Me.bscNombreEmbarcacion.Permitido = True
    Me.bscNombreEmbarcacion.PermitidoNoBackColor = System.Drawing.Color.FromArgb(248, 248, 248)
    Me.bscNombreEmbarcacion.PermitidoNoForeColor = System.Drawing.Color.Black
    Me.bscNombreEmbarcacion.PermitidoSiBackColor = System.Drawing.Color.White
    Me.bscNombreEmbarcacion.PermitidoSiForeColor = System.Drawing.Color.Black
    Me.bscNombreEmbarcacion.Selecciono = False
    Me.bscNombreEmbarcacion.Size = New System.Drawing.Size(532, 31)
    Me.bscNombreEmbarcacion.TabIndex = 29
    '
    'lblClienteEmbarcacion
    '
    Me.lblClienteEmbarcacion.AutoSize = True
    Me.lblClienteEmbarcacion.ForeColor = System.Drawing.SystemColors.WindowText
    Me.lblClienteEmbarcacion.LabelAsoc = Nothing
    Me.lblClienteEmbarcacion.Location = New System.Drawing.Point(17, 61)
    Me.lblClienteEmbarcacion.Name = "lblClienteEmbarcacion"
    Me.lblClienteEmbarcacion.Size = New System.Drawing.Size(68, 24)
    Me.lblClienteEmbarcacion.TabIndex = 26
    Me.lblClienteEmbarcacion.Text = "Cliente"
    '
    'lblSemaforoDeudaEmb
    '
    Me.lblSemaforoDeudaEmb.AutoSize = True
    Me.lblSemaforoDeudaEmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblSemaforoDeudaEmb.LabelAsoc = Nothing
    Me.lblSemaforoDeudaEmb.Location = New System.Drawing.Point(549, 147)
    Me.lblSemaforoDeudaEmb.Name = "lblSemaforoDeudaEmb"
    Me.lblSemaforoDeudaEmb.Size = New System.Drawing.Size(148, 24)
    Me.lblSemaforoDeudaEmb.TabIndex = 22
    Me.lblSemaforoDeudaEmb.Text = "Situacion Deuda"
    '
    'lblSemaforoColorEmb
    '
    Me.lblSemaforoColorEmb.BackColor = System.Drawing.Color.Red
    Me.lblSemaforoColorEmb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.lblSemaforoColorEmb.LabelAsoc = Nothing
    Me.lblSemaforoColorEmb.Location = New System.Drawing.Point(553, 174)
    Me.lblSemaforoColorEmb.Name = "lblSemaforoColorEmb"
    Me.lblSemaforoColorEmb.Size = New System.Drawing.Size(146, 42)
    Me.lblSemaforoColorEmb.TabIndex = 23
    '
    'btnGrabar
    '
    Me.btnGrabar.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnGrabar.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.btnGrabar.Location = New System.Drawing.Point(703, 173)
    Me.btnGrabar.Name = "btnGrabar"
    Me.btnGrabar.Size = New System.Drawing.Size(125, 78)
    Me.btnGrabar.TabIndex = 21
    Me.btnGrabar.Text = "CONFIRMAR"
    Me.btnGrabar.UseVisualStyleBackColor = True
    Me.btnGrabar.Visible = False
    '
    'lblEmbarcaciones
    '
    Me.lblEmbarcaciones.AutoSize = True
    Me.lblEmbarcaciones.ForeColor = System.Drawing.SystemColors.WindowText
    Me.lblEmbarcaciones.LabelAsoc = Nothing
    Me.lblEmbarcaciones.Location = New System.Drawing.Point(17, 15)
    Me.lblEmbarcaciones.Name = "lblEmbarcaciones"
    Me.lblEmbarcaciones.Size = New System.Drawing.Size(122, 24)
    Me.lblEmbarcaciones.TabIndex = 0
    Me.lblEmbarcaciones.Text = "Embarcacion"
    '
    'txtIdReserva
    '
    Me.txtIdReserva.BindearPropiedadControl = "Text"
    Me.txtIdReserva.BindearPropiedadEntidad = "Estado"
    Me.txtIdReserva.ForeColorFocus = System.Drawing.Color.Red
    Me.txtIdReserva.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.txtIdReserva.Formato = ""
    Me.txtIdReserva.IsDecimal = False
    Me.txtIdReserva.IsNumber = False
    Me.txtIdReserva.IsPK = False
    Me.txtIdReserva.IsRequired = True
    Me.txtIdReserva.Key = ""
    Me.txtIdReserva.LabelAsoc = Me.lblIdReserva
    Me.txtIdReserva.Location = New System.Drawing.Point(607, 222)
    Me.txtIdReserva.MaxLength = 10
    Me.txtIdReserva.Name = "txtIdReserva"
    Me.txtIdReserva.ReadOnly = True
    Me.txtIdReserva.Size = New System.Drawing.Size(90, 29)
    Me.txtIdReserva.TabIndex = 12
    Me.txtIdReserva.Text = "0"
    Me.txtIdReserva.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    Me.txtIdReserva.Visible = False
    '
    'lblIdReserva
    '
    Me.lblIdReserva.AutoSize = True
    Me.lblIdReserva.LabelAsoc = Nothing
    Me.lblIdReserva.Location = New System.Drawing.Point(522, 224)
    Me.lblIdReserva.Name = "lblIdReserva"
    Me.lblIdReserva.Size = New System.Drawing.Size(79, 24)
    Me.lblIdReserva.TabIndex = 11
    Me.lblIdReserva.Text = "Reserva"
    Me.lblIdReserva.Visible = False
    '
    'grbTimonel
    '
    Me.grbTimonel.Controls.Add(Me.bscNombreTimonel)
    Me.grbTimonel.Controls.Add(Me.bscCodigoTimonel)
    Me.grbTimonel.Controls.Add(Me.txtFechaVencimiento)
    Me.grbTimonel.Controls.Add(Me.txtNroCarnet)
    Me.grbTimonel.Controls.Add(Me.txtTipoTimonel)
    Me.grbTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grbTimonel.Location = New System.Drawing.Point(21, 102)
    Me.grbTimonel.Name = "grbTimonel"
    Me.grbTimonel.Size = New System.Drawing.Size(496, 102)
    Me.grbTimonel.TabIndex = 13
    Me.grbTimonel.TabStop = False
    Me.grbTimonel.Text = "Timonel"
    '
    'bscNombreTimonel
    '
    Me.bscNombreTimonel.ActivarFiltroEnGrilla = True
    Me.bscNombreTimonel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.bscNombreTimonel.BindearPropiedadControl = Nothing
    Me.bscNombreTimonel.BindearPropiedadEntidad = Nothing
    Me.bscNombreTimonel.ConfigBuscador = Nothing
    Me.bscNombreTimonel.Datos = Nothing
    Me.bscNombreTimonel.FilaDevuelta = Nothing
    Me.bscNombreTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bscNombreTimonel.ForeColorFocus = System.Drawing.Color.Red
    Me.bscNombreTimonel.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
    Me.bscNombreTimonel.IsDecimal = False
    Me.bscNombreTimonel.IsNumber = False
    Me.bscNombreTimonel.IsPK = False
    Me.bscNombreTimonel.IsRequired = False
    Me.bscNombreTimonel.Key = ""
    Me.bscNombreTimonel.LabelAsoc = Nothing
    Me.bscNombreTimonel.Location = New System.Drawing.Point(154, 26)
    Me.bscNombreTimonel.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.bscNombreTimonel.MaxLengh = "32767"
    Me.bscNombreTimonel.Name = "bscNombreTimonel"
    Me.bscNombreTimonel.Permitido = True
    Me.bscNombreTimonel.PermitidoNoBackColor = System.Drawing.Color.FromArgb(248, 248, 248)
    Me.bscNombreTimonel.PermitidoNoForeColor = System.Drawing.Color.Black
    Me.bscNombreTimonel.PermitidoSiBackColor = System.Drawing.Color.White
    Me.bscNombreTimonel.PermitidoSiForeColor = System.Drawing.Color.Black
    Me.bscNombreTimonel.Selecciono = False
    Me.bscNombreTimonel.Size = New System.Drawing.Size(326, 31)
    Me.bscNombreTimonel.TabIndex = 36
    '
    'bscCodigoTimonel
    '
    Me.bscCodigoTimonel.ActivarFiltroEnGrilla = True
    Me.bscCodigoTimonel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.bscCodigoTimonel.BindearPropiedadControl = Nothing
    Me.bscCodigoTimonel.BindearPropiedadEntidad = Nothing
    Me.bscCodigoTimonel.ConfigBuscador = Nothing
    Me.bscCodigoTimonel.Datos = Nothing
    Me.bscCodigoTimonel.FilaDevuelta = Nothing
    Me.bscCodigoTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bscCodigoTimonel.ForeColorFocus = System.Drawing.Color.Red
    Me.bscCodigoTimonel.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
    Me.bscCodigoTimonel.IsDecimal = False
    Me.bscCodigoTimonel.IsNumber = False
    Me.bscCodigoTimonel.IsPK = False
    Me.bscCodigoTimonel.IsRequired = False
    Me.bscCodigoTimonel.Key = ""
    Me.bscCodigoTimonel.LabelAsoc = Nothing
    Me.bscCodigoTimonel.Location = New System.Drawing.Point(7, 26)
    Me.bscCodigoTimonel.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
    Me.bscCodigoTimonel.MaxLengh = "32767"
    Me.bscCodigoTimonel.Name = "bscCodigoTimonel"
    Me.bscCodigoTimonel.Permitido = True
    Me.bscCodigoTimonel.PermitidoNoBackColor = System.Drawing.Color.FromArgb(248, 248, 248)
    Me.bscCodigoTimonel.PermitidoNoForeColor = System.Drawing.Color.Black
    Me.bscCodigoTimonel.PermitidoSiBackColor = System.Drawing.Color.White
    Me.bscCodigoTimonel.PermitidoSiForeColor = System.Drawing.Color.Black
    Me.bscCodigoTimonel.Selecciono = False
    Me.bscCodigoTimonel.Size = New System.Drawing.Size(135, 31)
    Me.bscCodigoTimonel.TabIndex = 34
    '
    'txtFechaVencimiento
    '
    Me.txtFechaVencimiento.BindearPropiedadControl = ""
    Me.txtFechaVencimiento.BindearPropiedadEntidad = ""
    Me.txtFechaVencimiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtFechaVencimiento.ForeColorFocus = System.Drawing.Color.Red
    Me.txtFechaVencimiento.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.txtFechaVencimiento.Formato = ""
    Me.txtFechaVencimiento.IsDecimal = False
    Me.txtFechaVencimiento.IsNumber = False
    Me.txtFechaVencimiento.IsPK = False
    Me.txtFechaVencimiento.IsRequired = False
    Me.txtFechaVencimiento.Key = ""
    Me.txtFechaVencimiento.LabelAsoc = Nothing
    Me.txtFechaVencimiento.Location = New System.Drawing.Point(385, 64)
    Me.txtFechaVencimiento.MaxLength = 12
    Me.txtFechaVencimiento.Name = "txtFechaVencimiento"
    Me.txtFechaVencimiento.ReadOnly = True
    Me.txtFechaVencimiento.Size = New System.Drawing.Size(95, 26)
    Me.txtFechaVencimiento.TabIndex = 7
    Me.txtFechaVencimiento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtNroCarnet
    '
    Me.txtNroCarnet.BindearPropiedadControl = ""
    Me.txtNroCarnet.BindearPropiedadEntidad = ""
    Me.txtNroCarnet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtNroCarnet.ForeColorFocus = System.Drawing.Color.Red
    Me.txtNroCarnet.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.txtNroCarnet.Formato = ""
    Me.txtNroCarnet.IsDecimal = False
    Me.txtNroCarnet.IsNumber = False
    Me.txtNroCarnet.IsPK = False
    Me.txtNroCarnet.IsRequired = False
    Me.txtNroCarnet.Key = ""
    Me.txtNroCarnet.LabelAsoc = Nothing
    Me.txtNroCarnet.Location = New System.Drawing.Point(256, 64)
    Me.txtNroCarnet.MaxLength = 12
    Me.txtNroCarnet.Name = "txtNroCarnet"
    Me.txtNroCarnet.ReadOnly = True
    Me.txtNroCarnet.Size = New System.Drawing.Size(123, 26)
    Me.txtNroCarnet.TabIndex = 6
    Me.txtNroCarnet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'txtTipoTimonel
    '
    Me.txtTipoTimonel.BindearPropiedadControl = ""
    Me.txtTipoTimonel.BindearPropiedadEntidad = ""
    Me.txtTipoTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTipoTimonel.ForeColorFocus = System.Drawing.Color.Red
    Me.txtTipoTimonel.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.txtTipoTimonel.Formato = ""
    Me.txtTipoTimonel.IsDecimal = False
    Me.txtTipoTimonel.IsNumber = False
    Me.txtTipoTimonel.IsPK = False
    Me.txtTipoTimonel.IsRequired = False
    Me.txtTipoTimonel.Key = ""
    Me.txtTipoTimonel.LabelAsoc = Nothing
    Me.txtTipoTimonel.Location = New System.Drawing.Point(7, 64)
    Me.txtTipoTimonel.MaxLength = 12
    Me.txtTipoTimonel.Name = "txtTipoTimonel"
    Me.txtTipoTimonel.ReadOnly = True
    Me.txtTipoTimonel.Size = New System.Drawing.Size(243, 26)
    Me.txtTipoTimonel.TabIndex = 5
    '
    'cmbDestinos
    '
    Me.cmbDestinos.BindearPropiedadControl = Nothing
    Me.cmbDestinos.BindearPropiedadEntidad = Nothing
    Me.cmbDestinos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbDestinos.ForeColorFocus = System.Drawing.Color.Red
    Me.cmbDestinos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.cmbDestinos.FormattingEnabled = True
    Me.cmbDestinos.IsPK = False
    Me.cmbDestinos.IsRequired = False
    Me.cmbDestinos.Key = Nothing
    Me.cmbDestinos.LabelAsoc = Me.lblDestino
    Me.cmbDestinos.Location = New System.Drawing.Point(96, 220)
    Me.cmbDestinos.Name = "cmbDestinos"
    Me.cmbDestinos.Size = New System.Drawing.Size(175, 32)
    Me.cmbDestinos.TabIndex = 9
    '
    'lblDestino
    '
    Me.lblDestino.AutoSize = True
    Me.lblDestino.LabelAsoc = Nothing
    Me.lblDestino.Location = New System.Drawing.Point(17, 224)
    Me.lblDestino.Name = "lblDestino"
    Me.lblDestino.Size = New System.Drawing.Size(73, 24)
    Me.lblDestino.TabIndex = 8
    Me.lblDestino.Text = "Destino"
    '
    'txtDestinoLibre
    '
    Me.txtDestinoLibre.BindearPropiedadControl = Nothing
    Me.txtDestinoLibre.BindearPropiedadEntidad = Nothing
    Me.txtDestinoLibre.Enabled = False
    Me.txtDestinoLibre.ForeColorFocus = System.Drawing.Color.Red
    Me.txtDestinoLibre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
    Me.txtDestinoLibre.Formato = ""
    Me.txtDestinoLibre.IsDecimal = False
    Me.txtDestinoLibre.IsNumber = False
    Me.txtDestinoLibre.IsPK = False
    Me.txtDestinoLibre.IsRequired = False
    Me.txtDestinoLibre.Key = ""
    Me.txtDestinoLibre.LabelAsoc = Me.lblDestino
    Me.txtDestinoLibre.Location = New System.Drawing.Point(280, 222)
    Me.txtDestinoLibre.MaxLength = 50
    Me.txtDestinoLibre.Name = "txtDestinoLibre"
    Me.txtDestinoLibre.Size = New System.Drawing.Size(236, 29)
    Me.txtDestinoLibre.TabIndex = 10
    '
    'ReservasDeBotadoExpress
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(871, 369)
    Me.Controls.Add(Me.tbcDetalle)
    Me.Controls.Add(Me.stsPie)
    Me.Controls.Add(Me.tstBarra)
    Me.KeyPreview = True
    Me.Name = "ReservasDeBotadoExpress"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Reservas de Botado (Express)"
    Me.tstBarra.ResumeLayout(False)
    Me.tstBarra.PerformLayout()
    Me.tbcDetalle.ResumeLayout(False)
    Me.tbpReserva.ResumeLayout(False)
    Me.tbpReserva.PerformLayout()
    Me.grbTimonel.ResumeLayout(False)
    Me.grbTimonel.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
  Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
  Friend WithEvents tss2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
  Friend WithEvents stsPie As System.Windows.Forms.StatusStrip
  Friend WithEvents tss1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
  Friend WithEvents tsbCancelar As System.Windows.Forms.ToolStripButton
  Friend WithEvents tss4 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents tss3 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents tsbBorrar As System.Windows.Forms.ToolStripButton
  Friend WithEvents tbcDetalle As System.Windows.Forms.TabControl
  Friend WithEvents tbpReserva As System.Windows.Forms.TabPage
  Friend WithEvents lblSemaforoDeudaEmb As Brivitia.Controles.Label
  Friend WithEvents lblSemaforoColorEmb As Brivitia.Controles.Label
  Friend WithEvents btnGrabar As System.Windows.Forms.Button
  Friend WithEvents lblEmbarcaciones As Brivitia.Controles.Label
  Friend WithEvents txtIdReserva As Brivitia.Controles.TextBox
  Friend WithEvents lblIdReserva As Brivitia.Controles.Label
  Friend WithEvents grbTimonel As System.Windows.Forms.GroupBox
  Friend WithEvents txtFechaVencimiento As Brivitia.Controles.TextBox
  Friend WithEvents txtNroCarnet As Brivitia.Controles.TextBox
  Friend WithEvents txtTipoTimonel As Brivitia.Controles.TextBox
  Friend WithEvents cmbDestinos As Brivitia.Controles.ComboBox
  Friend WithEvents lblDestino As Brivitia.Controles.Label
  Friend WithEvents txtDestinoLibre As Brivitia.Controles.TextBox
  Friend WithEvents lblClienteEmbarcacion As Brivitia.Controles.Label
  Friend WithEvents bscNombreEmbarcacion As Brivitia.Controles.Buscador2
  Friend WithEvents bscCodigoEmbarcacion As Brivitia.Controles.Buscador2
  Friend WithEvents bscCodigoCliente As Brivitia.Controles.Buscador2
  Friend WithEvents bscNombreCliente As Brivitia.Controles.Buscador2
  Friend WithEvents bscCodigoTimonel As Brivitia.Controles.Buscador2
  Friend WithEvents bscNombreTimonel As Brivitia.Controles.Buscador2
End Class
