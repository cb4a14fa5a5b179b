Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InmueblesAdicionales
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

    'NOTE: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InmueblesAdicionales))
        Me.dgvInmuebles = New Brivitia.Controles.DataGridView()
        Me.IdInmueble = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Direccion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Superficie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdTipoInmueble = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreTipoInmueble = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdSector = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CoefParticipacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoDocPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroDocPropietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Propietario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Celular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CorreoElectronico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PagaExpensas = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Expensas = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgvAdicionales = New Brivitia.Controles.DataGridView()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbGrabar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.lblInmuebles = New Brivitia.Controles.Label()
        Me.lblAdicionales = New Brivitia.Controles.Label()
        Me.lblNumeroInmueble = New Brivitia.Controles.Label()
        Me.txtNumeroInmueble = New Brivitia.Controles.TextBox()
        Me.chbTodos = New Brivitia.Controles.CheckBox()
        Me.Selec = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.IdAdicional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreAdicional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Monto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Activo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImprimeVoucher = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantidadMeses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModificaImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MontoOriginal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvInmuebles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAdicionales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvInmuebles
        '
        Me.dgvInmuebles.AllowUserToAddRows = False
        Me.dgvInmuebles.AllowUserToDeleteRows = False
        Me.dgvInmuebles.AllowUserToResizeColumns = False
        Me.dgvInmuebles.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvInmuebles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvInmuebles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvInmuebles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdInmueble, Me.Direccion, Me.Superficie, Me.IdTipoInmueble, Me.NombreTipoInmueble, Me.IdSector, Me.CoefParticipacion, Me.TipoDocPropietario, Me.NroDocPropietario, Me.Propietario, Me.Telefono, Me.Celular, Me.CorreoElectronico, Me.PagaExpensas, Me.Expensas})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvInmuebles.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvInmuebles.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvInmuebles.Location = New System.Drawing.Point(8, 58)
        Me.dgvInmuebles.MultiSelect = False
        Me.dgvInmuebles.Name = "dgvInmuebles"
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvInmuebles.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvInmuebles.RowHeadersVisible = False
        Me.dgvInmuebles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvInmuebles.Size = New System.Drawing.Size(622, 410)
        Me.dgvInmuebles.TabIndex = 0
        '
        'IdInmueble
        '
        Me.IdInmueble.DataPropertyName = "IdInmueble"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.IdInmueble.DefaultCellStyle = DataGridViewCellStyle4
        Me.IdInmueble.HeaderText = "Numero"
        Me.IdInmueble.Name = "IdInmueble"
        Me.IdInmueble.ReadOnly = True
        Me.IdInmueble.Width = 50
        '
        'Direccion
        '
        Me.Direccion.DataPropertyName = "Direccion"
        Me.Direccion.HeaderText = "Direccion"
        Me.Direccion.Name = "Direccion"
        Me.Direccion.ReadOnly = True
        Me.Direccion.Width = 200
        '
        'Superficie
        '
        Me.Superficie.DataPropertyName = "Superficie"
        Me.Superficie.HeaderText = "Superficie"
        Me.Superficie.Name = "Superficie"
        Me.Superficie.Visible = False
        '
        'IdTipoInmueble
        '
        Me.IdTipoInmueble.DataPropertyName = "IdTipoInmueble"
        Me.IdTipoInmueble.HeaderText = "IdTipoInmueble"
        Me.IdTipoInmueble.Name = "IdTipoInmueble"
        Me.IdTipoInmueble.Visible = False
        '
        'NombreTipoInmueble
        '
        Me.NombreTipoInmueble.DataPropertyName = "NombreTipoInmueble"
        Me.NombreTipoInmueble.HeaderText = "NombreTipoInmueble"
        Me.NombreTipoInmueble.Name = "NombreTipoInmueble"
        Me.NombreTipoInmueble.Visible = False
        '
        'IdSector
        '
        Me.IdSector.DataPropertyName = "IdSector"
        Me.IdSector.HeaderText = "IdSector"
        Me.IdSector.Name = "IdSector"
        Me.IdSector.Visible = False
        '
        'CoefParticipacion
        '
        Me.CoefParticipacion.DataPropertyName = "CoefParticipacion"
        Me.CoefParticipacion.HeaderText = "CoefParticipacion"
        Me.CoefParticipacion.Name = "CoefParticipacion"
        Me.CoefParticipacion.Visible = False
        '
        'TipoDocPropietario
        '
        Me.TipoDocPropietario.DataPropertyName = "TipoDocPropietario"
        Me.TipoDocPropietario.HeaderText = "TipoDocPropietario"
        Me.TipoDocPropietario.Name = "TipoDocPropietario"
        Me.TipoDocPropietario.Visible = False
        '
        'NroDocPropietario
        '
        Me.NroDocPropietario.DataPropertyName = "NroDocPropietario"
        Me.NroDocPropietario.HeaderText = "NroDocPropietario"
        Me.NroDocPropietario.Name = "NroDocPropietario"
        Me.NroDocPropietario.Visible = False
        '
        'Propietario
        '
        Me.Propietario.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Propietario.DataPropertyName = "NombrePropietario"
        Me.Propietario.HeaderText = "Propietario"
        Me.Propietario.Name = "Propietario"
        '
        'Telefono
        '
        Me.Telefono.DataPropertyName = "Telefono"
        Me.Telefono.HeaderText = "Telefono"
        Me.Telefono.Name = "Telefono"
        Me.Telefono.Visible = False
        '
        'Celular
        '
        Me.Celular.DataPropertyName = "Celular"
        Me.Celular.HeaderText = "Celular"
        Me.Celular.Name = "Celular"
        Me.Celular.Visible = False
        '
        'CorreoElectronico
        '
        Me.CorreoElectronico.DataPropertyName = "CorreoElectronico"
        Me.CorreoElectronico.HeaderText = "CorreoElectronico"
        Me.CorreoElectronico.Name = "CorreoElectronico"
        Me.CorreoElectronico.Visible = False
        '
        'PagaExpensas
        '
        Me.PagaExpensas.DataPropertyName = "PagaExpensas"
        Me.PagaExpensas.HeaderText = "Paga Expensas"
        Me.PagaExpensas.Name = "PagaExpensas"
        Me.PagaExpensas.ReadOnly = True
        Me.PagaExpensas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PagaExpensas.Width = 55
        '
        'Expensas
        '
        Me.Expensas.DataPropertyName = "Expensas"
        Me.Expensas.HeaderText = "Titular"
        Me.Expensas.Name = "Expensas"
        Me.Expensas.ReadOnly = True
        Me.Expensas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Expensas.Width = 55
        '
        'dgvAdicionales
        '
        Me.dgvAdicionales.AllowUserToAddRows = False
        Me.dgvAdicionales.AllowUserToDeleteRows = False
        Me.dgvAdicionales.AllowUserToResizeColumns = False
        Me.dgvAdicionales.AllowUserToResizeRows = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvAdicionales.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAdicionales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAdicionales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Selec, Me.IdAdicional, Me.NombreAdicional, Me.Monto, Me.Activo, Me.ImprimeVoucher, Me.CantidadMeses, Me.ModificaImporte, Me.MontoOriginal})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAdicionales.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvAdicionales.Location = New System.Drawing.Point(638, 113)
        Me.dgvAdicionales.Name = "dgvAdicionales"
        Me.dgvAdicionales.RowHeadersVisible = False
        Me.dgvAdicionales.Size = New System.Drawing.Size(313, 277)
        Me.dgvAdicionales.TabIndex = 1
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbGrabar, Me.ToolStripSeparator1, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(967, 31)
        Me.tstBarra.TabIndex = 44
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_322
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(106, 28)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tsbGrabar
        '
        Me.tsbGrabar.Image = My.Resources.Resources.diskette_32
        Me.tsbGrabar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGrabar.Name = "tsbGrabar"
        Me.tsbGrabar.Size = New System.Drawing.Size(93, 28)
        Me.tsbGrabar.Text = "Grabar (F4)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.close_b_32
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(67, 28)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'lblInmuebles
        '
        Me.lblInmuebles.AutoSize = True
        Me.lblInmuebles.Location = New System.Drawing.Point(6, 37)
        Me.lblInmuebles.Name = "lblInmuebles"
        Me.lblInmuebles.Size = New System.Drawing.Size(55, 13)
        Me.lblInmuebles.TabIndex = 45
        Me.lblInmuebles.Text = "Inmuebles"
        '
        'lblAdicionales
        '
        Me.lblAdicionales.AutoSize = True
        Me.lblAdicionales.Location = New System.Drawing.Point(636, 92)
        Me.lblAdicionales.Name = "lblAdicionales"
        Me.lblAdicionales.Size = New System.Drawing.Size(133, 13)
        Me.lblAdicionales.TabIndex = 46
        Me.lblAdicionales.Text = "Adicionales de Liquidación"
        '
        'lblNumeroInmueble
        '
        Me.lblNumeroInmueble.AutoSize = True
        Me.lblNumeroInmueble.Location = New System.Drawing.Point(824, 92)
        Me.lblNumeroInmueble.Name = "lblNumeroInmueble"
        Me.lblNumeroInmueble.Size = New System.Drawing.Size(53, 13)
        Me.lblNumeroInmueble.TabIndex = 47
        Me.lblNumeroInmueble.Text = "Inmueble:"
        '
        'txtNumeroInmueble
        '
        Me.txtNumeroInmueble.BackColor = System.Drawing.Color.Tomato
        Me.txtNumeroInmueble.BindearPropiedadControl = Nothing
        Me.txtNumeroInmueble.BindearPropiedadEntidad = Nothing
        Me.txtNumeroInmueble.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroInmueble.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNumeroInmueble.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNumeroInmueble.Formato = ""
        Me.txtNumeroInmueble.IsDecimal = False
        Me.txtNumeroInmueble.IsNumber = False
        Me.txtNumeroInmueble.IsPK = False
        Me.txtNumeroInmueble.IsRequired = False
        Me.txtNumeroInmueble.Key = ""
        Me.txtNumeroInmueble.LabelAsoc = Me.lblNumeroInmueble
        Me.txtNumeroInmueble.Location = New System.Drawing.Point(879, 89)
        Me.txtNumeroInmueble.Name = "txtNumeroInmueble"
        Me.txtNumeroInmueble.ReadOnly = True
        Me.txtNumeroInmueble.Size = New System.Drawing.Size(72, 21)
        Me.txtNumeroInmueble.TabIndex = 48
        Me.txtNumeroInmueble.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chbTodos
        '
        Me.chbTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chbTodos.BindearPropiedadControl = Nothing
        Me.chbTodos.BindearPropiedadEntidad = Nothing
        Me.chbTodos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTodos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTodos.Image = My.Resources.Resources.ok_24
        Me.chbTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbTodos.IsPK = False
        Me.chbTodos.IsRequired = False
        Me.chbTodos.Key = Nothing
        Me.chbTodos.LabelAsoc = Nothing
        Me.chbTodos.Location = New System.Drawing.Point(639, 393)
        Me.chbTodos.Name = "chbTodos"
        Me.chbTodos.Size = New System.Drawing.Size(124, 24)
        Me.chbTodos.TabIndex = 49
        Me.chbTodos.Text = "Chequear todos"
        Me.chbTodos.UseVisualStyleBackColor = True
        '
        'Selec
        '
        Me.Selec.HeaderText = "Selec"
        Me.Selec.Name = "Selec"
        Me.Selec.Width = 40
        '
        'IdAdicional
        '
        Me.IdAdicional.DataPropertyName = "IdAdicional"
        Me.IdAdicional.HeaderText = "IdAdicional"
        Me.IdAdicional.Name = "IdAdicional"
        Me.IdAdicional.Visible = False
        '
        'NombreAdicional
        '
        Me.NombreAdicional.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NombreAdicional.DataPropertyName = "NombreAdicional"
        Me.NombreAdicional.HeaderText = "Nombre Adicional"
        Me.NombreAdicional.Name = "NombreAdicional"
        Me.NombreAdicional.ReadOnly = True
        '
        'Monto
        '
        Me.Monto.DataPropertyName = "Monto"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Monto.DefaultCellStyle = DataGridViewCellStyle7
        Me.Monto.HeaderText = "Monto"
        Me.Monto.Name = "Monto"
        Me.Monto.ReadOnly = True
        Me.Monto.Width = 80
        '
        'Activo
        '
        Me.Activo.DataPropertyName = "Activo"
        Me.Activo.HeaderText = "Activo"
        Me.Activo.Name = "Activo"
        Me.Activo.Visible = False
        '
        'ImprimeVoucher
        '
        Me.ImprimeVoucher.DataPropertyName = "ImprimeVoucher"
        Me.ImprimeVoucher.HeaderText = "ImprimeVoucher"
        Me.ImprimeVoucher.Name = "ImprimeVoucher"
        Me.ImprimeVoucher.Visible = False
        '
        'CantidadMeses
        '
        Me.CantidadMeses.DataPropertyName = "CantidadMeses"
        Me.CantidadMeses.HeaderText = "CantidadMeses"
        Me.CantidadMeses.Name = "CantidadMeses"
        Me.CantidadMeses.Visible = False
        '
        'ModificaImporte
        '
        Me.ModificaImporte.DataPropertyName = "ModificaImporte"
        Me.ModificaImporte.HeaderText = "ModificaImporte"
        Me.ModificaImporte.Name = "ModificaImporte"
        Me.ModificaImporte.Visible = False
        '
        'MontoOriginal
        '
        Me.MontoOriginal.DataPropertyName = "MontoOriginal"
        Me.MontoOriginal.HeaderText = "MontoOriginal"
        Me.MontoOriginal.Name = "MontoOriginal"
        Me.MontoOriginal.Visible = False
        '
        'InmueblesAdicionales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 478)
        Me.Controls.Add(Me.chbTodos)
        Me.Controls.Add(Me.txtNumeroInmueble)
        Me.Controls.Add(Me.lblNumeroInmueble)
        Me.Controls.Add(Me.lblAdicionales)
        Me.Controls.Add(Me.lblInmuebles)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.dgvAdicionales)
        Me.Controls.Add(Me.dgvInmuebles)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "InmueblesAdicionales"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asignación de Adicionales a Inmuebles"
        CType(Me.dgvInmuebles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAdicionales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvInmuebles As Brivitia.Controles.DataGridView
    Friend WithEvents dgvAdicionales As Brivitia.Controles.DataGridView
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblInmuebles As Brivitia.Controles.Label
    Friend WithEvents lblAdicionales As Brivitia.Controles.Label
    Friend WithEvents tsbGrabar As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblNumeroInmueble As Brivitia.Controles.Label
    Friend WithEvents txtNumeroInmueble As Brivitia.Controles.TextBox
    Friend WithEvents chbTodos As Brivitia.Controles.CheckBox
    Friend WithEvents IdInmueble As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Direccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Superficie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdTipoInmueble As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreTipoInmueble As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdSector As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CoefParticipacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoDocPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroDocPropietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Propietario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Celular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CorreoElectronico As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PagaExpensas As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Expensas As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Selec As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents IdAdicional As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreAdicional As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Monto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Activo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImprimeVoucher As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantidadMeses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModificaImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MontoOriginal As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
