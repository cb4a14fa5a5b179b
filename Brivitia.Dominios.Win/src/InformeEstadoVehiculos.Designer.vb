Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformeEstadoVehiculos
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InformeEstadoVehiculos))
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbImprimir = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.dgvDatos = New Brivitia.Controles.DataGridView()
        Me.gPatenteVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gTitular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gDeuda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stsPie = New System.Windows.Forms.StatusStrip()
        Me.tssPie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.cmbEstadoVehiculo = New Brivitia.Controles.ComboBox()
        Me.lblLocalidad = New System.Windows.Forms.Label()
        Me.lblTipoDeVehiculo = New System.Windows.Forms.Label()
        Me.cmbTipoDeVehiculo = New Brivitia.Controles.ComboBox()
        Me.lblPeriodo = New System.Windows.Forms.Label()
        Me.cmbFiltrosPeriodos = New Brivitia.Controles.ComboBox()
        Me.grbPendientes = New System.Windows.Forms.GroupBox()
        Me.btnBuscar2 = New Brivitia.Controles.Button()
        Me.txtLetra = New System.Windows.Forms.TextBox()
        Me.txtPeriodo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.tstBarra.Size = New System.Drawing.Size(542, 29)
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
        Me.dgvDatos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gPatenteVehiculo, Me.gTitular, Me.gDeuda})
        Me.dgvDatos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDatos.Location = New System.Drawing.Point(56, 137)
        Me.dgvDatos.Name = "dgvDatos"
        Me.dgvDatos.RowHeadersVisible = False
        Me.dgvDatos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDatos.Size = New System.Drawing.Size(434, 321)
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
        Me.gTitular.DataPropertyName = "Titular"
        Me.gTitular.HeaderText = "Titular"
        Me.gTitular.Name = "gTitular"
        Me.gTitular.Width = 220
        '
        'gDeuda
        '
        Me.gDeuda.DataPropertyName = "Deuda"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        Me.gDeuda.DefaultCellStyle = DataGridViewCellStyle2
        Me.gDeuda.HeaderText = "Deuda"
        Me.gDeuda.Name = "gDeuda"
        Me.gDeuda.Width = 110
        '
        'stsPie
        '
        Me.stsPie.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssPie, Me.tssTotal})
        Me.stsPie.Location = New System.Drawing.Point(0, 461)
        Me.stsPie.Name = "stsPie"
        Me.stsPie.Size = New System.Drawing.Size(542, 22)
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
        Me.cmbLocalidades.Location = New System.Drawing.Point(115, 17)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(159, 21)
        Me.cmbLocalidades.TabIndex = 0
        '
        'lblEstado
        '
        Me.lblEstado.AutoSize = True
        Me.lblEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.Location = New System.Drawing.Point(19, 48)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(90, 13)
        Me.lblEstado.TabIndex = 12
        Me.lblEstado.Text = "Estado Vehiculo :"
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
        Me.cmbEstadoVehiculo.Location = New System.Drawing.Point(115, 44)
        Me.cmbEstadoVehiculo.Name = "cmbEstadoVehiculo"
        Me.cmbEstadoVehiculo.Size = New System.Drawing.Size(159, 21)
        Me.cmbEstadoVehiculo.TabIndex = 1
        '
        'lblLocalidad
        '
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalidad.Location = New System.Drawing.Point(19, 20)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.Size = New System.Drawing.Size(59, 13)
        Me.lblLocalidad.TabIndex = 14
        Me.lblLocalidad.Text = "Localidad :"
        '
        'lblTipoDeVehiculo
        '
        Me.lblTipoDeVehiculo.AutoSize = True
        Me.lblTipoDeVehiculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDeVehiculo.Location = New System.Drawing.Point(19, 75)
        Me.lblTipoDeVehiculo.Name = "lblTipoDeVehiculo"
        Me.lblTipoDeVehiculo.Size = New System.Drawing.Size(93, 13)
        Me.lblTipoDeVehiculo.TabIndex = 16
        Me.lblTipoDeVehiculo.Text = "Tipo de Vehiculo :"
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
        Me.cmbTipoDeVehiculo.Location = New System.Drawing.Point(115, 71)
        Me.cmbTipoDeVehiculo.Name = "cmbTipoDeVehiculo"
        Me.cmbTipoDeVehiculo.Size = New System.Drawing.Size(159, 21)
        Me.cmbTipoDeVehiculo.TabIndex = 2
        '
        'lblPeriodo
        '
        Me.lblPeriodo.AutoSize = True
        Me.lblPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodo.Location = New System.Drawing.Point(319, 22)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(49, 13)
        Me.lblPeriodo.TabIndex = 25
        Me.lblPeriodo.Text = "Periodo :"
        '
        'cmbFiltrosPeriodos
        '
        Me.cmbFiltrosPeriodos.BindearPropiedadControl = Nothing
        Me.cmbFiltrosPeriodos.BindearPropiedadEntidad = Nothing
        Me.cmbFiltrosPeriodos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFiltrosPeriodos.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbFiltrosPeriodos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbFiltrosPeriodos.FormattingEnabled = True
        Me.cmbFiltrosPeriodos.IsPK = False
        Me.cmbFiltrosPeriodos.IsRequired = False
        Me.cmbFiltrosPeriodos.Key = Nothing
        Me.cmbFiltrosPeriodos.LabelAsoc = Nothing
        Me.cmbFiltrosPeriodos.Location = New System.Drawing.Point(374, 19)
        Me.cmbFiltrosPeriodos.Name = "cmbFiltrosPeriodos"
        Me.cmbFiltrosPeriodos.Size = New System.Drawing.Size(44, 21)
        Me.cmbFiltrosPeriodos.TabIndex = 26
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.txtLetra)
        Me.grbPendientes.Controls.Add(Me.txtPeriodo)
        Me.grbPendientes.Controls.Add(Me.Label1)
        Me.grbPendientes.Controls.Add(Me.btnBuscar2)
        Me.grbPendientes.Controls.Add(Me.cmbFiltrosPeriodos)
        Me.grbPendientes.Controls.Add(Me.lblPeriodo)
        Me.grbPendientes.Controls.Add(Me.cmbTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.lblTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.lblLocalidad)
        Me.grbPendientes.Controls.Add(Me.cmbEstadoVehiculo)
        Me.grbPendientes.Controls.Add(Me.lblEstado)
        Me.grbPendientes.Controls.Add(Me.cmbLocalidades)
        Me.grbPendientes.Location = New System.Drawing.Point(4, 33)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(531, 98)
        Me.grbPendientes.TabIndex = 18
        Me.grbPendientes.TabStop = False
        '
        'btnBuscar2
        '
        Me.btnBuscar2.Image = Global.My.Resources.Resources.view
        Me.btnBuscar2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar2.Location = New System.Drawing.Point(417, 48)
        Me.btnBuscar2.Name = "btnBuscar2"
        Me.btnBuscar2.Size = New System.Drawing.Size(100, 45)
        Me.btnBuscar2.TabIndex = 33
        Me.btnBuscar2.Text = "&Buscar"
        Me.btnBuscar2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscar2.UseVisualStyleBackColor = True
        '
        'txtLetra
        '
        Me.txtLetra.Location = New System.Drawing.Point(479, 20)
        Me.txtLetra.Name = "txtLetra"
        Me.txtLetra.Size = New System.Drawing.Size(25, 20)
        Me.txtLetra.TabIndex = 35
        '
        'txtPeriodo
        '
        Me.txtPeriodo.Location = New System.Drawing.Point(425, 20)
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.Size = New System.Drawing.Size(43, 20)
        Me.txtPeriodo.TabIndex = 34
        Me.txtPeriodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(469, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "-"
        '
        'InformeEstadoVehiculos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 483)
        Me.Controls.Add(Me.grbPendientes)
        Me.Controls.Add(Me.stsPie)
        Me.Controls.Add(Me.dgvDatos)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "InformeEstadoVehiculos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informe de Deuda por Estado de Vehiculos"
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
    Public WithEvents tsbImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssTotal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents gPatenteVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gTitular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gDeuda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbLocalidades As Brivitia.Controles.ComboBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label
    Friend WithEvents cmbEstadoVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents lblLocalidad As System.Windows.Forms.Label
    Friend WithEvents lblTipoDeVehiculo As System.Windows.Forms.Label
    Friend WithEvents cmbTipoDeVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents cmbFiltrosPeriodos As Brivitia.Controles.ComboBox
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscar2 As Brivitia.Controles.Button
    Friend WithEvents txtLetra As System.Windows.Forms.TextBox
    Friend WithEvents txtPeriodo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
End Namespace
