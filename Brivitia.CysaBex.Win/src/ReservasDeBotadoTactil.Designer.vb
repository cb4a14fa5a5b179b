<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReservasDeBotadoTactil
    Inherits Brivitia.CysaBex.Win.BaseForm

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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdReserva")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IdEmbarcacion")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NombreEmbarcacion")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("CodigoCama")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("FechaHoraSalida")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.tss1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton
        Me.tss2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCancelar = New System.Windows.Forms.ToolStripButton
        Me.tss3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbBorrar = New System.Windows.Forms.ToolStripButton
        Me.tss4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton
        Me.stsPie = New System.Windows.Forms.StatusStrip
        Me.tbcDetalle = New System.Windows.Forms.TabControl
        Me.tbpCliente = New System.Windows.Forms.TabPage
        Me.btnLimpiar = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnNumero0 = New System.Windows.Forms.Button
        Me.btnNumero9 = New System.Windows.Forms.Button
        Me.btnNumero8 = New System.Windows.Forms.Button
        Me.btnNumero7 = New System.Windows.Forms.Button
        Me.btnNumero6 = New System.Windows.Forms.Button
        Me.btnNumero5 = New System.Windows.Forms.Button
        Me.btnNumero4 = New System.Windows.Forms.Button
        Me.btnNumero3 = New System.Windows.Forms.Button
        Me.btnNumero2 = New System.Windows.Forms.Button
        Me.btnNumero1 = New System.Windows.Forms.Button
        Me.txtNombreCliente = New Brivitia.Controles.TextBox
        Me.lblNombreCliente = New Brivitia.Controles.Label
        Me.lblSemaforoDeuda = New Brivitia.Controles.Label
        Me.lblSemaforoColor = New Brivitia.Controles.Label
        Me.txtCodigoCliente = New Brivitia.Controles.TextBox
        Me.lblCodigoCliente = New Brivitia.Controles.Label
        Me.lblNroDocCliente = New Brivitia.Controles.Label
        Me.cmbTipoDocCliente = New Brivitia.Controles.ComboBox
        Me.lblTipoDocCliente = New Brivitia.Controles.Label
        Me.bscNroDocCliente = New Brivitia.Controles.Buscador
        Me.tbpReserva = New System.Windows.Forms.TabPage
        Me.lblSemaforoDeudaEmb = New Brivitia.Controles.Label
        Me.lblSemaforoColorEmb = New Brivitia.Controles.Label
        Me.btnGrabar = New System.Windows.Forms.Button
        Me.cmbCantidadPasajeros = New Brivitia.Controles.ComboBox
        Me.lblCantidadPasajeros = New Brivitia.Controles.Label
        Me.cmbEmbarcaciones = New Brivitia.Controles.ComboBox
        Me.lblEmbarcaciones = New Brivitia.Controles.Label
        Me.txtIdReserva = New Brivitia.Controles.TextBox
        Me.lblIdReserva = New Brivitia.Controles.Label
        Me.grbTimonel = New System.Windows.Forms.GroupBox
        Me.txtFechaVencimiento = New Brivitia.Controles.TextBox
        Me.txtNroCarnet = New Brivitia.Controles.TextBox
        Me.txtTipoTimonel = New Brivitia.Controles.TextBox
        Me.bscNombreTimonel = New Brivitia.Controles.Buscador
        Me.lblNombreTimonel = New Brivitia.Controles.Label
        Me.bscCodigoTimonel = New Brivitia.Controles.Buscador
        Me.lblCodigoTimonel = New Brivitia.Controles.Label
        Me.cmbDestinos = New Brivitia.Controles.ComboBox
        Me.lblDestino = New Brivitia.Controles.Label
        Me.txtDestinoLibre = New Brivitia.Controles.TextBox
        Me.lblFechaHoraLlegada = New Brivitia.Controles.Label
        Me.dtpFechaHoraLlegada = New Brivitia.Controles.DateTimePicker
        Me.lblFechaHoraSalida = New Brivitia.Controles.Label
        Me.dtpFechaHoraSalida = New Brivitia.Controles.DateTimePicker
        Me.tbpResumen = New System.Windows.Forms.TabPage
        Me.ugBotado = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.tstBarra.SuspendLayout()
        Me.tbcDetalle.SuspendLayout()
        Me.tbpCliente.SuspendLayout()
        Me.tbpReserva.SuspendLayout()
        Me.grbTimonel.SuspendLayout()
        Me.tbpResumen.SuspendLayout()
        CType(Me.ugBotado, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tsbGrabar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.tsbCancelar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.tsbBorrar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.tsbCerrar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbCerrar.Image = My.Resources.Resources.close_b_32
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
        Me.tbcDetalle.Controls.Add(Me.tbpCliente)
        Me.tbcDetalle.Controls.Add(Me.tbpReserva)
        Me.tbcDetalle.Controls.Add(Me.tbpResumen)
        Me.tbcDetalle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbcDetalle.Location = New System.Drawing.Point(7, 36)
        Me.tbcDetalle.Name = "tbcDetalle"
        Me.tbcDetalle.SelectedIndex = 0
        Me.tbcDetalle.Size = New System.Drawing.Size(856, 300)
        Me.tbcDetalle.TabIndex = 0
        '
        'tbpCliente
        '
        Me.tbpCliente.Controls.Add(Me.btnLimpiar)
        Me.tbpCliente.Controls.Add(Me.btnAceptar)
        Me.tbpCliente.Controls.Add(Me.btnNumero0)
        Me.tbpCliente.Controls.Add(Me.btnNumero9)
        Me.tbpCliente.Controls.Add(Me.btnNumero8)
        Me.tbpCliente.Controls.Add(Me.btnNumero7)
        Me.tbpCliente.Controls.Add(Me.btnNumero6)
        Me.tbpCliente.Controls.Add(Me.btnNumero5)
        Me.tbpCliente.Controls.Add(Me.btnNumero4)
        Me.tbpCliente.Controls.Add(Me.btnNumero3)
        Me.tbpCliente.Controls.Add(Me.btnNumero2)
        Me.tbpCliente.Controls.Add(Me.btnNumero1)
        Me.tbpCliente.Controls.Add(Me.txtNombreCliente)
        Me.tbpCliente.Controls.Add(Me.lblSemaforoDeuda)
        Me.tbpCliente.Controls.Add(Me.lblSemaforoColor)
        Me.tbpCliente.Controls.Add(Me.txtCodigoCliente)
        Me.tbpCliente.Controls.Add(Me.lblCodigoCliente)
        Me.tbpCliente.Controls.Add(Me.lblNroDocCliente)
        Me.tbpCliente.Controls.Add(Me.cmbTipoDocCliente)
        Me.tbpCliente.Controls.Add(Me.bscNroDocCliente)
        Me.tbpCliente.Controls.Add(Me.lblTipoDocCliente)
        Me.tbpCliente.Controls.Add(Me.lblNombreCliente)
        Me.tbpCliente.Location = New System.Drawing.Point(4, 33)
        Me.tbpCliente.Name = "tbpCliente"
        Me.tbpCliente.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpCliente.Size = New System.Drawing.Size(848, 263)
        Me.tbpCliente.TabIndex = 9
        Me.tbpCliente.Text = "Cliente"
        Me.tbpCliente.UseVisualStyleBackColor = True
        '
        'btnLimpiar
        '
        Me.btnLimpiar.Location = New System.Drawing.Point(235, 155)
        Me.btnLimpiar.Name = "btnLimpiar"
        Me.btnLimpiar.Size = New System.Drawing.Size(100, 78)
        Me.btnLimpiar.TabIndex = 21
        Me.btnLimpiar.Text = "Limpiar"
        Me.btnLimpiar.UseVisualStyleBackColor = True
        '
        'btnAceptar
        '
        Me.btnAceptar.Location = New System.Drawing.Point(235, 76)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(100, 78)
        Me.btnAceptar.TabIndex = 20
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnNumero0
        '
        Me.btnNumero0.Location = New System.Drawing.Point(97, 193)
        Me.btnNumero0.Name = "btnNumero0"
        Me.btnNumero0.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero0.TabIndex = 19
        Me.btnNumero0.Text = "0"
        Me.btnNumero0.UseVisualStyleBackColor = True
        '
        'btnNumero9
        '
        Me.btnNumero9.Location = New System.Drawing.Point(189, 76)
        Me.btnNumero9.Name = "btnNumero9"
        Me.btnNumero9.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero9.TabIndex = 18
        Me.btnNumero9.Text = "9"
        Me.btnNumero9.UseVisualStyleBackColor = True
        '
        'btnNumero8
        '
        Me.btnNumero8.Location = New System.Drawing.Point(143, 76)
        Me.btnNumero8.Name = "btnNumero8"
        Me.btnNumero8.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero8.TabIndex = 17
        Me.btnNumero8.Text = "8"
        Me.btnNumero8.UseVisualStyleBackColor = True
        '
        'btnNumero7
        '
        Me.btnNumero7.Location = New System.Drawing.Point(97, 76)
        Me.btnNumero7.Name = "btnNumero7"
        Me.btnNumero7.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero7.TabIndex = 16
        Me.btnNumero7.Text = "7"
        Me.btnNumero7.UseVisualStyleBackColor = True
        '
        'btnNumero6
        '
        Me.btnNumero6.Location = New System.Drawing.Point(189, 114)
        Me.btnNumero6.Name = "btnNumero6"
        Me.btnNumero6.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero6.TabIndex = 15
        Me.btnNumero6.Text = "6"
        Me.btnNumero6.UseVisualStyleBackColor = True
        '
        'btnNumero5
        '
        Me.btnNumero5.Location = New System.Drawing.Point(143, 114)
        Me.btnNumero5.Name = "btnNumero5"
        Me.btnNumero5.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero5.TabIndex = 14
        Me.btnNumero5.Text = "5"
        Me.btnNumero5.UseVisualStyleBackColor = True
        '
        'btnNumero4
        '
        Me.btnNumero4.Location = New System.Drawing.Point(97, 114)
        Me.btnNumero4.Name = "btnNumero4"
        Me.btnNumero4.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero4.TabIndex = 13
        Me.btnNumero4.Text = "4"
        Me.btnNumero4.UseVisualStyleBackColor = True
        '
        'btnNumero3
        '
        Me.btnNumero3.Location = New System.Drawing.Point(189, 154)
        Me.btnNumero3.Name = "btnNumero3"
        Me.btnNumero3.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero3.TabIndex = 12
        Me.btnNumero3.Text = "3"
        Me.btnNumero3.UseVisualStyleBackColor = True
        '
        'btnNumero2
        '
        Me.btnNumero2.Location = New System.Drawing.Point(143, 154)
        Me.btnNumero2.Name = "btnNumero2"
        Me.btnNumero2.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero2.TabIndex = 11
        Me.btnNumero2.Text = "2"
        Me.btnNumero2.UseVisualStyleBackColor = True
        '
        'btnNumero1
        '
        Me.btnNumero1.Location = New System.Drawing.Point(97, 154)
        Me.btnNumero1.Name = "btnNumero1"
        Me.btnNumero1.Size = New System.Drawing.Size(40, 40)
        Me.btnNumero1.TabIndex = 10
        Me.btnNumero1.Text = "1"
        Me.btnNumero1.UseVisualStyleBackColor = True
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
        Me.txtNombreCliente.Location = New System.Drawing.Point(285, 40)
        Me.txtNombreCliente.MaxLength = 10
        Me.txtNombreCliente.Name = "txtNombreCliente"
        Me.txtNombreCliente.ReadOnly = True
        Me.txtNombreCliente.Size = New System.Drawing.Size(350, 29)
        Me.txtNombreCliente.TabIndex = 5
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreCliente.LabelAsoc = Nothing
        Me.lblNombreCliente.Location = New System.Drawing.Point(281, 13)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(79, 24)
        Me.lblNombreCliente.TabIndex = 4
        Me.lblNombreCliente.Text = "Nombre"
        '
        'lblSemaforoDeuda
        '
        Me.lblSemaforoDeuda.AutoSize = True
        Me.lblSemaforoDeuda.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSemaforoDeuda.LabelAsoc = Nothing
        Me.lblSemaforoDeuda.Location = New System.Drawing.Point(639, 0)
        Me.lblSemaforoDeuda.Name = "lblSemaforoDeuda"
        Me.lblSemaforoDeuda.Size = New System.Drawing.Size(148, 24)
        Me.lblSemaforoDeuda.TabIndex = 8
        Me.lblSemaforoDeuda.Text = "Situacion Deuda"
        '
        'lblSemaforoColor
        '
        Me.lblSemaforoColor.BackColor = System.Drawing.Color.Red
        Me.lblSemaforoColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSemaforoColor.LabelAsoc = Nothing
        Me.lblSemaforoColor.Location = New System.Drawing.Point(643, 27)
        Me.lblSemaforoColor.Name = "lblSemaforoColor"
        Me.lblSemaforoColor.Size = New System.Drawing.Size(146, 42)
        Me.lblSemaforoColor.TabIndex = 9
        '
        'txtCodigoCliente
        '
        Me.txtCodigoCliente.BindearPropiedadControl = ""
        Me.txtCodigoCliente.BindearPropiedadEntidad = ""
        Me.txtCodigoCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtCodigoCliente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtCodigoCliente.Formato = ""
        Me.txtCodigoCliente.IsDecimal = False
        Me.txtCodigoCliente.IsNumber = False
        Me.txtCodigoCliente.IsPK = False
        Me.txtCodigoCliente.IsRequired = True
        Me.txtCodigoCliente.Key = ""
        Me.txtCodigoCliente.LabelAsoc = Me.lblCodigoCliente
        Me.txtCodigoCliente.Location = New System.Drawing.Point(545, 6)
        Me.txtCodigoCliente.MaxLength = 10
        Me.txtCodigoCliente.Name = "txtCodigoCliente"
        Me.txtCodigoCliente.ReadOnly = True
        Me.txtCodigoCliente.Size = New System.Drawing.Size(90, 29)
        Me.txtCodigoCliente.TabIndex = 7
        Me.txtCodigoCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCodigoCliente.Visible = False
        '
        'lblCodigoCliente
        '
        Me.lblCodigoCliente.AutoSize = True
        Me.lblCodigoCliente.LabelAsoc = Nothing
        Me.lblCodigoCliente.Location = New System.Drawing.Point(468, 6)
        Me.lblCodigoCliente.Name = "lblCodigoCliente"
        Me.lblCodigoCliente.Size = New System.Drawing.Size(71, 24)
        Me.lblCodigoCliente.TabIndex = 6
        Me.lblCodigoCliente.Text = "Codigo"
        Me.lblCodigoCliente.Visible = False
        '
        'lblNroDocCliente
        '
        Me.lblNroDocCliente.AutoSize = True
        Me.lblNroDocCliente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNroDocCliente.LabelAsoc = Nothing
        Me.lblNroDocCliente.Location = New System.Drawing.Point(113, 12)
        Me.lblNroDocCliente.Name = "lblNroDocCliente"
        Me.lblNroDocCliente.Size = New System.Drawing.Size(79, 24)
        Me.lblNroDocCliente.TabIndex = 2
        Me.lblNroDocCliente.Text = "Numero"
        '
        'cmbTipoDocCliente
        '
        Me.cmbTipoDocCliente.BindearPropiedadControl = "SelectedValue"
        Me.cmbTipoDocCliente.BindearPropiedadEntidad = ""
        Me.cmbTipoDocCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDocCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoDocCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDocCliente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDocCliente.FormattingEnabled = True
        Me.cmbTipoDocCliente.IsPK = False
        Me.cmbTipoDocCliente.IsRequired = False
        Me.cmbTipoDocCliente.Key = Nothing
        Me.cmbTipoDocCliente.LabelAsoc = Me.lblTipoDocCliente
        Me.cmbTipoDocCliente.Location = New System.Drawing.Point(18, 40)
        Me.cmbTipoDocCliente.Name = "cmbTipoDocCliente"
        Me.cmbTipoDocCliente.Size = New System.Drawing.Size(73, 32)
        Me.cmbTipoDocCliente.TabIndex = 1
        '
        'lblTipoDocCliente
        '
        Me.lblTipoDocCliente.AutoSize = True
        Me.lblTipoDocCliente.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTipoDocCliente.LabelAsoc = Nothing
        Me.lblTipoDocCliente.Location = New System.Drawing.Point(16, 12)
        Me.lblTipoDocCliente.Name = "lblTipoDocCliente"
        Me.lblTipoDocCliente.Size = New System.Drawing.Size(92, 24)
        Me.lblTipoDocCliente.TabIndex = 0
        Me.lblTipoDocCliente.Text = "Tipo Doc."
        '
        'bscNroDocCliente
        '
        Me.bscNroDocCliente.AyudaAncho = 608
        Me.bscNroDocCliente.BindearPropiedadControl = Nothing
        Me.bscNroDocCliente.BindearPropiedadEntidad = Nothing
        Me.bscNroDocCliente.ColumnasAlineacion = Nothing
        Me.bscNroDocCliente.ColumnasAncho = Nothing
        Me.bscNroDocCliente.ColumnasFormato = Nothing
        Me.bscNroDocCliente.ColumnasOcultas = Nothing
        Me.bscNroDocCliente.ColumnasTitulos = Nothing
        Me.bscNroDocCliente.Datos = Nothing
        Me.bscNroDocCliente.FilaDevuelta = Nothing
        Me.bscNroDocCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bscNroDocCliente.ForeColorFocus = System.Drawing.Color.Red
        Me.bscNroDocCliente.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.bscNroDocCliente.IsDecimal = False
        Me.bscNroDocCliente.IsNumber = False
        Me.bscNroDocCliente.IsPK = False
        Me.bscNroDocCliente.IsRequired = False
        Me.bscNroDocCliente.Key = ""
        Me.bscNroDocCliente.LabelAsoc = Me.lblNroDocCliente
        Me.bscNroDocCliente.Location = New System.Drawing.Point(97, 40)
        Me.bscNroDocCliente.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.bscNroDocCliente.MaxLengh = "32767"
        Me.bscNroDocCliente.Name = "bscNroDocCliente"
        Me.bscNroDocCliente.Permitido = True
        Me.bscNroDocCliente.Selecciono = False
        Me.bscNroDocCliente.Size = New System.Drawing.Size(179, 32)
        Me.bscNroDocCliente.TabIndex = 3
        Me.bscNroDocCliente.Titulo = Nothing
        '
        'tbpReserva
        '
        Me.tbpReserva.Controls.Add(Me.lblSemaforoDeudaEmb)
        Me.tbpReserva.Controls.Add(Me.lblSemaforoColorEmb)
        Me.tbpReserva.Controls.Add(Me.btnGrabar)
        Me.tbpReserva.Controls.Add(Me.cmbCantidadPasajeros)
        Me.tbpReserva.Controls.Add(Me.cmbEmbarcaciones)
        Me.tbpReserva.Controls.Add(Me.lblEmbarcaciones)
        Me.tbpReserva.Controls.Add(Me.txtIdReserva)
        Me.tbpReserva.Controls.Add(Me.lblIdReserva)
        Me.tbpReserva.Controls.Add(Me.grbTimonel)
        Me.tbpReserva.Controls.Add(Me.cmbDestinos)
        Me.tbpReserva.Controls.Add(Me.txtDestinoLibre)
        Me.tbpReserva.Controls.Add(Me.lblDestino)
        Me.tbpReserva.Controls.Add(Me.lblFechaHoraLlegada)
        Me.tbpReserva.Controls.Add(Me.dtpFechaHoraLlegada)
        Me.tbpReserva.Controls.Add(Me.lblFechaHoraSalida)
        Me.tbpReserva.Controls.Add(Me.lblCantidadPasajeros)
        Me.tbpReserva.Controls.Add(Me.dtpFechaHoraSalida)
        Me.tbpReserva.Location = New System.Drawing.Point(4, 33)
        Me.tbpReserva.Name = "tbpReserva"
        Me.tbpReserva.Size = New System.Drawing.Size(848, 263)
        Me.tbpReserva.TabIndex = 10
        Me.tbpReserva.Text = "Reserva"
        Me.tbpReserva.UseVisualStyleBackColor = True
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
        Me.btnGrabar.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGrabar.Location = New System.Drawing.Point(703, 138)
        Me.btnGrabar.Name = "btnGrabar"
        Me.btnGrabar.Size = New System.Drawing.Size(139, 78)
        Me.btnGrabar.TabIndex = 21
        Me.btnGrabar.Text = "CONFIRMAR"
        Me.btnGrabar.UseVisualStyleBackColor = True
        Me.btnGrabar.Visible = False
        '
        'cmbCantidadPasajeros
        '
        Me.cmbCantidadPasajeros.BindearPropiedadControl = Nothing
        Me.cmbCantidadPasajeros.BindearPropiedadEntidad = Nothing
        Me.cmbCantidadPasajeros.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCantidadPasajeros.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbCantidadPasajeros.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbCantidadPasajeros.FormattingEnabled = True
        Me.cmbCantidadPasajeros.IsPK = False
        Me.cmbCantidadPasajeros.IsRequired = False
        Me.cmbCantidadPasajeros.Key = Nothing
        Me.cmbCantidadPasajeros.LabelAsoc = Me.lblCantidadPasajeros
        Me.cmbCantidadPasajeros.Location = New System.Drawing.Point(140, 48)
        Me.cmbCantidadPasajeros.Name = "cmbCantidadPasajeros"
        Me.cmbCantidadPasajeros.Size = New System.Drawing.Size(76, 32)
        Me.cmbCantidadPasajeros.TabIndex = 3
        '
        'lblCantidadPasajeros
        '
        Me.lblCantidadPasajeros.AutoSize = True
        Me.lblCantidadPasajeros.LabelAsoc = Nothing
        Me.lblCantidadPasajeros.Location = New System.Drawing.Point(17, 52)
        Me.lblCantidadPasajeros.Name = "lblCantidadPasajeros"
        Me.lblCantidadPasajeros.Size = New System.Drawing.Size(92, 24)
        Me.lblCantidadPasajeros.TabIndex = 2
        Me.lblCantidadPasajeros.Text = "Pasajeros"
        '
        'cmbEmbarcaciones
        '
        Me.cmbEmbarcaciones.BindearPropiedadControl = Nothing
        Me.cmbEmbarcaciones.BindearPropiedadEntidad = Nothing
        Me.cmbEmbarcaciones.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmbarcaciones.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbEmbarcaciones.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbEmbarcaciones.FormattingEnabled = True
        Me.cmbEmbarcaciones.IsPK = False
        Me.cmbEmbarcaciones.IsRequired = False
        Me.cmbEmbarcaciones.Key = Nothing
        Me.cmbEmbarcaciones.LabelAsoc = Me.lblEmbarcaciones
        Me.cmbEmbarcaciones.Location = New System.Drawing.Point(140, 12)
        Me.cmbEmbarcaciones.Name = "cmbEmbarcaciones"
        Me.cmbEmbarcaciones.Size = New System.Drawing.Size(223, 32)
        Me.cmbEmbarcaciones.TabIndex = 1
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
        Me.txtIdReserva.Location = New System.Drawing.Point(741, 222)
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
        Me.lblIdReserva.Location = New System.Drawing.Point(656, 224)
        Me.lblIdReserva.Name = "lblIdReserva"
        Me.lblIdReserva.Size = New System.Drawing.Size(79, 24)
        Me.lblIdReserva.TabIndex = 11
        Me.lblIdReserva.Text = "Reserva"
        Me.lblIdReserva.Visible = False
        '
        'grbTimonel
        '
        Me.grbTimonel.Controls.Add(Me.txtFechaVencimiento)
        Me.grbTimonel.Controls.Add(Me.txtNroCarnet)
        Me.grbTimonel.Controls.Add(Me.txtTipoTimonel)
        Me.grbTimonel.Controls.Add(Me.bscNombreTimonel)
        Me.grbTimonel.Controls.Add(Me.bscCodigoTimonel)
        Me.grbTimonel.Controls.Add(Me.lblNombreTimonel)
        Me.grbTimonel.Controls.Add(Me.lblCodigoTimonel)
        Me.grbTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbTimonel.Location = New System.Drawing.Point(375, 1)
        Me.grbTimonel.Name = "grbTimonel"
        Me.grbTimonel.Size = New System.Drawing.Size(467, 132)
        Me.grbTimonel.TabIndex = 13
        Me.grbTimonel.TabStop = False
        Me.grbTimonel.Text = "Timonel"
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
        Me.txtFechaVencimiento.Location = New System.Drawing.Point(361, 95)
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
        Me.txtNroCarnet.Location = New System.Drawing.Point(232, 95)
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
        Me.txtTipoTimonel.Location = New System.Drawing.Point(7, 95)
        Me.txtTipoTimonel.MaxLength = 12
        Me.txtTipoTimonel.Name = "txtTipoTimonel"
        Me.txtTipoTimonel.ReadOnly = True
        Me.txtTipoTimonel.Size = New System.Drawing.Size(219, 26)
        Me.txtTipoTimonel.TabIndex = 5
        '
        'bscNombreTimonel
        '
        Me.bscNombreTimonel.AyudaAncho = 608
        Me.bscNombreTimonel.BindearPropiedadControl = Nothing
        Me.bscNombreTimonel.BindearPropiedadEntidad = Nothing
        Me.bscNombreTimonel.ColumnasAlineacion = Nothing
        Me.bscNombreTimonel.ColumnasAncho = Nothing
        Me.bscNombreTimonel.ColumnasFormato = Nothing
        Me.bscNombreTimonel.ColumnasOcultas = Nothing
        Me.bscNombreTimonel.ColumnasTitulos = Nothing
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
        Me.bscNombreTimonel.LabelAsoc = Me.lblNombreTimonel
        Me.bscNombreTimonel.Location = New System.Drawing.Point(91, 63)
        Me.bscNombreTimonel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bscNombreTimonel.MaxLengh = "32767"
        Me.bscNombreTimonel.Name = "bscNombreTimonel"
        Me.bscNombreTimonel.Permitido = True
        Me.bscNombreTimonel.Selecciono = False
        Me.bscNombreTimonel.Size = New System.Drawing.Size(365, 23)
        Me.bscNombreTimonel.TabIndex = 3
        Me.bscNombreTimonel.Titulo = Nothing
        '
        'lblNombreTimonel
        '
        Me.lblNombreTimonel.AutoSize = True
        Me.lblNombreTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreTimonel.LabelAsoc = Nothing
        Me.lblNombreTimonel.Location = New System.Drawing.Point(6, 63)
        Me.lblNombreTimonel.Name = "lblNombreTimonel"
        Me.lblNombreTimonel.Size = New System.Drawing.Size(79, 24)
        Me.lblNombreTimonel.TabIndex = 2
        Me.lblNombreTimonel.Text = "Nombre"
        '
        'bscCodigoTimonel
        '
        Me.bscCodigoTimonel.AyudaAncho = 608
        Me.bscCodigoTimonel.BindearPropiedadControl = Nothing
        Me.bscCodigoTimonel.BindearPropiedadEntidad = Nothing
        Me.bscCodigoTimonel.ColumnasAlineacion = Nothing
        Me.bscCodigoTimonel.ColumnasAncho = Nothing
        Me.bscCodigoTimonel.ColumnasFormato = Nothing
        Me.bscCodigoTimonel.ColumnasOcultas = Nothing
        Me.bscCodigoTimonel.ColumnasTitulos = Nothing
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
        Me.bscCodigoTimonel.LabelAsoc = Me.lblCodigoTimonel
        Me.bscCodigoTimonel.Location = New System.Drawing.Point(91, 27)
        Me.bscCodigoTimonel.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.bscCodigoTimonel.MaxLengh = "32767"
        Me.bscCodigoTimonel.Name = "bscCodigoTimonel"
        Me.bscCodigoTimonel.Permitido = True
        Me.bscCodigoTimonel.Selecciono = False
        Me.bscCodigoTimonel.Size = New System.Drawing.Size(157, 25)
        Me.bscCodigoTimonel.TabIndex = 1
        Me.bscCodigoTimonel.Titulo = Nothing
        '
        'lblCodigoTimonel
        '
        Me.lblCodigoTimonel.AutoSize = True
        Me.lblCodigoTimonel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoTimonel.LabelAsoc = Nothing
        Me.lblCodigoTimonel.Location = New System.Drawing.Point(6, 27)
        Me.lblCodigoTimonel.Name = "lblCodigoTimonel"
        Me.lblCodigoTimonel.Size = New System.Drawing.Size(71, 24)
        Me.lblCodigoTimonel.TabIndex = 0
        Me.lblCodigoTimonel.Text = "Código"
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
        Me.cmbDestinos.Location = New System.Drawing.Point(140, 220)
        Me.cmbDestinos.Name = "cmbDestinos"
        Me.cmbDestinos.Size = New System.Drawing.Size(221, 32)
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
        Me.txtDestinoLibre.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDestinoLibre.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDestinoLibre.Formato = ""
        Me.txtDestinoLibre.IsDecimal = False
        Me.txtDestinoLibre.IsNumber = False
        Me.txtDestinoLibre.IsPK = False
        Me.txtDestinoLibre.IsRequired = False
        Me.txtDestinoLibre.Key = ""
        Me.txtDestinoLibre.LabelAsoc = Me.lblDestino
        Me.txtDestinoLibre.Location = New System.Drawing.Point(375, 222)
        Me.txtDestinoLibre.MaxLength = 50
        Me.txtDestinoLibre.Name = "txtDestinoLibre"
        Me.txtDestinoLibre.Size = New System.Drawing.Size(248, 29)
        Me.txtDestinoLibre.TabIndex = 10
        '
        'lblFechaHoraLlegada
        '
        Me.lblFechaHoraLlegada.AutoSize = True
        Me.lblFechaHoraLlegada.LabelAsoc = Nothing
        Me.lblFechaHoraLlegada.Location = New System.Drawing.Point(17, 164)
        Me.lblFechaHoraLlegada.Name = "lblFechaHoraLlegada"
        Me.lblFechaHoraLlegada.Size = New System.Drawing.Size(77, 24)
        Me.lblFechaHoraLlegada.TabIndex = 6
        Me.lblFechaHoraLlegada.Text = "Llegada"
        '
        'dtpFechaHoraLlegada
        '
        Me.dtpFechaHoraLlegada.BindearPropiedadControl = Nothing
        Me.dtpFechaHoraLlegada.BindearPropiedadEntidad = Nothing
        Me.dtpFechaHoraLlegada.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.dtpFechaHoraLlegada.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaHoraLlegada.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHoraLlegada.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHoraLlegada.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHoraLlegada.IsPK = False
        Me.dtpFechaHoraLlegada.IsRequired = False
        Me.dtpFechaHoraLlegada.Key = ""
        Me.dtpFechaHoraLlegada.LabelAsoc = Me.lblFechaHoraLlegada
        Me.dtpFechaHoraLlegada.Location = New System.Drawing.Point(139, 154)
        Me.dtpFechaHoraLlegada.Name = "dtpFechaHoraLlegada"
        Me.dtpFechaHoraLlegada.ShowUpDown = True
        Me.dtpFechaHoraLlegada.Size = New System.Drawing.Size(405, 62)
        Me.dtpFechaHoraLlegada.TabIndex = 7
        '
        'lblFechaHoraSalida
        '
        Me.lblFechaHoraSalida.AutoSize = True
        Me.lblFechaHoraSalida.LabelAsoc = Nothing
        Me.lblFechaHoraSalida.Location = New System.Drawing.Point(17, 97)
        Me.lblFechaHoraSalida.Name = "lblFechaHoraSalida"
        Me.lblFechaHoraSalida.Size = New System.Drawing.Size(61, 24)
        Me.lblFechaHoraSalida.TabIndex = 4
        Me.lblFechaHoraSalida.Text = "Salida"
        '
        'dtpFechaHoraSalida
        '
        Me.dtpFechaHoraSalida.BindearPropiedadControl = Nothing
        Me.dtpFechaHoraSalida.BindearPropiedadEntidad = Nothing
        Me.dtpFechaHoraSalida.CustomFormat = "HH:mm"
        Me.dtpFechaHoraSalida.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaHoraSalida.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHoraSalida.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHoraSalida.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHoraSalida.IsPK = False
        Me.dtpFechaHoraSalida.IsRequired = False
        Me.dtpFechaHoraSalida.Key = ""
        Me.dtpFechaHoraSalida.LabelAsoc = Me.lblFechaHoraSalida
        Me.dtpFechaHoraSalida.Location = New System.Drawing.Point(140, 85)
        Me.dtpFechaHoraSalida.Name = "dtpFechaHoraSalida"
        Me.dtpFechaHoraSalida.ShowUpDown = True
        Me.dtpFechaHoraSalida.Size = New System.Drawing.Size(151, 62)
        Me.dtpFechaHoraSalida.TabIndex = 5
        '
        'tbpResumen
        '
        Me.tbpResumen.Controls.Add(Me.ugBotado)
        Me.tbpResumen.Location = New System.Drawing.Point(4, 33)
        Me.tbpResumen.Name = "tbpResumen"
        Me.tbpResumen.Size = New System.Drawing.Size(848, 263)
        Me.tbpResumen.TabIndex = 11
        Me.tbpResumen.Text = "Resumen"
        Me.tbpResumen.UseVisualStyleBackColor = True
        '
        'ugBotado
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ugBotado.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.Header.Caption = "Embarcacion"
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 300
        UltraGridColumn4.Header.Caption = "Cama"
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        Appearance12.TextHAlignAsString = "Center"
        UltraGridColumn5.CellAppearance = Appearance12
        UltraGridColumn5.Format = "HH:mm"
        UltraGridColumn5.Header.Caption = "Salida"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 80
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
        Me.ugBotado.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ugBotado.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.ugBotado.DisplayLayout.GroupByBox.Appearance = Appearance10
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugBotado.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.ugBotado.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugBotado.DisplayLayout.GroupByBox.Prompt = "Arrastre la columna aqui para agrupar."
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ugBotado.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.ugBotado.DisplayLayout.MaxColScrollRegions = 1
        Me.ugBotado.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugBotado.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ugBotado.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.ugBotado.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugBotado.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Me.ugBotado.DisplayLayout.Override.CardAreaAppearance = Appearance4
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugBotado.DisplayLayout.Override.CellAppearance = Appearance5
        Me.ugBotado.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ugBotado.DisplayLayout.Override.CellPadding = 0
        Appearance6.BackColor = System.Drawing.SystemColors.Control
        Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.SystemColors.Window
        Me.ugBotado.DisplayLayout.Override.GroupByRowAppearance = Appearance6
        Appearance13.TextHAlignAsString = "Left"
        Me.ugBotado.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.ugBotado.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugBotado.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.ugBotado.DisplayLayout.Override.RowAppearance = Appearance7
        Me.ugBotado.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugBotado.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.ugBotado.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugBotado.DisplayLayout.Override.TemplateAddRowAppearance = Appearance8
        Me.ugBotado.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugBotado.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugBotado.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugBotado.Location = New System.Drawing.Point(6, 11)
        Me.ugBotado.Name = "ugBotado"
        Me.ugBotado.Size = New System.Drawing.Size(418, 249)
        Me.ugBotado.TabIndex = 13
        Me.ugBotado.Text = "Botados Pendientes"
        Me.ugBotado.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        '
        'ReservasDeBotadoTactil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(871, 369)
        Me.Controls.Add(Me.tbcDetalle)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.tstBarra)
        Me.KeyPreview = True
        Me.Name = "ReservasDeBotadoTactil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reservas de Botado (Tactil)"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.tbcDetalle.ResumeLayout(False)
        Me.tbpCliente.ResumeLayout(False)
        Me.tbpCliente.PerformLayout()
        Me.tbpReserva.ResumeLayout(False)
        Me.tbpReserva.PerformLayout()
        Me.grbTimonel.ResumeLayout(False)
        Me.grbTimonel.PerformLayout()
        Me.tbpResumen.ResumeLayout(False)
        CType(Me.ugBotado, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents tbpCliente As System.Windows.Forms.TabPage
    Friend WithEvents lblSemaforoDeuda As Brivitia.Controles.Label
    Friend WithEvents lblSemaforoColor As Brivitia.Controles.Label
    Friend WithEvents txtCodigoCliente As Brivitia.Controles.TextBox
    Friend WithEvents lblCodigoCliente As Brivitia.Controles.Label
    Friend WithEvents lblNroDocCliente As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDocCliente As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDocCliente As Brivitia.Controles.Label
    Friend WithEvents bscNroDocCliente As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreCliente As Brivitia.Controles.Label
    Friend WithEvents tbpReserva As System.Windows.Forms.TabPage
    Friend WithEvents cmbEmbarcaciones As Brivitia.Controles.ComboBox
    Friend WithEvents lblEmbarcaciones As Brivitia.Controles.Label
    Friend WithEvents txtIdReserva As Brivitia.Controles.TextBox
    Friend WithEvents lblIdReserva As Brivitia.Controles.Label
    Friend WithEvents grbTimonel As System.Windows.Forms.GroupBox
    Friend WithEvents bscNombreTimonel As Brivitia.Controles.Buscador
    Friend WithEvents lblNombreTimonel As Brivitia.Controles.Label
    Friend WithEvents bscCodigoTimonel As Brivitia.Controles.Buscador
    Friend WithEvents lblCodigoTimonel As Brivitia.Controles.Label
    Friend WithEvents cmbDestinos As Brivitia.Controles.ComboBox
    Friend WithEvents lblDestino As Brivitia.Controles.Label
    Friend WithEvents txtDestinoLibre As Brivitia.Controles.TextBox
    Friend WithEvents lblFechaHoraLlegada As Brivitia.Controles.Label
    Friend WithEvents dtpFechaHoraLlegada As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaHoraSalida As Brivitia.Controles.Label
    Friend WithEvents lblCantidadPasajeros As Brivitia.Controles.Label
    Friend WithEvents dtpFechaHoraSalida As Brivitia.Controles.DateTimePicker
    Friend WithEvents tbpResumen As System.Windows.Forms.TabPage
    Friend WithEvents ugBotado As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtNombreCliente As Brivitia.Controles.TextBox
    Friend WithEvents cmbCantidadPasajeros As Brivitia.Controles.ComboBox
    Friend WithEvents btnLimpiar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnNumero0 As System.Windows.Forms.Button
    Friend WithEvents btnNumero9 As System.Windows.Forms.Button
    Friend WithEvents btnNumero8 As System.Windows.Forms.Button
    Friend WithEvents btnNumero7 As System.Windows.Forms.Button
    Friend WithEvents btnNumero6 As System.Windows.Forms.Button
    Friend WithEvents btnNumero5 As System.Windows.Forms.Button
    Friend WithEvents btnNumero4 As System.Windows.Forms.Button
    Friend WithEvents btnNumero3 As System.Windows.Forms.Button
    Friend WithEvents btnNumero2 As System.Windows.Forms.Button
    Friend WithEvents btnNumero1 As System.Windows.Forms.Button
    Friend WithEvents btnGrabar As System.Windows.Forms.Button
    Friend WithEvents lblSemaforoDeudaEmb As Brivitia.Controles.Label
    Friend WithEvents lblSemaforoColorEmb As Brivitia.Controles.Label
    Friend WithEvents txtFechaVencimiento As Brivitia.Controles.TextBox
    Friend WithEvents txtNroCarnet As Brivitia.Controles.TextBox
    Friend WithEvents txtTipoTimonel As Brivitia.Controles.TextBox
End Class
