<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ingreso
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ingreso))
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grbSocio = New System.Windows.Forms.GroupBox()
        Me.btnBuscar = New Brivitia.Controles.Button()
        Me.txtNombreSocio = New Brivitia.Controles.TextBox()
        Me.lblNombreSocio = New Brivitia.Controles.Label()
        Me.txtNroDoc = New Brivitia.Controles.TextBox()
        Me.lblNroDocumento = New Brivitia.Controles.Label()
        Me.cmbTipoDoc = New Brivitia.Controles.ComboBox()
        Me.lblTipoDocumento = New Brivitia.Controles.Label()
        Me.lblCuotasVencidas = New Brivitia.Controles.Label()
        Me.tstBarra = New System.Windows.Forms.ToolStrip()
        Me.tsbRefrescar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCerrar = New System.Windows.Forms.ToolStripButton()
        Me.tlpEstado = New System.Windows.Forms.TableLayoutPanel()
        Me.picImagen = New System.Windows.Forms.PictureBox()
        Me.lblColorAcceso = New Brivitia.Controles.Label()
        Me.dgvDetalle = New Brivitia.Controles.DataGridView()
        Me.TipoDocSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroDocSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NombreCategoriaSocio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoComprobante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NroComprobante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Periodo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Debito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImporteCuota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SaldoCuota = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaVencimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtSaldo = New Brivitia.Controles.TextBox()
        Me.lblTotal = New Brivitia.Controles.Label()
        Me.grbSocio.SuspendLayout()
        Me.tstBarra.SuspendLayout()
        Me.tlpEstado.SuspendLayout()
        CType(Me.picImagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grbSocio
        '
        Me.grbSocio.Controls.Add(Me.btnBuscar)
        Me.grbSocio.Controls.Add(Me.txtNombreSocio)
        Me.grbSocio.Controls.Add(Me.txtNroDoc)
        Me.grbSocio.Controls.Add(Me.lblNombreSocio)
        Me.grbSocio.Controls.Add(Me.lblNroDocumento)
        Me.grbSocio.Controls.Add(Me.cmbTipoDoc)
        Me.grbSocio.Controls.Add(Me.lblTipoDocumento)
        Me.grbSocio.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbSocio.Location = New System.Drawing.Point(7, 30)
        Me.grbSocio.Name = "grbSocio"
        Me.grbSocio.Size = New System.Drawing.Size(933, 119)
        Me.grbSocio.TabIndex = 0
        Me.grbSocio.TabStop = False
        Me.grbSocio.Text = "Socio"
        '
        'btnBuscar
        '
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.Location = New System.Drawing.Point(842, 38)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(85, 69)
        Me.btnBuscar.TabIndex = 4
        Me.btnBuscar.UseVisualStyleBackColor = True
        '
        'txtNombreSocio
        '
        Me.txtNombreSocio.BindearPropiedadControl = Nothing
        Me.txtNombreSocio.BindearPropiedadEntidad = Nothing
        Me.txtNombreSocio.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNombreSocio.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNombreSocio.Formato = ""
        Me.txtNombreSocio.IsDecimal = False
        Me.txtNombreSocio.IsNumber = False
        Me.txtNombreSocio.IsPK = False
        Me.txtNombreSocio.IsRequired = False
        Me.txtNombreSocio.Key = ""
        Me.txtNombreSocio.LabelAsoc = Me.lblNombreSocio
        Me.txtNombreSocio.Location = New System.Drawing.Point(361, 68)
        Me.txtNombreSocio.Name = "txtNombreSocio"
        Me.txtNombreSocio.ReadOnly = True
        Me.txtNombreSocio.Size = New System.Drawing.Size(475, 38)
        Me.txtNombreSocio.TabIndex = 2
        '
        'lblNombreSocio
        '
        Me.lblNombreSocio.AutoSize = True
        Me.lblNombreSocio.Location = New System.Drawing.Point(355, 34)
        Me.lblNombreSocio.Name = "lblNombreSocio"
        Me.lblNombreSocio.Size = New System.Drawing.Size(110, 31)
        Me.lblNombreSocio.TabIndex = 3
        Me.lblNombreSocio.Text = "Nombre"
        '
        'txtNroDoc
        '
        Me.txtNroDoc.BindearPropiedadControl = Nothing
        Me.txtNroDoc.BindearPropiedadEntidad = Nothing
        Me.txtNroDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.txtNroDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtNroDoc.Formato = ""
        Me.txtNroDoc.IsDecimal = False
        Me.txtNroDoc.IsNumber = True
        Me.txtNroDoc.IsPK = False
        Me.txtNroDoc.IsRequired = False
        Me.txtNroDoc.Key = ""
        Me.txtNroDoc.LabelAsoc = Me.lblNroDocumento
        Me.txtNroDoc.Location = New System.Drawing.Point(149, 69)
        Me.txtNroDoc.MaxLength = 9
        Me.txtNroDoc.Name = "txtNroDoc"
        Me.txtNroDoc.Size = New System.Drawing.Size(198, 38)
        Me.txtNroDoc.TabIndex = 0
        Me.txtNroDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNroDocumento
        '
        Me.lblNroDocumento.AutoSize = True
        Me.lblNroDocumento.Location = New System.Drawing.Point(143, 34)
        Me.lblNroDocumento.Name = "lblNroDocumento"
        Me.lblNroDocumento.Size = New System.Drawing.Size(212, 31)
        Me.lblNroDocumento.TabIndex = 1
        Me.lblNroDocumento.Text = "Nro. Documento"
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.BindearPropiedadControl = Nothing
        Me.cmbTipoDoc.BindearPropiedadEntidad = Nothing
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.ForeColorFocus = System.Drawing.Color.Red
        Me.cmbTipoDoc.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.cmbTipoDoc.FormattingEnabled = True
        Me.cmbTipoDoc.IsPK = False
        Me.cmbTipoDoc.IsRequired = False
        Me.cmbTipoDoc.Key = Nothing
        Me.cmbTipoDoc.LabelAsoc = Nothing
        Me.cmbTipoDoc.Location = New System.Drawing.Point(12, 68)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(125, 39)
        Me.cmbTipoDoc.TabIndex = 5
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.AutoSize = True
        Me.lblTipoDocumento.Location = New System.Drawing.Point(6, 34)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(131, 31)
        Me.lblTipoDocumento.TabIndex = 6
        Me.lblTipoDocumento.Text = "Tipo Doc."
        '
        'lblCuotasVencidas
        '
        Me.lblCuotasVencidas.AutoSize = True
        Me.lblCuotasVencidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuotasVencidas.Location = New System.Drawing.Point(12, 156)
        Me.lblCuotasVencidas.Name = "lblCuotasVencidas"
        Me.lblCuotasVencidas.Size = New System.Drawing.Size(164, 13)
        Me.lblCuotasVencidas.TabIndex = 1
        Me.lblCuotasVencidas.Text = "Detalle de Cuotas Vencidas"
        '
        'tstBarra
        '
        Me.tstBarra.AllowItemReorder = True
        Me.tstBarra.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tstBarra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbRefrescar, Me.ToolStripSeparator6, Me.tsbCerrar})
        Me.tstBarra.Location = New System.Drawing.Point(0, 0)
        Me.tstBarra.Name = "tstBarra"
        Me.tstBarra.Size = New System.Drawing.Size(953, 29)
        Me.tstBarra.TabIndex = 6
        '
        'tsbRefrescar
        '
        Me.tsbRefrescar.Image = My.Resources.Resources.refresh
        Me.tsbRefrescar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefrescar.Name = "tsbRefrescar"
        Me.tsbRefrescar.Size = New System.Drawing.Size(104, 26)
        Me.tsbRefrescar.Text = "&Refrescar (F5)"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 29)
        '
        'tsbCerrar
        '
        Me.tsbCerrar.Image = My.Resources.Resources.redo
        Me.tsbCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCerrar.Name = "tsbCerrar"
        Me.tsbCerrar.Size = New System.Drawing.Size(65, 26)
        Me.tsbCerrar.Text = "&Cerrar"
        '
        'tlpEstado
        '
        Me.tlpEstado.ColumnCount = 1
        Me.tlpEstado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEstado.Controls.Add(Me.picImagen, 0, 0)
        Me.tlpEstado.Controls.Add(Me.lblColorAcceso, 0, 1)
        Me.tlpEstado.Location = New System.Drawing.Point(734, 172)
        Me.tlpEstado.Name = "tlpEstado"
        Me.tlpEstado.RowCount = 2
        Me.tlpEstado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.tlpEstado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tlpEstado.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpEstado.Size = New System.Drawing.Size(211, 307)
        Me.tlpEstado.TabIndex = 3
        '
        'picImagen
        '
        Me.picImagen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImagen.InitialImage = Nothing
        Me.picImagen.Location = New System.Drawing.Point(3, 3)
        Me.picImagen.Name = "picImagen"
        Me.picImagen.Size = New System.Drawing.Size(205, 224)
        Me.picImagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picImagen.TabIndex = 1
        Me.picImagen.TabStop = False
        '
        'lblColorAcceso
        '
        Me.lblColorAcceso.Location = New System.Drawing.Point(3, 230)
        Me.lblColorAcceso.Name = "lblColorAcceso"
        Me.lblColorAcceso.Size = New System.Drawing.Size(203, 74)
        Me.lblColorAcceso.TabIndex = 0
        '
        'dgvDetalle
        '
        Me.dgvDetalle.AllowUserToAddRows = False
        Me.dgvDetalle.AllowUserToDeleteRows = False
        Me.dgvDetalle.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvDetalle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetalle.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TipoDocSocio, Me.NroDocSocio, Me.NombreSocio, Me.Fecha, Me.NombreCategoriaSocio, Me.TipoComprobante, Me.NroComprobante, Me.Periodo, Me.Debito, Me.ImporteCuota, Me.SaldoCuota, Me.FechaVencimiento})
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDetalle.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgvDetalle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvDetalle.Location = New System.Drawing.Point(12, 172)
        Me.dgvDetalle.MultiSelect = False
        Me.dgvDetalle.Name = "dgvDetalle"
        Me.dgvDetalle.ReadOnly = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDetalle.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvDetalle.RowHeadersVisible = False
        Me.dgvDetalle.RowHeadersWidth = 4
        Me.dgvDetalle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDetalle.Size = New System.Drawing.Size(714, 287)
        Me.dgvDetalle.TabIndex = 2
        '
        'TipoDocSocio
        '
        Me.TipoDocSocio.DataPropertyName = "TipoDocSocio"
        Me.TipoDocSocio.HeaderText = "TipoDocSocio"
        Me.TipoDocSocio.Name = "TipoDocSocio"
        Me.TipoDocSocio.ReadOnly = True
        Me.TipoDocSocio.Visible = False
        '
        'NroDocSocio
        '
        Me.NroDocSocio.DataPropertyName = "NroDocSocio"
        Me.NroDocSocio.HeaderText = "NroDocSocio"
        Me.NroDocSocio.Name = "NroDocSocio"
        Me.NroDocSocio.ReadOnly = True
        Me.NroDocSocio.Visible = False
        '
        'NombreSocio
        '
        Me.NombreSocio.DataPropertyName = "NombreSocio"
        Me.NombreSocio.HeaderText = "Nombre Socio"
        Me.NombreSocio.Name = "NombreSocio"
        Me.NombreSocio.ReadOnly = True
        Me.NombreSocio.Visible = False
        Me.NombreSocio.Width = 230
        '
        'Fecha
        '
        Me.Fecha.DataPropertyName = "Fecha"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.Format = "d"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.Fecha.DefaultCellStyle = DataGridViewCellStyle18
        Me.Fecha.HeaderText = "Emisión"
        Me.Fecha.Name = "Fecha"
        Me.Fecha.ReadOnly = True
        Me.Fecha.Width = 70
        '
        'NombreCategoriaSocio
        '
        Me.NombreCategoriaSocio.DataPropertyName = "NombreCategoriaSocio"
        Me.NombreCategoriaSocio.HeaderText = "Categoria"
        Me.NombreCategoriaSocio.Name = "NombreCategoriaSocio"
        Me.NombreCategoriaSocio.ReadOnly = True
        Me.NombreCategoriaSocio.Width = 135
        '
        'TipoComprobante
        '
        Me.TipoComprobante.DataPropertyName = "TipoComprobante"
        Me.TipoComprobante.HeaderText = "Comprobante"
        Me.TipoComprobante.Name = "TipoComprobante"
        Me.TipoComprobante.ReadOnly = True
        Me.TipoComprobante.Width = 80
        '
        'NroComprobante
        '
        Me.NroComprobante.DataPropertyName = "NumeroComprobante"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.NroComprobante.DefaultCellStyle = DataGridViewCellStyle19
        Me.NroComprobante.HeaderText = "Numero"
        Me.NroComprobante.Name = "NroComprobante"
        Me.NroComprobante.ReadOnly = True
        Me.NroComprobante.Width = 70
        '
        'Periodo
        '
        Me.Periodo.DataPropertyName = "Periodo"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Periodo.DefaultCellStyle = DataGridViewCellStyle20
        Me.Periodo.HeaderText = "Periodo"
        Me.Periodo.Name = "Periodo"
        Me.Periodo.ReadOnly = True
        Me.Periodo.Width = 60
        '
        'Debito
        '
        Me.Debito.DataPropertyName = "Debito"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle21.Format = "N2"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.Debito.DefaultCellStyle = DataGridViewCellStyle21
        Me.Debito.HeaderText = "Debito"
        Me.Debito.Name = "Debito"
        Me.Debito.ReadOnly = True
        Me.Debito.Width = 70
        '
        'ImporteCuota
        '
        Me.ImporteCuota.DataPropertyName = "Credito"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle22.Format = "N2"
        Me.ImporteCuota.DefaultCellStyle = DataGridViewCellStyle22
        Me.ImporteCuota.HeaderText = "Credito"
        Me.ImporteCuota.Name = "ImporteCuota"
        Me.ImporteCuota.ReadOnly = True
        Me.ImporteCuota.Width = 70
        '
        'SaldoCuota
        '
        Me.SaldoCuota.DataPropertyName = "Saldo"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle23.Format = "N2"
        Me.SaldoCuota.DefaultCellStyle = DataGridViewCellStyle23
        Me.SaldoCuota.HeaderText = "Saldo"
        Me.SaldoCuota.Name = "SaldoCuota"
        Me.SaldoCuota.ReadOnly = True
        Me.SaldoCuota.Width = 70
        '
        'FechaVencimiento
        '
        Me.FechaVencimiento.DataPropertyName = "Pendiente"
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle24.Format = "N2"
        Me.FechaVencimiento.DefaultCellStyle = DataGridViewCellStyle24
        Me.FechaVencimiento.HeaderText = "Pendiente"
        Me.FechaVencimiento.Name = "FechaVencimiento"
        Me.FechaVencimiento.ReadOnly = True
        Me.FechaVencimiento.Width = 70
        '
        'txtSaldo
        '
        Me.txtSaldo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSaldo.BindearPropiedadControl = Nothing
        Me.txtSaldo.BindearPropiedadEntidad = Nothing
        Me.txtSaldo.ForeColorFocus = System.Drawing.Color.Red
        Me.txtSaldo.ForeColorLostFocus = System.Drawing.SystemColors.WindowText
        Me.txtSaldo.Formato = ""
        Me.txtSaldo.IsDecimal = False
        Me.txtSaldo.IsNumber = False
        Me.txtSaldo.IsPK = False
        Me.txtSaldo.IsRequired = False
        Me.txtSaldo.Key = ""
        Me.txtSaldo.LabelAsoc = Nothing
        Me.txtSaldo.Location = New System.Drawing.Point(639, 459)
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.ReadOnly = True
        Me.txtSaldo.Size = New System.Drawing.Size(70, 20)
        Me.txtSaldo.TabIndex = 5
        Me.txtSaldo.Text = "0.00"
        Me.txtSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(560, 462)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(76, 13)
        Me.lblTotal.TabIndex = 4
        Me.lblTotal.Text = "Total Vencido:"
        '
        'Ingreso
        '
        Me.AcceptButton = Me.btnBuscar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(953, 492)
        Me.Controls.Add(Me.txtSaldo)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.dgvDetalle)
        Me.Controls.Add(Me.tlpEstado)
        Me.Controls.Add(Me.tstBarra)
        Me.Controls.Add(Me.lblCuotasVencidas)
        Me.Controls.Add(Me.grbSocio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ingreso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Control de Ingreso"
        Me.grbSocio.ResumeLayout(False)
        Me.grbSocio.PerformLayout()
        Me.tstBarra.ResumeLayout(False)
        Me.tstBarra.PerformLayout()
        Me.tlpEstado.ResumeLayout(False)
        CType(Me.picImagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grbSocio As System.Windows.Forms.GroupBox
    Friend WithEvents lblTipoDocumento As Brivitia.Controles.Label
    Friend WithEvents lblNroDocumento As Brivitia.Controles.Label
    Friend WithEvents cmbTipoDoc As Brivitia.Controles.ComboBox
    Friend WithEvents lblNombreSocio As Brivitia.Controles.Label
    Friend WithEvents lblCuotasVencidas As Brivitia.Controles.Label
    Friend WithEvents txtNroDoc As Brivitia.Controles.TextBox
    Friend WithEvents btnBuscar As Brivitia.Controles.Button
    Friend WithEvents tstBarra As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbRefrescar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlpEstado As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picImagen As System.Windows.Forms.PictureBox
    Friend WithEvents lblColorAcceso As Brivitia.Controles.Label
    Friend WithEvents dgvDetalle As Brivitia.Controles.DataGridView
    Friend WithEvents TipoDocSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroDocSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NombreCategoriaSocio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoComprobante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NroComprobante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Periodo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Debito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImporteCuota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SaldoCuota As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FechaVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtSaldo As Brivitia.Controles.TextBox
    Friend WithEvents lblTotal As Brivitia.Controles.Label
    Friend WithEvents txtNombreSocio As Brivitia.Controles.TextBox
End Class
