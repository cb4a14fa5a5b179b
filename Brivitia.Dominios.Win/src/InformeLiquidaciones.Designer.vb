Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformeLiquidaciones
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformeLiquidaciones))
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.dgvDatos = New Brivitia.Controles.DataGridView()
        Me.gPatenteVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gTitular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPeriodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gFechaLiquidacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gDeuda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gPagar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.stsPie = New System.Windows.Forms.StatusStrip()
        Me.tssPie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.grbPendientes = New System.Windows.Forms.GroupBox()
        Me.cmbPaga = New Brivitia.Controles.ComboBox()
        Me.lblPaga = New Brivitia.Controles.Label()
        Me.txtPatente = New Brivitia.Controles.TextBox()
        Me.lblPatente = New Brivitia.Controles.Label()
        Me.cmbTipoDeVehiculo = New Brivitia.Controles.ComboBox()
        Me.lblTipoDeVehiculo = New System.Windows.Forms.Label()
        Me.dtpFechaHasta = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaHasta = New Brivitia.Controles.Label()
        Me.dtpFechaDesde = New Brivitia.Controles.DateTimePicker()
        Me.lblFechaDesde = New Brivitia.Controles.Label()
        Me.lblLocalidad = New System.Windows.Forms.Label()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox()
        Me.imgIconos = New System.Windows.Forms.ImageList(Me.components)
        Me.btnBuscar2 = New Brivitia.Controles.Button()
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
        Me.tstBarra.Size = New System.Drawing.Size(646, 29)
        Me.tstBarra.TabIndex = 3
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.refresh_32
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
        Me.tsbImprimir.Image = My.Resources.printer
        Me.tsbImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImprimir.Name = "tsbImprimir"
        Me.tsbImprimir.Size = New System.Drawing.Size(79, 26)
        Me.tsbImprimir.Text = "&Imprimir"
        Me.tsbImprimir.ToolTipText = "Imprimir el informe"
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.close_b_32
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
        Me.dgvDatos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gPatenteVehiculo, Me.gTitular, Me.gPeriodo, Me.gFechaLiquidacion, Me.gDeuda, Me.gPagar})
        Me.dgvDatos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDatos.Location = New System.Drawing.Point(0, 140)
        Me.dgvDatos.Name = "dgvDatos"
        Me.dgvDatos.RowHeadersVisible = False
        Me.dgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDatos.Size = New System.Drawing.Size(643, 359)
        Me.dgvDatos.TabIndex = 1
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.gPeriodo.DefaultCellStyle = DataGridViewCellStyle1
        Me.gPeriodo.HeaderText = "Periodo"
        Me.gPeriodo.Name = "gPeriodo"
        Me.gPeriodo.Width = 60
        '
        'gFechaLiquidacion
        '
        Me.gFechaLiquidacion.DataPropertyName = "FechaLiquidacion"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "dd/MM/yyyy HH:mm"
        Me.gFechaLiquidacion.DefaultCellStyle = DataGridViewCellStyle3
        Me.gFechaLiquidacion.HeaderText = "Liquidación"
        Me.gFechaLiquidacion.Name = "gFechaLiquidacion"
        '
        'gDeuda
        '
        Me.gDeuda.DataPropertyName = "ImporteAproximado"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.gDeuda.DefaultCellStyle = DataGridViewCellStyle4
        Me.gDeuda.HeaderText = "Deuda"
        Me.gDeuda.Name = "gDeuda"
        Me.gDeuda.Width = 70
        '
        'gPagar
        '
        Me.gPagar.DataPropertyName = "Pagar"
        Me.gPagar.HeaderText = "Pagar"
        Me.gPagar.Name = "gPagar"
        Me.gPagar.Width = 50
        '
        'stsPie
        '
        Me.stsPie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssPie, Me.tssTotal})
        Me.stsPie.Location = New System.Drawing.Point(0, 502)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(646, 22)
        Me.stsPie.TabIndex = 2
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
        Me.grbPendientes.Controls.Add(Me.cmbPaga)
        Me.grbPendientes.Controls.Add(Me.lblPaga)
        Me.grbPendientes.Controls.Add(Me.txtPatente)
        Me.grbPendientes.Controls.Add(Me.lblPatente)
        Me.grbPendientes.Controls.Add(Me.cmbTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.lblTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.dtpFechaHasta)
        Me.grbPendientes.Controls.Add(Me.lblFechaHasta)
        Me.grbPendientes.Controls.Add(Me.dtpFechaDesde)
        Me.grbPendientes.Controls.Add(Me.lblFechaDesde)
        Me.grbPendientes.Controls.Add(Me.lblLocalidad)
        Me.grbPendientes.Controls.Add(Me.lblEstado)
        Me.grbPendientes.Controls.Add(Me.cmbLocalidades)
        Me.grbPendientes.Location = New System.Drawing.Point(4, 33)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(639, 101)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'cmbPaga
        '
        Me.cmbPaga.BindearPropiedadControl = Nothing
        Me.cmbPaga.BindearPropiedadEntidad = Nothing
        Me.cmbPaga.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPaga.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPaga.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPaga.FormattingEnabled = True
        Me.cmbPaga.IsPK = False
        Me.cmbPaga.IsRequired = False
        Me.cmbPaga.Key = Nothing
        Me.cmbPaga.LabelAsoc = Me.lblPaga
        Me.cmbPaga.Location = New System.Drawing.Point(262, 74)
        Me.cmbPaga.Name = "cmbPaga"
        Me.cmbPaga.Size = New System.Drawing.Size(71, 21)
        Me.cmbPaga.TabIndex = 12
        '
        'lblPaga
        '
        Me.lblPaga.AutoSize = True
        Me.lblPaga.Location = New System.Drawing.Point(227, 78)
        Me.lblPaga.Name = "lblPaga"
        Me.lblPaga.Size = New System.Drawing.Size(32, 13)
        Me.lblPaga.TabIndex = 11
        Me.lblPaga.Text = "Paga"
        '
        'txtPatente
        '
        Me.txtPatente.BindearPropiedadControl = Nothing
        Me.txtPatente.BindearPropiedadEntidad = Nothing
        Me.txtPatente.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPatente.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPatente.Formato = ""
        Me.txtPatente.IsDecimal = False
        Me.txtPatente.IsNumber = False
        Me.txtPatente.IsPK = False
        Me.txtPatente.IsRequired = False
        Me.txtPatente.Key = ""
        Me.txtPatente.LabelAsoc = Me.lblPatente
        Me.txtPatente.Location = New System.Drawing.Point(76, 74)
        Me.txtPatente.MaxLength = 10
        Me.txtPatente.Name = "txtPatente"
        Me.txtPatente.Size = New System.Drawing.Size(85, 20)
        Me.txtPatente.TabIndex = 10
        '
        'lblPatente
        '
        Me.lblPatente.AutoSize = True
        Me.lblPatente.Location = New System.Drawing.Point(11, 78)
        Me.lblPatente.Name = "lblPatente"
        Me.lblPatente.Size = New System.Drawing.Size(50, 13)
        Me.lblPatente.TabIndex = 9
        Me.lblPatente.Text = "Patente :"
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
        Me.cmbTipoDeVehiculo.Location = New System.Drawing.Point(347, 16)
        Me.cmbTipoDeVehiculo.Name = "cmbTipoDeVehiculo"
        Me.cmbTipoDeVehiculo.Size = New System.Drawing.Size(159, 21)
        Me.cmbTipoDeVehiculo.TabIndex = 3
        '
        'lblTipoDeVehiculo
        '
        Me.lblTipoDeVehiculo.AutoSize = True
        Me.lblTipoDeVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDeVehiculo.Location = New System.Drawing.Point(251, 20)
        Me.lblTipoDeVehiculo.Name = "lblTipoDeVehiculo"
        Me.lblTipoDeVehiculo.Size = New System.Drawing.Size(93, 13)
        Me.lblTipoDeVehiculo.TabIndex = 2
        Me.lblTipoDeVehiculo.Text = "Tipo de Vehiculo :"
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
        Me.dtpFechaHasta.Location = New System.Drawing.Point(262, 45)
        Me.dtpFechaHasta.Name = "dtpFechaHasta"
        Me.dtpFechaHasta.Size = New System.Drawing.Size(87, 20)
        Me.dtpFechaHasta.TabIndex = 8
        '
        'lblFechaHasta
        '
        Me.lblFechaHasta.AutoSize = True
        Me.lblFechaHasta.Location = New System.Drawing.Point(224, 49)
        Me.lblFechaHasta.Name = "lblFechaHasta"
        Me.lblFechaHasta.Size = New System.Drawing.Size(35, 13)
        Me.lblFechaHasta.TabIndex = 7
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
        Me.dtpFechaDesde.Location = New System.Drawing.Point(123, 45)
        Me.dtpFechaDesde.Name = "dtpFechaDesde"
        Me.dtpFechaDesde.Size = New System.Drawing.Size(87, 20)
        Me.dtpFechaDesde.TabIndex = 6
        '
        'lblFechaDesde
        '
        Me.lblFechaDesde.AutoSize = True
        Me.lblFechaDesde.Location = New System.Drawing.Point(82, 49)
        Me.lblFechaDesde.Name = "lblFechaDesde"
        Me.lblFechaDesde.Size = New System.Drawing.Size(38, 13)
        Me.lblFechaDesde.TabIndex = 5
        Me.lblFechaDesde.Text = "Desde"
        '
        'lblLocalidad
        '
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalidad.Location = New System.Drawing.Point(11, 19)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.Size = New System.Drawing.Size(59, 13)
        Me.lblLocalidad.TabIndex = 0
        Me.lblLocalidad.Text = "Localidad :"
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.Location = New System.Drawing.Point(11, 49)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(67, 13)
        Me.lblEstado.TabIndex = 4
        Me.lblEstado.Text = "Liquidacion :"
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
        Me.cmbLocalidades.Location = New System.Drawing.Point(76, 16)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(169, 21)
        Me.cmbLocalidades.TabIndex = 1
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
        Me.btnBuscar2.Image = My.Resources.view
        Me.btnBuscar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar2.Location = New System.Drawing.Point(530, 45)
        Me.btnBuscar2.Name = "btnBuscar2"
        Me.btnBuscar2.Size = New System.Drawing.Size(100, 45)
        Me.btnBuscar2.TabIndex = 33
        Me.btnBuscar2.Text = "&Buscar"
        Me.btnBuscar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscar2.UseVisualStyleBackColor = True
        '
        'InformeLiquidaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(646, 524)
        Me.Controls.Add(Me.grbPendientes)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.dgvDatos)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InformeLiquidaciones"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Liquidaciones Comprometidas"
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
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents tssTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dtpFechaDesde As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaDesde As Brivitia.Controles.Label
    Friend WithEvents dtpFechaHasta As Brivitia.Controles.DateTimePicker
    Friend WithEvents lblFechaHasta As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDeVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents lblTipoDeVehiculo As System.Windows.Forms.Label
    Friend WithEvents txtPatente As Brivitia.Controles.TextBox
    Friend WithEvents lblPatente As Brivitia.Controles.Label
    Friend WithEvents cmbPaga As Brivitia.Controles.ComboBox
    Friend WithEvents lblPaga As Brivitia.Controles.Label
    Friend WithEvents gPatenteVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gTitular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPeriodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gFechaLiquidacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDeuda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gPagar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnBuscar2 As Brivitia.Controles.Button
End Class
End Namespace
