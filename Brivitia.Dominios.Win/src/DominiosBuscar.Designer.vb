Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DominiosBuscar
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DominiosBuscar))
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.dgvDatos = New Brivitia.Controles.DataGridView()
        Me.grbPendientes = New System.Windows.Forms.GroupBox()
        Me.btnBuscar2 = New Brivitia.Controles.Button()
        Me.cmbTipoDeVehiculo = New Brivitia.Controles.ComboBox()
        Me.chbTipoDeVehiculo = New Brivitia.Controles.CheckBox()
        Me.txtPatente = New Brivitia.Controles.TextBox()
        Me.lblPatente = New Brivitia.Controles.Label()
        Me.txtDocumento = New Brivitia.Controles.TextBox()
        Me.lblDocumento = New Brivitia.Controles.Label()
        Me.txtTitular = New Brivitia.Controles.TextBox()
        Me.lblTitular = New Brivitia.Controles.Label()
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox()
        Me.chbPorLocalidad = New Brivitia.Controles.CheckBox()
        Me.sstPie = New System.Windows.Forms.StatusStrip()
        Me.tslPie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tstBarra.SuspendLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbPendientes.SuspendLayout()
        Me.sstPie.SuspendLayout()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(984, 29)
        Me.tstBarra.TabIndex = 2
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = Global.My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "Refrescar (F5)"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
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
        Me.dgvDatos.AllowUserToOrderColumns = True
        Me.dgvDatos.AllowUserToResizeRows = False
        Me.dgvDatos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvDatos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDatos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDatos.Location = New System.Drawing.Point(4, 96)
        Me.dgvDatos.Name = "dgvDatos"
        Me.dgvDatos.RowHeadersWidth = 20
        Me.dgvDatos.Size = New System.Drawing.Size(977, 441)
        Me.dgvDatos.TabIndex = 0
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.btnBuscar2)
        Me.grbPendientes.Controls.Add(Me.cmbTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.chbTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.txtPatente)
        Me.grbPendientes.Controls.Add(Me.lblPatente)
        Me.grbPendientes.Controls.Add(Me.txtDocumento)
        Me.grbPendientes.Controls.Add(Me.lblDocumento)
        Me.grbPendientes.Controls.Add(Me.txtTitular)
        Me.grbPendientes.Controls.Add(Me.lblTitular)
        Me.grbPendientes.Controls.Add(Me.cmbLocalidades)
        Me.grbPendientes.Controls.Add(Me.chbPorLocalidad)
        Me.grbPendientes.Location = New System.Drawing.Point(7, 27)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(974, 66)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'btnBuscar2
        '
        Me.btnBuscar2.Image = Global.My.Resources.Resources.view
        Me.btnBuscar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar2.Location = New System.Drawing.Point(748, 14)
        Me.btnBuscar2.Name = "btnBuscar2"
        Me.btnBuscar2.Size = New System.Drawing.Size(100, 45)
        Me.btnBuscar2.TabIndex = 36
        Me.btnBuscar2.Text = "&Buscar"
        Me.btnBuscar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscar2.UseVisualStyleBackColor = True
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
        Me.cmbTipoDeVehiculo.Location = New System.Drawing.Point(23, 32)
        Me.cmbTipoDeVehiculo.Name = "cmbTipoDeVehiculo"
        Me.cmbTipoDeVehiculo.Size = New System.Drawing.Size(159, 21)
        Me.cmbTipoDeVehiculo.TabIndex = 0
        '
        'chbTipoDeVehiculo
        '
        Me.chbTipoDeVehiculo.AutoSize = True
        Me.chbTipoDeVehiculo.BindearPropiedadControl = Nothing
        Me.chbTipoDeVehiculo.BindearPropiedadEntidad = Nothing
        Me.chbTipoDeVehiculo.Checked = True
        Me.chbTipoDeVehiculo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbTipoDeVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbTipoDeVehiculo.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTipoDeVehiculo.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTipoDeVehiculo.IsPK = False
        Me.chbTipoDeVehiculo.IsRequired = False
        Me.chbTipoDeVehiculo.Key = Nothing
        Me.chbTipoDeVehiculo.LabelAsoc = Nothing
        Me.chbTipoDeVehiculo.Location = New System.Drawing.Point(24, 16)
        Me.chbTipoDeVehiculo.Name = "chbTipoDeVehiculo"
        Me.chbTipoDeVehiculo.Size = New System.Drawing.Size(103, 17)
        Me.chbTipoDeVehiculo.TabIndex = 21
        Me.chbTipoDeVehiculo.Text = "Tipo de Vehiculo"
        Me.chbTipoDeVehiculo.UseVisualStyleBackColor = True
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
        Me.txtPatente.Location = New System.Drawing.Point(614, 32)
        Me.txtPatente.MaxLength = 10
        Me.txtPatente.Name = "txtPatente"
        Me.txtPatente.Size = New System.Drawing.Size(85, 20)
        Me.txtPatente.TabIndex = 4
        '
        'lblPatente
        '
        Me.lblPatente.AutoSize = True
        Me.lblPatente.Location = New System.Drawing.Point(611, 16)
        Me.lblPatente.Name = "lblPatente"
        Me.lblPatente.Size = New System.Drawing.Size(44, 13)
        Me.lblPatente.TabIndex = 17
        Me.lblPatente.Text = "Patente"
        '
        'txtDocumento
        '
        Me.txtDocumento.BindearPropiedadControl = Nothing
        Me.txtDocumento.BindearPropiedadEntidad = Nothing
        Me.txtDocumento.ForeColorFocus = System.Drawing.Color.Red
        Me.txtDocumento.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtDocumento.Formato = ""
        Me.txtDocumento.IsDecimal = False
        Me.txtDocumento.IsNumber = False
        Me.txtDocumento.IsPK = False
        Me.txtDocumento.IsRequired = False
        Me.txtDocumento.Key = ""
        Me.txtDocumento.LabelAsoc = Me.lblDocumento
        Me.txtDocumento.Location = New System.Drawing.Point(528, 32)
        Me.txtDocumento.MaxLength = 30
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(80, 20)
        Me.txtDocumento.TabIndex = 3
        '
        'lblDocumento
        '
        Me.lblDocumento.AutoSize = True
        Me.lblDocumento.Location = New System.Drawing.Point(525, 16)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(62, 13)
        Me.lblDocumento.TabIndex = 15
        Me.lblDocumento.Text = "Documento"
        '
        'txtTitular
        '
        Me.txtTitular.BindearPropiedadControl = Nothing
        Me.txtTitular.BindearPropiedadEntidad = Nothing
        Me.txtTitular.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTitular.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTitular.Formato = ""
        Me.txtTitular.IsDecimal = False
        Me.txtTitular.IsNumber = False
        Me.txtTitular.IsPK = False
        Me.txtTitular.IsRequired = False
        Me.txtTitular.Key = ""
        Me.txtTitular.LabelAsoc = Me.lblTitular
        Me.txtTitular.Location = New System.Drawing.Point(366, 32)
        Me.txtTitular.MaxLength = 50
        Me.txtTitular.Name = "txtTitular"
        Me.txtTitular.Size = New System.Drawing.Size(156, 20)
        Me.txtTitular.TabIndex = 2
        '
        'lblTitular
        '
        Me.lblTitular.AutoSize = True
        Me.lblTitular.Location = New System.Drawing.Point(363, 16)
        Me.lblTitular.Name = "lblTitular"
        Me.lblTitular.Size = New System.Drawing.Size(36, 13)
        Me.lblTitular.TabIndex = 13
        Me.lblTitular.Text = "Titular"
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
        Me.cmbLocalidades.Location = New System.Drawing.Point(188, 32)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(171, 21)
        Me.cmbLocalidades.TabIndex = 1
        '
        'chbPorLocalidad
        '
        Me.chbPorLocalidad.AutoSize = True
        Me.chbPorLocalidad.BindearPropiedadControl = Nothing
        Me.chbPorLocalidad.BindearPropiedadEntidad = Nothing
        Me.chbPorLocalidad.Checked = True
        Me.chbPorLocalidad.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbPorLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chbPorLocalidad.ForeColorFocus = System.Drawing.Color.Red
        Me.chbPorLocalidad.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbPorLocalidad.IsPK = False
        Me.chbPorLocalidad.IsRequired = False
        Me.chbPorLocalidad.Key = Nothing
        Me.chbPorLocalidad.LabelAsoc = Nothing
        Me.chbPorLocalidad.Location = New System.Drawing.Point(188, 16)
        Me.chbPorLocalidad.Name = "chbPorLocalidad"
        Me.chbPorLocalidad.Size = New System.Drawing.Size(90, 17)
        Me.chbPorLocalidad.TabIndex = 10
        Me.chbPorLocalidad.Text = "Por Localidad"
        Me.chbPorLocalidad.UseVisualStyleBackColor = True
        '
        'sstPie
        '
        Me.sstPie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslPie})
        Me.sstPie.Location = New System.Drawing.Point(0, 540)
        Me.sstPie.Name = "sstPie"
        Me.sstPie.Size = New System.Drawing.Size(984, 22)
        Me.sstPie.TabIndex = 19
        Me.sstPie.Text = "StatusStrip1"
        '
        'tslPie
        '
        Me.tslPie.Name = "tslPie"
        Me.tslPie.Size = New System.Drawing.Size(969, 17)
        Me.tslPie.Spring = True
        Me.tslPie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DominiosBuscar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 562)
        Me.Controls.Add(Me.sstPie)
        Me.Controls.Add(Me.dgvDatos)
        Me.Controls.Add(Me.grbPendientes)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "DominiosBuscar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buscar dominios"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.dgvDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        Me.sstPie.ResumeLayout(False)
        Me.sstPie.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvDatos As Brivitia.Controles.DataGridView
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLocalidades As Brivitia.Controles.ComboBox
    Friend WithEvents chbPorLocalidad As Brivitia.Controles.CheckBox
    Friend WithEvents sstPie As System.Windows.Forms.StatusStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslPie As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtTitular As Brivitia.Controles.TextBox
    Friend WithEvents lblTitular As Brivitia.Controles.Label
    Friend WithEvents txtPatente As Brivitia.Controles.TextBox
    Friend WithEvents lblPatente As Brivitia.Controles.Label
    Friend WithEvents txtDocumento As Brivitia.Controles.TextBox
    Friend WithEvents lblDocumento As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDeVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents chbTipoDeVehiculo As Brivitia.Controles.CheckBox
    Friend WithEvents btnBuscar2 As Brivitia.Controles.Button

End Class
End Namespace
