Imports Brivitia.Win
Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ControlAccesos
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ControlAccesos))
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbIngreso = New System.Windows.Forms.ToolStripButton()
        Me.tsbSalida = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.stsStado = New System.Windows.Forms.StatusStrip()
        Me.tssInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.spbPie = New System.Windows.Forms.ToolStripProgressBar()
        Me.mncFechaHora = New System.Windows.Forms.MonthCalendar()
        Me.lsbAreasComunes = New System.Windows.Forms.ListBox()
        Me.cmbPorteria = New Brivitia.Controles.ComboBox()
        Me.spcAccesos = New System.Windows.Forms.SplitContainer()
        Me.stsPieIngresos = New System.Windows.Forms.StatusStrip()
        Me.sslIngresos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvEnElInterior = New System.Windows.Forms.DataGridView()
        Me.Usuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Password = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.stsPieEgresos = New System.Windows.Forms.StatusStrip()
        Me.sslEgresos = New System.Windows.Forms.ToolStripStatusLabel()
        Me.dgvEgresos = New System.Windows.Forms.DataGridView()
        Me.ENumeroAcceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EUsuario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EPassword = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EIdSucursal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tstBarra.SuspendLayout()
        Me.stsStado.SuspendLayout()
        CType(Me.spcAccesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spcAccesos.Panel1.SuspendLayout()
        Me.spcAccesos.Panel2.SuspendLayout()
        Me.spcAccesos.SuspendLayout()
        Me.stsPieIngresos.SuspendLayout()
        CType(Me.dgvEnElInterior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stsPieEgresos.SuspendLayout()
        CType(Me.dgvEgresos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbIngreso, Me.tsbSalida, Me.toolStripSeparator2, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(937, 29)
        Me.tstBarra.TabIndex = 4
        '
        'tsbIngreso
        '
        Me.tsbIngreso.Image = My.Resources.Resources.document_add
        Me.tsbIngreso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbIngreso.Name = "tsbIngreso"
        Me.tsbIngreso.Size = New System.Drawing.Size(72, 26)
        Me.tsbIngreso.Text = "&Ingreso"
        '
        'tsbSalida
        '
        Me.tsbSalida.Image = My.Resources.Resources.document_delete
        Me.tsbSalida.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalida.Name = "tsbSalida"
        Me.tsbSalida.Size = New System.Drawing.Size(64, 26)
        Me.tsbSalida.Text = "&Salida"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'stsStado
        '
        Me.stsStado.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssInfo, Me.spbPie})
        Me.stsStado.Location = New System.Drawing.Point(0, 503)
        Me.stsStado.Name = "stsStado"
        Me.stsStado.Size = New System.Drawing.Size(937, 22)
        Me.stsStado.TabIndex = 5
        Me.stsStado.Text = "statusStrip1"
        '
        'tssInfo
        '
        Me.tssInfo.Name = "tssInfo"
        Me.tssInfo.Size = New System.Drawing.Size(922, 17)
        Me.tssInfo.Spring = True
        '
        'spbPie
        '
        Me.spbPie.Name = "spbPie"
        Me.spbPie.Size = New System.Drawing.Size(100, 16)
        Me.spbPie.Visible = False
        '
        'mncFechaHora
        '
        Me.mncFechaHora.Location = New System.Drawing.Point(4, 53)
        Me.mncFechaHora.MaxSelectionCount = 1
        Me.mncFechaHora.Name = "mncFechaHora"
        Me.mncFechaHora.TabIndex = 7
        '
        'lsbAreasComunes
        '
        Me.lsbAreasComunes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lsbAreasComunes.FormattingEnabled = True
        Me.lsbAreasComunes.Location = New System.Drawing.Point(4, 216)
        Me.lsbAreasComunes.Name = "lsbAreasComunes"
        Me.lsbAreasComunes.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lsbAreasComunes.Size = New System.Drawing.Size(227, 277)
        Me.lsbAreasComunes.TabIndex = 8
        '
        'cmbPorteria
        '
        Me.cmbPorteria.BindearPropiedadControl = Nothing
        Me.cmbPorteria.BindearPropiedadEntidad = Nothing
        Me.cmbPorteria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPorteria.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbPorteria.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbPorteria.FormattingEnabled = True
        Me.cmbPorteria.IsPK = False
        Me.cmbPorteria.IsRequired = False
        Me.cmbPorteria.Key = Nothing
        Me.cmbPorteria.LabelAsoc = Nothing
        Me.cmbPorteria.Location = New System.Drawing.Point(4, 31)
        Me.cmbPorteria.Name = "cmbPorteria"
        Me.cmbPorteria.Size = New System.Drawing.Size(227, 21)
        Me.cmbPorteria.TabIndex = 9
        '
        'spcAccesos
        '
        Me.spcAccesos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spcAccesos.Location = New System.Drawing.Point(238, 32)
        Me.spcAccesos.Name = "spcAccesos"
        Me.spcAccesos.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spcAccesos.Panel1
        '
        Me.spcAccesos.Panel1.Controls.Add(Me.stsPieIngresos)
        Me.spcAccesos.Panel1.Controls.Add(Me.dgvEnElInterior)
        '
        'spcAccesos.Panel2
        '
        Me.spcAccesos.Panel2.Controls.Add(Me.stsPieEgresos)
        Me.spcAccesos.Panel2.Controls.Add(Me.dgvEgresos)
        Me.spcAccesos.Size = New System.Drawing.Size(687, 460)
        Me.spcAccesos.SplitterDistance = 220
        Me.spcAccesos.TabIndex = 10
        '
        'stsPieIngresos
        '
        Me.stsPieIngresos.Dock = System.Windows.Forms.DockStyle.Top
        Me.stsPieIngresos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sslIngresos})
        Me.stsPieIngresos.Location = New System.Drawing.Point(0, 0)
        Me.stsPieIngresos.Name = "stsPieIngresos"
        Me.stsPieIngresos.Size = New System.Drawing.Size(687, 22)
        Me.stsPieIngresos.TabIndex = 5
        Me.stsPieIngresos.Text = "Ingresos = 5"
        '
        'sslIngresos
        '
        Me.sslIngresos.Name = "sslIngresos"
        Me.sslIngresos.Size = New System.Drawing.Size(93, 17)
        Me.sslIngresos.Text = "En el interior = 5"
        '
        'dgvEnElInterior
        '
        Me.dgvEnElInterior.AllowUserToAddRows = False
        Me.dgvEnElInterior.AllowUserToDeleteRows = False
        Me.dgvEnElInterior.AllowUserToOrderColumns = True
        Me.dgvEnElInterior.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEnElInterior.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvEnElInterior.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEnElInterior.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Usuario, Me.Password, Me.IdSucursal})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEnElInterior.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvEnElInterior.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvEnElInterior.Location = New System.Drawing.Point(0, 22)
        Me.dgvEnElInterior.MultiSelect = False
        Me.dgvEnElInterior.Name = "dgvEnElInterior"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEnElInterior.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvEnElInterior.RowHeadersVisible = False
        Me.dgvEnElInterior.RowTemplate.Height = 20
        Me.dgvEnElInterior.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEnElInterior.Size = New System.Drawing.Size(687, 198)
        Me.dgvEnElInterior.TabIndex = 4
        '
        'Usuario
        '
        Me.Usuario.DataPropertyName = "Usuario"
        Me.Usuario.HeaderText = "Usuario"
        Me.Usuario.Name = "Usuario"
        Me.Usuario.Visible = False
        '
        'Password
        '
        Me.Password.DataPropertyName = "Password"
        Me.Password.HeaderText = "Password"
        Me.Password.Name = "Password"
        Me.Password.Visible = False
        '
        'IdSucursal
        '
        Me.IdSucursal.DataPropertyName = "IdSucursal"
        Me.IdSucursal.HeaderText = "IdSucursal"
        Me.IdSucursal.Name = "IdSucursal"
        Me.IdSucursal.Visible = False
        '
        'stsPieEgresos
        '
        Me.stsPieEgresos.Dock = System.Windows.Forms.DockStyle.Top
        Me.stsPieEgresos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.sslEgresos})
        Me.stsPieEgresos.Location = New System.Drawing.Point(0, 0)
        Me.stsPieEgresos.Name = "stsPieEgresos"
        Me.stsPieEgresos.Size = New System.Drawing.Size(687, 22)
        Me.stsPieEgresos.TabIndex = 7
        '
        'sslEgresos
        '
        Me.sslEgresos.Name = "sslEgresos"
        Me.sslEgresos.Size = New System.Drawing.Size(105, 17)
        Me.sslEgresos.Text = "Egresos del día = 9"
        '
        'dgvEgresos
        '
        Me.dgvEgresos.AllowUserToAddRows = False
        Me.dgvEgresos.AllowUserToDeleteRows = False
        Me.dgvEgresos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEgresos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvEgresos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEgresos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ENumeroAcceso, Me.EUsuario, Me.EPassword, Me.EIdSucursal})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEgresos.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvEgresos.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvEgresos.Location = New System.Drawing.Point(0, 24)
        Me.dgvEgresos.MultiSelect = False
        Me.dgvEgresos.Name = "dgvEgresos"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvEgresos.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvEgresos.RowHeadersVisible = False
        Me.dgvEgresos.Size = New System.Drawing.Size(687, 212)
        Me.dgvEgresos.TabIndex = 6
        '
        'ENumeroAcceso
        '
        Me.ENumeroAcceso.DataPropertyName = "NumeroAcceso"
        Me.ENumeroAcceso.HeaderText = "ENumeroAcceso"
        Me.ENumeroAcceso.Name = "ENumeroAcceso"
        Me.ENumeroAcceso.Visible = False
        '
        'EUsuario
        '
        Me.EUsuario.DataPropertyName = "Usuario"
        Me.EUsuario.HeaderText = "Usuario"
        Me.EUsuario.Name = "EUsuario"
        Me.EUsuario.Visible = False
        '
        'EPassword
        '
        Me.EPassword.DataPropertyName = "Password"
        Me.EPassword.HeaderText = "Password"
        Me.EPassword.Name = "EPassword"
        Me.EPassword.Visible = False
        '
        'EIdSucursal
        '
        Me.EIdSucursal.DataPropertyName = "IdSucursal"
        Me.EIdSucursal.HeaderText = "IdSucursal"
        Me.EIdSucursal.Name = "EIdSucursal"
        Me.EIdSucursal.Visible = False
        '
        'ControlAccesos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 525)
        Me.Controls.Add(Me.spcAccesos)
        Me.Controls.Add(Me.cmbPorteria)
        Me.Controls.Add(Me.lsbAreasComunes)
        Me.Controls.Add(Me.mncFechaHora)
        Me.Controls.Add(Me.stsStado)
        Me.Controls.Add(Me.tstBarra)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ControlAccesos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de Accesos por Vehiculos - Calendario"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.stsStado.ResumeLayout(False)
        Me.stsStado.PerformLayout()
        Me.spcAccesos.Panel1.ResumeLayout(False)
        Me.spcAccesos.Panel1.PerformLayout()
        Me.spcAccesos.Panel2.ResumeLayout(False)
        Me.spcAccesos.Panel2.PerformLayout()
        CType(Me.spcAccesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spcAccesos.ResumeLayout(False)
        Me.stsPieIngresos.ResumeLayout(False)
        Me.stsPieIngresos.PerformLayout()
        CType(Me.dgvEnElInterior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stsPieEgresos.ResumeLayout(False)
        Me.stsPieEgresos.PerformLayout()
        CType(Me.dgvEgresos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbIngreso As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbSalida As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Protected Friend WithEvents stsStado As System.Windows.Forms.StatusStrip
    Protected Friend WithEvents tssInfo As System.Windows.Forms.ToolStripStatusLabel
    Protected Friend WithEvents spbPie As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents mncFechaHora As System.Windows.Forms.MonthCalendar
    Friend WithEvents lsbAreasComunes As System.Windows.Forms.ListBox
    Friend WithEvents cmbPorteria As Brivitia.Controles.ComboBox
    Friend WithEvents spcAccesos As System.Windows.Forms.SplitContainer
    Friend WithEvents stsPieIngresos As System.Windows.Forms.StatusStrip
    Friend WithEvents sslIngresos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvEnElInterior As System.Windows.Forms.DataGridView
    Friend WithEvents stsPieEgresos As System.Windows.Forms.StatusStrip
    Friend WithEvents sslEgresos As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents dgvEgresos As System.Windows.Forms.DataGridView
    Friend WithEvents ENumeroAcceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EUsuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EPassword As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EIdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Usuario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Password As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdSucursal As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
