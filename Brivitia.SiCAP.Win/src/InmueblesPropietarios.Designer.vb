Namespace Brivitia.SiCAP.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InmueblesPropietarios
    Inherits Brivitia.Win.BaseForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InmueblesPropietarios))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.btnQuitar = New System.Windows.Forms.Button()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.lblInmuebles = New Brivitia.Controles.Label()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblPropietarios = New Brivitia.Controles.Label()
        Me.dgvPropietariosInmuebles = New Brivitia.Controles.DataGridView()
        Me.dgvPropietarios = New Brivitia.Controles.DataGridView()
        Me.txtNroLote = New Brivitia.Controles.TextBox()
        Me.ipCodigoCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ipNombreCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Expensas = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CodigoCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tstBarra.SuspendLayout()
        CType(Me.dgvPropietariosInmuebles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPropietarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.toolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(895, 29)
        Me.tstBarra.TabIndex = 1
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(81, 26)
        Me.tsbRefrescar.Text = "&Refrescar"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
        '
        'tsbSalir
        '
        Me.tsbSalir.Image = My.Resources.Resources.redo
        Me.tsbSalir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSalir.Name = "tsbSalir"
        Me.tsbSalir.Size = New System.Drawing.Size(65, 26)
        Me.tsbSalir.Text = "&Cerrar"
        Me.tsbSalir.ToolTipText = "Cerrar el formulario"
        '
        'btnQuitar
        '
        Me.btnQuitar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQuitar.ImageIndex = 0
        Me.btnQuitar.Location = New System.Drawing.Point(412, 266)
        Me.btnQuitar.Name = "btnQuitar"
        Me.btnQuitar.Size = New System.Drawing.Size(61, 40)
        Me.btnQuitar.TabIndex = 8
        Me.btnQuitar.Text = "< Quitar"
        Me.btnQuitar.UseVisualStyleBackColor = True
        '
        'btnAgregar
        '
        Me.btnAgregar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAgregar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAgregar.ImageIndex = 0
        Me.btnAgregar.Location = New System.Drawing.Point(414, 220)
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(61, 40)
        Me.btnAgregar.TabIndex = 7
        Me.btnAgregar.Text = "Agregar >"
        Me.btnAgregar.UseVisualStyleBackColor = True
        '
        'lblInmuebles
        '
        Me.lblInmuebles.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInmuebles.AutoSize = True
        Me.lblInmuebles.Location = New System.Drawing.Point(478, 37)
        Me.lblInmuebles.Name = "lblInmuebles"
        Me.lblInmuebles.Size = New System.Drawing.Size(28, 13)
        Me.lblInmuebles.TabIndex = 4
        Me.lblInmuebles.Text = "Lote"
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.ImageIndex = 0
        Me.btnAceptar.ImageList = Me.imageList1
        Me.btnAceptar.Location = New System.Drawing.Point(803, 413)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(80, 30)
        Me.btnAceptar.TabIndex = 9
        Me.btnAceptar.Text = "&Grabar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "check2.ico")
        Me.imageList1.Images.SetKeyName(1, "delete2.ico")
        '
        'lblPropietarios
        '
        Me.lblPropietarios.AutoSize = True
        Me.lblPropietarios.Location = New System.Drawing.Point(9, 37)
        Me.lblPropietarios.Name = "lblPropietarios"
        Me.lblPropietarios.Size = New System.Drawing.Size(62, 13)
        Me.lblPropietarios.TabIndex = 2
        Me.lblPropietarios.Text = "Propietarios"
        '
        'dgvPropietariosInmuebles
        '
        Me.dgvPropietariosInmuebles.AllowUserToAddRows = False
        Me.dgvPropietariosInmuebles.AllowUserToDeleteRows = False
        Me.dgvPropietariosInmuebles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPropietariosInmuebles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPropietariosInmuebles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ipCodigoCliente, Me.ipNombreCliente, Me.Expensas})
        Me.dgvPropietariosInmuebles.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.dgvPropietariosInmuebles.Location = New System.Drawing.Point(481, 56)
        Me.dgvPropietariosInmuebles.Name = "dgvPropietariosInmuebles"
        Me.dgvPropietariosInmuebles.RowHeadersWidth = 20
        Me.dgvPropietariosInmuebles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPropietariosInmuebles.Size = New System.Drawing.Size(402, 351)
        Me.dgvPropietariosInmuebles.TabIndex = 6
        '
        'dgvPropietarios
        '
        Me.dgvPropietarios.AllowUserToAddRows = False
        Me.dgvPropietarios.AllowUserToDeleteRows = False
        Me.dgvPropietarios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPropietarios.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPropietarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodigoCliente, Me.NombreCliente})
        Me.dgvPropietarios.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvPropietarios.Location = New System.Drawing.Point(12, 56)
        Me.dgvPropietarios.Name = "dgvPropietarios"
        Me.dgvPropietarios.RowHeadersWidth = 20
        Me.dgvPropietarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPropietarios.Size = New System.Drawing.Size(390, 387)
        Me.dgvPropietarios.TabIndex = 3
        '
        'txtNroLote
        '
        Me.txtNroLote.BindearPropiedadControl = "Text"
        Me.txtNroLote.BindearPropiedadEntidad = "IdContacto"
        Me.txtNroLote.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroLote.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroLote.Formato = ""
        Me.txtNroLote.IsDecimal = False
        Me.txtNroLote.IsNumber = True
        Me.txtNroLote.IsPK = True
        Me.txtNroLote.IsRequired = True
        Me.txtNroLote.Key = ""
        Me.txtNroLote.LabelAsoc = Nothing
        Me.txtNroLote.Location = New System.Drawing.Point(518, 32)
        Me.txtNroLote.MaxLength = 12
        Me.txtNroLote.Name = "txtNroLote"
        Me.txtNroLote.Size = New System.Drawing.Size(65, 20)
        Me.txtNroLote.TabIndex = 0
        Me.txtNroLote.Text = "0"
        Me.txtNroLote.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ipCodigoCliente
        '
        Me.ipCodigoCliente.DataPropertyName = "CodigoCliente"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ipCodigoCliente.DefaultCellStyle = DataGridViewCellStyle3
        Me.ipCodigoCliente.HeaderText = "Codigo"
        Me.ipCodigoCliente.Name = "ipCodigoCliente"
        Me.ipCodigoCliente.ReadOnly = True
        '
        'ipNombreCliente
        '
        Me.ipNombreCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ipNombreCliente.DataPropertyName = "NombreCliente"
        Me.ipNombreCliente.HeaderText = "Nombre"
        Me.ipNombreCliente.Name = "ipNombreCliente"
        Me.ipNombreCliente.ReadOnly = True
        '
        'Expensas
        '
        Me.Expensas.DataPropertyName = "Expensas"
        Me.Expensas.HeaderText = "Exp."
        Me.Expensas.Name = "Expensas"
        Me.Expensas.Width = 40
        '
        'CodigoCliente
        '
        Me.CodigoCliente.DataPropertyName = "CodigoCliente"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CodigoCliente.DefaultCellStyle = DataGridViewCellStyle4
        Me.CodigoCliente.HeaderText = "Codigo"
        Me.CodigoCliente.Name = "CodigoCliente"
        Me.CodigoCliente.Width = 90
        '
        'NombreCliente
        '
        Me.NombreCliente.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NombreCliente.DataPropertyName = "NombreCliente"
        Me.NombreCliente.HeaderText = "Nombre"
        Me.NombreCliente.Name = "NombreCliente"
        '
        'InmueblesPropietarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 455)
        Me.Controls.Add(Me.txtNroLote)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.btnQuitar)
        Me.Controls.Add(Me.btnAgregar)
        Me.Controls.Add(Me.lblInmuebles)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.lblPropietarios)
        Me.Controls.Add(Me.dgvPropietariosInmuebles)
        Me.Controls.Add(Me.dgvPropietarios)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "InmueblesPropietarios"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asignar Propietarios a Lotes"
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        CType(Me.dgvPropietariosInmuebles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPropietarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Protected WithEvents btnQuitar As System.Windows.Forms.Button
    Protected WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents lblInmuebles As Brivitia.Controles.Label
    Protected WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents lblPropietarios As Brivitia.Controles.Label
    Friend WithEvents dgvPropietariosInmuebles As Brivitia.Controles.DataGridView
    Friend WithEvents dgvPropietarios As Brivitia.Controles.DataGridView
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents txtNroLote As Brivitia.Controles.TextBox
    Friend WithEvents ipCodigoCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ipNombreCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Expensas As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CodigoCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreCliente As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
End Namespace
