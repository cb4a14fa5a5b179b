<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ConfirmarTurnoMovil
    Inherits BaseForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.txtCodigoQR = New Brivitia.Controles.TextBox()
        Me.lblCodigoQR = New Brivitia.Controles.Label()
        Me.stsPie = New System.Windows.Forms.StatusStrip()
        Me.txtNombreCliente = New Brivitia.Controles.TextBox()
        Me.lblNombreCliente = New Brivitia.Controles.Label()
        Me.txtNombreEmbarcacion = New Brivitia.Controles.TextBox()
        Me.lblNombreEmbarcacion = New Brivitia.Controles.Label()
        Me.txtPasajeros = New Brivitia.Controles.TextBox()
        Me.lblPasajeros = New Brivitia.Controles.Label()
        Me.txtSalida = New Brivitia.Controles.TextBox()
        Me.lblSalida = New Brivitia.Controles.Label()
        Me.txtLlegada = New Brivitia.Controles.TextBox()
        Me.lblLlegada = New Brivitia.Controles.Label()
        Me.txtDestino = New Brivitia.Controles.TextBox()
        Me.lblDestino = New Brivitia.Controles.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblSemaforoDeuda = New Brivitia.Controles.Label()
        Me.lblSemaforoColor = New Brivitia.Controles.Label()
        Me.lblMensajeError = New Brivitia.Controles.Label()
        Me.prgProgreso = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.Font = New System.Drawing.Font("Segoe UI", 14.25!)
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tss1, Me.tsbGrabar, Me.tss2, Me.tsbCancelar, Me.tss3, Me.tsbBorrar, Me.tss4, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.tstBarra.Size = New System.Drawing.Size(684, 32)
        Me.tstBarra.TabIndex = 3
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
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
        Me.tsbGrabar.Image = My.Resources.Resources.disk_blue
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
        Me.tsbCancelar.Image = My.Resources.Resources.cancel_32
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
        Me.tsbBorrar.Image = My.Resources.Resources.delete2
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
        Me.tsbCerrar.Image = My.Resources.Resources.close_b_32
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(91, 29)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'txtCodigoQR
        '
        Me.txtCodigoQR.BackColor = System.Drawing.SystemColors.Control
        Me.txtCodigoQR.BindearPropiedadControl = ""
        Me.txtCodigoQR.BindearPropiedadEntidad = ""
        Me.txtCodigoQR.ForeColor = System.Drawing.SystemColors.Control
        Me.txtCodigoQR.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoQR.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoQR.Formato = ""
        Me.txtCodigoQR.IsDecimal = False
        Me.txtCodigoQR.IsNumber = False
        Me.txtCodigoQR.IsPK = False
        Me.txtCodigoQR.IsRequired = False
        Me.txtCodigoQR.Key = ""
        Me.txtCodigoQR.LabelAsoc = Me.lblCodigoQR
        Me.txtCodigoQR.Location = New System.Drawing.Point(12, 69)
        Me.txtCodigoQR.Name = "txtCodigoQR"
        Me.txtCodigoQR.Size = New System.Drawing.Size(660, 33)
        Me.txtCodigoQR.TabIndex = 7
        '
        'lblCodigoQR
        '
        Me.lblCodigoQR.AutoSize = True
        Me.lblCodigoQR.LabelAsoc = Nothing
        Me.lblCodigoQR.Location = New System.Drawing.Point(7, 42)
        Me.lblCodigoQR.Name = "lblCodigoQR"
        Me.lblCodigoQR.Size = New System.Drawing.Size(374, 25)
        Me.lblCodigoQR.TabIndex = 6
        Me.lblCodigoQR.Text = "Escanee el código QR del turno en el lector"
        '
        'stsPie
        '
        Me.stsPie.Location = New System.Drawing.Point(0, 389)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(684, 22)
        Me.stsPie.TabIndex = 8
        Me.stsPie.Text = "StatusStrip1"
        '
        'txtNombreCliente
        '
        Me.txtNombreCliente.BindearPropiedadControl = ""
        Me.txtNombreCliente.BindearPropiedadEntidad = ""
        Me.txtNombreCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreCliente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreCliente.Formato = ""
        Me.txtNombreCliente.IsDecimal = False
        Me.txtNombreCliente.IsNumber = False
        Me.txtNombreCliente.IsPK = False
        Me.txtNombreCliente.IsRequired = False
        Me.txtNombreCliente.Key = ""
        Me.txtNombreCliente.LabelAsoc = Me.lblNombreCliente
        Me.txtNombreCliente.Location = New System.Drawing.Point(137, 108)
        Me.txtNombreCliente.Name = "txtNombreCliente"
        Me.txtNombreCliente.ReadOnly = True
        Me.txtNombreCliente.Size = New System.Drawing.Size(535, 33)
        Me.txtNombreCliente.TabIndex = 11
        Me.txtNombreCliente.TabStop = False
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.LabelAsoc = Nothing
        Me.lblNombreCliente.Location = New System.Drawing.Point(10, 111)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(71, 25)
        Me.lblNombreCliente.TabIndex = 10
        Me.lblNombreCliente.Text = "Cliente"
        '
        'txtNombreEmbarcacion
        '
        Me.txtNombreEmbarcacion.BindearPropiedadControl = ""
        Me.txtNombreEmbarcacion.BindearPropiedadEntidad = ""
        Me.txtNombreEmbarcacion.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreEmbarcacion.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreEmbarcacion.Formato = ""
        Me.txtNombreEmbarcacion.IsDecimal = False
        Me.txtNombreEmbarcacion.IsNumber = False
        Me.txtNombreEmbarcacion.IsPK = False
        Me.txtNombreEmbarcacion.IsRequired = False
        Me.txtNombreEmbarcacion.Key = ""
        Me.txtNombreEmbarcacion.LabelAsoc = Me.lblNombreEmbarcacion
        Me.txtNombreEmbarcacion.Location = New System.Drawing.Point(137, 147)
        Me.txtNombreEmbarcacion.Name = "txtNombreEmbarcacion"
        Me.txtNombreEmbarcacion.ReadOnly = True
        Me.txtNombreEmbarcacion.Size = New System.Drawing.Size(535, 33)
        Me.txtNombreEmbarcacion.TabIndex = 13
        Me.txtNombreEmbarcacion.TabStop = False
        '
        'lblNombreEmbarcacion
        '
        Me.lblNombreEmbarcacion.AutoSize = True
        Me.lblNombreEmbarcacion.LabelAsoc = Nothing
        Me.lblNombreEmbarcacion.Location = New System.Drawing.Point(10, 150)
        Me.lblNombreEmbarcacion.Name = "lblNombreEmbarcacion"
        Me.lblNombreEmbarcacion.Size = New System.Drawing.Size(121, 25)
        Me.lblNombreEmbarcacion.TabIndex = 12
        Me.lblNombreEmbarcacion.Text = "Embarcación"
        '
        'txtPasajeros
        '
        Me.txtPasajeros.BindearPropiedadControl = ""
        Me.txtPasajeros.BindearPropiedadEntidad = ""
        Me.txtPasajeros.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPasajeros.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPasajeros.Formato = ""
        Me.txtPasajeros.IsDecimal = False
        Me.txtPasajeros.IsNumber = False
        Me.txtPasajeros.IsPK = False
        Me.txtPasajeros.IsRequired = False
        Me.txtPasajeros.Key = ""
        Me.txtPasajeros.LabelAsoc = Me.lblPasajeros
        Me.txtPasajeros.Location = New System.Drawing.Point(602, 186)
        Me.txtPasajeros.Name = "txtPasajeros"
        Me.txtPasajeros.ReadOnly = True
        Me.txtPasajeros.Size = New System.Drawing.Size(70, 33)
        Me.txtPasajeros.TabIndex = 15
        Me.txtPasajeros.TabStop = False
        '
        'lblPasajeros
        '
        Me.lblPasajeros.AutoSize = True
        Me.lblPasajeros.LabelAsoc = Nothing
        Me.lblPasajeros.Location = New System.Drawing.Point(505, 189)
        Me.lblPasajeros.Name = "lblPasajeros"
        Me.lblPasajeros.Size = New System.Drawing.Size(91, 25)
        Me.lblPasajeros.TabIndex = 14
        Me.lblPasajeros.Text = "Pasajeros"
        '
        'txtSalida
        '
        Me.txtSalida.BindearPropiedadControl = ""
        Me.txtSalida.BindearPropiedadEntidad = ""
        Me.txtSalida.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSalida.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSalida.Formato = ""
        Me.txtSalida.IsDecimal = False
        Me.txtSalida.IsNumber = False
        Me.txtSalida.IsPK = False
        Me.txtSalida.IsRequired = False
        Me.txtSalida.Key = ""
        Me.txtSalida.LabelAsoc = Me.lblSalida
        Me.txtSalida.Location = New System.Drawing.Point(137, 186)
        Me.txtSalida.Name = "txtSalida"
        Me.txtSalida.ReadOnly = True
        Me.txtSalida.Size = New System.Drawing.Size(229, 33)
        Me.txtSalida.TabIndex = 17
        Me.txtSalida.TabStop = False
        '
        'lblSalida
        '
        Me.lblSalida.AutoSize = True
        Me.lblSalida.LabelAsoc = Nothing
        Me.lblSalida.Location = New System.Drawing.Point(10, 189)
        Me.lblSalida.Name = "lblSalida"
        Me.lblSalida.Size = New System.Drawing.Size(63, 25)
        Me.lblSalida.TabIndex = 16
        Me.lblSalida.Text = "Salida"
        '
        'txtLlegada
        '
        Me.txtLlegada.BindearPropiedadControl = ""
        Me.txtLlegada.BindearPropiedadEntidad = ""
        Me.txtLlegada.ForeColorFocus = System.Drawing.Color.Red
        Me.txtLlegada.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtLlegada.Formato = ""
        Me.txtLlegada.IsDecimal = False
        Me.txtLlegada.IsNumber = False
        Me.txtLlegada.IsPK = False
        Me.txtLlegada.IsRequired = False
        Me.txtLlegada.Key = ""
        Me.txtLlegada.LabelAsoc = Me.lblLlegada
        Me.txtLlegada.Location = New System.Drawing.Point(137, 225)
        Me.txtLlegada.Name = "txtLlegada"
        Me.txtLlegada.ReadOnly = True
        Me.txtLlegada.Size = New System.Drawing.Size(229, 33)
        Me.txtLlegada.TabIndex = 19
        Me.txtLlegada.TabStop = False
        '
        'lblLlegada
        '
        Me.lblLlegada.AutoSize = True
        Me.lblLlegada.LabelAsoc = Nothing
        Me.lblLlegada.Location = New System.Drawing.Point(10, 228)
        Me.lblLlegada.Name = "lblLlegada"
        Me.lblLlegada.Size = New System.Drawing.Size(78, 25)
        Me.lblLlegada.TabIndex = 18
        Me.lblLlegada.Text = "Llegada"
        '
        'txtDestino
        '
        Me.txtDestino.BindearPropiedadControl = ""
        Me.txtDestino.BindearPropiedadEntidad = ""
        Me.txtDestino.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDestino.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDestino.Formato = ""
        Me.txtDestino.IsDecimal = False
        Me.txtDestino.IsNumber = False
        Me.txtDestino.IsPK = False
        Me.txtDestino.IsRequired = False
        Me.txtDestino.Key = ""
        Me.txtDestino.LabelAsoc = Me.lblDestino
        Me.txtDestino.Location = New System.Drawing.Point(137, 264)
        Me.txtDestino.Name = "txtDestino"
        Me.txtDestino.ReadOnly = True
        Me.txtDestino.Size = New System.Drawing.Size(535, 33)
        Me.txtDestino.TabIndex = 21
        Me.txtDestino.TabStop = False
        '
        'lblDestino
        '
        Me.lblDestino.AutoSize = True
        Me.lblDestino.LabelAsoc = Nothing
        Me.lblDestino.Location = New System.Drawing.Point(10, 267)
        Me.lblDestino.Name = "lblDestino"
        Me.lblDestino.Size = New System.Drawing.Size(76, 25)
        Me.lblDestino.TabIndex = 20
        Me.lblDestino.Text = "Destino"
        '
        'lblSemaforoDeuda
        '
        Me.lblSemaforoDeuda.AutoSize = True
        Me.lblSemaforoDeuda.LabelAsoc = Nothing
        Me.lblSemaforoDeuda.Location = New System.Drawing.Point(372, 229)
        Me.lblSemaforoDeuda.Name = "lblSemaforoDeuda"
        Me.lblSemaforoDeuda.Size = New System.Drawing.Size(150, 25)
        Me.lblSemaforoDeuda.TabIndex = 23
        Me.lblSemaforoDeuda.Text = "Situacion Deuda"
        '
        'lblSemaforoColor
        '
        Me.lblSemaforoColor.BackColor = System.Drawing.Color.Red
        Me.lblSemaforoColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSemaforoColor.LabelAsoc = Nothing
        Me.lblSemaforoColor.Location = New System.Drawing.Point(528, 227)
        Me.lblSemaforoColor.Name = "lblSemaforoColor"
        Me.lblSemaforoColor.Size = New System.Drawing.Size(144, 33)
        Me.lblSemaforoColor.TabIndex = 24
        '
        'lblMensajeError
        '
        Me.lblMensajeError.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMensajeError.BackColor = System.Drawing.Color.Red
        Me.lblMensajeError.ForeColor = System.Drawing.Color.White
        Me.lblMensajeError.LabelAsoc = Nothing
        Me.lblMensajeError.Location = New System.Drawing.Point(12, 329)
        Me.lblMensajeError.Name = "lblMensajeError"
        Me.lblMensajeError.Size = New System.Drawing.Size(660, 60)
        Me.lblMensajeError.TabIndex = 25
        Me.lblMensajeError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMensajeError.Visible = False
        '
        'prgProgreso
        '
        Appearance8.BackColor = System.Drawing.Color.Green
        Me.prgProgreso.FillAppearance = Appearance8
        Me.prgProgreso.Location = New System.Drawing.Point(12, 303)
        Me.prgProgreso.Name = "prgProgreso"
        Me.prgProgreso.Size = New System.Drawing.Size(660, 23)
        Me.prgProgreso.Step = -1
        Me.prgProgreso.TabIndex = 26
        Me.prgProgreso.Text = " "
        Me.prgProgreso.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.prgProgreso.Value = 100
        '
        'ConfirmarTurnoMovil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 411)
        Me.Controls.Add(Me.prgProgreso)
        Me.Controls.Add(Me.lblMensajeError)
        Me.Controls.Add(Me.lblSemaforoDeuda)
        Me.Controls.Add(Me.lblSemaforoColor)
        Me.Controls.Add(Me.txtDestino)
        Me.Controls.Add(Me.lblDestino)
        Me.Controls.Add(Me.txtLlegada)
        Me.Controls.Add(Me.lblLlegada)
        Me.Controls.Add(Me.txtSalida)
        Me.Controls.Add(Me.lblSalida)
        Me.Controls.Add(Me.txtPasajeros)
        Me.Controls.Add(Me.lblPasajeros)
        Me.Controls.Add(Me.txtNombreEmbarcacion)
        Me.Controls.Add(Me.lblNombreEmbarcacion)
        Me.Controls.Add(Me.txtNombreCliente)
        Me.Controls.Add(Me.lblNombreCliente)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.txtCodigoQR)
        Me.Controls.Add(Me.lblCodigoQR)
        Me.Controls.Add(Me.tstBarra)
        Me.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "ConfirmarTurnoMovil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Confirmar Turno del Movil"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tstBarra As ToolStrip
    Friend WithEvents tsbRefrescar As ToolStripButton
    Friend WithEvents tss1 As ToolStripSeparator
    Friend WithEvents tsbGrabar As ToolStripButton
    Friend WithEvents tss2 As ToolStripSeparator
    Friend WithEvents tsbCancelar As ToolStripButton
    Friend WithEvents tss3 As ToolStripSeparator
    Friend WithEvents tsbBorrar As ToolStripButton
    Friend WithEvents tss4 As ToolStripSeparator
    Friend WithEvents tsbCerrar As ToolStripButton
    Friend WithEvents txtCodigoQR As Brivitia.Controles.TextBox
    Friend WithEvents lblCodigoQR As Brivitia.Controles.Label
    Friend WithEvents stsPie As StatusStrip
    Friend WithEvents txtNombreCliente As Brivitia.Controles.TextBox
    Friend WithEvents lblNombreCliente As Brivitia.Controles.Label
    Friend WithEvents txtNombreEmbarcacion As Brivitia.Controles.TextBox
    Friend WithEvents lblNombreEmbarcacion As Brivitia.Controles.Label
    Friend WithEvents txtPasajeros As Brivitia.Controles.TextBox
    Friend WithEvents lblPasajeros As Brivitia.Controles.Label
    Friend WithEvents txtSalida As Brivitia.Controles.TextBox
    Friend WithEvents lblSalida As Brivitia.Controles.Label
    Friend WithEvents txtLlegada As Brivitia.Controles.TextBox
    Friend WithEvents lblLlegada As Brivitia.Controles.Label
    Friend WithEvents txtDestino As Brivitia.Controles.TextBox
    Friend WithEvents lblDestino As Brivitia.Controles.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblSemaforoDeuda As Brivitia.Controles.Label
    Friend WithEvents lblSemaforoColor As Brivitia.Controles.Label
    Friend WithEvents lblMensajeError As Brivitia.Controles.Label
    Friend WithEvents prgProgreso As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
