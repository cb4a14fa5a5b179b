Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformePorCartaEnviada
    Inherits Brivitia.Dominios.Win.BaseForm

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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformePorCartaEnviada))
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.dgvDatos = New Brivitia.Controles.DataGridView
        Me.gPatenteVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gTitular = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gFechaCarta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gDeuda = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.stsPie = New System.Windows.Forms.StatusStrip
        Me.tssPie = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssTotal = New System.Windows.Forms.ToolStripStatusLabel
        Me.grbPendientes = New System.Windows.Forms.GroupBox
        Me.cmbTipoDeVehiculo = New Brivitia.Controles.ComboBox
        Me.lblTipoDeVehiculo = New System.Windows.Forms.Label
        Me.cmbEstadoVehiculo = New Brivitia.Controles.ComboBox
        Me.lblEstado = New System.Windows.Forms.Label
        Me.lblCarta = New Brivitia.Controles.Label
        Me.cmbTipoCarta = New Brivitia.Controles.ComboBox
        Me.dtpFechaHasta = New Brivitia.Controles.DateTimePicker
        Me.lblFechaHasta = New Brivitia.Controles.Label
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker
        Me.lblFechaDesde = New Brivitia.Controles.Label
        Me.lblLocalidad = New System.Windows.Forms.Label
        Me.lblEnvio = New System.Windows.Forms.Label
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox
        Me.imgIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.btnBuscar2 = New Brivitia.Controles.Button
        Me.tstBarra.SuspendLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsPie.SuspendLayout()
        Me.grbPendientes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator1, Me.tsbImprimir, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(635, 29)
        Me.tstBarra.TabIndex = 15
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = Global.My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbImprimir
        '
        Me.tsbImprimir.Image = Global.My.Resources.Resources.printer
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir el informe"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = Global.My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'dgvDatos
        '
        Me.dgvDatos.AllowUserToAddRows = False
        Me.dgvDatos.AllowUserToDeleteRows = False
        Me.dgvDatos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gPatenteVehiculo, Me.gTitular, Me.gPeriodo, Me.gFechaCarta, Me.gDeuda})
        Me.dgvDatos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDatos.Location = New System.Drawing.Point(36, 143)
        Me.dgvDatos.Name = "dgvDatos"
        Me.dgvDatos.RowHeadersVisible = False
        Me.dgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDatos.Size = New System.Drawing.Size(571, 356)
        Me.dgvDatos.TabIndex = 0
        '
        'gPatenteVehiculo
        '
        Me.gPatenteVehiculo.DataPropertyName = "PatenteVehiculo"
        Me.gPatenteVehiculo.HeaderText = "Patente"
        Me.gPatenteVehiculo.Name = "gPatenteVehiculo"
        Me.gPatenteVehiculo.Width = 80
        '
        'gTitular
        '
        Me.gTitular.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.gTitular.DataPropertyName = "Titular"
        Me.gTitular.HeaderText = "Titular"
        Me.gTitular.Name = "gTitular"
        '
        'gPeriodo
        '
        Me.gPeriodo.DataPropertyName = "Periodo"
        Me.gPeriodo.HeaderText = "Periodo"
        Me.gPeriodo.Name = "gPeriodo"
        Me.gPeriodo.Visible = False
        Me.gPeriodo.Width = 60
        '
        'gFechaCarta
        '
        Me.gFechaCarta.DataPropertyName = "FechaCarta"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "dd/MM/yyyy HH:mm"
        Me.gFechaCarta.DefaultCellStyle = DataGridViewCellStyle1
        Me.gFechaCarta.HeaderText = "Fecha Carta"
        Me.gFechaCarta.Name = "gFechaCarta"
        '
        'gDeuda
        '
        Me.gDeuda.DataPropertyName = "ImporteAproximado"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.gDeuda.DefaultCellStyle = DataGridViewCellStyle2
        Me.gDeuda.HeaderText = "Deuda"
        Me.gDeuda.Name = "gDeuda"
        '
        'stsPie
        '
        Me.stsPie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssPie, Me.tssTotal})
        Me.stsPie.Location = New System.Drawing.Point(0, 502)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(635, 22)
        Me.stsPie.TabIndex = 17
        Me.stsPie.Text = "StatusStrip1"
        '
        'tssPie
        '
        Me.tssPie.Name = "tssPie"
        Me.tssPie.Size = New System.Drawing.Size(0, 17)
        Me.tssPie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssTotal
        '
        Me.tssTotal.Name = "tssTotal"
        Me.tssTotal.Size = New System.Drawing.Size(0, 17)
        Me.tssTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.btnBuscar2)
        Me.grbPendientes.Controls.Add(Me.cmbTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.lblTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.cmbEstadoVehiculo)
        Me.grbPendientes.Controls.Add(Me.lblEstado)
        Me.grbPendientes.Controls.Add(Me.lblCarta)
        Me.grbPendientes.Controls.Add(Me.cmbTipoCarta)
        Me.grbPendientes.Controls.Add(Me.dtpFechaHasta)
        Me.grbPendientes.Controls.Add(Me.lblFechaHasta)
        Me.grbPendientes.Controls.Add(Me.dtpFechaDesde)
        Me.grbPendientes.Controls.Add(Me.lblFechaDesde)
        Me.grbPendientes.Controls.Add(Me.lblLocalidad)
        Me.grbPendientes.Controls.Add(Me.lblEnvio)
        Me.grbPendientes.Controls.Add(Me.cmbLocalidades)
        Me.grbPendientes.Location = New System.Drawing.Point(4, 33)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(628, 104)
        Me.grbPendientes.TabIndex = 18
        Me.grbPendientes.TabStop = False
        '
        'cmbTipoDeVehiculo
        '
        Me.cmbTipoDeVehiculo.BindearPropiedadControl = Nothing
        Me.cmbTipoDeVehiculo.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDeVehiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDeVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDeVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDeVehiculo.FormattingEnabled = True
        Me.cmbTipoDeVehiculo.IsPK = False
        Me.cmbTipoDeVehiculo.IsRequired = False
        Me.cmbTipoDeVehiculo.Key = Nothing
        Me.cmbTipoDeVehiculo.LabelAsoc = Nothing
        Me.cmbTipoDeVehiculo.Location = New System.Drawing.Point(356, 13)
        Me.cmbTipoDeVehiculo.Name = "cmbTipoDeVehiculo"
        Me.cmbTipoDeVehiculo.Size = New System.Drawing.Size(159, 21)
        Me.cmbTipoDeVehiculo.TabIndex = 3
        '
        'lblTipoDeVehiculo
        '
        Me.lblTipoDeVehiculo.AutoSize = True
        Me.lblTipoDeVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDeVehiculo.Location = New System.Drawing.Point(260, 17)
        Me.lblTipoDeVehiculo.Name = "lblTipoDeVehiculo"
        Me.lblTipoDeVehiculo.Size = New System.Drawing.Size(93, 13)
        Me.lblTipoDeVehiculo.TabIndex = 24
        Me.lblTipoDeVehiculo.Text = "Tipo de Vehiculo :"
        '
        'cmbEstadoVehiculo
        '
        Me.cmbEstadoVehiculo.BindearPropiedadControl = Nothing
        Me.cmbEstadoVehiculo.BindearPropiedadEntidad = Nothing
        Me.cmbEstadoVehiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstadoVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbEstadoVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbEstadoVehiculo.FormattingEnabled = True
        Me.cmbEstadoVehiculo.IsPK = False
        Me.cmbEstadoVehiculo.IsRequired = False
        Me.cmbEstadoVehiculo.Key = Nothing
        Me.cmbEstadoVehiculo.LabelAsoc = Nothing
        Me.cmbEstadoVehiculo.Location = New System.Drawing.Point(81, 42)
        Me.cmbEstadoVehiculo.Name = "cmbEstadoVehiculo"
        Me.cmbEstadoVehiculo.Size = New System.Drawing.Size(172, 21)
        Me.cmbEstadoVehiculo.TabIndex = 1
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.Location = New System.Drawing.Point(19, 44)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(46, 13)
        Me.lblEstado.TabIndex = 22
        Me.lblEstado.Text = "Estado :"
        '
        'lblCarta
        '
        Me.lblCarta.AutoSize = True
        Me.lblCarta.Location = New System.Drawing.Point(19, 72)
        Me.lblCarta.Name = "lblCarta"
        Me.lblCarta.Size = New System.Drawing.Size(38, 13)
        Me.lblCarta.TabIndex = 20
        Me.lblCarta.Text = "Carta :"
        '
        'cmbTipoCarta
        '
        Me.cmbTipoCarta.BindearPropiedadControl = Nothing
        Me.cmbTipoCarta.BindearPropiedadEntidad = Nothing
        Me.cmbTipoCarta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCarta.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoCarta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoCarta.FormattingEnabled = True
        Me.cmbTipoCarta.IsPK = False
        Me.cmbTipoCarta.IsRequired = False
        Me.cmbTipoCarta.Key = Nothing
        Me.cmbTipoCarta.LabelAsoc = Nothing
        Me.cmbTipoCarta.Location = New System.Drawing.Point(81, 69)
        Me.cmbTipoCarta.Name = "cmbTipoCarta"
        Me.cmbTipoCarta.Size = New System.Drawing.Size(172, 21)
        Me.cmbTipoCarta.TabIndex = 2
        '
        'dtpFechaHasta
        '
        Me.dtpFechaHasta.BindearPropiedadControl = "Value"
        Me.dtpFechaHasta.BindearPropiedadEntidad = "FechaRealizado"
        Me.dtpFechaHasta.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaHasta.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaHasta.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaHasta.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaHasta.IsPK = True
        Me.dtpFechaHasta.IsRequired = False
        Me.dtpFechaHasta.Key = ""
        Me.dtpFechaHasta.LabelAsoc = Me.lblFechaHasta
        Me.dtpFechaHasta.Location = New System.Drawing.Point(423, 69)
        Me.dtpFechaHasta.Name = "dtpFechaHasta"
        Me.dtpFechaHasta.Size = New System.Drawing.Size(87, 20)
        Me.dtpFechaHasta.TabIndex = 5
        '
        'lblFechaHasta
        '
        Me.lblFechaHasta.AutoSize = True
        Me.lblFechaHasta.Location = New System.Drawing.Point(420, 53)
        Me.lblFechaHasta.Name = "lblFechaHasta"
        Me.lblFechaHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblFechaHasta.TabIndex = 18
        Me.lblFechaHasta.Text = "Hasta"
        '
        'dtpFechaDesde
        '
        Me.dtpFechaDesde.BindearPropiedadControl = "Value"
        Me.dtpFechaDesde.BindearPropiedadEntidad = "FechaRealizado"
        Me.dtpFechaDesde.CustomFormat = "dd/MM/yyyy"
        Me.dtpFechaDesde.ForeColorFocus = System.Drawing.Color.Red
        Me.dtpFechaDesde.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.dtpFechaDesde.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDesde.IsPK = True
        Me.dtpFechaDesde.IsRequired = False
        Me.dtpFechaDesde.Key = ""
        Me.dtpFechaDesde.LabelAsoc = Me.lblFechaDesde
        Me.dtpFechaDesde.Location = New System.Drawing.Point(327, 69)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(87, 20)
        Me.dtpFechaDesde.TabIndex = 4
        '
        'lblFechaDesde
        '
        Me.lblFechaDesde.AutoSize = True
        Me.lblFechaDesde.Location = New System.Drawing.Point(324, 53)
        Me.lblFechaDesde.Name = "lblFechaDesde"
        Me.lblFechaDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblFechaDesde.TabIndex = 16
        Me.lblFechaDesde.Text = "Desde"
        '
        'lblLocalidad
        '
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalidad.Location = New System.Drawing.Point(19, 16)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.Size = New System.Drawing.Size(59, 13)
        Me.lblLocalidad.TabIndex = 14
        Me.lblLocalidad.Text = "Localidad :"
        '
        'lblEnvio
        '
        Me.lblEnvio.AutoSize = True
        Me.lblEnvio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnvio.Location = New System.Drawing.Point(283, 72)
        Me.lblEnvio.Name = "lblEnvio"
        Me.lblEnvio.Size = New System.Drawing.Size(40, 13)
        Me.lblEnvio.TabIndex = 12
        Me.lblEnvio.Text = "Envio :"
        '
        'cmbLocalidades
        '
        Me.cmbLocalidades.BindearPropiedadControl = Nothing
        Me.cmbLocalidades.BindearPropiedadEntidad = Nothing
        Me.cmbLocalidades.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocalidades.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbLocalidades.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbLocalidades.FormattingEnabled = True
        Me.cmbLocalidades.IsPK = False
        Me.cmbLocalidades.IsRequired = False
        Me.cmbLocalidades.Key = Nothing
        Me.cmbLocalidades.LabelAsoc = Nothing
        Me.cmbLocalidades.Location = New System.Drawing.Point(81, 13)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(172, 21)
        Me.cmbLocalidades.TabIndex = 0
        '
        'imgIconos
        '
        Me.imgIconos.ImageStream = CType(resources.GetObject("imgIconos.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgIconos.TransparentColor = System.Drawing.Color.Transparent
        Me.imgIconos.Images.SetKeyName(0, "find.ico")
        Me.imgIconos.Images.SetKeyName(1, "delete2.ico")
        Me.imgIconos.Images.SetKeyName(2, "document_new.ico")
        Me.imgIconos.Images.SetKeyName(3, "checks.ico")
        '
        'btnBuscar2
        '
        Me.btnBuscar2.Image = Global.My.Resources.Resources.view
        Me.btnBuscar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar2.Location = New System.Drawing.Point(522, 45)
        Me.btnBuscar2.Name = "btnBuscar2"
        Me.btnBuscar2.Size = New System.Drawing.Size(100, 45)
        Me.btnBuscar2.TabIndex = 34
        Me.btnBuscar2.Text = "&Buscar"
        Me.btnBuscar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscar2.UseVisualStyleBackColor = True
        '
        'InformePorCartaEnviada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 524)
        Me.Controls.Add(Me.grbPendientes)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.dgvDatos)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InformePorCartaEnviada"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Deuda por Carta Enviada"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsPie.ResumeLayout(False)
        Me.stsPie.PerformLayout()
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvDatos As Brivitia.Controles.DataGridView
    Friend WithEvents stsPie As System.Windows.Forms.StatusStrip
    Friend WithEvents tssPie As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLocalidades As Brivitia.Controles.ComboBox
    Friend WithEvents imgIconos As System.Windows.Forms.ImageList
    Public WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblLocalidad As System.Windows.Forms.Label
    Friend WithEvents lblEnvio As System.Windows.Forms.Label
    Friend WithEvents tssTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaDesde As Brivitia.Controles.Label
    Friend WithEvents dtpFechaHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaHasta As Brivitia.Controles.Label
    Friend WithEvents lblCarta As Brivitia.Controles.Label
    Friend WithEvents cmbTipoCarta As Brivitia.Controles.ComboBox
    Friend WithEvents cmbEstadoVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents cmbTipoDeVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDeVehiculo As System.Windows.Forms.Label
    Friend WithEvents gPatenteVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gTitular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gFechaCarta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDeuda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnBuscar2 As Brivitia.Controles.Button
End Class
End Namespace
