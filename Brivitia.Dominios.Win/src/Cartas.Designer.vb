Namespace Brivitia.Dominios.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cartas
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cartas))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grbPendientes = New System.Windows.Forms.GroupBox()
        Me.lblLocalidad = New Brivitia.Controles.Label()
        Me.Label1 = New Brivitia.Controles.Label()
        Me.cmbTipoDeVehiculo = New Brivitia.Controles.ComboBox()
        Me.lblCarta = New Brivitia.Controles.Label()
        Me.cmbLocalidades = New Brivitia.Controles.ComboBox()
        Me.cmbTipoCarta = New Brivitia.Controles.ComboBox()
        Me.btnBuscar = New Brivitia.Controles.Button()
        Me.imgGrabar = New System.Windows.Forms.ImageList(Me.components)
        Me.dgvCartas = New Brivitia.Controles.DataGridView()
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ccTitular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccImporte = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccPatenteVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccMarcaVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccAnioVehiculo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccIdLocalidad2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccIdDato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccTitular2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccIdDomicilio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ccNombreLocalidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.tsbEmitirCartas = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSalir = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tslInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chbTodos = New Brivitia.Controles.CheckBox()
        Me.grbPendientes.SuspendLayout()
        CType(Me.dgvCartas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tstBarra.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbPendientes
        '
        Me.grbPendientes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbPendientes.Controls.Add(Me.lblLocalidad)
        Me.grbPendientes.Controls.Add(Me.Label1)
        Me.grbPendientes.Controls.Add(Me.cmbTipoDeVehiculo)
        Me.grbPendientes.Controls.Add(Me.lblCarta)
        Me.grbPendientes.Controls.Add(Me.cmbLocalidades)
        Me.grbPendientes.Controls.Add(Me.cmbTipoCarta)
        Me.grbPendientes.Controls.Add(Me.btnBuscar)
        Me.grbPendientes.Location = New System.Drawing.Point(12, 25)
        Me.grbPendientes.Name = "grbPendientes"
        Me.grbPendientes.Size = New System.Drawing.Size(905, 66)
        Me.grbPendientes.TabIndex = 0
        Me.grbPendientes.TabStop = False
        '
        'lblLocalidad
        '
        Me.lblLocalidad.AutoSize = True
        Me.lblLocalidad.Location = New System.Drawing.Point(23, 15)
        Me.lblLocalidad.Name = "lblLocalidad"
        Me.lblLocalidad.Size = New System.Drawing.Size(53, 13)
        Me.lblLocalidad.TabIndex = 23
        Me.lblLocalidad.Text = "Localidad"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(389, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Tipo de Vehiculo"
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
        Me.cmbTipoDeVehiculo.Location = New System.Drawing.Point(392, 31)
        Me.cmbTipoDeVehiculo.Name = "cmbTipoDeVehiculo"
        Me.cmbTipoDeVehiculo.Size = New System.Drawing.Size(159, 21)
        Me.cmbTipoDeVehiculo.TabIndex = 1
        '
        'lblCarta
        '
        Me.lblCarta.AutoSize = True
        Me.lblCarta.Location = New System.Drawing.Point(211, 16)
        Me.lblCarta.Name = "lblCarta"
        Me.lblCarta.Size = New System.Drawing.Size(32, 13)
        Me.lblCarta.TabIndex = 16
        Me.lblCarta.Text = "Carta"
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
        Me.cmbLocalidades.Location = New System.Drawing.Point(26, 31)
        Me.cmbLocalidades.Name = "cmbLocalidades"
        Me.cmbLocalidades.Size = New System.Drawing.Size(174, 21)
        Me.cmbLocalidades.TabIndex = 2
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
        Me.cmbTipoCarta.Location = New System.Drawing.Point(214, 31)
        Me.cmbTipoCarta.Name = "cmbTipoCarta"
        Me.cmbTipoCarta.Size = New System.Drawing.Size(161, 21)
        Me.cmbTipoCarta.TabIndex = 0
        '
        'btnBuscar
        '
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuscar.ImageKey = "find.ico"
        Me.btnBuscar.ImageList = Me.imgGrabar
        Me.btnBuscar.Location = New System.Drawing.Point(776, 16)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(100, 40)
        Me.btnBuscar.TabIndex = 3
        Me.btnBuscar.Text = "&Buscar"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBuscar.UseVisualStyleBackColor = True
        '
        'imgGrabar
        '
        Me.imgGrabar.ImageStream = CType(resources.GetObject("imgGrabar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgGrabar.TransparentColor = System.Drawing.Color.Transparent
        Me.imgGrabar.Images.SetKeyName(0, "find.ico")
        Me.imgGrabar.Images.SetKeyName(1, "delete2.ico")
        Me.imgGrabar.Images.SetKeyName(2, "document_new.ico")
        Me.imgGrabar.Images.SetKeyName(3, "checks.ico")
        '
        'dgvCartas
        '
        Me.dgvCartas.AllowUserToAddRows = False
        Me.dgvCartas.AllowUserToDeleteRows = False
        Me.dgvCartas.AllowUserToResizeRows = False
        Me.dgvCartas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCartas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCartas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.ccTitular, Me.ccImporte, Me.ccPatenteVehiculo, Me.ccMarcaVehiculo, Me.ccAnioVehiculo, Me.ccIdLocalidad2, Me.ccIdDato, Me.ccTitular2, Me.ccIdDomicilio2, Me.ccNombreLocalidad})
        Me.dgvCartas.Location = New System.Drawing.Point(12, 97)
        Me.dgvCartas.Name = "dgvCartas"
        Me.dgvCartas.RowHeadersWidth = 15
        Me.dgvCartas.Size = New System.Drawing.Size(904, 343)
        Me.dgvCartas.TabIndex = 0
        '
        'Check
        '
        Me.Check.FillWeight = 50.0!
        Me.Check.HeaderText = ""
        Me.Check.Name = "Check"
        Me.Check.Width = 30
        '
        'ccTitular
        '
        Me.ccTitular.DataPropertyName = "Titular"
        Me.ccTitular.HeaderText = "Titular"
        Me.ccTitular.Name = "ccTitular"
        Me.ccTitular.ReadOnly = True
        Me.ccTitular.Width = 180
        '
        'ccImporte
        '
        Me.ccImporte.DataPropertyName = "Importe"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ccImporte.DefaultCellStyle = DataGridViewCellStyle2
        Me.ccImporte.HeaderText = "Importe"
        Me.ccImporte.Name = "ccImporte"
        Me.ccImporte.ReadOnly = True
        Me.ccImporte.Width = 50
        '
        'ccPatenteVehiculo
        '
        Me.ccPatenteVehiculo.DataPropertyName = "PatenteVehiculo"
        Me.ccPatenteVehiculo.HeaderText = "Patente"
        Me.ccPatenteVehiculo.Name = "ccPatenteVehiculo"
        Me.ccPatenteVehiculo.ReadOnly = True
        Me.ccPatenteVehiculo.Width = 60
        '
        'ccMarcaVehiculo
        '
        Me.ccMarcaVehiculo.DataPropertyName = "MarcaVehiculo"
        Me.ccMarcaVehiculo.HeaderText = "Marca"
        Me.ccMarcaVehiculo.Name = "ccMarcaVehiculo"
        Me.ccMarcaVehiculo.ReadOnly = True
        Me.ccMarcaVehiculo.Width = 120
        '
        'ccAnioVehiculo
        '
        Me.ccAnioVehiculo.DataPropertyName = "AnioVehiculo"
        Me.ccAnioVehiculo.HeaderText = "Año"
        Me.ccAnioVehiculo.Name = "ccAnioVehiculo"
        Me.ccAnioVehiculo.ReadOnly = True
        Me.ccAnioVehiculo.Width = 40
        '
        'ccIdLocalidad2
        '
        Me.ccIdLocalidad2.DataPropertyName = "IdLocalidad2"
        Me.ccIdLocalidad2.HeaderText = "ccIdLocalidad2"
        Me.ccIdLocalidad2.Name = "ccIdLocalidad2"
        Me.ccIdLocalidad2.Visible = False
        '
        'ccIdDato
        '
        Me.ccIdDato.DataPropertyName = "IdDato"
        Me.ccIdDato.HeaderText = "ccIdDato"
        Me.ccIdDato.Name = "ccIdDato"
        Me.ccIdDato.Visible = False
        '
        'ccTitular2
        '
        Me.ccTitular2.DataPropertyName = "Titular2"
        Me.ccTitular2.HeaderText = "Tenedor"
        Me.ccTitular2.Name = "ccTitular2"
        Me.ccTitular2.Width = 150
        '
        'ccIdDomicilio2
        '
        Me.ccIdDomicilio2.DataPropertyName = "Domicilio2"
        Me.ccIdDomicilio2.HeaderText = "Domicilio"
        Me.ccIdDomicilio2.Name = "ccIdDomicilio2"
        Me.ccIdDomicilio2.ReadOnly = True
        Me.ccIdDomicilio2.Width = 130
        '
        'ccNombreLocalidad
        '
        Me.ccNombreLocalidad.DataPropertyName = "NombreLocalidad"
        Me.ccNombreLocalidad.HeaderText = "Localidad"
        Me.ccNombreLocalidad.Name = "ccNombreLocalidad"
        Me.ccNombreLocalidad.ReadOnly = True
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.tsbEmitirCartas, Me.toolStripSeparator3, Me.tsbSalir})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(928, 29)
        Me.tstBarra.TabIndex = 4
        Me.tstBarra.Text = "toolStrip1"
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh_32
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'tsbEmitirCartas
        '
        Me.tsbEmitirCartas.Image = My.Resources.Resources.document_new
        Me.tsbEmitirCartas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEmitirCartas.Name = "tsbEmitirCartas"
        Me.tsbEmitirCartas.Size = New System.Drawing.Size(100, 26)
        Me.tsbEmitirCartas.Text = "Emitir Cartas"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(6, 29)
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
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 461)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(928, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tslInfo
        '
        Me.tslInfo.Name = "tslInfo"
        Me.tslInfo.Size = New System.Drawing.Size(913, 17)
        Me.tslInfo.Spring = True
        Me.tslInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chbTodos
        '
        Me.chbTodos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chbTodos.BindearPropiedadControl = Nothing
        Me.chbTodos.BindearPropiedadEntidad = Nothing
        Me.chbTodos.ForeColorFocus = System.Drawing.Color.Red
        Me.chbTodos.ForeColorLostFocus = System.Drawing.SystemColors.ControlText
        Me.chbTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chbTodos.ImageIndex = 3
        Me.chbTodos.ImageList = Me.imgGrabar
        Me.chbTodos.IsPK = False
        Me.chbTodos.IsRequired = False
        Me.chbTodos.Key = Nothing
        Me.chbTodos.LabelAsoc = Nothing
        Me.chbTodos.Location = New System.Drawing.Point(12, 440)
        Me.chbTodos.Name = "chbTodos"
        Me.chbTodos.Size = New System.Drawing.Size(119, 26)
        Me.chbTodos.TabIndex = 1
        Me.chbTodos.Text = "Chequear todos"
        Me.chbTodos.UseVisualStyleBackColor = True
        '
        'Cartas
        '
        Me.AcceptButton = Me.btnBuscar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(928, 483)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.chbTodos)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.dgvCartas)
        Me.Controls.Add(Me.grbPendientes)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "Cartas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Envio de Cartas"
        Me.grbPendientes.ResumeLayout(False)
        Me.grbPendientes.PerformLayout()
        CType(Me.dgvCartas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbPendientes As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLocalidades As Brivitia.Controles.ComboBox
    Friend WithEvents btnBuscar As Brivitia.Controles.Button
    Friend WithEvents imgGrabar As System.Windows.Forms.ImageList
    Friend WithEvents dgvCartas As Brivitia.Controles.DataGridView
    Friend WithEvents cmbTipoCarta As Brivitia.Controles.ComboBox
    Public WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Private WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents tsbSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbTodos As Brivitia.Controles.CheckBox
    Friend WithEvents lblCarta As Brivitia.Controles.Label
    Public WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tslInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsbEmitirCartas As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDeVehiculo As Brivitia.Controles.ComboBox
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ccTitular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccPatenteVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccMarcaVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccAnioVehiculo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccIdLocalidad2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccIdDato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccTitular2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccIdDomicilio2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ccNombreLocalidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblLocalidad As Brivitia.Controles.Label
End Class
End Namespace
