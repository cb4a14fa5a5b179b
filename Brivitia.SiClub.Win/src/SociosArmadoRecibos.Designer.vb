<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SociosArmadoRecibos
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SociosArmadoRecibos))
        Me.grbPendientes = New System.Windows.Forms.GroupBox
        Me.btnConsultar = New Brivitia.Controles.Button
        Me.txtDiasVencimento = New System.Windows.Forms.TextBox
        Me.Label3 = New Brivitia.Controles.Label
        Me.txtPeriodo = New Brivitia.Controles.TextBox
        Me.lblArchivo = New Brivitia.Controles.Label
        Me.dgvDetalle = New Brivitia.Controles.DataGridView
        Me.Documento = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Socio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CambioCategoria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Anticipo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cuota = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Saldo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tstBarra = New System.Windows.Forms.ToolStrip
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGenerar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tssRegistros = New System.Windows.Forms.ToolStripStatusLabel
        Me.txtTotalCuotas = New Brivitia.Controles.TextBox
        Me.lblTotales = New Brivitia.Controles.Label
        Me.txtTotalAnticipos = New Brivitia.Controles.TextBox
        Me.txtTotalSaldos = New Brivitia.Controles.TextBox
        Me.txtProximoPeriodo = New Brivitia.Controles.TextBox
        Me.Label1 = New Brivitia.Controles.Label
        Me.grbPendientes.SuspendLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.btnConsultar)
        Me.grbPendientes.Controls.Add(Me.txtDiasVencimento)
        Me.grbPendientes.Controls.Add(Me.Label3)
        Me.grbPendientes.Controls.Add(Me.txtPeriodo)
        Me.grbPendientes.Controls.Add(Me.lblArchivo)
        Me.grbPendientes.Location = New System.Drawing.Point(12, 25)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(895, 55)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'btnConsultar
        '
        Me.btnConsultar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConsultar.Image = My.Resources.Resources.view
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultar.Location = New System.Drawing.Point(598, 8)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(100, 45)
        Me.btnConsultar.TabIndex = 11
        Me.btnConsultar.Text = "&Consultar"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'txtDiasVencimento
        '
        Me.txtDiasVencimento.Location = New System.Drawing.Point(335, 21)
        Me.txtDiasVencimento.MaxLength = 2
        Me.txtDiasVencimento.Name = "txtDiasVencimento"
        Me.txtDiasVencimento.ReadOnly = True
        Me.txtDiasVencimento.Size = New System.Drawing.Size(29, 20)
        Me.txtDiasVencimento.TabIndex = 3
        Me.txtDiasVencimento.Tag = ""
        Me.txtDiasVencimento.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(229, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Día de Vencimiento"
        '
        'txtPeriodo
        '
        Me.txtPeriodo.BindearPropiedadControl = "Text"
        Me.txtPeriodo.BindearPropiedadEntidad = "CantidadProductos"
        Me.txtPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtPeriodo.Formato = ""
        Me.txtPeriodo.IsDecimal = False
        Me.txtPeriodo.IsNumber = False
        Me.txtPeriodo.IsPK = False
        Me.txtPeriodo.IsRequired = False
        Me.txtPeriodo.Key = ""
        Me.txtPeriodo.LabelAsoc = Nothing
        Me.txtPeriodo.Location = New System.Drawing.Point(129, 21)
        Me.txtPeriodo.Name = "txtPeriodo"
        Me.txtPeriodo.ReadOnly = True
        Me.txtPeriodo.Size = New System.Drawing.Size(66, 20)
        Me.txtPeriodo.TabIndex = 1
        Me.txtPeriodo.Tag = ""
        Me.txtPeriodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblArchivo
        '
        Me.lblArchivo.AutoSize = True
        Me.lblArchivo.Location = New System.Drawing.Point(26, 25)
        Me.lblArchivo.Name = "lblArchivo"
        Me.lblArchivo.Size = New System.Drawing.Size(96, 13)
        Me.lblArchivo.TabIndex = 0
        Me.lblArchivo.Text = "Período a generar:"
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.AllowUserToResizeRows = False
        Me.dgvDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Documento, Me.Socio, Me.Categoria, Me.CambioCategoria, Me.Anticipo, Me.Cuota, Me.Saldo})
        Me.dgvDetalle.Location = New System.Drawing.Point(12, 82)
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        Me.dgvDetalle.RowHeadersWidth = 15
        Me.dgvDetalle.Size = New System.Drawing.Size(894, 397)
        Me.dgvDetalle.TabIndex = 1
        '
        'Documento
        '
        Me.Documento.DataPropertyName = "Documento"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Documento.DefaultCellStyle = DataGridViewCellStyle5
        Me.Documento.HeaderText = "Documento"
        Me.Documento.Name = "Documento"
        Me.Documento.ReadOnly = True
        Me.Documento.Width = 90
        '
        'Socio
        '
        Me.Socio.DataPropertyName = "Socio"
        Me.Socio.HeaderText = "Socio"
        Me.Socio.Name = "Socio"
        Me.Socio.ReadOnly = True
        Me.Socio.Width = 250
        '
        'Categoria
        '
        Me.Categoria.DataPropertyName = "Categoria"
        Me.Categoria.HeaderText = "Categoria"
        Me.Categoria.Name = "Categoria"
        Me.Categoria.ReadOnly = True
        Me.Categoria.Width = 200
        '
        'CambioCategoria
        '
        Me.CambioCategoria.DataPropertyName = "CambioCategoria"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Red
        Me.CambioCategoria.DefaultCellStyle = DataGridViewCellStyle1
        Me.CambioCategoria.HeaderText = "A Mayor"
        Me.CambioCategoria.Name = "CambioCategoria"
        Me.CambioCategoria.ReadOnly = True
        Me.CambioCategoria.Width = 80
        '
        'Anticipo
        '
        Me.Anticipo.DataPropertyName = "Anticipo"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle2.Format = "N2"
        Me.Anticipo.DefaultCellStyle = DataGridViewCellStyle2
        Me.Anticipo.HeaderText = "Anticipo"
        Me.Anticipo.Name = "Anticipo"
        Me.Anticipo.ReadOnly = True
        Me.Anticipo.Width = 80
        '
        'Cuota
        '
        Me.Cuota.DataPropertyName = "Cuota"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        Me.Cuota.DefaultCellStyle = DataGridViewCellStyle3
        Me.Cuota.HeaderText = "Cuota"
        Me.Cuota.Name = "Cuota"
        Me.Cuota.ReadOnly = True
        Me.Cuota.Width = 80
        '
        'Saldo
        '
        Me.Saldo.DataPropertyName = "Saldo"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        Me.Saldo.DefaultCellStyle = DataGridViewCellStyle4
        Me.Saldo.HeaderText = "Saldo"
        Me.Saldo.Name = "Saldo"
        Me.Saldo.ReadOnly = True
        Me.Saldo.Width = 80
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbGenerar, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(918, 29)
        Me.tstBarra.TabIndex = 0
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = CType(resources.GetObject("tsbRefrescar.Image"), System.Drawing.Image)
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbGenerar
        '
        Me.tsbGenerar.Image = CType(resources.GetObject("tsbGenerar.Image"), System.Drawing.Image)
        Me.tsbGenerar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGenerar.Name = "tsbGenerar"
        Me.tsbGenerar.Size = New System.Drawing.Size(74, 26)
        Me.tsbGenerar.Text = "&Generar"
        Me.tsbGenerar.ToolTipText = "Generar los Productos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = CType(resources.GetObject("tsbSalir.Image"), System.Drawing.Image)
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssRegistros})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 503)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(918, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tssRegistros
        '
        Me.tssRegistros.Name = "tssRegistros"
        Me.tssRegistros.Size = New System.Drawing.Size(903, 17)
        Me.tssRegistros.Spring = True
        Me.tssRegistros.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotalCuotas
        '
        Me.txtTotalCuotas.BindearPropiedadControl = ""
        Me.txtTotalCuotas.BindearPropiedadEntidad = ""
        Me.txtTotalCuotas.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalCuotas.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalCuotas.Formato = ""
        Me.txtTotalCuotas.IsDecimal = False
        Me.txtTotalCuotas.IsNumber = False
        Me.txtTotalCuotas.IsPK = False
        Me.txtTotalCuotas.IsRequired = False
        Me.txtTotalCuotas.Key = ""
        Me.txtTotalCuotas.LabelAsoc = Me.lblTotales
        Me.txtTotalCuotas.Location = New System.Drawing.Point(727, 479)
        Me.txtTotalCuotas.Name = "txtTotalCuotas"
        Me.txtTotalCuotas.ReadOnly = True
        Me.txtTotalCuotas.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalCuotas.TabIndex = 4
        Me.txtTotalCuotas.Tag = ""
        Me.txtTotalCuotas.Text = "0.00"
        Me.txtTotalCuotas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotales
        '
        Me.lblTotales.AutoSize = True
        Me.lblTotales.Location = New System.Drawing.Point(598, 483)
        Me.lblTotales.Name = "lblTotales"
        Me.lblTotales.Size = New System.Drawing.Size(45, 13)
        Me.lblTotales.TabIndex = 2
        Me.lblTotales.Text = "Totales:"
        '
        'txtTotalAnticipos
        '
        Me.txtTotalAnticipos.BindearPropiedadControl = ""
        Me.txtTotalAnticipos.BindearPropiedadEntidad = ""
        Me.txtTotalAnticipos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalAnticipos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalAnticipos.Formato = ""
        Me.txtTotalAnticipos.IsDecimal = False
        Me.txtTotalAnticipos.IsNumber = False
        Me.txtTotalAnticipos.IsPK = False
        Me.txtTotalAnticipos.IsRequired = False
        Me.txtTotalAnticipos.Key = ""
        Me.txtTotalAnticipos.LabelAsoc = Me.lblTotales
        Me.txtTotalAnticipos.Location = New System.Drawing.Point(647, 479)
        Me.txtTotalAnticipos.Name = "txtTotalAnticipos"
        Me.txtTotalAnticipos.ReadOnly = True
        Me.txtTotalAnticipos.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalAnticipos.TabIndex = 3
        Me.txtTotalAnticipos.Tag = ""
        Me.txtTotalAnticipos.Text = "0.00"
        Me.txtTotalAnticipos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSaldos
        '
        Me.txtTotalSaldos.BindearPropiedadControl = ""
        Me.txtTotalSaldos.BindearPropiedadEntidad = ""
        Me.txtTotalSaldos.ForeColorFocus = System.Drawing.Color.Red
        Me.txtTotalSaldos.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtTotalSaldos.Formato = ""
        Me.txtTotalSaldos.IsDecimal = False
        Me.txtTotalSaldos.IsNumber = False
        Me.txtTotalSaldos.IsPK = False
        Me.txtTotalSaldos.IsRequired = False
        Me.txtTotalSaldos.Key = ""
        Me.txtTotalSaldos.LabelAsoc = Me.lblTotales
        Me.txtTotalSaldos.Location = New System.Drawing.Point(807, 479)
        Me.txtTotalSaldos.Name = "txtTotalSaldos"
        Me.txtTotalSaldos.ReadOnly = True
        Me.txtTotalSaldos.Size = New System.Drawing.Size(80, 20)
        Me.txtTotalSaldos.TabIndex = 5
        Me.txtTotalSaldos.Tag = ""
        Me.txtTotalSaldos.Text = "0.00"
        Me.txtTotalSaldos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtProximoPeriodo
        '
        Me.txtProximoPeriodo.BindearPropiedadControl = "Text"
        Me.txtProximoPeriodo.BindearPropiedadEntidad = "CantidadProductos"
        Me.txtProximoPeriodo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtProximoPeriodo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtProximoPeriodo.Formato = ""
        Me.txtProximoPeriodo.IsDecimal = False
        Me.txtProximoPeriodo.IsNumber = False
        Me.txtProximoPeriodo.IsPK = False
        Me.txtProximoPeriodo.IsRequired = False
        Me.txtProximoPeriodo.Key = ""
        Me.txtProximoPeriodo.LabelAsoc = Nothing
        Me.txtProximoPeriodo.Location = New System.Drawing.Point(106, 480)
        Me.txtProximoPeriodo.Name = "txtProximoPeriodo"
        Me.txtProximoPeriodo.ReadOnly = True
        Me.txtProximoPeriodo.Size = New System.Drawing.Size(66, 20)
        Me.txtProximoPeriodo.TabIndex = 7
        Me.txtProximoPeriodo.Tag = ""
        Me.txtProximoPeriodo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 484)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Próximo período:"
        '
        'SociosArmadoRecibos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(918, 525)
        Me.Controls.Add(Me.txtProximoPeriodo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTotalSaldos)
        Me.Controls.Add(Me.txtTotalAnticipos)
        Me.Controls.Add(Me.lblTotales)
        Me.Controls.Add(Me.txtTotalCuotas)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.dgvDetalle)
        Me.Controls.Add(Me.grbPendientes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SociosArmadoRecibos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generación de Recibos"
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents dgvDetalle As Brivitia.Controles.DataGridView
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tssRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblArchivo As Brivitia.Controles.Label
    Friend WithEvents txtPeriodo As Brivitia.Controles.TextBox
    Friend WithEvents txtDiasVencimento As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As Brivitia.Controles.Label
    Friend WithEvents txtTotalCuotas As Brivitia.Controles.TextBox
    Friend WithEvents txtTotalAnticipos As Brivitia.Controles.TextBox
    Friend WithEvents lblTotales As Brivitia.Controles.Label
    Friend WithEvents txtTotalSaldos As Brivitia.Controles.TextBox
    Friend WithEvents tsbGenerar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Documento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Socio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Categoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CambioCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Anticipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cuota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Saldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtProximoPeriodo As Brivitia.Controles.TextBox
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents btnConsultar As Brivitia.Controles.Button
End Class
